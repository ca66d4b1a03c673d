<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportOfIncomeOutcome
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.cboCur = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboBank = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboMethodOutcome = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboMethodInCome = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtTo = New System.Windows.Forms.DateTimePicker
        Me.dtFrom = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.bntPrint = New Infragistics.Win.Misc.UltraButton
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblOpenfile = New System.Windows.Forms.LinkLabel
        Me.lblPicvidu = New System.Windows.Forms.LinkLabel
        Me.Groupboxdk = New Infragistics.Win.Misc.UltraGroupBox
        Me.lbCN = New System.Windows.Forms.Label
        Me.cboCN = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboEmp = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.chkAllBank = New System.Windows.Forms.CheckBox
        Me.P_Method = New System.Windows.Forms.Panel
        Me.P_MethodItem = New System.Windows.Forms.Panel
        Me.P_MethodGroup = New System.Windows.Forms.Panel
        Me.cboGroupMethodOut = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboGroupMethodInc = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lstFunc = New System.Windows.Forms.ListBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pic1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.cboCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMethodOutcome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMethodInCome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupboxdk.SuspendLayout()
        CType(Me.cboEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Method.SuspendLayout()
        Me.P_MethodItem.SuspendLayout()
        Me.P_MethodGroup.SuspendLayout()
        CType(Me.cboGroupMethodOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroupMethodInc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboCur
        '
        Me.cboCur.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCur.DisplayLayout.Appearance = Appearance1
        Me.cboCur.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cboCur.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboCur.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCur.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCur.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCur.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cboCur.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCur.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.cboCur.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCur.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCur.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboCur.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.cboCur.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCur.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cboCur.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCur.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cboCur.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCur.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCur.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.cboCur.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cboCur.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCur.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cboCur.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cboCur.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCur.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.cboCur.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCur.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCur.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCur.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboCur.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboCur.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCur.Location = New System.Drawing.Point(501, 88)
        Me.cboCur.Name = "cboCur"
        Me.cboCur.Size = New System.Drawing.Size(98, 23)
        Me.cboCur.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(438, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Loại tiền tệ"
        '
        'cboBank
        '
        Me.cboBank.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboBank.DisplayLayout.Appearance = Appearance13
        UltraGridBand2.ColHeadersVisible = False
        Me.cboBank.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboBank.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboBank.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBank.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBank.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.cboBank.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboBank.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.cboBank.DisplayLayout.MaxColScrollRegions = 1
        Me.cboBank.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBank.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboBank.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.cboBank.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboBank.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.cboBank.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboBank.DisplayLayout.Override.CellAppearance = Appearance20
        Me.cboBank.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboBank.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.cboBank.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.cboBank.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.cboBank.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboBank.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.cboBank.DisplayLayout.Override.RowAppearance = Appearance23
        Me.cboBank.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboBank.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.cboBank.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBank.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBank.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboBank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboBank.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboBank.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBank.Location = New System.Drawing.Point(101, 88)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(241, 23)
        Me.cboBank.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Các tài khoản"
        '
        'cboMethodOutcome
        '
        Me.cboMethodOutcome.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboMethodOutcome.DisplayLayout.Appearance = Appearance25
        Me.cboMethodOutcome.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cboMethodOutcome.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboMethodOutcome.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMethodOutcome.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethodOutcome.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethodOutcome.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.cboMethodOutcome.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethodOutcome.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.cboMethodOutcome.DisplayLayout.MaxColScrollRegions = 1
        Me.cboMethodOutcome.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMethodOutcome.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboMethodOutcome.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.cboMethodOutcome.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboMethodOutcome.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.cboMethodOutcome.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboMethodOutcome.DisplayLayout.Override.CellAppearance = Appearance32
        Me.cboMethodOutcome.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboMethodOutcome.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethodOutcome.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.cboMethodOutcome.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.cboMethodOutcome.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboMethodOutcome.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.cboMethodOutcome.DisplayLayout.Override.RowAppearance = Appearance35
        Me.cboMethodOutcome.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboMethodOutcome.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.cboMethodOutcome.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboMethodOutcome.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboMethodOutcome.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboMethodOutcome.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboMethodOutcome.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboMethodOutcome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMethodOutcome.Location = New System.Drawing.Point(5, 33)
        Me.cboMethodOutcome.Name = "cboMethodOutcome"
        Me.cboMethodOutcome.Size = New System.Drawing.Size(241, 23)
        Me.cboMethodOutcome.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Các khoản chi"
        '
        'cboMethodInCome
        '
        Me.cboMethodInCome.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboMethodInCome.DisplayLayout.Appearance = Appearance37
        Me.cboMethodInCome.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.ColHeadersVisible = False
        Me.cboMethodInCome.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboMethodInCome.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMethodInCome.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethodInCome.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethodInCome.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.cboMethodInCome.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboMethodInCome.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.cboMethodInCome.DisplayLayout.MaxColScrollRegions = 1
        Me.cboMethodInCome.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboMethodInCome.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboMethodInCome.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.cboMethodInCome.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboMethodInCome.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.cboMethodInCome.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboMethodInCome.DisplayLayout.Override.CellAppearance = Appearance44
        Me.cboMethodInCome.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboMethodInCome.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cboMethodInCome.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.cboMethodInCome.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.cboMethodInCome.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboMethodInCome.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.cboMethodInCome.DisplayLayout.Override.RowAppearance = Appearance47
        Me.cboMethodInCome.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboMethodInCome.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.cboMethodInCome.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboMethodInCome.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboMethodInCome.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboMethodInCome.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboMethodInCome.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboMethodInCome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMethodInCome.Location = New System.Drawing.Point(5, 7)
        Me.cboMethodInCome.Name = "cboMethodInCome"
        Me.cboMethodInCome.Size = New System.Drawing.Size(241, 23)
        Me.cboMethodInCome.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Các khoản thu"
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(251, 3)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(91, 21)
        Me.dtTo.TabIndex = 1
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(101, 3)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(91, 21)
        Me.dtFrom.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(196, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Đến ngày"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Từ ngày"
        '
        'bntPrint
        '
        Appearance49.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance49.BackColor2 = System.Drawing.Color.White
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance49.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.Black
        Appearance49.Image = My.Resources.Resources.printer
        Me.bntPrint.Appearance = Appearance49
        Me.bntPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.bntPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance50.BackColor = System.Drawing.Color.Yellow
        Appearance50.BackColor2 = System.Drawing.Color.White
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Me.bntPrint.HotTrackAppearance = Appearance50
        Me.bntPrint.Location = New System.Drawing.Point(101, 145)
        Me.bntPrint.Name = "bntPrint"
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance51.BackColor2 = System.Drawing.Color.White
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntPrint.PressedAppearance = Appearance51
        Me.bntPrint.Size = New System.Drawing.Size(155, 25)
        Me.bntPrint.TabIndex = 3
        Me.bntPrint.Text = "Xem báo cáo (Ctrl+P)"
        Me.bntPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntRefresh
        '
        Appearance52.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance52.BackColor2 = System.Drawing.Color.White
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance52.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.Black
        Appearance52.Image = My.Resources.Resources.view
        Me.bntRefresh.Appearance = Appearance52
        Me.bntRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance53.BackColor = System.Drawing.Color.Yellow
        Appearance53.BackColor2 = System.Drawing.Color.White
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Me.bntRefresh.HotTrackAppearance = Appearance53
        Me.bntRefresh.Location = New System.Drawing.Point(303, 6)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance54.BackColor2 = System.Drawing.Color.White
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.bntRefresh.PressedAppearance = Appearance54
        Me.bntRefresh.Size = New System.Drawing.Size(126, 25)
        Me.bntRefresh.TabIndex = 2
        Me.bntRefresh.Text = "Xem dữ liệu (F5)"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(811, 24)
        Me.Panel1.TabIndex = 6
        '
        'UltraLabel1
        '
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance55.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.FontData.SizeInPoints = 12.0!
        Appearance55.ForeColor = System.Drawing.Color.Black
        Appearance55.Image = My.Resources.Resources.Hieu_Chinh
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance55
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(811, 24)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Báo cáo Thu chi - Quỹ tiền"
        '
        'UltraLabel2
        '
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance56.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.FontData.SizeInPoints = 8.0!
        Appearance56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance56
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 578)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(811, 30)
        Me.UltraLabel2.TabIndex = 10
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.bntRefresh)
        Me.Panel4.Controls.Add(Me.lblOpenfile)
        Me.Panel4.Controls.Add(Me.lblPicvidu)
        Me.Panel4.Controls.Add(Me.Groupboxdk)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 368)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(811, 210)
        Me.Panel4.TabIndex = 11
        '
        'lblOpenfile
        '
        Me.lblOpenfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpenfile.AutoSize = True
        Me.lblOpenfile.Location = New System.Drawing.Point(605, 3)
        Me.lblOpenfile.Name = "lblOpenfile"
        Me.lblOpenfile.Size = New System.Drawing.Size(74, 13)
        Me.lblOpenfile.TabIndex = 30
        Me.lblOpenfile.TabStop = True
        Me.lblOpenfile.Text = "Mở file Report"
        '
        'lblPicvidu
        '
        Me.lblPicvidu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPicvidu.AutoSize = True
        Me.lblPicvidu.Location = New System.Drawing.Point(722, 2)
        Me.lblPicvidu.Name = "lblPicvidu"
        Me.lblPicvidu.Size = New System.Drawing.Size(81, 13)
        Me.lblPicvidu.TabIndex = 9
        Me.lblPicvidu.TabStop = True
        Me.lblPicvidu.Text = "Chọn hình ví dụ"
        '
        'Groupboxdk
        '
        Me.Groupboxdk.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular
        Me.Groupboxdk.Controls.Add(Me.lbCN)
        Me.Groupboxdk.Controls.Add(Me.cboCN)
        Me.Groupboxdk.Controls.Add(Me.Label7)
        Me.Groupboxdk.Controls.Add(Me.cboEmp)
        Me.Groupboxdk.Controls.Add(Me.cboType)
        Me.Groupboxdk.Controls.Add(Me.chkAllBank)
        Me.Groupboxdk.Controls.Add(Me.dtTo)
        Me.Groupboxdk.Controls.Add(Me.cboCur)
        Me.Groupboxdk.Controls.Add(Me.Label5)
        Me.Groupboxdk.Controls.Add(Me.Label6)
        Me.Groupboxdk.Controls.Add(Me.cboBank)
        Me.Groupboxdk.Controls.Add(Me.dtFrom)
        Me.Groupboxdk.Controls.Add(Me.Label2)
        Me.Groupboxdk.Controls.Add(Me.Label1)
        Me.Groupboxdk.Controls.Add(Me.P_Method)
        Me.Groupboxdk.Controls.Add(Me.Label4)
        Me.Groupboxdk.Controls.Add(Me.bntPrint)
        Me.Groupboxdk.Controls.Add(Me.Label3)
        Me.Groupboxdk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Groupboxdk.Location = New System.Drawing.Point(0, 37)
        Me.Groupboxdk.Name = "Groupboxdk"
        Me.Groupboxdk.Size = New System.Drawing.Size(811, 173)
        Me.Groupboxdk.TabIndex = 8
        '
        'lbCN
        '
        Me.lbCN.AutoSize = True
        Me.lbCN.Location = New System.Drawing.Point(351, 7)
        Me.lbCN.Name = "lbCN"
        Me.lbCN.Size = New System.Drawing.Size(55, 13)
        Me.lbCN.TabIndex = 69
        Me.lbCN.Text = "Chi nhánh"
        Me.lbCN.Visible = False
        '
        'cboCN
        '
        Me.cboCN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCN.FormattingEnabled = True
        Me.cboCN.Location = New System.Drawing.Point(414, 3)
        Me.cboCN.Name = "cboCN"
        Me.cboCN.Size = New System.Drawing.Size(237, 21)
        Me.cboCN.TabIndex = 68
        Me.cboCN.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Nhân viên"
        '
        'cboEmp
        '
        Me.cboEmp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboEmp.DisplayLayout.Appearance = Appearance57
        Me.cboEmp.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.ColHeadersVisible = False
        Me.cboEmp.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboEmp.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmp.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance58.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmp.DisplayLayout.GroupByBox.Appearance = Appearance58
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmp.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance59
        Me.cboEmp.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance60.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance60.BackColor2 = System.Drawing.SystemColors.Control
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance60.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboEmp.DisplayLayout.GroupByBox.PromptAppearance = Appearance60
        Me.cboEmp.DisplayLayout.MaxColScrollRegions = 1
        Me.cboEmp.DisplayLayout.MaxRowScrollRegions = 1
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEmp.DisplayLayout.Override.ActiveCellAppearance = Appearance61
        Appearance62.BackColor = System.Drawing.SystemColors.Highlight
        Appearance62.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboEmp.DisplayLayout.Override.ActiveRowAppearance = Appearance62
        Me.cboEmp.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboEmp.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmp.DisplayLayout.Override.CardAreaAppearance = Appearance63
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Appearance64.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboEmp.DisplayLayout.Override.CellAppearance = Appearance64
        Me.cboEmp.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboEmp.DisplayLayout.Override.CellPadding = 0
        Appearance65.BackColor = System.Drawing.SystemColors.Control
        Appearance65.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance65.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance65.BorderColor = System.Drawing.SystemColors.Window
        Me.cboEmp.DisplayLayout.Override.GroupByRowAppearance = Appearance65
        Appearance66.TextHAlignAsString = "Left"
        Me.cboEmp.DisplayLayout.Override.HeaderAppearance = Appearance66
        Me.cboEmp.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEmp.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BorderColor = System.Drawing.Color.Silver
        Me.cboEmp.DisplayLayout.Override.RowAppearance = Appearance67
        Me.cboEmp.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboEmp.DisplayLayout.Override.TemplateAddRowAppearance = Appearance68
        Me.cboEmp.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmp.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmp.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboEmp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboEmp.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboEmp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmp.Location = New System.Drawing.Point(101, 115)
        Me.cboEmp.Name = "cboEmp"
        Me.cboEmp.Size = New System.Drawing.Size(241, 23)
        Me.cboEmp.TabIndex = 12
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Chi tiết", "Tổng theo PT", "Tổng theo nhóm"})
        Me.cboType.Location = New System.Drawing.Point(377, 117)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(105, 21)
        Me.cboType.TabIndex = 11
        '
        'chkAllBank
        '
        Me.chkAllBank.AutoSize = True
        Me.chkAllBank.Location = New System.Drawing.Point(377, 93)
        Me.chkAllBank.Name = "chkAllBank"
        Me.chkAllBank.Size = New System.Drawing.Size(56, 17)
        Me.chkAllBank.TabIndex = 10
        Me.chkAllBank.Text = "Tất cả"
        Me.chkAllBank.UseVisualStyleBackColor = True
        '
        'P_Method
        '
        Me.P_Method.Controls.Add(Me.P_MethodItem)
        Me.P_Method.Controls.Add(Me.P_MethodGroup)
        Me.P_Method.Location = New System.Drawing.Point(95, 29)
        Me.P_Method.Name = "P_Method"
        Me.P_Method.Size = New System.Drawing.Size(704, 60)
        Me.P_Method.TabIndex = 9
        '
        'P_MethodItem
        '
        Me.P_MethodItem.Controls.Add(Me.cboMethodOutcome)
        Me.P_MethodItem.Controls.Add(Me.cboMethodInCome)
        Me.P_MethodItem.Dock = System.Windows.Forms.DockStyle.Left
        Me.P_MethodItem.Location = New System.Drawing.Point(253, 0)
        Me.P_MethodItem.Name = "P_MethodItem"
        Me.P_MethodItem.Size = New System.Drawing.Size(261, 60)
        Me.P_MethodItem.TabIndex = 0
        '
        'P_MethodGroup
        '
        Me.P_MethodGroup.Controls.Add(Me.cboGroupMethodOut)
        Me.P_MethodGroup.Controls.Add(Me.cboGroupMethodInc)
        Me.P_MethodGroup.Dock = System.Windows.Forms.DockStyle.Left
        Me.P_MethodGroup.Location = New System.Drawing.Point(0, 0)
        Me.P_MethodGroup.Name = "P_MethodGroup"
        Me.P_MethodGroup.Size = New System.Drawing.Size(253, 60)
        Me.P_MethodGroup.TabIndex = 0
        '
        'cboGroupMethodOut
        '
        Me.cboGroupMethodOut.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance69.BackColor = System.Drawing.SystemColors.Window
        Appearance69.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroupMethodOut.DisplayLayout.Appearance = Appearance69
        Me.cboGroupMethodOut.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand6.ColHeadersVisible = False
        Me.cboGroupMethodOut.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboGroupMethodOut.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroupMethodOut.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance70.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance70.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance70.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroupMethodOut.DisplayLayout.GroupByBox.Appearance = Appearance70
        Appearance71.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroupMethodOut.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance71
        Me.cboGroupMethodOut.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance72.BackColor2 = System.Drawing.SystemColors.Control
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance72.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroupMethodOut.DisplayLayout.GroupByBox.PromptAppearance = Appearance72
        Me.cboGroupMethodOut.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroupMethodOut.DisplayLayout.MaxRowScrollRegions = 1
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Appearance73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroupMethodOut.DisplayLayout.Override.ActiveCellAppearance = Appearance73
        Appearance74.BackColor = System.Drawing.SystemColors.Highlight
        Appearance74.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroupMethodOut.DisplayLayout.Override.ActiveRowAppearance = Appearance74
        Me.cboGroupMethodOut.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroupMethodOut.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance75.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroupMethodOut.DisplayLayout.Override.CardAreaAppearance = Appearance75
        Appearance76.BorderColor = System.Drawing.Color.Silver
        Appearance76.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroupMethodOut.DisplayLayout.Override.CellAppearance = Appearance76
        Me.cboGroupMethodOut.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroupMethodOut.DisplayLayout.Override.CellPadding = 0
        Appearance77.BackColor = System.Drawing.SystemColors.Control
        Appearance77.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance77.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance77.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroupMethodOut.DisplayLayout.Override.GroupByRowAppearance = Appearance77
        Appearance78.TextHAlignAsString = "Left"
        Me.cboGroupMethodOut.DisplayLayout.Override.HeaderAppearance = Appearance78
        Me.cboGroupMethodOut.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroupMethodOut.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.BorderColor = System.Drawing.Color.Silver
        Me.cboGroupMethodOut.DisplayLayout.Override.RowAppearance = Appearance79
        Me.cboGroupMethodOut.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance80.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroupMethodOut.DisplayLayout.Override.TemplateAddRowAppearance = Appearance80
        Me.cboGroupMethodOut.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroupMethodOut.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroupMethodOut.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroupMethodOut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroupMethodOut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroupMethodOut.Location = New System.Drawing.Point(6, 33)
        Me.cboGroupMethodOut.Name = "cboGroupMethodOut"
        Me.cboGroupMethodOut.Size = New System.Drawing.Size(241, 23)
        Me.cboGroupMethodOut.TabIndex = 25
        '
        'cboGroupMethodInc
        '
        Me.cboGroupMethodInc.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Appearance81.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboGroupMethodInc.DisplayLayout.Appearance = Appearance81
        Me.cboGroupMethodInc.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.ColHeadersVisible = False
        Me.cboGroupMethodInc.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboGroupMethodInc.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboGroupMethodInc.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance82.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance82.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroupMethodInc.DisplayLayout.GroupByBox.Appearance = Appearance82
        Appearance83.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroupMethodInc.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance83
        Me.cboGroupMethodInc.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance84.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance84.BackColor2 = System.Drawing.SystemColors.Control
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance84.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboGroupMethodInc.DisplayLayout.GroupByBox.PromptAppearance = Appearance84
        Me.cboGroupMethodInc.DisplayLayout.MaxColScrollRegions = 1
        Me.cboGroupMethodInc.DisplayLayout.MaxRowScrollRegions = 1
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroupMethodInc.DisplayLayout.Override.ActiveCellAppearance = Appearance85
        Appearance86.BackColor = System.Drawing.SystemColors.Highlight
        Appearance86.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboGroupMethodInc.DisplayLayout.Override.ActiveRowAppearance = Appearance86
        Me.cboGroupMethodInc.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboGroupMethodInc.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroupMethodInc.DisplayLayout.Override.CardAreaAppearance = Appearance87
        Appearance88.BorderColor = System.Drawing.Color.Silver
        Appearance88.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboGroupMethodInc.DisplayLayout.Override.CellAppearance = Appearance88
        Me.cboGroupMethodInc.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboGroupMethodInc.DisplayLayout.Override.CellPadding = 0
        Appearance89.BackColor = System.Drawing.SystemColors.Control
        Appearance89.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance89.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance89.BorderColor = System.Drawing.SystemColors.Window
        Me.cboGroupMethodInc.DisplayLayout.Override.GroupByRowAppearance = Appearance89
        Appearance90.TextHAlignAsString = "Left"
        Me.cboGroupMethodInc.DisplayLayout.Override.HeaderAppearance = Appearance90
        Me.cboGroupMethodInc.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGroupMethodInc.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.BorderColor = System.Drawing.Color.Silver
        Me.cboGroupMethodInc.DisplayLayout.Override.RowAppearance = Appearance91
        Me.cboGroupMethodInc.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance92.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboGroupMethodInc.DisplayLayout.Override.TemplateAddRowAppearance = Appearance92
        Me.cboGroupMethodInc.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboGroupMethodInc.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGroupMethodInc.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboGroupMethodInc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboGroupMethodInc.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboGroupMethodInc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroupMethodInc.Location = New System.Drawing.Point(6, 7)
        Me.cboGroupMethodInc.Name = "cboGroupMethodInc"
        Me.cboGroupMethodInc.Size = New System.Drawing.Size(241, 23)
        Me.cboGroupMethodInc.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label8.Location = New System.Drawing.Point(12, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 23)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Chọn điều kiện"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(303, 28)
        Me.Panel5.TabIndex = 1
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
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.lstFunc)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(303, 344)
        Me.Panel3.TabIndex = 14
        '
        'lstFunc
        '
        Me.lstFunc.BackColor = System.Drawing.Color.AliceBlue
        Me.lstFunc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFunc.Dock = System.Windows.Forms.DockStyle.Right
        Me.lstFunc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFunc.FormattingEnabled = True
        Me.lstFunc.ItemHeight = 16
        Me.lstFunc.Location = New System.Drawing.Point(33, 28)
        Me.lstFunc.Name = "lstFunc"
        Me.lstFunc.Size = New System.Drawing.Size(270, 304)
        Me.lstFunc.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.pic1)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(303, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(508, 344)
        Me.Panel2.TabIndex = 15
        '
        'pic1
        '
        Appearance93.AlphaLevel = CType(30, Short)
        Appearance93.BackColor = System.Drawing.Color.Transparent
        Appearance93.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance93.ImageBackgroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance93.ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.PaddingEdge
        Appearance93.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Appearance93.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance93.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.pic1.Appearance = Appearance93
        Me.pic1.AutoSize = True
        Me.pic1.BackColor = System.Drawing.Color.Transparent
        Me.pic1.BorderShadowColor = System.Drawing.Color.Empty
        Me.pic1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(0, 10)
        Me.pic1.Name = "pic1"
        Me.pic1.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.pic1.Size = New System.Drawing.Size(500, 334)
        Me.pic1.TabIndex = 21
        Me.pic1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance94.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance94
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(500, 10)
        Me.UltraLabel5.TabIndex = 20
        '
        'UltraLabel4
        '
        Appearance95.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance95
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel4.Location = New System.Drawing.Point(500, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(8, 344)
        Me.UltraLabel4.TabIndex = 19
        '
        'frmReportOfIncomeOutcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(811, 608)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmReportOfIncomeOutcome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia"
        CType(Me.cboCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMethodOutcome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMethodInCome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.Groupboxdk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupboxdk.ResumeLayout(False)
        Me.Groupboxdk.PerformLayout()
        CType(Me.cboEmp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Method.ResumeLayout(False)
        Me.P_MethodItem.ResumeLayout(False)
        Me.P_MethodItem.PerformLayout()
        Me.P_MethodGroup.ResumeLayout(False)
        Me.P_MethodGroup.PerformLayout()
        CType(Me.cboGroupMethodOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroupMethodInc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboBank As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboMethodOutcome As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboMethodInCome As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboCur As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents bntPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Groupboxdk As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lstFunc As System.Windows.Forms.ListBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pic1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPicvidu As System.Windows.Forms.LinkLabel
    Friend WithEvents lblOpenfile As System.Windows.Forms.LinkLabel
    Friend WithEvents cboGroupMethodInc As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents P_Method As System.Windows.Forms.Panel
    Friend WithEvents P_MethodItem As System.Windows.Forms.Panel
    Friend WithEvents P_MethodGroup As System.Windows.Forms.Panel
    Friend WithEvents cboGroupMethodOut As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkAllBank As System.Windows.Forms.CheckBox
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboEmp As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbCN As System.Windows.Forms.Label
    Friend WithEvents cboCN As System.Windows.Forms.ComboBox
End Class
