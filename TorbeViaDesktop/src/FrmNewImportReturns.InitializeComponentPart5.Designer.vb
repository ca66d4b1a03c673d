Partial Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrint")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntImportexcel")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntScanBC")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntImportMulti")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance31.Image = Global.TorbeVia.Desktop.My.Resources.Resources.disk_yellow
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Left
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance31
        ButtonTool6.SharedProps.Caption = "Lưu và thoát (F4)"
        ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance32.Image = Global.TorbeVia.Desktop.My.Resources.Resources.disk_blue
        Appearance32.ImageHAlign = Infragistics.Win.HAlign.Left
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance32
        ButtonTool7.SharedProps.Caption = "Lưu (F2)"
        ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance33.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Appearance33.TextHAlignAsString = "Left"
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance33
        ButtonTool8.SharedProps.Caption = "In ấn (Ctrl+P)"
        ButtonTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance34.Image = Global.TorbeVia.Desktop.My.Resources.Resources.cancl_32
        Appearance34.TextHAlignAsString = "Left"
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance34
        ButtonTool9.SharedProps.Caption = "Thoát (ESC)"
        ButtonTool9.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance54.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_beginning
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance54
        ButtonTool10.SharedProps.Caption = "btnFirst"
        ButtonTool10.SharedProps.Visible = False
        Appearance36.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_left
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance36
        ButtonTool11.SharedProps.Caption = "btnPre"
        ButtonTool11.SharedProps.Visible = False
        Appearance37.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_right
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance37
        ButtonTool12.SharedProps.Caption = "btnNext"
        ButtonTool12.SharedProps.Visible = False
        Appearance38.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_end
        ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance38
        ButtonTool13.SharedProps.Caption = "btnLast"
        ButtonTool13.SharedProps.Visible = False
        Appearance11.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit1
        Appearance11.TextHAlignAsString = "Left"
        ButtonTool2.SharedProps.AppearancesSmall.Appearance = Appearance11
        ButtonTool2.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool2.SharedProps.Visible = False
        Appearance41.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Excel2002
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = Appearance41
        ButtonTool14.SharedProps.Caption = "Import excel"
        ButtonTool14.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance42.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Barcode_32x32
        ButtonTool15.SharedProps.AppearancesSmall.Appearance = Appearance42
        ButtonTool15.SharedProps.Caption = "Quét phiếu BH(F5)"
        ButtonTool15.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool15.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F5
        Appearance43.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Excel2002
        ButtonTool16.SharedProps.AppearancesSmall.Appearance = Appearance43
        ButtonTool16.SharedProps.Caption = "Import nhiều phiếu"
        ButtonTool16.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool2, ButtonTool14, ButtonTool15, ButtonTool16})
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1103, 46)
        Me.Panel1.TabIndex = 24
        '
        'lblTitle
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.SizeInPoints = 14.0!
        Appearance3.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ds_PhieuNhapHangTra
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance3
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(803, 46)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "PHIẾU NHẬP HÀNG TRẢ"
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel2.Location = New System.Drawing.Point(803, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(300, 46)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Text = "Phải thu:  VND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phải trả:   VND"
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 635)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1103, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 46)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 589)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1103, 46)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 589)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        'GroupBottom
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBottom.Appearance = Appearance5
        Me.GroupBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.GroupBottom.Controls.Add(Me.Ch2)
        Me.GroupBottom.Controls.Add(Me.LabelCount)
        Me.GroupBottom.Controls.Add(Me.LabelBottom)
        Me.GroupBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBottom.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomOutsideBorder
        Me.GroupBottom.Location = New System.Drawing.Point(0, 635)
        Me.GroupBottom.Name = "GroupBottom"
        Me.GroupBottom.Size = New System.Drawing.Size(1103, 36)
        Me.GroupBottom.TabIndex = 7
        Me.GroupBottom.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.FlatUsingEnhancedColors
        '
        'Ch2
        '
        Me.Ch2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ch2.AutoSize = True
        Me.Ch2.Location = New System.Drawing.Point(888, 12)
        Me.Ch2.Name = "Ch2"
        Me.Ch2.Size = New System.Drawing.Size(107, 17)
        Me.Ch2.TabIndex = 49
        Me.Ch2.Text = "Tìm mã và tên"
        Me.Ch2.UseVisualStyleBackColor = True
        '
        'LabelCount
        '
        Appearance10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelCount.Appearance = Appearance10
        Me.LabelCount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCount.Location = New System.Drawing.Point(4, 10)
        Me.LabelCount.Name = "LabelCount"
        Me.LabelCount.Size = New System.Drawing.Size(227, 19)
        Me.LabelCount.TabIndex = 1
        Me.LabelCount.Text = "Tổng số đơn vị hàng: 0"
        '
        'LabelBottom
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.SizeInPoints = 8.0!
        Appearance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance9
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(1, 0)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(1101, 36)
        Me.LabelBottom.TabIndex = 47
        Me.LabelBottom.Visible = False
        '
        'ctMenuProduct
        '
        Me.ctMenuProduct.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_ViewImage, Me.T_AddImage})
        Me.ctMenuProduct.Name = "ctMenuProduct"
        Me.ctMenuProduct.Size = New System.Drawing.Size(138, 70)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.Size = New System.Drawing.Size(137, 22)
        Me.T_View.Text = "Xem chi tiết"
        '
        'T_ViewImage
        '
        Me.T_ViewImage.ForeColor = System.Drawing.Color.Navy
        Me.T_ViewImage.Image = Global.TorbeVia.Desktop.My.Resources.Resources.CapNhapGiaHH
        Me.T_ViewImage.Name = "T_ViewImage"
        Me.T_ViewImage.Size = New System.Drawing.Size(137, 22)
        Me.T_ViewImage.Text = "Xem hình"
        '
        'T_AddImage
        '
        Me.T_AddImage.ForeColor = System.Drawing.Color.Navy
        Me.T_AddImage.Image = Global.TorbeVia.Desktop.My.Resources.Resources.add
        Me.T_AddImage.Name = "T_AddImage"
        Me.T_AddImage.Size = New System.Drawing.Size(137, 22)
        Me.T_AddImage.Text = "Thêm hình"
        '
        'frmNewImportReturns
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1103, 671)
        Me.Controls.Add(Me.frmNewOrderReturns_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "frmNewImportReturns"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.Net"
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.txtCardNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStore1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSymbolInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.txtPurchaseIDchar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmNewOrderReturns_Fill_Panel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.grbProductDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProductDetail.ResumeLayout(False)
        CType(Me.gridStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSearch.ResumeLayout(False)
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PanelPayMent.ResumeLayout(False)
        Me.PanelPayMent.PerformLayout()
        CType(Me.txtExchangeVND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttienTTCK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCongno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMathe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhicathe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtchuyenkhoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThanhtoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTienmat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupListProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupListProduct.ResumeLayout(False)
        Me.GroupListProduct.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GroupBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBottom.ResumeLayout(False)
        Me.GroupBottom.PerformLayout()
        Me.ctMenuProduct.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
