Partial Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance221 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance223 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance229 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance230 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance224 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance259 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance260 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance270 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tool1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance156.BackColor = System.Drawing.Color.White
        Me.GridOrder.DisplayLayout.Appearance = Appearance156
        Me.GridOrder.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance157.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance157
        Me.GridOrder.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridOrder.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridOrder.DisplayLayout.GroupByBox.Hidden = True
        Me.GridOrder.DisplayLayout.InterBandSpacing = 10
        Me.GridOrder.DisplayLayout.MaxColScrollRegions = 1
        Me.GridOrder.DisplayLayout.MaxRowScrollRegions = 1
        Appearance159.BackColor = System.Drawing.Color.RoyalBlue
        Appearance159.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance159.FontData.BoldAsString = "True"
        Appearance159.ForeColor = System.Drawing.Color.White
        Me.GridOrder.DisplayLayout.Override.ActiveRowAppearance = Appearance159
        Me.GridOrder.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridOrder.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance161.BackColor = System.Drawing.Color.Transparent
        Me.GridOrder.DisplayLayout.Override.CardAreaAppearance = Appearance161
        Me.GridOrder.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridOrder.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridOrder.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridOrder.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridOrder.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance162.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOrder.DisplayLayout.Override.FilterRowAppearance = Appearance162
        Me.GridOrder.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance163.BackColor = System.Drawing.Color.AliceBlue
        Appearance163.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance163.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance163.FontData.BoldAsString = "True"
        Appearance163.TextHAlignAsString = "Left"
        Appearance163.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridOrder.DisplayLayout.Override.HeaderAppearance = Appearance163
        Me.GridOrder.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance165.BackColor = System.Drawing.Color.AliceBlue
        Me.GridOrder.DisplayLayout.Override.RowAlternateAppearance = Appearance165
        Appearance166.BackColor = System.Drawing.Color.AliceBlue
        Appearance166.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance166.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridOrder.DisplayLayout.Override.RowSelectorAppearance = Appearance166
        Me.GridOrder.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridOrder.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance167.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance167.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance167.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance167.ForeColor = System.Drawing.Color.Black
        Me.GridOrder.DisplayLayout.Override.SelectedRowAppearance = Appearance167
        Me.GridOrder.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.GridOrder.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridOrder.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridOrder.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridOrder.Location = New System.Drawing.Point(1, 21)
        Me.GridOrder.Name = "GridOrder"
        Me.GridOrder.Size = New System.Drawing.Size(779, 250)
        Me.GridOrder.TabIndex = 28
        '
        'UltraGroupBox9
        '
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox9.Appearance = Appearance38
        Me.UltraGroupBox9.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance68.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox9.ContentAreaAppearance = Appearance68
        Me.UltraGroupBox9.Controls.Add(Me.GridImport)
        Me.UltraGroupBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox9.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.UltraGroupBox9.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(781, 252)
        Me.UltraGroupBox9.TabIndex = 33
        Me.UltraGroupBox9.Text = "Danh sách nhập gần nhất"
        '
        'GridImport
        '
        Appearance70.BackColor = System.Drawing.Color.White
        Me.GridImport.DisplayLayout.Appearance = Appearance70
        Me.GridImport.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance76.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance76
        Me.GridImport.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridImport.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridImport.DisplayLayout.GroupByBox.Hidden = True
        Me.GridImport.DisplayLayout.InterBandSpacing = 10
        Me.GridImport.DisplayLayout.MaxColScrollRegions = 1
        Me.GridImport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance27.BackColor = System.Drawing.Color.RoyalBlue
        Appearance27.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.White
        Me.GridImport.DisplayLayout.Override.ActiveRowAppearance = Appearance27
        Me.GridImport.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.GridImport.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance203.BackColor = System.Drawing.Color.Transparent
        Me.GridImport.DisplayLayout.Override.CardAreaAppearance = Appearance203
        Me.GridImport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridImport.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridImport.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridImport.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.GridImport.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance221.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridImport.DisplayLayout.Override.FilterRowAppearance = Appearance221
        Me.GridImport.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance222.BackColor = System.Drawing.Color.AliceBlue
        Appearance222.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance222.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance222.FontData.BoldAsString = "True"
        Appearance222.TextHAlignAsString = "Left"
        Appearance222.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridImport.DisplayLayout.Override.HeaderAppearance = Appearance222
        Me.GridImport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance223.BackColor = System.Drawing.Color.AliceBlue
        Me.GridImport.DisplayLayout.Override.RowAlternateAppearance = Appearance223
        Appearance229.BackColor = System.Drawing.Color.AliceBlue
        Appearance229.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance229.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridImport.DisplayLayout.Override.RowSelectorAppearance = Appearance229
        Me.GridImport.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridImport.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance230.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance230.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance230.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance230.ForeColor = System.Drawing.Color.Black
        Me.GridImport.DisplayLayout.Override.SelectedRowAppearance = Appearance230
        Me.GridImport.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.GridImport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridImport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridImport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridImport.Location = New System.Drawing.Point(1, 21)
        Me.GridImport.Name = "GridImport"
        Me.GridImport.Size = New System.Drawing.Size(779, 230)
        Me.GridImport.TabIndex = 28
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox12)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(781, 524)
        '
        'UltraGroupBox12
        '
        Appearance170.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox12.Appearance = Appearance170
        Me.UltraGroupBox12.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance34.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox12.ContentAreaAppearance = Appearance34
        Me.UltraGroupBox12.Controls.Add(Me.Panel3)
        Me.UltraGroupBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox12.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.UltraGroupBox12.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox12.Name = "UltraGroupBox12"
        Me.UltraGroupBox12.Size = New System.Drawing.Size(781, 427)
        Me.UltraGroupBox12.TabIndex = 14
        Me.UltraGroupBox12.Text = "Ghi chú"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtNote)
        Me.Panel3.Controls.Add(Me.GroupTemp)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(1, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel3.Size = New System.Drawing.Size(779, 405)
        Me.Panel3.TabIndex = 10
        '
        'txtNote
        '
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote.Location = New System.Drawing.Point(10, 10)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(759, 185)
        Me.txtNote.TabIndex = 9
        Me.txtNote.Text = ""
        '
        'GroupTemp
        '
        Appearance172.BackColor = System.Drawing.Color.Transparent
        Me.GroupTemp.Appearance = Appearance172
        Me.GroupTemp.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance173.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupTemp.ContentAreaAppearance = Appearance173
        Me.GroupTemp.Controls.Add(Me.txtNoteTemp)
        Me.GroupTemp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupTemp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupTemp.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.GroupTemp.Location = New System.Drawing.Point(10, 195)
        Me.GroupTemp.Name = "GroupTemp"
        Me.GroupTemp.Size = New System.Drawing.Size(759, 200)
        Me.GroupTemp.TabIndex = 14
        Me.GroupTemp.Text = "Thông tin tem phụ"
        Me.GroupTemp.Visible = False
        '
        'txtNoteTemp
        '
        Me.txtNoteTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNoteTemp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoteTemp.Location = New System.Drawing.Point(1, 21)
        Me.txtNoteTemp.Name = "txtNoteTemp"
        Me.txtNoteTemp.Size = New System.Drawing.Size(757, 178)
        Me.txtNoteTemp.TabIndex = 10
        Me.txtNoteTemp.Text = ""
        '
        'UltraGroupBox3
        '
        Appearance179.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = Appearance179
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance180.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance180
        Me.UltraGroupBox3.Controls.Add(Me.Panel4)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox3.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 427)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(781, 97)
        Me.UltraGroupBox3.TabIndex = 13
        Me.UltraGroupBox3.Text = "Theo dõi"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtDateCreate)
        Me.Panel4.Controls.Add(Me.txtDateEdit)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.txtCreator)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.txtEditor)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(1, 21)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(779, 75)
        Me.Panel4.TabIndex = 11
        '
        'txtDateCreate
        '
        Appearance224.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Appearance = Appearance224
        Me.txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateCreate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateCreate.Location = New System.Drawing.Point(96, 36)
        Me.txtDateCreate.MaxLength = 50
        Me.txtDateCreate.Name = "txtDateCreate"
        Me.txtDateCreate.ReadOnly = True
        Me.txtDateCreate.Size = New System.Drawing.Size(150, 22)
        Me.txtDateCreate.TabIndex = 11
        '
        'txtDateEdit
        '
        Appearance226.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Appearance = Appearance226
        Me.txtDateEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDateEdit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateEdit.Location = New System.Drawing.Point(386, 37)
        Me.txtDateEdit.MaxLength = 50
        Me.txtDateEdit.Name = "txtDateEdit"
        Me.txtDateEdit.ReadOnly = True
        Me.txtDateEdit.Size = New System.Drawing.Size(150, 22)
        Me.txtDateEdit.TabIndex = 15
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(34, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(54, 13)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "Người tạo"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(293, 39)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(83, 13)
        Me.Label28.TabIndex = 14
        Me.Label28.Text = "Ngày hiệu chỉnh"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCreator
        '
        Appearance259.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Appearance = Appearance259
        Me.txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCreator.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreator.Location = New System.Drawing.Point(96, 12)
        Me.txtCreator.MaxLength = 50
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(150, 22)
        Me.txtCreator.TabIndex = 9
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(293, 15)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(86, 13)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "Người hiệu chỉnh"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(34, 39)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(51, 13)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "Ngày tạo"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEditor
        '
        Appearance260.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Appearance = Appearance260
        Me.txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEditor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEditor.Location = New System.Drawing.Point(386, 13)
        Me.txtEditor.MaxLength = 50
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.ReadOnly = True
        Me.txtEditor.Size = New System.Drawing.Size(150, 22)
        Me.txtEditor.TabIndex = 13
        '
        'ctMenuPic3
        '
        Me.ctMenuPic3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenuPic3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddPic3, Me.T_DeletePic3})
        Me.ctMenuPic3.Name = "ContextMenuStrip1"
        Me.ctMenuPic3.Size = New System.Drawing.Size(123, 48)
        '
        'T_AddPic3
        '
        Me.T_AddPic3.ForeColor = System.Drawing.Color.Navy
        Me.T_AddPic3.Image = My.Resources.Resources.photo_scenery
        Me.T_AddPic3.Name = "T_AddPic3"
        Me.T_AddPic3.Size = New System.Drawing.Size(122, 22)
        Me.T_AddPic3.Text = "Chọn hình"
        '
        'T_DeletePic3
        '
        Me.T_DeletePic3.ForeColor = System.Drawing.Color.Navy
        Me.T_DeletePic3.Image = My.Resources.Resources.delete1
        Me.T_DeletePic3.Name = "T_DeletePic3"
        Me.T_DeletePic3.Size = New System.Drawing.Size(122, 22)
        Me.T_DeletePic3.Text = "Xóa"
        '
        'ctMenuPic2
        '
        Me.ctMenuPic2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenuPic2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddPic2, Me.T_DeletePic2})
        Me.ctMenuPic2.Name = "ContextMenuStrip1"
        Me.ctMenuPic2.Size = New System.Drawing.Size(123, 48)
        '
        'T_AddPic2
        '
        Me.T_AddPic2.ForeColor = System.Drawing.Color.Navy
        Me.T_AddPic2.Image = My.Resources.Resources.photo_scenery
        Me.T_AddPic2.Name = "T_AddPic2"
        Me.T_AddPic2.Size = New System.Drawing.Size(122, 22)
        Me.T_AddPic2.Text = "Chọn hình"
        '
        'T_DeletePic2
        '
        Me.T_DeletePic2.ForeColor = System.Drawing.Color.Navy
        Me.T_DeletePic2.Image = My.Resources.Resources.delete1
        Me.T_DeletePic2.Name = "T_DeletePic2"
        Me.T_DeletePic2.Size = New System.Drawing.Size(122, 22)
        Me.T_DeletePic2.Text = "Xóa"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(898, 528)
        '
        'UltraTabControl1
        '
        Appearance270.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl1.Appearance = Appearance270
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 26)
        Me.UltraTabControl1.MaxVisibleTabRows = 1
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(785, 547)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 0
        UltraTab9.Key = "001"
        UltraTab9.TabPage = Me.UltraTabPageControl1
        UltraTab9.Text = "Thông tin chính"
        UltraTab11.Key = "002"
        UltraTab11.TabPage = Me.UltraTabPageControl3
        UltraTab11.Text = "Đơn vị phụ && Đơn giá"
        UltraTab3.Key = "006"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = "Màu sắc khác"
        UltraTab3.Visible = False
        UltraTab4.Key = "004"
        UltraTab4.TabPage = Me.UltraTabPageControl6
        UltraTab4.Text = "Danh sách hàng tồn hiện tại"
        UltraTab5.Key = "005"
        UltraTab5.TabPage = Me.UltraTabPageControl7
        UltraTab5.Text = "Danh sách nhập xuất gần nhất"
        UltraTab2.Key = "003"
        UltraTab2.TabPage = Me.UltraTabPageControl5
        UltraTab2.Text = "Ghi chú-Theo dõi"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab9, UltraTab11, UltraTab3, UltraTab4, UltraTab5, UltraTab2})
        Me.UltraTabControl1.TabsPerRow = 1
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(781, 524)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(898, 528)
        '
        'PanelDetail
        '
        Me.PanelDetail.Controls.Add(Me.UltraTabControl1)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Left)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Right)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Top)
        Me.PanelDetail.Controls.Add(Me._PanelDetail_Toolbars_Dock_Area_Bottom)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 38)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Size = New System.Drawing.Size(785, 573)
        Me.PanelDetail.TabIndex = 1
        '
        '_PanelDetail_Toolbars_Dock_Area_Left
        '
        Me._PanelDetail_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PanelDetail_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._PanelDetail_Toolbars_Dock_Area_Left.Name = "_PanelDetail_Toolbars_Dock_Area_Left"
        Me._PanelDetail_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 547)
        Me._PanelDetail_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.False
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.PanelDetail
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        UltraToolbar1.Text = "tool1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.False
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.False
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Appearance181.Image = My.Resources.Resources.navigate_beginning
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance181
        ButtonTool9.SharedProps.Caption = "Đầu"
        ButtonTool9.SharedProps.Visible = False
        Appearance182.Image = My.Resources.Resources.navigate_left
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance182
        ButtonTool10.SharedProps.Caption = "Trước"
        ButtonTool10.SharedProps.Visible = False
        Appearance183.Image = My.Resources.Resources.navigate_right
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance183
        ButtonTool11.SharedProps.Caption = "Sau"
        ButtonTool11.SharedProps.Visible = False
        Appearance184.Image = My.Resources.Resources.navigate_end
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance184
        ButtonTool12.SharedProps.Caption = "Cuối"
        ButtonTool12.SharedProps.Visible = False
        Appearance185.FontData.BoldAsString = "True"
        Appearance185.Image = My.Resources.Resources.disk_yellow
        Appearance185.TextHAlignAsString = "Left"
        ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance185
        ButtonTool13.SharedProps.Caption = "Lưu và thoát (F4)"
        ButtonTool13.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance186.FontData.BoldAsString = "True"
        Appearance186.Image = My.Resources.Resources.disk_blue
        Appearance186.TextHAlignAsString = "Left"
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = Appearance186
        ButtonTool14.SharedProps.Caption = "Lưu(F2)"
        ButtonTool14.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool14.SharedProps.ToolTipText = "F2"
        Appearance187.FontData.BoldAsString = "True"
        Appearance187.Image = My.Resources.Resources.cancl_32
        Appearance187.TextHAlignAsString = "Left"
        ButtonTool15.SharedProps.AppearancesSmall.Appearance = Appearance187
        ButtonTool15.SharedProps.Caption = "Thoát (Esc)"
        ButtonTool15.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool15.SharedProps.ToolTipText = "Esc"
        Appearance188.FontData.BoldAsString = "True"
        Appearance188.Image = My.Resources.Resources.edit1
        Appearance188.TextHAlignAsString = "Left"
        ButtonTool16.SharedProps.AppearancesSmall.Appearance = Appearance188
        ButtonTool16.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool16.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool16.SharedProps.ToolTipText = "Ctrl+H"
        ButtonTool16.SharedProps.Visible = False
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16})
        '
        '_PanelDetail_Toolbars_Dock_Area_Right
        '
        Me._PanelDetail_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelDetail_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(785, 26)
        Me._PanelDetail_Toolbars_Dock_Area_Right.Name = "_PanelDetail_Toolbars_Dock_Area_Right"
        Me._PanelDetail_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 547)
        Me._PanelDetail_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        '_PanelDetail_Toolbars_Dock_Area_Top
        '
        Me._PanelDetail_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._PanelDetail_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._PanelDetail_Toolbars_Dock_Area_Top.Name = "_PanelDetail_Toolbars_Dock_Area_Top"
        Me._PanelDetail_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(785, 26)
        Me._PanelDetail_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_PanelDetail_Toolbars_Dock_Area_Bottom
        '
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 573)
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.Name = "_PanelDetail_Toolbars_Dock_Area_Bottom"
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(785, 0)
        Me._PanelDetail_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'UltraLabel1
        '
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance72.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.FontData.SizeInPoints = 14.0!
        Appearance72.Image = My.Resources.Resources.package
        Appearance72.TextHAlignAsString = "Left"
        Appearance72.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance72
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
    End Sub

End Class
