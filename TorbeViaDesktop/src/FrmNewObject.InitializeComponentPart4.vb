Imports Infragistics.Win
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Desktop.Services
Imports System.Windows.Forms.Keys
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports System.Drawing.Color
Imports TorbeVia.Desktop.Reports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.SystemColors
Imports System.Drawing.Image
Partial Public Class FrmNewObject
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim Appearance321 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance322 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance323 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance324 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance325 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance326 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance327 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance328 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand152 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance329 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance330 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance331 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance332 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance333 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance334 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance335 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance336 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance337 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance338 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance339 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance340 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance341 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance342 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance343 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem106 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem107 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem108 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance344 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand183 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance345 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance346 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance347 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance348 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance349 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance350 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance351 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance352 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance353 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance354 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance355 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance356 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance357 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand184 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance358 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance359 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance360 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance361 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance362 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance363 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance364 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance365 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance366 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance367 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance368 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook22 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance369 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance370 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance371 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance372 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance373 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance374 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance375 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance321.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance321.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance321.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance321.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPriceLevel.DisplayLayout.Override.ActiveRowAppearance = Appearance321
        Me.cboPriceLevel.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboPriceLevel.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance322.BackColor = System.Drawing.SystemColors.Window
        Me.cboPriceLevel.DisplayLayout.Override.CardAreaAppearance = Appearance322
        Appearance323.BorderColor = System.Drawing.Color.Silver
        Appearance323.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPriceLevel.DisplayLayout.Override.CellAppearance = Appearance323
        Me.cboPriceLevel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboPriceLevel.DisplayLayout.Override.CellPadding = 0
        Appearance324.BackColor = System.Drawing.SystemColors.Control
        Appearance324.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance324.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance324.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance324.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPriceLevel.DisplayLayout.Override.GroupByRowAppearance = Appearance324
        Appearance325.TextHAlignAsString = "Left"
        Me.cboPriceLevel.DisplayLayout.Override.HeaderAppearance = Appearance325
        Me.cboPriceLevel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPriceLevel.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance326.BackColor = System.Drawing.SystemColors.Window
        Appearance326.BorderColor = System.Drawing.Color.Silver
        Me.cboPriceLevel.DisplayLayout.Override.RowAppearance = Appearance326
        Me.cboPriceLevel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance327.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPriceLevel.DisplayLayout.Override.TemplateAddRowAppearance = Appearance327
        Me.cboPriceLevel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPriceLevel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPriceLevel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPriceLevel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPriceLevel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPriceLevel.Location = New System.Drawing.Point(109, 101)
        Me.cboPriceLevel.Name = "cboPriceLevel"
        Me.cboPriceLevel.Size = New System.Drawing.Size(196, 23)
        Me.cboPriceLevel.TabIndex = 19
        '
        'cboCur1
        '
        Me.cboCur1.AutoSize = False
        Me.cboCur1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance328.BackColor = System.Drawing.SystemColors.Window
        Appearance328.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboCur1.DisplayLayout.Appearance = Appearance328
        Me.cboCur1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand152.ColHeadersVisible = False
        Me.cboCur1.DisplayLayout.BandsSerializer.Add(UltraGridBand152)
        Me.cboCur1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCur1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[True]
        Appearance329.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance329.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance329.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance329.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCur1.DisplayLayout.GroupByBox.Appearance = Appearance329
        Appearance330.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCur1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance330
        Me.cboCur1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance331.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance331.BackColor2 = System.Drawing.SystemColors.Control
        Appearance331.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance331.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboCur1.DisplayLayout.GroupByBox.PromptAppearance = Appearance331
        Me.cboCur1.DisplayLayout.MaxColScrollRegions = 1
        Me.cboCur1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance332.BackColor = System.Drawing.SystemColors.Window
        Appearance332.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCur1.DisplayLayout.Override.ActiveCellAppearance = Appearance332
        Appearance333.BackColor = System.Drawing.SystemColors.Highlight
        Appearance333.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboCur1.DisplayLayout.Override.ActiveRowAppearance = Appearance333
        Me.cboCur1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboCur1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance334.BackColor = System.Drawing.SystemColors.Window
        Me.cboCur1.DisplayLayout.Override.CardAreaAppearance = Appearance334
        Appearance335.BorderColor = System.Drawing.Color.Silver
        Appearance335.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboCur1.DisplayLayout.Override.CellAppearance = Appearance335
        Me.cboCur1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboCur1.DisplayLayout.Override.CellPadding = 0
        Appearance336.BackColor = System.Drawing.SystemColors.Control
        Appearance336.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance336.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance336.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance336.BorderColor = System.Drawing.SystemColors.Window
        Me.cboCur1.DisplayLayout.Override.GroupByRowAppearance = Appearance336
        Appearance337.TextHAlignAsString = "Left"
        Me.cboCur1.DisplayLayout.Override.HeaderAppearance = Appearance337
        Me.cboCur1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboCur1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance338.BackColor = System.Drawing.SystemColors.Window
        Appearance338.BorderColor = System.Drawing.Color.Silver
        Me.cboCur1.DisplayLayout.Override.RowAppearance = Appearance338
        Me.cboCur1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance339.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboCur1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance339
        Me.cboCur1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboCur1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboCur1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboCur1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboCur1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCur1.Location = New System.Drawing.Point(245, 55)
        Me.cboCur1.Name = "cboCur1"
        Me.cboCur1.Size = New System.Drawing.Size(60, 22)
        Me.cboCur1.TabIndex = 1
        '
        'txtDiscount
        '
        Appearance340.FontData.BoldAsString = "True"
        Appearance340.TextHAlignAsString = "Right"
        Appearance340.TextVAlignAsString = "Middle"
        Me.txtDiscount.Appearance = Appearance340
        Me.txtDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.Location = New System.Drawing.Point(109, 145)
        Me.txtDiscount.MaxLength = 5
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(59, 22)
        Me.txtDiscount.TabIndex = 2
        Me.txtDiscount.Text = "0"
        '
        'txtDebtLimit
        '
        Appearance341.FontData.BoldAsString = "True"
        Appearance341.TextHAlignAsString = "Right"
        Appearance341.TextVAlignAsString = "Middle"
        Me.txtDebtLimit.Appearance = Appearance341
        Me.txtDebtLimit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebtLimit.Location = New System.Drawing.Point(109, 55)
        Me.txtDebtLimit.MaxLength = 15
        Me.txtDebtLimit.Name = "txtDebtLimit"
        Me.txtDebtLimit.Size = New System.Drawing.Size(133, 22)
        Me.txtDebtLimit.TabIndex = 0
        Me.txtDebtLimit.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(75, 129)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(187, 13)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "3.Phần trăm(%) Hoa hồng tham khảo"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(169, 148)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(26, 13)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "(%)"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(75, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "1.Công nợ giới hạn"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraGroupBox3
        '
        Appearance342.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = Appearance342
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderSolid
        Appearance343.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance343
        Me.UltraGroupBox3.Controls.Add(Me.cboMethod)
        Me.UltraGroupBox3.Controls.Add(Me.cboPaymentTerm)
        Me.UltraGroupBox3.Controls.Add(Me.Label44)
        Me.UltraGroupBox3.Controls.Add(Me.Label9)
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox3.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.UltraGroupBox3.Location = New System.Drawing.Point(6, 3)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(394, 220)
        Me.UltraGroupBox3.TabIndex = 0
        Me.UltraGroupBox3.Text = "I) Điều kiện thanh toán"
        '
        'cboMethod
        '
        Me.cboMethod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMethod.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem106.DataValue = "ValueListItem0"
        ValueListItem106.DisplayText = "Tiền mặt"
        ValueListItem107.DataValue = "ValueListItem1"
        ValueListItem107.DisplayText = "Chuyển khoản"
        ValueListItem108.DataValue = "ValueListItem2"
        ValueListItem108.DisplayText = "Sec"
        Me.cboMethod.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem106, ValueListItem107, ValueListItem108})
        Me.cboMethod.Location = New System.Drawing.Point(89, 55)
        Me.cboMethod.Name = "cboMethod"
        Me.cboMethod.Size = New System.Drawing.Size(225, 22)
        Me.cboMethod.SyncWithCurrencyManager = False
        Me.cboMethod.TabIndex = 0
        '
        'cboPaymentTerm
        '
        Me.cboPaymentTerm.AutoSize = False
        Me.cboPaymentTerm.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance344.BackColor = System.Drawing.SystemColors.Window
        Appearance344.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboPaymentTerm.DisplayLayout.Appearance = Appearance344
        Me.cboPaymentTerm.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand183.ColHeadersVisible = False
        Me.cboPaymentTerm.DisplayLayout.BandsSerializer.Add(UltraGridBand183)
        Me.cboPaymentTerm.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPaymentTerm.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[True]
        Appearance345.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance345.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance345.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance345.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.Appearance = Appearance345
        Appearance346.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance346
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance347.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance347.BackColor2 = System.Drawing.SystemColors.Control
        Appearance347.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance347.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboPaymentTerm.DisplayLayout.GroupByBox.PromptAppearance = Appearance347
        Me.cboPaymentTerm.DisplayLayout.MaxColScrollRegions = 1
        Me.cboPaymentTerm.DisplayLayout.MaxRowScrollRegions = 1
        Appearance348.BackColor = System.Drawing.SystemColors.Window
        Appearance348.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPaymentTerm.DisplayLayout.Override.ActiveCellAppearance = Appearance348
        Appearance349.BackColor = System.Drawing.SystemColors.Highlight
        Appearance349.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboPaymentTerm.DisplayLayout.Override.ActiveRowAppearance = Appearance349
        Me.cboPaymentTerm.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboPaymentTerm.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance350.BackColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.Override.CardAreaAppearance = Appearance350
        Appearance351.BorderColor = System.Drawing.Color.Silver
        Appearance351.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboPaymentTerm.DisplayLayout.Override.CellAppearance = Appearance351
        Me.cboPaymentTerm.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboPaymentTerm.DisplayLayout.Override.CellPadding = 0
        Appearance352.BackColor = System.Drawing.SystemColors.Control
        Appearance352.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance352.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance352.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance352.BorderColor = System.Drawing.SystemColors.Window
        Me.cboPaymentTerm.DisplayLayout.Override.GroupByRowAppearance = Appearance352
        Appearance353.TextHAlignAsString = "Left"
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderAppearance = Appearance353
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPaymentTerm.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance354.BackColor = System.Drawing.SystemColors.Window
        Appearance354.BorderColor = System.Drawing.Color.Silver
        Me.cboPaymentTerm.DisplayLayout.Override.RowAppearance = Appearance354
        Me.cboPaymentTerm.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance355.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboPaymentTerm.DisplayLayout.Override.TemplateAddRowAppearance = Appearance355
        Me.cboPaymentTerm.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPaymentTerm.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPaymentTerm.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboPaymentTerm.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cboPaymentTerm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentTerm.Location = New System.Drawing.Point(89, 105)
        Me.cboPaymentTerm.Name = "cboPaymentTerm"
        Me.cboPaymentTerm.Size = New System.Drawing.Size(225, 22)
        Me.cboPaymentTerm.TabIndex = 1
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(54, 86)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(106, 13)
        Me.Label44.TabIndex = 5
        Me.Label44.Text = "2.Kỳ hạn thanh toán"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(54, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(135, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "1.Phương thức thanh toán"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(827, 520)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.picMap)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel3.Size = New System.Drawing.Size(827, 520)
        Me.Panel3.TabIndex = 6
        '
        'picMap
        '
        Appearance356.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance356.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.picMap.Appearance = Appearance356
        Me.picMap.BorderShadowColor = System.Drawing.Color.Empty
        Me.picMap.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.picMap.ContextMenuStrip = Me.ctMenuPic2
        Me.picMap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picMap.Location = New System.Drawing.Point(10, 10)
        Me.picMap.Name = "picMap"
        Me.picMap.Size = New System.Drawing.Size(807, 500)
        Me.picMap.TabIndex = 0
        '
        'ctMenuPic2
        '
        Me.ctMenuPic2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddPic2, Me.T_DeletePic2})
        Me.ctMenuPic2.Name = "ContextMenuStrip1"
        Me.ctMenuPic2.Size = New System.Drawing.Size(131, 48)
        '
        'T_AddPic2
        '
        Me.T_AddPic2.ForeColor = System.Drawing.Color.Navy
        Me.T_AddPic2.Image = My.Resources.Resources.ok2
        Me.T_AddPic2.Name = "T_AddPic2"
        Me.T_AddPic2.Size = New System.Drawing.Size(130, 22)
        Me.T_AddPic2.Text = "Chọn hình"
        '
        'T_DeletePic2
        '
        Me.T_DeletePic2.ForeColor = System.Drawing.Color.Navy
        Me.T_DeletePic2.Image = My.Resources.Resources.delete1
        Me.T_DeletePic2.Name = "T_DeletePic2"
        Me.T_DeletePic2.Size = New System.Drawing.Size(130, 22)
        Me.T_DeletePic2.Text = "Xóa"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.GridTrans)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(827, 520)
        '
        'GridTrans
        '
        Appearance357.BackColor = System.Drawing.Color.White
        Me.GridTrans.DisplayLayout.Appearance = Appearance357
        Me.GridTrans.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand184.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand184.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance358.BorderColor = System.Drawing.Color.SteelBlue
        UltraGridBand184.Override.RowAppearance = Appearance358
        Me.GridTrans.DisplayLayout.BandsSerializer.Add(UltraGridBand184)
        Me.GridTrans.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridTrans.DisplayLayout.GroupByBox.Hidden = True
        Me.GridTrans.DisplayLayout.InterBandSpacing = 10
        Me.GridTrans.DisplayLayout.MaxColScrollRegions = 1
        Me.GridTrans.DisplayLayout.MaxRowScrollRegions = 1
        Appearance359.BackColor = System.Drawing.Color.RoyalBlue
        Appearance359.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance359.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance359.FontData.BoldAsString = "True"
        Appearance359.ForeColor = System.Drawing.Color.White
        Me.GridTrans.DisplayLayout.Override.ActiveRowAppearance = Appearance359
        Me.GridTrans.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridTrans.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridTrans.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance360.BackColor = System.Drawing.Color.Transparent
        Me.GridTrans.DisplayLayout.Override.CardAreaAppearance = Appearance360
        Me.GridTrans.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridTrans.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.GridTrans.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridTrans.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Like]
        Me.GridTrans.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance361.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridTrans.DisplayLayout.Override.FilterRowAppearance = Appearance361
        Me.GridTrans.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance362.BackColor = System.Drawing.Color.AliceBlue
        Appearance362.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance362.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance362.FontData.BoldAsString = "True"
        Appearance362.TextHAlignAsString = "Left"
        Appearance362.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridTrans.DisplayLayout.Override.HeaderAppearance = Appearance362
        Me.GridTrans.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance363.BackColor = System.Drawing.Color.AliceBlue
        Me.GridTrans.DisplayLayout.Override.RowAlternateAppearance = Appearance363
        Appearance364.BackColor = System.Drawing.Color.AliceBlue
        Appearance364.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance364.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.GridTrans.DisplayLayout.Override.RowSelectorAppearance = Appearance364
        Me.GridTrans.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridTrans.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridTrans.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance365.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance365.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance365.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance365.ForeColor = System.Drawing.Color.Black
        Me.GridTrans.DisplayLayout.Override.SelectedRowAppearance = Appearance365
        Me.GridTrans.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridTrans.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridTrans.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridTrans.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridTrans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTrans.Location = New System.Drawing.Point(0, 0)
        Me.GridTrans.Name = "GridTrans"
        Me.GridTrans.Size = New System.Drawing.Size(827, 520)
        Me.GridTrans.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.GridTrans, "Danh sách người liên hệ")
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(827, 520)
        '
        'UltraGroupBox6
        '
        Appearance366.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox6.Appearance = Appearance366
        Me.UltraGroupBox6.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularInset
        Appearance367.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox6.ContentAreaAppearance = Appearance367
        Me.UltraGroupBox6.Controls.Add(Me.Panel2)
        Me.UltraGroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox6.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.UltraGroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(827, 431)
        Me.UltraGroupBox6.TabIndex = 0
        Me.UltraGroupBox6.Text = "Ghi chú"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtNote)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel2.Size = New System.Drawing.Size(825, 409)
        Me.Panel2.TabIndex = 10
        '
        'txtNote
        '
        Appearance368.FontData.BoldAsString = "False"
        Me.txtNote.Appearance = Appearance368
        Me.txtNote.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(10, 10)
        Me.txtNote.Name = "txtNote"
        ScrollBarLook22.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.txtNote.ScrollBarLook = ScrollBarLook22
        Me.txtNote.Size = New System.Drawing.Size(805, 389)
        Me.txtNote.TabIndex = 0
        Me.txtNote.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        Me.txtNote.Value = ""
        '
        'UltraGroupBox7
        '
        Appearance369.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox7.Appearance = Appearance369
        Me.UltraGroupBox7.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularInset
        Appearance370.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox7.ContentAreaAppearance = Appearance370
        Me.UltraGroupBox7.Controls.Add(Me.Panel5)
        Me.UltraGroupBox7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox7.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.UltraGroupBox7.Location = New System.Drawing.Point(0, 431)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(827, 89)
        Me.UltraGroupBox7.TabIndex = 1
        Me.UltraGroupBox7.Text = "Theo dõi"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel5_Fill_Panel)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(1, 21)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(825, 67)
        Me.Panel5.TabIndex = 12
        '
        'Panel5_Fill_Panel
        '
        Me.Panel5_Fill_Panel.Controls.Add(Me.txtDateCreate)
        Me.Panel5_Fill_Panel.Controls.Add(Me.txtDateEdit)
        Me.Panel5_Fill_Panel.Controls.Add(Me.Label14)
        Me.Panel5_Fill_Panel.Controls.Add(Me.Label17)
        Me.Panel5_Fill_Panel.Controls.Add(Me.txtCreator)
        Me.Panel5_Fill_Panel.Controls.Add(Me.Label18)
        Me.Panel5_Fill_Panel.Controls.Add(Me.Label19)
        Me.Panel5_Fill_Panel.Controls.Add(Me.txtEditor)
        Me.Panel5_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel5_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel5_Fill_Panel.Name = "Panel5_Fill_Panel"
        Me.Panel5_Fill_Panel.Size = New System.Drawing.Size(825, 67)
        Me.Panel5_Fill_Panel.TabIndex = 0
        '
        'txtDateCreate
        '
        Appearance371.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = Appearance371
        Me.txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateCreate.Location = New System.Drawing.Point(85, 34)
        Me.txtDateCreate.MaxLength = 50
        Me.txtDateCreate.Name = "txtDateCreate"
        Me.txtDateCreate.ReadOnly = True
        Me.txtDateCreate.Size = New System.Drawing.Size(150, 22)
        Me.txtDateCreate.TabIndex = 3
        '
        'txtDateEdit
        '
        Appearance372.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance372
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateEdit.Location = New System.Drawing.Point(375, 35)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(150, 22)
        Me.txtDateEdit.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(23, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Người tạo"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(282, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 13)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Ngày hiệu chỉnh"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCreator
        '
        Appearance373.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = Appearance373
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreator.Location = New System.Drawing.Point(85, 10)
        Me.txtCreator.MaxLength = 50
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(150, 22)
        Me.txtCreator.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(282, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Người hiệu chỉnh"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(23, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Ngày tạo"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEditor
        '
        Appearance374.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = Appearance374
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEditor.Location = New System.Drawing.Point(375, 11)
        Me.txtEditor.MaxLength = 50
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.ReadOnly = True
        Me.txtEditor.Size = New System.Drawing.Size(150, 22)
        Me.txtEditor.TabIndex = 5
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.GridAddress)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(827, 520)
        '
        'GridAddress
        '
        Appearance375.BackColor = System.Drawing.Color.White
        Me.GridAddress.DisplayLayout.Appearance = Appearance375
        Me.GridAddress.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
    End Sub

#End Region

End Class
