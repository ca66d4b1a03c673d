Partial Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab21 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab22 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToolbarUltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnsaveprint")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrint")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnFirst")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPre")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnNext")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnLast")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSaveClose")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSave")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnExit")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnPrint")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnEdit")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnsaveprint")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        txtIDSort.Location = New System.Drawing.Point(611, 5)
        txtIDSort.MaxLength = 50
        txtIDSort.Name = "txtIDSort"
        txtIDSort.ReadOnly = True
        txtIDSort.Size = New System.Drawing.Size(53, 22)
        txtIDSort.TabIndex = 21
        txtIDSort.Text = "0"
        txtIDSort.Visible = False
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.BackColor = System.Drawing.Color.Transparent
        Label11.Location = New System.Drawing.Point(253, 33)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(83, 13)
        Label11.TabIndex = 6
        Label11.Text = "Ngày hiệu chỉnh"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateCreate
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtDateCreate.Appearance = Appearance7
        txtDateCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtDateCreate.Location = New System.Drawing.Point(343, 6)
        txtDateCreate.MaxLength = 50
        txtDateCreate.Name = "txtDateCreate"
        txtDateCreate.ReadOnly = True
        txtDateCreate.Size = New System.Drawing.Size(150, 22)
        txtDateCreate.TabIndex = 3
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.Location = New System.Drawing.Point(256, 8)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(51, 13)
        Label10.TabIndex = 2
        Label10.Text = "Ngày tạo"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEditor
        '
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtEditor.Appearance = Appearance23
        txtEditor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtEditor.Location = New System.Drawing.Point(97, 31)
        txtEditor.MaxLength = 50
        txtEditor.Name = "txtEditor"
        txtEditor.ReadOnly = True
        txtEditor.Size = New System.Drawing.Size(150, 22)
        txtEditor.TabIndex = 5
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.BackColor = System.Drawing.Color.Transparent
        Label9.Location = New System.Drawing.Point(3, 33)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(86, 13)
        Label9.TabIndex = 4
        Label9.Text = "Người hiệu chỉnh"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCreator
        '
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtCreator.Appearance = Appearance22
        txtCreator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtCreator.Location = New System.Drawing.Point(97, 6)
        txtCreator.MaxLength = 50
        txtCreator.Name = "txtCreator"
        txtCreator.ReadOnly = True
        txtCreator.Size = New System.Drawing.Size(150, 22)
        txtCreator.TabIndex = 1
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.Location = New System.Drawing.Point(3, 8)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(54, 13)
        Label5.TabIndex = 0
        Label5.Text = "Người tạo"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Panel1.BackColor = System.Drawing.Color.Transparent
        Panel1.Controls.Add(Me.TabImportDetail)
        Panel1.Controls.Add(Me.TabOrder)
        Panel1.Controls.Add(Me.PanelEndTotal)
        Panel1.Controls.Add(Me.Panel2)
        Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Panel1.Location = New System.Drawing.Point(0, 46)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(836, 577)
        Panel1.TabIndex = 1
        '
        'TabImportDetail
        '
        Me.TabImportDetail.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.TabImportDetail.Controls.Add(Me.UltraTabPageControl1)
        Me.TabImportDetail.Controls.Add(Me.UltraTabPageControl6)
        Me.TabImportDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabImportDetail.Location = New System.Drawing.Point(0, 253)
        Me.TabImportDetail.Name = "TabImportDetail"
        Appearance24.FontData.BoldAsString = "True"
        Me.TabImportDetail.SelectedTabAppearance = Appearance24
        Me.TabImportDetail.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.TabImportDetail.Size = New System.Drawing.Size(836, 269)
        Me.TabImportDetail.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabImportDetail.TabIndex = 0
        UltraTab3.Key = "001"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Chứng từ chi"
        UltraTab21.Key = "002"
        UltraTab21.TabPage = Me.UltraTabPageControl6
        UltraTab21.Text = "Tạm tính chiết khấu"
        UltraTab21.Visible = False
        Me.TabImportDetail.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab21})
        Me.TabImportDetail.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(832, 246)
        '
        'TabOrder
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.TabOrder.Appearance = Appearance16
        Me.TabOrder.Controls.Add(Me.UltraTabPageControl5)
        Me.TabOrder.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TabOrder.Controls.Add(Me.UltraTabPageControl7)
        Me.TabOrder.Controls.Add(Me.UltraTabPageControl8)
        Me.TabOrder.Controls.Add(Me.UltraTabPageControl4)
        Me.TabOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabOrder.Location = New System.Drawing.Point(0, 26)
        Me.TabOrder.Name = "TabOrder"
        Appearance25.FontData.BoldAsString = "True"
        Me.TabOrder.SelectedTabAppearance = Appearance25
        Me.TabOrder.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TabOrder.Size = New System.Drawing.Size(836, 227)
        Me.TabOrder.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabOrder.TabIndex = 0
        UltraTab20.Key = "001"
        UltraTab20.TabPage = Me.UltraTabPageControl5
        UltraTab20.Text = "Thông tin phiếu chi"
        UltraTab1.Key = "002"
        UltraTab1.TabPage = Me.UltraTabPageControl4
        UltraTab1.Text = "Danh sách tiền thanh toán"
        UltraTab1.Visible = False
        UltraTab2.Key = "003"
        UltraTab2.TabPage = Me.UltraTabPageControl7
        UltraTab2.Text = "Ghi chú"
        UltraTab22.Key = "004"
        UltraTab22.TabPage = Me.UltraTabPageControl8
        UltraTab22.Text = "Theo dõi"
        Me.TabOrder.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab20, UltraTab1, UltraTab2, UltraTab22})
        Me.TabOrder.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(832, 204)
        '
        'PanelEndTotal
        '
        PanelEndTotal.BackColor = System.Drawing.Color.Transparent
        PanelEndTotal.Controls.Add(Me.ChAuto)
        PanelEndTotal.Controls.Add(Me.lbTmp)
        PanelEndTotal.Controls.Add(Me.LabelCurEndTotal)
        PanelEndTotal.Controls.Add(Me.Label12)
        PanelEndTotal.Controls.Add(Me.txtEndTotal)
        PanelEndTotal.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelEndTotal.Location = New System.Drawing.Point(0, 522)
        PanelEndTotal.Name = "PanelEndTotal"
        PanelEndTotal.Size = New System.Drawing.Size(836, 32)
        PanelEndTotal.TabIndex = 1
        '
        'ChAuto
        '
        Me.ChAuto.AutoSize = True
        Me.ChAuto.Checked = True
        Me.ChAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChAuto.Location = New System.Drawing.Point(47, 9)
        Me.ChAuto.Name = "ChAuto"
        Me.ChAuto.Size = New System.Drawing.Size(170, 17)
        Me.ChAuto.TabIndex = 6
        Me.ChAuto.Text = "Tự động hoạch toán chứng từ"
        Me.ChAuto.UseVisualStyleBackColor = True
        '
        'lbTmp
        '
        Me.lbTmp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTmp.BackColor = System.Drawing.Color.Transparent
        Me.lbTmp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTmp.ForeColor = System.Drawing.Color.DarkRed
        Me.lbTmp.Location = New System.Drawing.Point(257, 7)
        Me.lbTmp.Name = "lbTmp"
        Me.lbTmp.Size = New System.Drawing.Size(177, 19)
        Me.lbTmp.TabIndex = 5
        Me.lbTmp.Text = "0"
        Me.lbTmp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCurEndTotal
        '
        Me.LabelCurEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurEndTotal.AutoSize = True
        Me.LabelCurEndTotal.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurEndTotal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurEndTotal.Location = New System.Drawing.Point(793, 7)
        Me.LabelCurEndTotal.Name = "LabelCurEndTotal"
        Me.LabelCurEndTotal.Size = New System.Drawing.Size(31, 14)
        Me.LabelCurEndTotal.TabIndex = 2
        Me.LabelCurEndTotal.Text = "VND"
        Me.LabelCurEndTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(379, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(225, 19)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Tiền hoạch toán"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEndTotal
        '
        Me.txtEndTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BackColor = System.Drawing.Color.Red
        Appearance26.ForeColor = System.Drawing.Color.Yellow
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.txtEndTotal.Appearance = Appearance26
        Me.txtEndTotal.BackColor = System.Drawing.Color.Red
        Me.txtEndTotal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndTotal.Location = New System.Drawing.Point(610, 1)
        Me.txtEndTotal.MaxLength = 50
        Me.txtEndTotal.Name = "txtEndTotal"
        Me.txtEndTotal.ReadOnly = True
        Me.txtEndTotal.Size = New System.Drawing.Size(180, 29)
        Me.txtEndTotal.TabIndex = 1
        Me.txtEndTotal.TabStop = False
        Me.txtEndTotal.Text = "0"
        '
        'Panel2
        '
        Panel2.Controls.Add(Me.GroupBottom1)
        Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel2.Location = New System.Drawing.Point(0, 554)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(836, 23)
        Panel2.TabIndex = 4
        '
        'GroupBottom1
        '
        Me.GroupBottom1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2003Ribbon
        Me.GroupBottom1.Controls.Add(Me.LabelBottom)
        Me.GroupBottom1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBottom1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBottom1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomLeft
        Me.GroupBottom1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBottom1.Name = "GroupBottom1"
        Me.GroupBottom1.Size = New System.Drawing.Size(836, 23)
        Me.GroupBottom1.TabIndex = 0
        Me.GroupBottom1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'LabelBottom
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.SizeInPoints = 8.0!
        Appearance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance9
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelBottom.Location = New System.Drawing.Point(548, 1)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(287, 22)
        Me.LabelBottom.TabIndex = 45
        Me.LabelBottom.Text = "Click phải trên danh sách để xem chi tiết chứng từ"
        Me.LabelBottom.Visible = False
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 551)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbManager
        '
        'tbManager
        '
        Me.tbManager.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.DesignerFlags = 1
        Me.tbManager.DockWithinContainer = Me.Panel1
        Me.tbManager.LockToolbars = True
        Me.tbManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.tbManager.ShowFullMenusDelay = 500
        Me.tbManager.ShowQuickCustomizeButton = False
        Me.tbManager.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        ToolbarUltraToolbar2.DockedColumn = 0
        ToolbarUltraToolbar2.DockedRow = 0
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ToolbarUltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool15, ButtonTool10})
        ToolbarUltraToolbar2.Text = "ToolMenu1"
        Me.tbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {ToolbarUltraToolbar2})
        Me.tbManager.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbManager.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance3.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_beginning
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance3
        ButtonTool11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool11.SharedProps.ToolTipText = "Đơn đặt hàng bán đầu tiên"
        ButtonTool11.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool11.SharedProps.Visible = False
        Appearance4.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_left
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance4
        ButtonTool12.SharedProps.Caption = "ButtonTool2"
        ButtonTool12.SharedProps.ToolTipText = "Đơn đặt hàng bán trước đó"
        ButtonTool12.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool12.SharedProps.Visible = False
        Appearance5.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_right
        ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance5
        ButtonTool13.SharedProps.Caption = "ButtonTool3"
        ButtonTool13.SharedProps.ToolTipText = "Đơn đặt hàng bán kế tiếp"
        ButtonTool13.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool13.SharedProps.Visible = False
        Appearance6.Image = Global.TorbeVia.Desktop.My.Resources.Resources.navigate_end
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = Appearance6
        ButtonTool14.SharedProps.Caption = "ButtonTool4"
        ButtonTool14.SharedProps.ToolTipText = "Đơn đặt hàng bán cuối cùng"
        ButtonTool14.SharedProps.ToolTipTitle = "Duyệt danh sách"
        ButtonTool14.SharedProps.Visible = False
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.Image = Global.TorbeVia.Desktop.My.Resources.Resources.disk_yellow
        Appearance8.TextHAlignAsString = "Left"
        ButtonTool16.SharedProps.AppearancesSmall.Appearance = Appearance8
        ButtonTool16.SharedProps.Caption = "Lưu và thoát (F4)"
        ButtonTool16.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.Image = Global.TorbeVia.Desktop.My.Resources.Resources.disk_blue
        Appearance18.TextHAlignAsString = "Left"
        ButtonTool17.SharedProps.AppearancesSmall.Appearance = Appearance18
        ButtonTool17.SharedProps.Caption = "Lưu (F2)"
        ButtonTool17.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.Image = Global.TorbeVia.Desktop.My.Resources.Resources.cancl_32
        Appearance19.TextHAlignAsString = "Left"
        ButtonTool18.SharedProps.AppearancesSmall.Appearance = Appearance19
        ButtonTool18.SharedProps.Caption = "Thoát (ESC)"
        ButtonTool18.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        Appearance20.TextHAlignAsString = "Left"
        ButtonTool20.SharedProps.AppearancesSmall.Appearance = Appearance20
        ButtonTool20.SharedProps.Caption = "In ấn (Ctrl+P)"
        ButtonTool20.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit2
        Appearance21.TextHAlignAsString = "Left"
        ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance21
        ButtonTool19.SharedProps.Caption = "Hiệu chỉnh (F6)"
        ButtonTool19.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool19.SharedProps.Visible = False
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = Global.TorbeVia.Desktop.My.Resources.Resources.printer
        ButtonTool21.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool21.SharedProps.Caption = "Lưu - In (F3)"
        ButtonTool21.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.tbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool20, ButtonTool19, ButtonTool21})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(836, 26)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 551)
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
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(836, 26)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbManager
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 577)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(836, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbManager
        '
        'PanelTitle
        '
        Me.PanelTitle.Controls.Add(Me.lblTitle)
        Me.PanelTitle.Controls.Add(Me.UltraLabel2)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(836, 46)
        Me.PanelTitle.TabIndex = 12
        '
        'lblTitle
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.SizeInPoints = 14.0!
        Appearance10.Image = Global.TorbeVia.Desktop.My.Resources.Resources.money2
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance10
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(520, 46)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "PHIẾU CHI TIỀN"
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 9.0!
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel2.Location = New System.Drawing.Point(520, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(316, 46)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Phải thu:  VND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phải trả:   VND"
        Me.UltraLabel2.Visible = False
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Payment, Me.T_Reset, Me.ToolStripSeparator1, Me.T_Info})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(155, 76)
        '
        'T_Payment
        '
        Me.T_Payment.ForeColor = System.Drawing.Color.Navy
        Me.T_Payment.Name = "T_Payment"
        Me.T_Payment.Size = New System.Drawing.Size(154, 22)
        Me.T_Payment.Text = "Thanh toán"
        '
        'T_Reset
        '
        Me.T_Reset.Name = "T_Reset"
        Me.T_Reset.Size = New System.Drawing.Size(154, 22)
        Me.T_Reset.Text = "Reset zero"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(151, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'T_Info
        '
        Me.T_Info.ForeColor = System.Drawing.Color.Navy
        Me.T_Info.Name = "T_Info"
        Me.T_Info.Size = New System.Drawing.Size(154, 22)
        Me.T_Info.Text = "Thông tin chi tiết"
        '
        'FrmNewOutcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(836, 623)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmNewOutcome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.GridCommission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.GridDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cboEmpCreater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMathe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhicathe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMethodParent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrePayNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentDebt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentReason, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GridPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txtExchange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayMoney, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.txtSIDDebt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.TabImportDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabImportDetail.ResumeLayout(False)
        CType(Me.TabOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabOrder.ResumeLayout(False)
        Me.PanelEndTotal.ResumeLayout(False)
        Me.PanelEndTotal.PerformLayout()
        CType(Me.txtEndTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.GroupBottom1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBottom1.ResumeLayout(False)
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTitle.ResumeLayout(False)
        Me.ctMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
