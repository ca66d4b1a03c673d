<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportOfEmployee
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblTo = New System.Windows.Forms.Label
        Me.lblFrom = New System.Windows.Forms.Label
        Me.dtYear = New System.Windows.Forms.DateTimePicker
        Me.dtMonth = New System.Windows.Forms.DateTimePicker
        Me.chAll = New System.Windows.Forms.CheckBox
        Me.CmbEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Groupboxdk = New Infragistics.Win.Misc.UltraGroupBox
        Me.LinkNhanVien = New System.Windows.Forms.LinkLabel
        Me.btnFinNhanVien = New Infragistics.Win.Misc.UltraButton
        Me.lblOpenfile = New System.Windows.Forms.LinkLabel
        Me.lblPicvidu = New System.Windows.Forms.LinkLabel
        Me.bntPrint = New Infragistics.Win.Misc.UltraButton
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lstFunc = New System.Windows.Forms.ListBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.CmbEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupboxdk.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Location = New System.Drawing.Point(171, 43)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(28, 13)
        Me.lblTo.TabIndex = 15
        Me.lblTo.Text = "Năm"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Location = New System.Drawing.Point(12, 42)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(37, 13)
        Me.lblFrom.TabIndex = 14
        Me.lblFrom.Text = "Tháng"
        '
        'dtYear
        '
        Me.dtYear.CustomFormat = "yyyy"
        Me.dtYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtYear.Location = New System.Drawing.Point(231, 40)
        Me.dtYear.Name = "dtYear"
        Me.dtYear.ShowUpDown = True
        Me.dtYear.Size = New System.Drawing.Size(107, 21)
        Me.dtYear.TabIndex = 13
        '
        'dtMonth
        '
        Me.dtMonth.CustomFormat = "MM"
        Me.dtMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtMonth.Location = New System.Drawing.Point(74, 40)
        Me.dtMonth.Name = "dtMonth"
        Me.dtMonth.ShowUpDown = True
        Me.dtMonth.Size = New System.Drawing.Size(90, 21)
        Me.dtMonth.TabIndex = 12
        '
        'chAll
        '
        Me.chAll.AutoSize = True
        Me.chAll.Location = New System.Drawing.Point(646, 42)
        Me.chAll.Name = "chAll"
        Me.chAll.Size = New System.Drawing.Size(56, 17)
        Me.chAll.TabIndex = 4
        Me.chAll.Text = "Tất cả"
        Me.chAll.UseVisualStyleBackColor = True
        '
        'CmbEmployee
        '
        Me.CmbEmployee.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbEmployee.DisplayLayout.Appearance = Appearance1
        Me.CmbEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.CmbEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.CmbEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CmbEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbEmployee.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.CmbEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CmbEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.CmbEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.CmbEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance11.BackColor = System.Drawing.SystemColors.Highlight
        Appearance11.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CmbEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance11
        Me.CmbEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CmbEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Me.CmbEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance12
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CmbEmployee.DisplayLayout.Override.CellAppearance = Appearance13
        Me.CmbEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CmbEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance14.BackColor = System.Drawing.SystemColors.Control
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.CmbEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance15.TextHAlignAsString = "Left"
        Me.CmbEmployee.DisplayLayout.Override.HeaderAppearance = Appearance15
        Me.CmbEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CmbEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.CmbEmployee.DisplayLayout.Override.RowAppearance = Appearance2
        Me.CmbEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CmbEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance7
        Me.CmbEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CmbEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CmbEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CmbEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.CmbEmployee.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEmployee.Location = New System.Drawing.Point(405, 38)
        Me.CmbEmployee.Name = "CmbEmployee"
        Me.CmbEmployee.Size = New System.Drawing.Size(208, 23)
        Me.CmbEmployee.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.SizeInPoints = 12.0!
        Appearance21.ForeColor = System.Drawing.Color.Black
        Appearance21.Image = My.Resources.Resources.Accounting1
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance21
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(720, 24)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Báo cáo chấm công - Lương"
        '
        'UltraLabel2
        '
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.SizeInPoints = 8.0!
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance22
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 535)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(720, 30)
        Me.UltraLabel2.TabIndex = 12
        '
        'Groupboxdk
        '
        Me.Groupboxdk.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.Groupboxdk.Controls.Add(Me.LinkNhanVien)
        Me.Groupboxdk.Controls.Add(Me.btnFinNhanVien)
        Me.Groupboxdk.Controls.Add(Me.lblOpenfile)
        Me.Groupboxdk.Controls.Add(Me.lblPicvidu)
        Me.Groupboxdk.Controls.Add(Me.bntPrint)
        Me.Groupboxdk.Controls.Add(Me.bntRefresh)
        Me.Groupboxdk.Controls.Add(Me.Label9)
        Me.Groupboxdk.Controls.Add(Me.dtYear)
        Me.Groupboxdk.Controls.Add(Me.dtMonth)
        Me.Groupboxdk.Controls.Add(Me.chAll)
        Me.Groupboxdk.Controls.Add(Me.lblTo)
        Me.Groupboxdk.Controls.Add(Me.CmbEmployee)
        Me.Groupboxdk.Controls.Add(Me.lblFrom)
        Me.Groupboxdk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Groupboxdk.Location = New System.Drawing.Point(0, 438)
        Me.Groupboxdk.Name = "Groupboxdk"
        Me.Groupboxdk.Size = New System.Drawing.Size(720, 97)
        Me.Groupboxdk.TabIndex = 13
        '
        'LinkNhanVien
        '
        Me.LinkNhanVien.AutoSize = True
        Me.LinkNhanVien.Location = New System.Drawing.Point(346, 43)
        Me.LinkNhanVien.Name = "LinkNhanVien"
        Me.LinkNhanVien.Size = New System.Drawing.Size(55, 13)
        Me.LinkNhanVien.TabIndex = 54
        Me.LinkNhanVien.TabStop = True
        Me.LinkNhanVien.Text = "Nhân viên"
        '
        'btnFinNhanVien
        '
        Appearance20.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance20.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.Image = My.Resources.Resources.view
        Me.btnFinNhanVien.Appearance = Appearance20
        Me.btnFinNhanVien.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnFinNhanVien.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance18.BackColor = System.Drawing.Color.Yellow
        Appearance18.BackColor2 = System.Drawing.Color.White
        Appearance18.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnFinNhanVien.HotTrackAppearance = Appearance18
        Me.btnFinNhanVien.Location = New System.Drawing.Point(615, 38)
        Me.btnFinNhanVien.Name = "btnFinNhanVien"
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.White
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnFinNhanVien.PressedAppearance = Appearance19
        Me.btnFinNhanVien.Size = New System.Drawing.Size(28, 23)
        Me.btnFinNhanVien.TabIndex = 53
        Me.btnFinNhanVien.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFinNhanVien.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblOpenfile
        '
        Me.lblOpenfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpenfile.AutoSize = True
        Me.lblOpenfile.Location = New System.Drawing.Point(521, 2)
        Me.lblOpenfile.Name = "lblOpenfile"
        Me.lblOpenfile.Size = New System.Drawing.Size(74, 13)
        Me.lblOpenfile.TabIndex = 29
        Me.lblOpenfile.TabStop = True
        Me.lblOpenfile.Text = "Mở file Report"
        '
        'lblPicvidu
        '
        Me.lblPicvidu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPicvidu.AutoSize = True
        Me.lblPicvidu.Location = New System.Drawing.Point(630, 3)
        Me.lblPicvidu.Name = "lblPicvidu"
        Me.lblPicvidu.Size = New System.Drawing.Size(81, 13)
        Me.lblPicvidu.TabIndex = 26
        Me.lblPicvidu.TabStop = True
        Me.lblPicvidu.Text = "Chọn hình ví dụ"
        '
        'bntPrint
        '
        Appearance9.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance9.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.Image = My.Resources.Resources.printer
        Me.bntPrint.Appearance = Appearance9
        Me.bntPrint.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance10.BackColor = System.Drawing.Color.Yellow
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntPrint.HotTrackAppearance = Appearance10
        Me.bntPrint.Location = New System.Drawing.Point(16, 70)
        Me.bntPrint.Name = "bntPrint"
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntPrint.PressedAppearance = Appearance16
        Me.bntPrint.Size = New System.Drawing.Size(163, 25)
        Me.bntPrint.TabIndex = 23
        Me.bntPrint.Text = "Xem báo cáo (Ctrl+P)"
        Me.bntPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntRefresh
        '
        Appearance8.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance8.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.Image = My.Resources.Resources.view
        Appearance8.TextHAlignAsString = "Left"
        Me.bntRefresh.Appearance = Appearance8
        Me.bntRefresh.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance17.BackColor = System.Drawing.Color.Yellow
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntRefresh.HotTrackAppearance = Appearance17
        Me.bntRefresh.Location = New System.Drawing.Point(286, 4)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.White
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.bntRefresh.PressedAppearance = Appearance23
        Me.bntRefresh.Size = New System.Drawing.Size(126, 25)
        Me.bntRefresh.TabIndex = 22
        Me.bntRefresh.Text = "Xem dữ liệu (F5)"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(12, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 23)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Chọn điều kiện"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lstFunc)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 414)
        Me.Panel1.TabIndex = 14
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
        Me.lstFunc.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(286, 28)
        Me.Panel5.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(151, 23)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "  Chọn báo cáo"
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
        Me.Panel2.Size = New System.Drawing.Size(434, 414)
        Me.Panel2.TabIndex = 15
        '
        'pic1
        '
        Me.pic1.AllowDrop = True
        Appearance24.AlphaLevel = CType(30, Short)
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Appearance24.ImageBackgroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance24.ImageBackgroundOrigin = CType(3, Infragistics.Win.ImageBackgroundOrigin)
        Appearance24.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.pic1.Appearance = Appearance24
        Me.pic1.BackColor = System.Drawing.Color.Transparent
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(0, 10)
        Me.pic1.Name = "pic1"
        Me.pic1.ScaleImage = CType(0, Infragistics.Win.ScaleImage)
        Me.pic1.Size = New System.Drawing.Size(426, 404)
        Me.pic1.TabIndex = 22
        '
        'UltraLabel5
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance25
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(426, 10)
        Me.UltraLabel5.TabIndex = 21
        '
        'UltraLabel4
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance26
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel4.Location = New System.Drawing.Point(426, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(8, 414)
        Me.UltraLabel4.TabIndex = 20
        '
        'frmReportOfEmployee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(720, 565)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Groupboxdk)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmReportOfEmployee"
        Me.Text = "frmReportOfEmployee"
        CType(Me.CmbEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupboxdk.ResumeLayout(False)
        Me.Groupboxdk.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmbEmployee As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents dtMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents chAll As System.Windows.Forms.CheckBox
    Friend WithEvents dtYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Groupboxdk As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents bntPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pic1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lstFunc As System.Windows.Forms.ListBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblPicvidu As System.Windows.Forms.LinkLabel
    Friend WithEvents lblOpenfile As System.Windows.Forms.LinkLabel
    Friend WithEvents btnFinNhanVien As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkNhanVien As System.Windows.Forms.LinkLabel
End Class
