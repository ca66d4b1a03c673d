Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim btnFirst As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnPre As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnNext As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnLast As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnSaveClose As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnSave As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnExit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnCreateFrom As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("btnCreateFrom")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnPurchaseImport As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPurchaseImport")
        Dim btnImportExcel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnImportExcel")
        Dim btnImportMulti As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnImportMulti")
        Dim btnPurchaseImport2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPurchaseImport")
        Dim btnPrint As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrint")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnEdit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnsaveprint As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnsaveprint")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btnImportExcel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnImportExcel")
        Dim btnImportMulti2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnImportMulti")
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance70.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_beginning
        btnFirst.SharedProps.AppearancesSmall.Appearance = Appearance70
        btnFirst.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        btnFirst.SharedProps.ToolTipText = "Đơn đặt hàng bán đầu tiên"
        btnFirst.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnFirst.SharedProps.Visible = False
        Appearance71.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_left
        btnPre.SharedProps.AppearancesSmall.Appearance = Appearance71
        btnPre.SharedProps.Caption = "ButtonTool2"
        btnPre.SharedProps.ToolTipText = "Đơn đặt hàng bán trước đó"
        btnPre.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnPre.SharedProps.Visible = False
        Appearance72.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_right
        btnNext.SharedProps.AppearancesSmall.Appearance = Appearance72
        btnNext.SharedProps.Caption = "ButtonTool3"
        btnNext.SharedProps.ToolTipText = "Đơn đặt hàng bán kế tiếp"
        btnNext.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnNext.SharedProps.Visible = False
        Appearance73.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_end
        btnLast.SharedProps.AppearancesSmall.Appearance = Appearance73
        btnLast.SharedProps.Caption = "ButtonTool4"
        btnLast.SharedProps.ToolTipText = "Đơn đặt hàng bán cuối cùng"
        btnLast.SharedProps.ToolTipTitle = "Duyệt danh sách"
        btnLast.SharedProps.Visible = False
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.Image = Global.TorbeVia.Desktop.My.Resources.Resources.disk_yellow
        Appearance50.TextHAlignAsString = "Left"
        btnSaveClose.SharedProps.AppearancesSmall.Appearance = Appearance50
        btnSaveClose.SharedProps.Caption = "Lưu và thoát (F4)"
        btnSaveClose.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        btnSaveClose.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F4
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.Image = Global.TorbeVia.Desktop.My.Resources.Resources.disk_blue
        Appearance51.TextHAlignAsString = "Left"
        btnSave.SharedProps.AppearancesSmall.Appearance = Appearance51
        btnSave.SharedProps.Caption = "Lưu (F2)"
        btnSave.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        btnSave.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F2
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.Image = Global.TorbeVia.Desktop.My.Resources.Resources.cancl_32
        Appearance52.TextHAlignAsString = "Left"
        btnExit.SharedProps.AppearancesSmall.Appearance = Appearance52
        btnExit.SharedProps.Caption = "Thoát (ESC)"
        btnExit.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_add
        Appearance5.TextHAlignAsString = "Left"
        btnCreateFrom.SharedProps.AppearancesSmall.Appearance = Appearance5
        btnCreateFrom.SharedProps.Caption = "Tạo phiếu nhập hàng từ"
        btnCreateFrom.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        btnCreateFrom.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnPurchaseImport, btnImportExcel, btnImportMulti})
        btnPurchaseImport2.SharedProps.Caption = "Đơn đặt hàng mua"
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Appearance4.TextHAlignAsString = "Left"
        btnPrint.SharedProps.AppearancesSmall.Appearance = Appearance4
        btnPrint.SharedProps.Caption = "In ấn (Ctrl+P)"
        btnPrint.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        btnPrint.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
        Appearance47.TextHAlignAsString = "Left"
        btnEdit.SharedProps.AppearancesSmall.Appearance = Appearance47
        btnEdit.SharedProps.Caption = "Hiệu chỉnh (F6)"
        btnEdit.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        btnEdit.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
        btnEdit.SharedProps.Visible = False
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        btnsaveprint.SharedProps.AppearancesSmall.Appearance = Appearance49
        btnsaveprint.SharedProps.Caption = "Lưu - In (F3)"
        btnsaveprint.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        btnsaveprint.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F3
        btnImportExcel2.SharedProps.Caption = "Nhập hàng từ file Excel"
        Appearance131.Image = Global.TorbeVia.Desktop.My.Resources.Resources.import1
        btnImportMulti2.SharedProps.AppearancesSmall.Appearance = Appearance131
        btnImportMulti2.SharedProps.Caption = "Nhập nhiều phiếu từ Excel"
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnFirst, btnPre, btnNext, btnLast, btnSaveClose, btnSave, btnExit, btnCreateFrom, btnPurchaseImport2, btnPrint, btnEdit, btnsaveprint, btnImportExcel2, btnImportMulti2})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1009, 26)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 607)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1009, 26)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 633)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1009, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'ctMenuProduct
        '
        Me.ctMenuProduct.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_AddNew, Me.T_ViewImage, Me.T_AddImage})
        Me.ctMenuProduct.Name = "ctMenuProduct"
        Me.ctMenuProduct.Size = New System.Drawing.Size(183, 92)
        '
        'T_View
        '
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.Size = New System.Drawing.Size(182, 22)
        Me.T_View.Text = "Xem chi tiết"
        '
        'T_AddNew
        '
        Me.T_AddNew.ForeColor = System.Drawing.Color.Navy
        Me.T_AddNew.Image = Global.TorbeVia.Desktop.My.Resources.Resources.document_add
        Me.T_AddNew.Name = "T_AddNew"
        Me.T_AddNew.Size = New System.Drawing.Size(182, 22)
        Me.T_AddNew.Text = "Thêm mới mặt hàng"
        '
        'T_ViewImage
        '
        Me.T_ViewImage.ForeColor = System.Drawing.Color.Navy
        Me.T_ViewImage.Image = Global.TorbeVia.Desktop.My.Resources.Resources.CapNhapGiaHH
        Me.T_ViewImage.Name = "T_ViewImage"
        Me.T_ViewImage.Size = New System.Drawing.Size(182, 22)
        Me.T_ViewImage.Text = "Xem hình"
        '
        'T_AddImage
        '
        Me.T_AddImage.ForeColor = System.Drawing.Color.Navy
        Me.T_AddImage.Image = Global.TorbeVia.Desktop.My.Resources.Resources.add
        Me.T_AddImage.Name = "T_AddImage"
        Me.T_AddImage.Size = New System.Drawing.Size(182, 22)
        Me.T_AddImage.Text = "Thêm hình"
        '
        'PanelTitle
        '
        Me.PanelTitle.BackColor = System.Drawing.Color.Transparent
        Me.PanelTitle.Controls.Add(Me.lblTitle)
        Me.PanelTitle.Controls.Add(Me.UltraLabel2)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(1009, 46)
        Me.PanelTitle.TabIndex = 12
        '
        'lblTitle
        '
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance56.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance56.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.FontData.SizeInPoints = 14.0!
        Appearance56.Image = Global.TorbeVia.Desktop.My.Resources.Resources.PhieuNhapMua
        Appearance56.TextHAlignAsString = "Left"
        Appearance56.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance56
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(709, 46)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "PHIẾU NHẬP HÀNG"
        '
        'UltraLabel2
        '
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance57.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance57.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.FontData.SizeInPoints = 10.0!
        Appearance57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance57.TextHAlignAsString = "Right"
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance57
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel2.Location = New System.Drawing.Point(709, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(300, 46)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Phải thu:  VND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phải trả:   VND"
        '
        'ctMenuOutcome
        '
        Me.ctMenuOutcome.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_ViewOutcome, Me.T_DelOutcome})
        Me.ctMenuOutcome.Name = "ctMenuProduct"
        Me.ctMenuOutcome.Size = New System.Drawing.Size(132, 48)
        '
        'T_ViewOutcome
        '
        Me.T_ViewOutcome.Image = Global.TorbeVia.Desktop.My.Resources.Resources.view
        Me.T_ViewOutcome.Name = "T_ViewOutcome"
        Me.T_ViewOutcome.Size = New System.Drawing.Size(131, 22)
        Me.T_ViewOutcome.Text = "Xem phiếu"
        '
        'T_DelOutcome
        '
        Me.T_DelOutcome.Image = Global.TorbeVia.Desktop.My.Resources.Resources.del_32
        Me.T_DelOutcome.Name = "T_DelOutcome"
        Me.T_DelOutcome.Size = New System.Drawing.Size(131, 22)
        Me.T_DelOutcome.Text = "Xóa phiếu"
        '
        'bntIncome
        '
        Me.bntIncome.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance59.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance59.BackColor2 = System.Drawing.Color.White
        Appearance59.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance59.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance59.FontData.BoldAsString = "True"
        Appearance59.ForeColor = System.Drawing.Color.Black
        Appearance59.Image = Global.TorbeVia.Desktop.My.Resources.Resources.DonViTienTe
        Me.bntIncome.Appearance = Appearance59
        Me.bntIncome.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntIncome.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance60.BackColor = System.Drawing.Color.Yellow
        Appearance60.BackColor2 = System.Drawing.Color.White
        Appearance60.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntIncome.HotTrackAppearance = Appearance60
        Me.bntIncome.Location = New System.Drawing.Point(345, 4)
        Me.bntIncome.Name = "bntIncome"
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance61.BackColor2 = System.Drawing.Color.White
        Appearance61.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntIncome.PressedAppearance = Appearance61
        Me.bntIncome.Size = New System.Drawing.Size(135, 31)
        Me.bntIncome.TabIndex = 31
        Me.bntIncome.Text = "Phiếu chi-CtrT"
        Me.ToolTip1.SetToolTip(Me.bntIncome, "F2")
        Me.bntIncome.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntIncome.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FrmNewImports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(1009, 679)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmNewImports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.GridService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cboStore1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSymbolInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChar, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.GridDetailPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uToolNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchaseIDchar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.grbProductDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProductDetail.ResumeLayout(False)
        CType(Me.TabProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabProduct.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtS_IDFromHQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCash.ResumeLayout(False)
        Me.GroupCash.PerformLayout()
        CType(Me.txtMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSearch.ResumeLayout(False)
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.GroupDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDetail.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.GroupListProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupListProduct.ResumeLayout(False)
        Me.GroupListProduct.PerformLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBottom.ResumeLayout(False)
        Me.GroupBottom.PerformLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuProduct.ResumeLayout(False)
        Me.PanelTitle.ResumeLayout(False)
        Me.ctMenuOutcome.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
