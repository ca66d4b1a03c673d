Partial Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("btnCreateFrom")
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnQuote")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPurchaseOrder")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSelectProFromMachine")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnOrderExcel")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnImportMulti")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnQuote")
        Dim appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPurchaseOrder")
        Dim appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("In_an")
        Dim appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnview")
        Dim appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblOption")
        Dim appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboCurrentLayout")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveandPrint")
        Dim appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSelectProFromMachine")
        Dim appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnOrderExcel")
        Dim appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnImportMulti")
        Dim appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntScanDH")
        Dim appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bntVAT")
        Dim appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        appearance81.Image = My.Resources.Resources.navigate_beginning
        appearance81.TextHAlignAsString = "Left"
        ButtonTool3.SharedProps.AppearancesSmall.Appearance = appearance81
        ButtonTool3.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool3.SharedProps.ToolTipText = "Phiếu xuất hàng đầu tiên"
        ButtonTool3.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool3.SharedProps.Visible = False
        appearance82.Image = My.Resources.Resources.navigate_left
        appearance82.TextHAlignAsString = "Left"
        ButtonTool4.SharedProps.AppearancesSmall.Appearance = appearance82
        ButtonTool4.SharedProps.Caption = "ButtonTool2"
        ButtonTool4.SharedProps.ToolTipText = "Phiếu xuất hàng trước đó"
        ButtonTool4.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool4.SharedProps.Visible = False
        appearance83.Image = My.Resources.Resources.navigate_right
        appearance83.TextHAlignAsString = "Left"
        ButtonTool5.SharedProps.AppearancesSmall.Appearance = appearance83
        ButtonTool5.SharedProps.Caption = "ButtonTool3"
        ButtonTool5.SharedProps.ToolTipText = "Phiếu xuất hàng kế tiếp"
        ButtonTool5.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool5.SharedProps.Visible = False
        appearance7.Image = My.Resources.Resources.navigate_end
        appearance7.TextHAlignAsString = "Left"
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = appearance7
        ButtonTool6.SharedProps.Caption = "ButtonTool4"
        ButtonTool6.SharedProps.ToolTipText = "Phiếu xuất hàng cuối cùng"
        ButtonTool6.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool6.SharedProps.Visible = False
        appearance8.FontData.BoldAsString = "True"
        appearance8.Image = My.Resources.Resources.disk_yellow
        appearance8.TextHAlignAsString = "Left"
        ButtonTool1.SharedProps.AppearancesSmall.Appearance = appearance8
        ButtonTool1.SharedProps.Caption = "Lưu - Thoát (F4)"
        ButtonTool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool1.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F4
        appearance31.FontData.BoldAsString = "True"
        appearance31.Image = My.Resources.Resources.disk_blue
        appearance31.TextHAlignAsString = "Left"
        ButtonTool2.SharedProps.AppearancesSmall.Appearance = appearance31
        ButtonTool2.SharedProps.Caption = "&Lưu (F2)"
        ButtonTool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool2.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F2
        appearance32.FontData.BoldAsString = "True"
        appearance32.Image = My.Resources.Resources.cancl_32
        appearance32.TextHAlignAsString = "Left"
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = appearance32
        ButtonTool7.SharedProps.Caption = "Thoát (ESC)"
        ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        appearance33.FontData.BoldAsString = "True"
        appearance33.Image = My.Resources.Resources.document_add
        appearance33.TextHAlignAsString = "Left"
        PopupMenuTool.SharedProps.AppearancesSmall.Appearance = appearance33
        PopupMenuTool.SharedProps.Caption = "Tạo phiếu theo"
        PopupMenuTool.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12})
        appearance77.FontData.BoldAsString = "True"
        ButtonTool24.SharedProps.AppearancesSmall.Appearance = appearance77
        ButtonTool24.SharedProps.Caption = "Bảng báo giá"
        appearance79.FontData.BoldAsString = "True"
        ButtonTool13.SharedProps.AppearancesSmall.Appearance = appearance79
        ButtonTool13.SharedProps.Caption = "Đơn đặt hàng"
        appearance80.FontData.BoldAsString = "True"
        appearance80.Image = My.Resources.Resources.printer
        appearance80.TextHAlignAsString = "Left"
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = appearance80
        ButtonTool14.SharedProps.Caption = "In ấn (Ctrl+P)  "
        ButtonTool14.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool14.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        appearance89.Image = My.Resources.Resources.graphics_tablet1
        appearance89.TextHAlignAsString = "Left"
        ButtonTool15.SharedProps.AppearancesSmall.Appearance = appearance89
        ButtonTool15.SharedProps.Caption = "Xem (Ctrl+X)"
        ButtonTool15.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool15.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        appearance37.FontData.BoldAsString = "True"
        appearance37.Image = My.Resources.Resources.graphics_tablet
        appearance37.TextHAlignAsString = "Left"
        ButtonTool16.SharedProps.AppearancesSmall.Appearance = appearance37
        ButtonTool16.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool16.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool16.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F6
        ButtonTool16.SharedProps.Visible = False
        appearance38.FontData.BoldAsString = "True"
        LabelTool1.SharedProps.AppearancesSmall.Appearance = appearance38
        LabelTool1.SharedProps.Caption = "Tùy chọn"
        ComboBoxTool2.SharedProps.Caption = "Chế độ màn hình"
        ValueListItem4.DataValue = "ValueListItem0"
        ValueListItem4.DisplayText = "Mặc định"
        ValueListItem5.DataValue = "ValueListItem1"
        ValueListItem5.DisplayText = "Đơn giản"
        ValueListItem6.DataValue = "ValueListItem2"
        ValueListItem6.DisplayText = "Bán lẻ"
        ValueList2.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6})
        ComboBoxTool2.ValueList = ValueList2
        appearance62.FontData.BoldAsString = "True"
        appearance62.Image = My.Resources.Resources.printer
        ButtonTool25.SharedProps.AppearancesSmall.Appearance = appearance62
        ButtonTool25.SharedProps.Caption = "Lưu - In (F3)"
        ButtonTool25.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool25.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F3
        appearance73.FontData.BoldAsString = "True"
        ButtonTool17.SharedProps.AppearancesSmall.Appearance = appearance73
        ButtonTool17.SharedProps.Caption = "Chọn hàng theo file Excel từ máy"
        appearance72.FontData.BoldAsString = "True"
        ButtonTool18.SharedProps.AppearancesSmall.Appearance = appearance72
        ButtonTool18.SharedProps.Caption = "Xuất hàng từ file Excel"
        appearance113.FontData.BoldAsString = "True"
        ButtonTool26.SharedProps.AppearancesSmall.Appearance = appearance113
        ButtonTool26.SharedProps.Caption = "Nhập nhiều phiếu từ Excel"
        appearance85.FontData.BoldAsString = "True"
        appearance85.Image = My.Resources.Resources.Barcode_32x32
        ButtonTool34.SharedProps.AppearancesSmall.Appearance = appearance85
        ButtonTool34.SharedProps.Caption = "F5"
        ButtonTool34.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool34.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F5
        appearance84.FontData.BoldAsString = "True"
        appearance84.ForeColor = System.Drawing.Color.Red
        appearance84.Image = My.Resources.Resources.edit1
        ButtonTool54.SharedProps.AppearancesSmall.Appearance = appearance84
        ButtonTool54.SharedProps.Caption = "Ghi hóa đơn"
        ButtonTool54.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool54.SharedProps.Visible = False
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool1, ButtonTool2, ButtonTool7, PopupMenuTool, ButtonTool24, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, LabelTool1, ComboBoxTool2, ButtonTool25, ButtonTool17, ButtonTool18, ButtonTool26, ButtonTool34, ButtonTool54})
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1109, 28)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 644)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbManager
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1109, 28)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 672)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1109, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        Me.ctMenuProduct.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_View, Me.T_AddNew, Me.T_ViewImage, Me.T_AddImage})
        Me.ctMenuProduct.Name = "ctMenuProduct"
        Me.ctMenuProduct.Size = New System.Drawing.Size(182, 92)
        Me.T_View.ForeColor = System.Drawing.Color.Navy
        Me.T_View.Image = My.Resources.Resources.view
        Me.T_View.Name = "T_View"
        Me.T_View.Size = New System.Drawing.Size(181, 22)
        Me.T_View.Text = "Xem chi tiết"
        Me.T_AddNew.ForeColor = System.Drawing.Color.Navy
        Me.T_AddNew.Image = My.Resources.Resources.document_add
        Me.T_AddNew.Name = "T_AddNew"
        Me.T_AddNew.Size = New System.Drawing.Size(181, 22)
        Me.T_AddNew.Text = "Thêm mới hàng hóa"
        Me.T_ViewImage.ForeColor = System.Drawing.Color.Navy
        Me.T_ViewImage.Image = My.Resources.Resources.CapNhapGiaHH
        Me.T_ViewImage.Name = "T_ViewImage"
        Me.T_ViewImage.Size = New System.Drawing.Size(181, 22)
        Me.T_ViewImage.Text = "Xem hình"
        Me.T_AddImage.ForeColor = System.Drawing.Color.Navy
        Me.T_AddImage.Image = My.Resources.Resources.add
        Me.T_AddImage.Name = "T_AddImage"
        Me.T_AddImage.Size = New System.Drawing.Size(181, 22)
        Me.T_AddImage.Text = "Thêm hình"
        Me.PanelTitle.BackColor = System.Drawing.Color.Transparent
        Me.PanelTitle.Controls.Add(Me.UltraLabel2)
        Me.PanelTitle.Controls.Add(Me.lblPaymentNearest)
        Me.PanelTitle.Controls.Add(Me.bntTest)
        Me.PanelTitle.Controls.Add(Me.lblTitle)
        Me.PanelTitle.Controls.Add(Me.bntPrint)
        Me.PanelTitle.Controls.Add(Me.bntSAVE)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(1109, 40)
        Me.PanelTitle.TabIndex = 12
        appearance100.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance100.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance100.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        appearance100.FontData.BoldAsString = "True"
        appearance100.FontData.SizeInPoints = 10.0!
        appearance100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance100.TextHAlignAsString = "Right"
        appearance100.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = appearance100
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel2.Location = New System.Drawing.Point(579, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(273, 40)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Phải thu:  VND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phải trả:   VND"
        appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance101.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance101.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        appearance101.FontData.BoldAsString = "True"
        appearance101.FontData.SizeInPoints = 10.0!
        appearance101.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance101.TextHAlignAsString = "Right"
        appearance101.TextVAlignAsString = "Middle"
        Me.lblPaymentNearest.Appearance = appearance101
        Me.lblPaymentNearest.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPaymentNearest.Location = New System.Drawing.Point(852, 0)
        Me.lblPaymentNearest.Name = "lblPaymentNearest"
        Me.lblPaymentNearest.Size = New System.Drawing.Size(257, 40)
        Me.lblPaymentNearest.TabIndex = 12
        Me.lblPaymentNearest.Text = "Thanh toán gần nhất: VND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ngày:"
        Me.lblPaymentNearest.Visible = False
        Me.bntTest.Location = New System.Drawing.Point(660, 10)
        Me.bntTest.Name = "bntTest"
        Me.bntTest.Size = New System.Drawing.Size(75, 23)
        Me.bntTest.TabIndex = 11
        Me.bntTest.Text = "test save"
        Me.bntTest.UseVisualStyleBackColor = True
        Me.bntTest.Visible = False
        appearance102.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance102.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        appearance102.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        appearance102.FontData.BoldAsString = "True"
        appearance102.FontData.SizeInPoints = 14.0!
        appearance102.Image = My.Resources.Resources.sale
        appearance102.TextHAlignAsString = "Left"
        appearance102.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = appearance102
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(382, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(727, 40)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "PHIẾU XUẤT HÀNG"
        appearance69.BackColor = System.Drawing.Color.LightSteelBlue
        appearance69.BackColor2 = System.Drawing.Color.White
        appearance69.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        appearance69.BorderColor = System.Drawing.Color.LightSteelBlue
        appearance69.FontData.BoldAsString = "True"
        appearance69.ForeColor = System.Drawing.Color.Black
        appearance69.Image = My.Resources.Resources.printer
        Me.bntPrint.Appearance = appearance69
        Me.bntPrint.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.bntPrint.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        appearance70.BackColor = System.Drawing.Color.Yellow
        appearance70.BackColor2 = System.Drawing.Color.White
        appearance70.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntPrint.HotTrackAppearance = appearance70
        Me.bntPrint.Location = New System.Drawing.Point(191, 0)
        Me.bntPrint.Name = "bntPrint"
        appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance71.BackColor2 = System.Drawing.Color.White
        appearance71.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntPrint.PressedAppearance = appearance71
        Me.bntPrint.Size = New System.Drawing.Size(191, 40)
        Me.bntPrint.TabIndex = 10
        Me.bntPrint.Text = "IN(CTRL+P)"
        Me.ToolTip1.SetToolTip(Me.bntPrint, "F2")
        Me.bntPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.bntPrint.Visible = False
        appearance108.BackColor = System.Drawing.Color.LightSteelBlue
        appearance108.BackColor2 = System.Drawing.Color.White
        appearance108.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        appearance108.BorderColor = System.Drawing.Color.LightSteelBlue
        appearance108.FontData.BoldAsString = "True"
        appearance108.ForeColor = System.Drawing.Color.Black
        appearance108.Image = My.Resources.Resources.disk_blue
        Me.bntSAVE.Appearance = appearance108
        Me.bntSAVE.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntSAVE.Dock = System.Windows.Forms.DockStyle.Left
        Me.bntSAVE.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        appearance112.BackColor = System.Drawing.Color.Yellow
        appearance112.BackColor2 = System.Drawing.Color.White
        appearance112.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntSAVE.HotTrackAppearance = appearance112
        Me.bntSAVE.Location = New System.Drawing.Point(0, 0)
        Me.bntSAVE.Name = "bntSAVE"
        appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance2.BackColor2 = System.Drawing.Color.White
        appearance2.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntSAVE.PressedAppearance = appearance2
        Me.bntSAVE.Size = New System.Drawing.Size(191, 40)
        Me.bntSAVE.TabIndex = 9
        Me.bntSAVE.Text = "THANH TOÁN(F2)"
        Me.ToolTip1.SetToolTip(Me.bntSAVE, "F2")
        Me.bntSAVE.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntSAVE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.bntSAVE.Visible = False
        Me.ctMenuIncome.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_ViewIncome, Me.T_DelIncome})
        Me.ctMenuIncome.Name = "ctMenuProduct"
        Me.ctMenuIncome.Size = New System.Drawing.Size(132, 48)
        Me.T_ViewIncome.Image = My.Resources.Resources.view
        Me.T_ViewIncome.Name = "T_ViewIncome"
        Me.T_ViewIncome.Size = New System.Drawing.Size(131, 22)
        Me.T_ViewIncome.Text = "Xem phiếu"
        Me.T_DelIncome.Image = My.Resources.Resources.del_32
        Me.T_DelIncome.Name = "T_DelIncome"
        Me.T_DelIncome.Size = New System.Drawing.Size(131, 22)
        Me.T_DelIncome.Text = "Xóa phiếu"
        Me.bntIncome.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance103.BackColor = System.Drawing.Color.LightSteelBlue
        appearance103.BackColor2 = System.Drawing.Color.White
        appearance103.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        appearance103.BorderColor = System.Drawing.Color.LightSteelBlue
        appearance103.FontData.BoldAsString = "True"
        appearance103.ForeColor = System.Drawing.Color.Black
        appearance103.Image = My.Resources.Resources.DonViTienTe
        Me.bntIncome.Appearance = appearance103
        Me.bntIncome.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntIncome.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        appearance104.BackColor = System.Drawing.Color.Yellow
        appearance104.BackColor2 = System.Drawing.Color.White
        appearance104.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntIncome.HotTrackAppearance = appearance104
        Me.bntIncome.Location = New System.Drawing.Point(442, 4)
        Me.bntIncome.Name = "bntIncome"
        appearance114.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance114.BackColor2 = System.Drawing.Color.White
        appearance114.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntIncome.PressedAppearance = appearance114
        Me.bntIncome.Size = New System.Drawing.Size(135, 31)
        Me.bntIncome.TabIndex = 27
        Me.bntIncome.Text = "Phiếu thu-CtrT"
        Me.ToolTip1.SetToolTip(Me.bntIncome, "F2")
        Me.bntIncome.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntIncome.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FrmNewOrder
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.bntClose
        Me.ClientSize = New System.Drawing.Size(1109, 712)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmNewOrder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.txtDebug, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.GridStoreKM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cboNVGiao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCardNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObjectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExchangeVND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStore1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjectID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSymbolInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.txtQuoteIDchar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverableAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayableAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchaseIDchar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.GridDetailPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_m_Commission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupOptPay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupOptPay.ResumeLayout(False)
        Me.GroupOptPay.PerformLayout()
        CType(Me.txtTotalTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCash.ResumeLayout(False)
        Me.GroupCash.PerformLayout()
        CType(Me.txtMoneyBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMPercent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.grbProductDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProductDetail.ResumeLayout(False)
        CType(Me.TabProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabProduct.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.PanelPayMent.ResumeLayout(False)
        Me.PanelPayMent.PerformLayout()
        CType(Me.txttienTTCK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCongno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMathe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhicathe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtchuyenkhoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThanhtoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTienmat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.cmbSerial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSearch.ResumeLayout(False)
        Me.PanelSearch.PerformLayout()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGiaBQ.ResumeLayout(False)
        Me.PanelGiaBQ.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.cboPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.GroupDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDetail.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.GroupListProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupListProduct.ResumeLayout(False)
        Me.GroupListProduct.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.pnImage.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.txtFind2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFind1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.GroupBottom1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBottom1.ResumeLayout(False)
        CType(Me.GroupBottom2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBottom2.ResumeLayout(False)
        Me.GroupBottom2.PerformLayout()
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuProduct.ResumeLayout(False)
        Me.PanelTitle.ResumeLayout(False)
        Me.ctMenuIncome.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
