<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewTransCurr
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnPrinter = New Infragistics.Win.Misc.UltraButton
        Me.cboEmpSource = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboEmpDes = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lnkNVNhan = New System.Windows.Forms.LinkLabel
        Me.lnkNVChuyen = New System.Windows.Forms.LinkLabel
        Me.txtExchange = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboBankSource = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboBankDes = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lnkTo = New System.Windows.Forms.LinkLabel
        Me.lnkFrom = New System.Windows.Forms.LinkLabel
        Me.radCashToBank = New System.Windows.Forms.RadioButton
        Me.radBankToCash = New System.Windows.Forms.RadioButton
        Me.radBankToBank = New System.Windows.Forms.RadioButton
        Me.dtDayMonth = New System.Windows.Forms.DateTimePicker
        Me.btnSaveClose = New Infragistics.Win.Misc.UltraButton
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.btnClose = New Infragistics.Win.Misc.UltraButton
        Me.txtSID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDateID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtNumID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblUnit = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.cboEmpSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmpDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExchange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBankSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBankDes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance1
        Me.UltraGroupBox1.Controls.Add(Me.btnPrinter)
        Me.UltraGroupBox1.Controls.Add(Me.cboEmpSource)
        Me.UltraGroupBox1.Controls.Add(Me.cboEmpDes)
        Me.UltraGroupBox1.Controls.Add(Me.lnkNVNhan)
        Me.UltraGroupBox1.Controls.Add(Me.lnkNVChuyen)
        Me.UltraGroupBox1.Controls.Add(Me.txtExchange)
        Me.UltraGroupBox1.Controls.Add(Me.cboBankSource)
        Me.UltraGroupBox1.Controls.Add(Me.cboBankDes)
        Me.UltraGroupBox1.Controls.Add(Me.txtTotal)
        Me.UltraGroupBox1.Controls.Add(Me.txtNote)
        Me.UltraGroupBox1.Controls.Add(Me.lnkTo)
        Me.UltraGroupBox1.Controls.Add(Me.lnkFrom)
        Me.UltraGroupBox1.Controls.Add(Me.radCashToBank)
        Me.UltraGroupBox1.Controls.Add(Me.radBankToCash)
        Me.UltraGroupBox1.Controls.Add(Me.radBankToBank)
        Me.UltraGroupBox1.Controls.Add(Me.dtDayMonth)
        Me.UltraGroupBox1.Controls.Add(Me.btnSaveClose)
        Me.UltraGroupBox1.Controls.Add(Me.btnSave)
        Me.UltraGroupBox1.Controls.Add(Me.btnClose)
        Me.UltraGroupBox1.Controls.Add(Me.txtSID)
        Me.UltraGroupBox1.Controls.Add(Me.txtDateID)
        Me.UltraGroupBox1.Controls.Add(Me.txtNumID)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.Label10)
        Me.UltraGroupBox1.Controls.Add(Me.lblUnit)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(5, 51)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(566, 361)
        Me.UltraGroupBox1.TabIndex = 0
        '
        'btnPrinter
        '
        Appearance2.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance2.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Me.btnPrinter.Appearance = Appearance2
        Me.btnPrinter.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnPrinter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance3.BackColor = System.Drawing.Color.Yellow
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20
        Me.btnPrinter.HotTrackAppearance = Appearance3
        Me.btnPrinter.Location = New System.Drawing.Point(109, 326)
        Me.btnPrinter.Name = "btnPrinter"
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnPrinter.PressedAppearance = Appearance4
        Me.btnPrinter.Size = New System.Drawing.Size(137, 25)
        Me.btnPrinter.TabIndex = 18
        Me.btnPrinter.Text = "Lưu và In (Ctrl+P)"
        Me.btnPrinter.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPrinter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboEmpSource
        '
        Me.cboEmpSource.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmpSource.DisplayLayout.Appearance = Appearance5
        Me.cboEmpSource.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeadersVisible = False
        Me.cboEmpSource.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboEmpSource.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmpSource.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpSource.DisplayLayout.GroupByBox.Appearance = Appearance6
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpSource.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.cboEmpSource.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.BackColor2 = System.Drawing.SystemColors.Control
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpSource.DisplayLayout.GroupByBox.PromptAppearance = Appearance8
        Me.cboEmpSource.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmpSource.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmpSource.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Highlight
        Appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboEmpSource.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.cboEmpSource.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmpSource.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmpSource.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmpSource.DisplayLayout.Override.CellAppearance = Appearance12
        Me.cboEmpSource.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmpSource.DisplayLayout.Override.CellPadding = 0
        Appearance13.BackColor = System.Drawing.SystemColors.Control
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpSource.DisplayLayout.Override.GroupByRowAppearance = Appearance13
        Appearance14.TextHAlignAsString = "Left"
        Me.cboEmpSource.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.cboEmpSource.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmpSource.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.cboEmpSource.DisplayLayout.Override.RowAppearance = Appearance15
        Me.cboEmpSource.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmpSource.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.cboEmpSource.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmpSource.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmpSource.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmpSource.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmpSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmpSource.Location = New System.Drawing.Point(109, 131)
        Me.cboEmpSource.Name = "cboEmpSource"
        Me.cboEmpSource.Size = New System.Drawing.Size(179, 23)
        Me.cboEmpSource.TabIndex = 8
        '
        'cboEmpDes
        '
        Me.cboEmpDes.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmpDes.DisplayLayout.Appearance = Appearance17
        Me.cboEmpDes.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.ColHeadersVisible = False
        Me.cboEmpDes.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboEmpDes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmpDes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpDes.DisplayLayout.GroupByBox.Appearance = Appearance18
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpDes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance19
        Me.cboEmpDes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.BackColor2 = System.Drawing.SystemColors.Control
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmpDes.DisplayLayout.GroupByBox.PromptAppearance = Appearance20
        Me.cboEmpDes.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmpDes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmpDes.DisplayLayout.Override.ActiveCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Highlight
        Appearance22.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboEmpDes.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.cboEmpDes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmpDes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmpDes.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmpDes.DisplayLayout.Override.CellAppearance = Appearance24
        Me.cboEmpDes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmpDes.DisplayLayout.Override.CellPadding = 0
        Appearance25.BackColor = System.Drawing.SystemColors.Control
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmpDes.DisplayLayout.Override.GroupByRowAppearance = Appearance25
        Appearance26.TextHAlignAsString = "Left"
        Me.cboEmpDes.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.cboEmpDes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmpDes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.cboEmpDes.DisplayLayout.Override.RowAppearance = Appearance27
        Me.cboEmpDes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmpDes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance28
        Me.cboEmpDes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmpDes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmpDes.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmpDes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmpDes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmpDes.Location = New System.Drawing.Point(362, 131)
        Me.cboEmpDes.Name = "cboEmpDes"
        Me.cboEmpDes.Size = New System.Drawing.Size(193, 23)
        Me.cboEmpDes.TabIndex = 9
        '
        'lnkNVNhan
        '
        Me.lnkNVNhan.AutoSize = True
        Me.lnkNVNhan.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkNVNhan.Location = New System.Drawing.Point(291, 134)
        Me.lnkNVNhan.Name = "lnkNVNhan"
        Me.lnkNVNhan.Size = New System.Drawing.Size(68, 13)
        Me.lnkNVNhan.TabIndex = 17
        Me.lnkNVNhan.TabStop = True
        Me.lnkNVNhan.Text = "Tên NV nhận"
        '
        'lnkNVChuyen
        '
        Me.lnkNVChuyen.AutoSize = True
        Me.lnkNVChuyen.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkNVChuyen.Location = New System.Drawing.Point(11, 134)
        Me.lnkNVChuyen.Name = "lnkNVChuyen"
        Me.lnkNVChuyen.Size = New System.Drawing.Size(79, 13)
        Me.lnkNVChuyen.TabIndex = 17
        Me.lnkNVChuyen.TabStop = True
        Me.lnkNVChuyen.Text = "Tên NV chuyển"
        '
        'txtExchange
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.txtExchange.Appearance = Appearance29
        Me.txtExchange.AutoSize = False
        Me.txtExchange.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExchange.Location = New System.Drawing.Point(436, 160)
        Me.txtExchange.MaxLength = 50
        Me.txtExchange.Name = "txtExchange"
        Me.txtExchange.Size = New System.Drawing.Size(119, 23)
        Me.txtExchange.TabIndex = 11
        Me.txtExchange.Text = "1"
        '
        'cboBankSource
        '
        Me.cboBankSource.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboBankSource.DisplayLayout.Appearance = Appearance30
        Me.cboBankSource.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand3.ColHeadersVisible = False
        Me.cboBankSource.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboBankSource.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboBankSource.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBankSource.DisplayLayout.GroupByBox.Appearance = Appearance31
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBankSource.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance32
        Me.cboBankSource.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance33.BackColor2 = System.Drawing.SystemColors.Control
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBankSource.DisplayLayout.GroupByBox.PromptAppearance = Appearance33
        Me.cboBankSource.DisplayLayout.MaxColScrollRegions = 1
        Me.cboBankSource.DisplayLayout.MaxRowScrollRegions = 1
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBankSource.DisplayLayout.Override.ActiveCellAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.SystemColors.Highlight
        Appearance35.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboBankSource.DisplayLayout.Override.ActiveRowAppearance = Appearance35
        Me.cboBankSource.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboBankSource.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Me.cboBankSource.DisplayLayout.Override.CardAreaAppearance = Appearance36
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Appearance37.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboBankSource.DisplayLayout.Override.CellAppearance = Appearance37
        Me.cboBankSource.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboBankSource.DisplayLayout.Override.CellPadding = 0
        Appearance38.BackColor = System.Drawing.SystemColors.Control
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBankSource.DisplayLayout.Override.GroupByRowAppearance = Appearance38
        Appearance39.TextHAlignAsString = "Left"
        Me.cboBankSource.DisplayLayout.Override.HeaderAppearance = Appearance39
        Me.cboBankSource.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboBankSource.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.cboBankSource.DisplayLayout.Override.RowAppearance = Appearance40
        Me.cboBankSource.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboBankSource.DisplayLayout.Override.TemplateAddRowAppearance = Appearance41
        Me.cboBankSource.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBankSource.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBankSource.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboBankSource.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboBankSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBankSource.Location = New System.Drawing.Point(109, 73)
        Me.cboBankSource.Name = "cboBankSource"
        Me.cboBankSource.Size = New System.Drawing.Size(446, 23)
        Me.cboBankSource.TabIndex = 6
        '
        'cboBankDes
        '
        Me.cboBankDes.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboBankDes.DisplayLayout.Appearance = Appearance42
        Me.cboBankDes.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand4.ColHeadersVisible = False
        Me.cboBankDes.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboBankDes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboBankDes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance43.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBankDes.DisplayLayout.GroupByBox.Appearance = Appearance43
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBankDes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance44
        Me.cboBankDes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance45.BackColor2 = System.Drawing.SystemColors.Control
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBankDes.DisplayLayout.GroupByBox.PromptAppearance = Appearance45
        Me.cboBankDes.DisplayLayout.MaxColScrollRegions = 1
        Me.cboBankDes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBankDes.DisplayLayout.Override.ActiveCellAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.SystemColors.Highlight
        Appearance47.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboBankDes.DisplayLayout.Override.ActiveRowAppearance = Appearance47
        Me.cboBankDes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboBankDes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Me.cboBankDes.DisplayLayout.Override.CardAreaAppearance = Appearance48
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboBankDes.DisplayLayout.Override.CellAppearance = Appearance49
        Me.cboBankDes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboBankDes.DisplayLayout.Override.CellPadding = 0
        Appearance50.BackColor = System.Drawing.SystemColors.Control
        Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance50.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance50.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBankDes.DisplayLayout.Override.GroupByRowAppearance = Appearance50
        Appearance51.TextHAlignAsString = "Left"
        Me.cboBankDes.DisplayLayout.Override.HeaderAppearance = Appearance51
        Me.cboBankDes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboBankDes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Me.cboBankDes.DisplayLayout.Override.RowAppearance = Appearance52
        Me.cboBankDes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboBankDes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance53
        Me.cboBankDes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBankDes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBankDes.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboBankDes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboBankDes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBankDes.Location = New System.Drawing.Point(109, 102)
        Me.cboBankDes.Name = "cboBankDes"
        Me.cboBankDes.Size = New System.Drawing.Size(446, 23)
        Me.cboBankDes.TabIndex = 7
        '
        'txtTotal
        '
        Appearance54.TextHAlignAsString = "Right"
        Me.txtTotal.Appearance = Appearance54
        Me.txtTotal.AutoSize = False
        Me.txtTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(109, 160)
        Me.txtTotal.MaxLength = 50
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(179, 23)
        Me.txtTotal.TabIndex = 10
        Me.txtTotal.Text = "0"
        '
        'txtNote
        '
        Me.txtNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote.Location = New System.Drawing.Point(109, 189)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(446, 130)
        Me.txtNote.TabIndex = 12
        '
        'lnkTo
        '
        Me.lnkTo.AutoSize = True
        Me.lnkTo.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkTo.Location = New System.Drawing.Point(11, 105)
        Me.lnkTo.Name = "lnkTo"
        Me.lnkTo.Size = New System.Drawing.Size(61, 13)
        Me.lnkTo.TabIndex = 16
        Me.lnkTo.TabStop = True
        Me.lnkTo.Text = "Số TK nhận"
        '
        'lnkFrom
        '
        Me.lnkFrom.AutoSize = True
        Me.lnkFrom.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkFrom.Location = New System.Drawing.Point(11, 75)
        Me.lnkFrom.Name = "lnkFrom"
        Me.lnkFrom.Size = New System.Drawing.Size(72, 13)
        Me.lnkFrom.TabIndex = 16
        Me.lnkFrom.TabStop = True
        Me.lnkFrom.Text = "Số TK chuyển"
        '
        'radCashToBank
        '
        Me.radCashToBank.AutoSize = True
        Me.radCashToBank.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radCashToBank.Location = New System.Drawing.Point(414, 45)
        Me.radCashToBank.Name = "radCashToBank"
        Me.radCashToBank.Size = New System.Drawing.Size(144, 17)
        Me.radCashToBank.TabIndex = 5
        Me.radCashToBank.Text = "Tiền mặt->Tài khoản"
        Me.radCashToBank.UseVisualStyleBackColor = True
        '
        'radBankToCash
        '
        Me.radBankToCash.AutoSize = True
        Me.radBankToCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radBankToCash.Location = New System.Drawing.Point(264, 45)
        Me.radBankToCash.Name = "radBankToCash"
        Me.radBankToCash.Size = New System.Drawing.Size(144, 17)
        Me.radBankToCash.TabIndex = 4
        Me.radBankToCash.Text = "Tài khoản->Tiền mặt"
        Me.radBankToCash.UseVisualStyleBackColor = True
        '
        'radBankToBank
        '
        Me.radBankToBank.AutoSize = True
        Me.radBankToBank.Checked = True
        Me.radBankToBank.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radBankToBank.Location = New System.Drawing.Point(109, 45)
        Me.radBankToBank.Name = "radBankToBank"
        Me.radBankToBank.Size = New System.Drawing.Size(149, 17)
        Me.radBankToBank.TabIndex = 3
        Me.radBankToBank.TabStop = True
        Me.radBankToBank.Text = "Tài khoản->Tài khoản"
        Me.radBankToBank.UseVisualStyleBackColor = True
        '
        'dtDayMonth
        '
        Me.dtDayMonth.CustomFormat = "dd/MM/yyyy"
        Me.dtDayMonth.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDayMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDayMonth.Location = New System.Drawing.Point(373, 15)
        Me.dtDayMonth.Name = "dtDayMonth"
        Me.dtDayMonth.Size = New System.Drawing.Size(182, 23)
        Me.dtDayMonth.TabIndex = 2
        '
        'btnSaveClose
        '
        Appearance55.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance55.BackColor2 = System.Drawing.Color.White
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance55.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.Black
        Appearance55.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Luu_Thoat
        Me.btnSaveClose.Appearance = Appearance55
        Me.btnSaveClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnSaveClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance56.BackColor = System.Drawing.Color.Yellow
        Appearance56.BackColor2 = System.Drawing.Color.White
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20
        Me.btnSaveClose.HotTrackAppearance = Appearance56
        Me.btnSaveClose.Location = New System.Drawing.Point(248, 326)
        Me.btnSaveClose.Name = "btnSaveClose"
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance57.BackColor2 = System.Drawing.Color.White
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnSaveClose.PressedAppearance = Appearance57
        Me.btnSaveClose.Size = New System.Drawing.Size(132, 25)
        Me.btnSaveClose.TabIndex = 13
        Me.btnSaveClose.Text = "Lưu và Thoát (F4)"
        Me.btnSaveClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSaveClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSave
        '
        Appearance58.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance58.BackColor2 = System.Drawing.Color.White
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance58.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.ForeColor = System.Drawing.Color.Black
        Appearance58.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Luu
        Me.btnSave.Appearance = Appearance58
        Me.btnSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance59.BackColor = System.Drawing.Color.Yellow
        Appearance59.BackColor2 = System.Drawing.Color.White
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20
        Me.btnSave.HotTrackAppearance = Appearance59
        Me.btnSave.Location = New System.Drawing.Point(382, 326)
        Me.btnSave.Name = "btnSave"
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance60.BackColor2 = System.Drawing.Color.White
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnSave.PressedAppearance = Appearance60
        Me.btnSave.Size = New System.Drawing.Size(76, 25)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Lưu(F2)"
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnClose
        '
        Appearance61.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance61.BackColor2 = System.Drawing.Color.White
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance61.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.ForeColor = System.Drawing.Color.Black
        Appearance61.Image = Global.TorbeVia.Desktop.My.Resources.Resources.cancl_32
        Me.btnClose.Appearance = Appearance61
        Me.btnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance62.BackColor = System.Drawing.Color.Yellow
        Appearance62.BackColor2 = System.Drawing.Color.White
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20
        Me.btnClose.HotTrackAppearance = Appearance62
        Me.btnClose.Location = New System.Drawing.Point(460, 326)
        Me.btnClose.Name = "btnClose"
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance63.BackColor2 = System.Drawing.Color.White
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnClose.PressedAppearance = Appearance63
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "Thoát(ESC)"
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSID
        '
        Appearance64.TextHAlignAsString = "Right"
        Me.txtSID.Appearance = Appearance64
        Me.txtSID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSID.Location = New System.Drawing.Point(11, 218)
        Me.txtSID.MaxLength = 50
        Me.txtSID.Name = "txtSID"
        Me.txtSID.Size = New System.Drawing.Size(50, 22)
        Me.txtSID.TabIndex = 11
        Me.txtSID.Visible = False
        '
        'txtDateID
        '
        Me.txtDateID.AutoSize = False
        Me.txtDateID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateID.Location = New System.Drawing.Point(175, 15)
        Me.txtDateID.MaxLength = 20
        Me.txtDateID.Name = "txtDateID"
        Me.txtDateID.Size = New System.Drawing.Size(135, 23)
        Me.txtDateID.TabIndex = 1
        '
        'txtNumID
        '
        Appearance65.TextHAlignAsString = "Right"
        Me.txtNumID.Appearance = Appearance65
        Me.txtNumID.AutoSize = False
        Me.txtNumID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumID.Location = New System.Drawing.Point(109, 15)
        Me.txtNumID.MaxLength = 10
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(60, 23)
        Me.txtNumID.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(11, 190)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Ghi chú"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(11, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Số tiền"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(316, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Ngày lập"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnit.ForeColor = System.Drawing.Color.Black
        Me.lblUnit.Location = New System.Drawing.Point(291, 162)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(26, 13)
        Me.lblUnit.TabIndex = 8
        Me.lblUnit.Text = "Unit"
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(364, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Tỉ giá/ VNĐ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Số phiếu"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraLabel1
        '
        Appearance66.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance66.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance66.FontData.BoldAsString = "True"
        Appearance66.FontData.SizeInPoints = 14.0!
        Appearance66.ForeColor = System.Drawing.Color.Black
        Appearance66.Image = Global.TorbeVia.Desktop.My.Resources.Resources.contract
        Appearance66.TextHAlignAsString = "Left"
        Appearance66.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance66
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(5, 5)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(566, 46)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "LUÂN CHUYỂN TIỀN"
        '
        'frmNewTransCurr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(576, 417)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewTransCurr"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmTransCurr"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cboEmpSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmpDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExchange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBankSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBankDes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboEmpDes As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboEmpSource As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtNumID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboBankDes As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboBankSource As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtDateID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSaveClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtDayMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents radCashToBank As System.Windows.Forms.RadioButton
    Friend WithEvents radBankToCash As System.Windows.Forms.RadioButton
    Friend WithEvents radBankToBank As System.Windows.Forms.RadioButton
    Friend WithEvents txtExchange As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lnkTo As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkFrom As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkNVNhan As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkNVChuyen As System.Windows.Forms.LinkLabel
    Friend WithEvents btnPrinter As Infragistics.Win.Misc.UltraButton
End Class
