<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportOfCounter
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.cboCounter = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label11 = New System.Windows.Forms.Label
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
        CType(Me.cboCounter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOpenfile
        '
        Me.lblOpenfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpenfile.AutoSize = True
        Me.lblOpenfile.Location = New System.Drawing.Point(662, 5)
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
        Me.Panel2.Size = New System.Drawing.Size(586, 427)
        Me.Panel2.TabIndex = 26
        '
        'pic1
        '
        Me.pic1.AllowDrop = True
        Appearance1.AlphaLevel = CType(30, Short)
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance1.ImageBackgroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance1.ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.PaddingRectangle
        Appearance1.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.pic1.Appearance = Appearance1
        Me.pic1.AutoSize = True
        Me.pic1.BackColor = System.Drawing.Color.Transparent
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(0, 10)
        Me.pic1.Name = "pic1"
        Me.pic1.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.pic1.Size = New System.Drawing.Size(578, 417)
        Me.pic1.TabIndex = 21
        '
        'UltraLabel5
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance2
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(578, 10)
        Me.UltraLabel5.TabIndex = 20
        '
        'UltraLabel4
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel4.Location = New System.Drawing.Point(578, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(8, 427)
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
        Me.lblPicvidu.Location = New System.Drawing.Point(783, 5)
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
        Me.Panel1.Size = New System.Drawing.Size(286, 427)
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
        Me.Panel4.Location = New System.Drawing.Point(0, 451)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(872, 187)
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
        Appearance4.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.bntRefresh.Appearance = Appearance4
        Me.bntRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance5.BackColor = System.Drawing.Color.Yellow
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntRefresh.HotTrackAppearance = Appearance5
        Me.bntRefresh.Location = New System.Drawing.Point(286, 6)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntRefresh.PressedAppearance = Appearance6
        Me.bntRefresh.Size = New System.Drawing.Size(126, 25)
        Me.bntRefresh.TabIndex = 22
        Me.bntRefresh.Text = "Xem dữ liệu (F5)"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Groupboxdk
        '
        Me.Groupboxdk.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded3
        Me.Groupboxdk.Controls.Add(Me.cboCounter)
        Me.Groupboxdk.Controls.Add(Me.Label11)
        Me.Groupboxdk.Controls.Add(Me.bntPrint)
        Me.Groupboxdk.Controls.Add(Me.dtTo)
        Me.Groupboxdk.Controls.Add(Me.dtFrom)
        Me.Groupboxdk.Controls.Add(Me.Label2)
        Me.Groupboxdk.Controls.Add(Me.Label1)
        Me.Groupboxdk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Groupboxdk.Location = New System.Drawing.Point(0, 31)
        Me.Groupboxdk.Name = "Groupboxdk"
        Me.Groupboxdk.Size = New System.Drawing.Size(872, 156)
        Me.Groupboxdk.TabIndex = 16
        '
        'cboCounter
        '
        Me.cboCounter.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCounter.DisplayLayout.Appearance = Appearance7
        Me.cboCounter.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cboCounter.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboCounter.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCounter.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCounter.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCounter.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.cboCounter.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Control
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCounter.DisplayLayout.GroupByBox.PromptAppearance = Appearance10
        Me.cboCounter.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCounter.DisplayLayout.MaxRowScrollRegions = 1
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCounter.DisplayLayout.Override.ActiveCellAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboCounter.DisplayLayout.Override.ActiveRowAppearance = Appearance12
        Me.cboCounter.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCounter.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Me.cboCounter.DisplayLayout.Override.CardAreaAppearance = Appearance13
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCounter.DisplayLayout.Override.CellAppearance = Appearance14
        Me.cboCounter.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCounter.DisplayLayout.Override.CellPadding = 0
        Appearance15.BackColor = System.Drawing.SystemColors.Control
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCounter.DisplayLayout.Override.GroupByRowAppearance = Appearance15
        Appearance16.TextHAlignAsString = "Left"
        Me.cboCounter.DisplayLayout.Override.HeaderAppearance = Appearance16
        Me.cboCounter.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCounter.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.cboCounter.DisplayLayout.Override.RowAppearance = Appearance17
        Me.cboCounter.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCounter.DisplayLayout.Override.TemplateAddRowAppearance = Appearance18
        Me.cboCounter.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCounter.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCounter.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCounter.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboCounter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCounter.Location = New System.Drawing.Point(80, 75)
        Me.cboCounter.Name = "cboCounter"
        Me.cboCounter.Size = New System.Drawing.Size(250, 23)
        Me.cboCounter.TabIndex = 27
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Quầy"
        '
        'bntPrint
        '
        Appearance19.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance19.BackColor2 = System.Drawing.Color.White
        Appearance19.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance19.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Me.bntPrint.Appearance = Appearance19
        Me.bntPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.bntPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance20.BackColor = System.Drawing.Color.Yellow
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntPrint.HotTrackAppearance = Appearance20
        Me.bntPrint.Location = New System.Drawing.Point(19, 125)
        Me.bntPrint.Name = "bntPrint"
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.White
        Appearance21.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntPrint.PressedAppearance = Appearance21
        Me.bntPrint.Size = New System.Drawing.Size(160, 25)
        Me.bntPrint.TabIndex = 23
        Me.bntPrint.Text = "Xem báo cáo (Ctrl+P)"
        Me.bntPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.bntPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(239, 40)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(91, 21)
        Me.dtTo.TabIndex = 1
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(80, 40)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(91, 21)
        Me.dtFrom.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(181, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Đến ngày"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Từ ngày"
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
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 638)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(872, 30)
        Me.UltraLabel2.TabIndex = 23
        '
        'UltraLabel1
        '
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.SizeInPoints = 12.0!
        Appearance23.ForeColor = System.Drawing.Color.Black
        Appearance23.Image = Global.TorbeVia.Desktop.My.Resources.Resources._1243841517_chart_add
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance23
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(872, 24)
        Me.UltraLabel1.TabIndex = 22
        Me.UltraLabel1.Text = "Báo cáo bán hàng counter"
        '
        'FrmReportOfCounter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(872, 668)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "FrmReportOfCounter"
        Me.Text = "FrmReportOfCounter"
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
        CType(Me.cboCounter, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents cboCounter As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
