Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'Label24
        '
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(76, 13)
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "Phát sinh theo"
        Me.Label24.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(357, 36)
        Me.TextBox1.MaxLength = 20
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(151, 21)
        Me.TextBox1.TabIndex = 22
        Me.TextBox1.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Tăng dần theo số tự nhiên", "Theo nhóm hàng", "Tùy chọn"})
        Me.ComboBox1.Location = New System.Drawing.Point(146, 36)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(151, 21)
        Me.ComboBox1.TabIndex = 17
        Me.ComboBox1.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(315, 38)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 13)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "Prefix"
        Me.Label25.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(15, 62)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(94, 13)
        Me.Label26.TabIndex = 21
        Me.Label26.Text = "Số ký tự phát sinh"
        Me.Label26.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Trước", "Sau"})
        Me.ComboBox2.Location = New System.Drawing.Point(357, 60)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(95, 21)
        Me.ComboBox2.TabIndex = 23
        Me.ComboBox2.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(146, 60)
        Me.TextBox2.MaxLength = 20
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(151, 21)
        Me.TextBox2.TabIndex = 18
        Me.TextBox2.Text = "1"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox2.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(315, 62)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(28, 13)
        Me.Label27.TabIndex = 24
        Me.Label27.Text = "Vị trí"
        Me.Label27.Visible = False
        '
        'UltraTabPageControl22
        '
        Me.UltraTabPageControl22.Controls.Add(Me.GridFormat)
        Me.UltraTabPageControl22.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl22.Name = "UltraTabPageControl22"
        Me.UltraTabPageControl22.Size = New System.Drawing.Size(896, 542)
        '
        'GridFormat
        '
        Appearance88.BackColor = System.Drawing.Color.White
        Me.GridFormat.DisplayLayout.Appearance = Appearance88
        UltraGridBand12.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand12.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance89.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand12.Override.RowAppearance = Appearance89
        Me.GridFormat.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Me.GridFormat.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridFormat.DisplayLayout.GroupByBox.Hidden = True
        Me.GridFormat.DisplayLayout.InterBandSpacing = 10
        Me.GridFormat.DisplayLayout.MaxColScrollRegions = 1
        Me.GridFormat.DisplayLayout.MaxRowScrollRegions = 1
        Appearance90.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridFormat.DisplayLayout.Override.ActiveCellAppearance = Appearance90
        Appearance6.BackColor = System.Drawing.Color.RoyalBlue
        Appearance6.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.GridFormat.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.GridFormat.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridFormat.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridFormat.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance91.BackColor = System.Drawing.Color.Transparent
        Me.GridFormat.DisplayLayout.Override.CardAreaAppearance = Appearance91
        Me.GridFormat.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridFormat.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridFormat.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridFormat.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance92.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridFormat.DisplayLayout.Override.FilterRowAppearance = Appearance92
        Me.GridFormat.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance87.BackColor = System.Drawing.Color.AliceBlue
        Appearance87.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.TextHAlignAsString = "Left"
        Appearance87.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridFormat.DisplayLayout.Override.HeaderAppearance = Appearance87
        Me.GridFormat.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance98.BackColor = System.Drawing.Color.AliceBlue
        Me.GridFormat.DisplayLayout.Override.RowAlternateAppearance = Appearance98
        Appearance148.BackColor = System.Drawing.Color.AliceBlue
        Appearance148.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance148.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridFormat.DisplayLayout.Override.RowSelectorAppearance = Appearance148
        Me.GridFormat.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridFormat.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridFormat.DisplayLayout.Override.RowSelectorWidth = 20
        Me.GridFormat.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance132.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance132.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance132.ForeColor = System.Drawing.Color.Black
        Me.GridFormat.DisplayLayout.Override.SelectedRowAppearance = Appearance132
        Me.GridFormat.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridFormat.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridFormat.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridFormat.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridFormat.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridFormat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridFormat.Location = New System.Drawing.Point(54, 28)
        Me.GridFormat.Name = "GridFormat"
        Me.GridFormat.Size = New System.Drawing.Size(622, 397)
        Me.GridFormat.TabIndex = 47
        Me.GridFormat.Text = "Cấu hình số lẻ tiền tệ"
        '
        'frmConfigProgram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(900, 629)
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfigProgram"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.Net"
        Me.UltraTabPageControl16.ResumeLayout(False)
        Me.UltraTabPageControl16.PerformLayout()
        Me.PSortProduct.ResumeLayout(False)
        Me.PSortProduct.PerformLayout()
        CType(Me.txtQtyNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocationNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl17.ResumeLayout(False)
        Me.UltraTabPageControl17.PerformLayout()
        Me.UltraTabPageControl18.ResumeLayout(False)
        Me.UltraTabPageControl18.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        Me.ctMenu.ResumeLayout(False)
        CType(Me.cboList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtURL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.cboDMList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.txtDMURL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.txtKHURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKHList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        Me.ContextMenuStrip3.ResumeLayout(False)
        CType(Me.txtMHURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMHList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl10.PerformLayout()
        Me.ContextMenuStrip4.ResumeLayout(False)
        CType(Me.txtBHURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBHList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl11.PerformLayout()
        Me.ContextMenuStrip5.ResumeLayout(False)
        CType(Me.txtNVURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNVList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.UltraTabPageControl12.PerformLayout()
        Me.ContextMenuStrip6.ResumeLayout(False)
        CType(Me.txtTTURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTTList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.UltraTabPageControl13.PerformLayout()
        Me.ContextMenuStrip7.ResumeLayout(False)
        CType(Me.txtBCURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBCList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl14.ResumeLayout(False)
        Me.UltraTabPageControl14.PerformLayout()
        Me.ContextMenuStrip8.ResumeLayout(False)
        CType(Me.txtHTURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHTList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.GroupConnectDBSale.ResumeLayout(False)
        Me.GroupConnectDBSale.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.txtInitial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebsite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuPic1.ResumeLayout(False)
        CType(Me.txtID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.cboObjDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDOB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDOB.ResumeLayout(False)
        Me.grpDOB.PerformLayout()
        CType(Me.nudAlertDOB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIntervalAlertDOB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormatCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormatNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBackupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExCur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.PanelNumber.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.GridOption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.btnTestEm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.btnTestEm.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cboEmpWebDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjGroupDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupcandientu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupcandientu.ResumeLayout(False)
        Me.groupcandientu.PerformLayout()
        CType(Me.UltraGroupBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox12.ResumeLayout(False)
        Me.UltraGroupBox12.PerformLayout()
        CType(Me.UltraGroupBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox11.ResumeLayout(False)
        Me.UltraGroupBox11.PerformLayout()
        CType(Me.cboShowForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group_Order, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group_Order.ResumeLayout(False)
        Me.Group_Order.PerformLayout()
        CType(Me.txtCongthuc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoCot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        Me.UltraGroupBox7.PerformLayout()
        CType(Me.cboXuatKyGui, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNhapTraKyGui, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOtherOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOtherImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.cboThuTamUng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTransCurrInc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTransCurrOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPayTermTU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPayTermCL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPayTermHH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        Me.UltraGroupBox8.PerformLayout()
        CType(Me.TabModule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabModule.ResumeLayout(False)
        CType(Me.cboModule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl15.ResumeLayout(False)
        CType(Me.GroupBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBarcode.ResumeLayout(False)
        CType(Me.GridPrintBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridColBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupDDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupDDiscount.ResumeLayout(False)
        Me.groupDDiscount.PerformLayout()
        CType(Me.cboEProgressive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox10.ResumeLayout(False)
        Me.UltraGroupBox10.PerformLayout()
        CType(Me.txtCountprint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl19.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.nudTimeDownloadHQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtURLHQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStoreID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl20.ResumeLayout(False)
        CType(Me.GridConfigReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox13.ResumeLayout(False)
        Me.UltraGroupBox13.PerformLayout()
        Me.UltraTabPageControl21.ResumeLayout(False)
        Me.UltraTabPageControl21.PerformLayout()
        CType(Me.GridSohieuVNPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuGrid.ResumeLayout(False)
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDetail.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl22.ResumeLayout(False)
        CType(Me.GridFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
