<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSecTemp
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.GroupConfigBarcode = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnDesign = New Infragistics.Win.Misc.UltraButton
        Me.btnBrowseReport = New Infragistics.Win.Misc.UltraButton
        Me.txtPath = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnApply = New Infragistics.Win.Misc.UltraButton
        Me.txtQty_Row = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnPrint = New Infragistics.Win.Misc.UltraButton
        Me.txtQty = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label2 = New System.Windows.Forms.Label
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.GroupSelectFile = New Infragistics.Win.Misc.UltraGroupBox
        Me.chConvert = New System.Windows.Forms.CheckBox
        Me.btnBrowse = New Infragistics.Win.Misc.UltraButton
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.PanelProduct = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.ctmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Addproduct = New System.Windows.Forms.ToolStripMenuItem
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        CType(Me.GroupConfigBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupConfigBarcode.SuspendLayout()
        CType(Me.txtQty_Row, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupSelectFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupSelectFile.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProduct.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ctmenu.SuspendLayout()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupConfigBarcode
        '
        Me.GroupConfigBarcode.Controls.Add(Me.btnDesign)
        Me.GroupConfigBarcode.Controls.Add(Me.btnBrowseReport)
        Me.GroupConfigBarcode.Controls.Add(Me.txtPath)
        Me.GroupConfigBarcode.Controls.Add(Me.Label4)
        Me.GroupConfigBarcode.Controls.Add(Me.btnApply)
        Me.GroupConfigBarcode.Controls.Add(Me.txtQty_Row)
        Me.GroupConfigBarcode.Controls.Add(Me.Label3)
        Me.GroupConfigBarcode.Controls.Add(Me.btnPrint)
        Me.GroupConfigBarcode.Controls.Add(Me.txtQty)
        Me.GroupConfigBarcode.Controls.Add(Me.Label2)
        Me.GroupConfigBarcode.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupConfigBarcode.Location = New System.Drawing.Point(0, 389)
        Me.GroupConfigBarcode.Name = "GroupConfigBarcode"
        Me.GroupConfigBarcode.Size = New System.Drawing.Size(901, 82)
        Me.GroupConfigBarcode.TabIndex = 3
        Me.GroupConfigBarcode.Text = "Cấu hình trang in tem"
        '
        'btnDesign
        '
        Appearance2.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance2.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.btnDesign.Appearance = Appearance2
        Me.btnDesign.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnDesign.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance3.BackColor = System.Drawing.Color.Yellow
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnDesign.HotTrackAppearance = Appearance3
        Me.btnDesign.Location = New System.Drawing.Point(628, 50)
        Me.btnDesign.Name = "btnDesign"
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnDesign.PressedAppearance = Appearance4
        Me.btnDesign.Size = New System.Drawing.Size(120, 32)
        Me.btnDesign.TabIndex = 9
        Me.btnDesign.Text = "Thiết kế lại mẫu in"
        Me.btnDesign.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDesign.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnBrowseReport
        '
        Appearance5.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance5.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.btnBrowseReport.Appearance = Appearance5
        Me.btnBrowseReport.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnBrowseReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance6.BackColor = System.Drawing.Color.Yellow
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnBrowseReport.HotTrackAppearance = Appearance6
        Me.btnBrowseReport.Location = New System.Drawing.Point(586, 53)
        Me.btnBrowseReport.Name = "btnBrowseReport"
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnBrowseReport.PressedAppearance = Appearance7
        Me.btnBrowseReport.Size = New System.Drawing.Size(36, 25)
        Me.btnBrowseReport.TabIndex = 8
        Me.btnBrowseReport.Text = "..."
        Me.btnBrowseReport.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnBrowseReport.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtPath
        '
        Me.txtPath.BackColor = System.Drawing.Color.White
        Me.txtPath.Location = New System.Drawing.Point(111, 55)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.ReadOnly = True
        Me.txtPath.Size = New System.Drawing.Size(469, 22)
        Me.txtPath.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Chọn mẫu in"
        '
        'btnApply
        '
        Appearance8.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance8.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.btnApply.Appearance = Appearance8
        Me.btnApply.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnApply.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance9.BackColor = System.Drawing.Color.Yellow
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnApply.HotTrackAppearance = Appearance9
        Me.btnApply.Location = New System.Drawing.Point(167, 18)
        Me.btnApply.Name = "btnApply"
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnApply.PressedAppearance = Appearance11
        Me.btnApply.Size = New System.Drawing.Size(98, 32)
        Me.btnApply.TabIndex = 2
        Me.btnApply.Text = "Áp dụng"
        Me.btnApply.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnApply.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtQty_Row
        '
        Appearance12.ForeColor = System.Drawing.Color.DarkRed
        Appearance12.TextHAlignAsString = "Right"
        Me.txtQty_Row.Appearance = Appearance12
        Me.txtQty_Row.Location = New System.Drawing.Point(463, 21)
        Me.txtQty_Row.Name = "txtQty_Row"
        Me.txtQty_Row.Size = New System.Drawing.Size(117, 23)
        Me.txtQty_Row.TabIndex = 4
        Me.txtQty_Row.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(377, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 14)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Số tem/dòng"
        '
        'btnPrint
        '
        Appearance13.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance13.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Appearance = Appearance13
        Me.btnPrint.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance14.BackColor = System.Drawing.Color.Yellow
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnPrint.HotTrackAppearance = Appearance14
        Me.btnPrint.Location = New System.Drawing.Point(586, 18)
        Me.btnPrint.Name = "btnPrint"
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnPrint.PressedAppearance = Appearance15
        Me.btnPrint.Size = New System.Drawing.Size(98, 32)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "Xem mẫu in"
        Me.btnPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtQty
        '
        Appearance16.ForeColor = System.Drawing.Color.DarkRed
        Appearance16.TextHAlignAsString = "Right"
        Me.txtQty.Appearance = Appearance16
        Me.txtQty.Location = New System.Drawing.Point(111, 23)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(50, 23)
        Me.txtQty.TabIndex = 1
        Me.txtQty.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 14)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Số lượng in/tem"
        '
        'UltraLabel1
        '
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.SizeInPoints = 12.0!
        Appearance17.Image = My.Resources.Resources.package
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance17
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(901, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Danh sách tem phụ"
        '
        'GroupSelectFile
        '
        Me.GroupSelectFile.Controls.Add(Me.chConvert)
        Me.GroupSelectFile.Controls.Add(Me.btnBrowse)
        Me.GroupSelectFile.Controls.Add(Me.txtFile)
        Me.GroupSelectFile.Controls.Add(Me.Label1)
        Me.GroupSelectFile.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupSelectFile.Location = New System.Drawing.Point(0, 23)
        Me.GroupSelectFile.Name = "GroupSelectFile"
        Me.GroupSelectFile.Size = New System.Drawing.Size(901, 55)
        Me.GroupSelectFile.TabIndex = 1
        Me.GroupSelectFile.Text = "Chọn dữ liệu tem phụ"
        '
        'chConvert
        '
        Me.chConvert.AutoSize = True
        Me.chConvert.Location = New System.Drawing.Point(386, 26)
        Me.chConvert.Name = "chConvert"
        Me.chConvert.Size = New System.Drawing.Size(230, 18)
        Me.chConvert.TabIndex = 3
        Me.chConvert.Text = "Chuyển đổi từ font TCVN3->Unicode"
        Me.chConvert.UseVisualStyleBackColor = True
        '
        'btnBrowse
        '
        Appearance18.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance18.BackColor2 = System.Drawing.Color.White
        Appearance18.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance18.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.btnBrowse.Appearance = Appearance18
        Me.btnBrowse.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnBrowse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance19.BackColor = System.Drawing.Color.Yellow
        Appearance19.BackColor2 = System.Drawing.Color.White
        Appearance19.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnBrowse.HotTrackAppearance = Appearance19
        Me.btnBrowse.Location = New System.Drawing.Point(344, 21)
        Me.btnBrowse.Name = "btnBrowse"
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnBrowse.PressedAppearance = Appearance10
        Me.btnBrowse.Size = New System.Drawing.Size(36, 25)
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnBrowse.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtFile
        '
        Me.txtFile.BackColor = System.Drawing.Color.White
        Me.txtFile.Location = New System.Drawing.Point(63, 22)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(275, 22)
        Me.txtFile.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tập tin"
        '
        'GridProduct
        '
        Appearance20.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance20
        Me.GridProduct.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.Override.BorderStyleCell = CType(4, Infragistics.Win.UIElementBorderStyle)
        UltraGridBand1.Override.BorderStyleRow = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance21
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.RoyalBlue
        Appearance23.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.GridProduct.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance24
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance1
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance25.BackColor = System.Drawing.Color.AliceBlue
        Appearance25.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance26.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.AliceBlue
        Appearance27.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance27
        Me.GridProduct.DisplayLayout.Override.RowSelectorNumberStyle = CType(2, Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle)
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance28
        Me.GridProduct.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.GridProduct.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridProduct.Location = New System.Drawing.Point(0, 25)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(277, 286)
        Me.GridProduct.TabIndex = 45
        '
        'PanelProduct
        '
        Me.PanelProduct.Controls.Add(Me.GridProduct)
        Me.PanelProduct.Controls.Add(Me.Panel2)
        Me.PanelProduct.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelProduct.Location = New System.Drawing.Point(0, 78)
        Me.PanelProduct.Name = "PanelProduct"
        Me.PanelProduct.Size = New System.Drawing.Size(277, 311)
        Me.PanelProduct.TabIndex = 46
        Me.PanelProduct.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.btnAdd)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(277, 25)
        Me.Panel2.TabIndex = 48
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(179, 25)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Danh sách hàng hóa"
        '
        'btnAdd
        '
        Appearance29.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance29.BackColor2 = System.Drawing.Color.White
        Appearance29.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance29.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.Name = "Tahoma"
        Appearance29.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Appearance = Appearance29
        Me.btnAdd.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance30.BackColor = System.Drawing.Color.Yellow
        Appearance30.BackColor2 = System.Drawing.Color.White
        Appearance30.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.btnAdd.HotTrackAppearance = Appearance30
        Me.btnAdd.Location = New System.Drawing.Point(179, 0)
        Me.btnAdd.Name = "btnAdd"
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.White
        Appearance31.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.btnAdd.PressedAppearance = Appearance31
        Me.btnAdd.Size = New System.Drawing.Size(98, 25)
        Me.btnAdd.TabIndex = 47
        Me.btnAdd.Text = "Chọn hàng"
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ctmenu
        '
        Me.ctmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Addproduct})
        Me.ctmenu.Name = "ctmenu"
        Me.ctmenu.Size = New System.Drawing.Size(151, 26)
        '
        'T_Addproduct
        '
        Me.T_Addproduct.ForeColor = System.Drawing.Color.Navy
        Me.T_Addproduct.Name = "T_Addproduct"
        Me.T_Addproduct.Size = New System.Drawing.Size(150, 22)
        Me.T_Addproduct.Text = "Chọn hàng hóa"
        '
        'grid
        '
        Appearance32.BackColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Appearance = Appearance32
        Me.grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand2.Override.BorderStyleCell = CType(4, Infragistics.Win.UIElementBorderStyle)
        UltraGridBand2.Override.BorderStyleRow = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance33.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance33
        Me.grid.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.grid.DisplayLayout.GroupByBox.Hidden = True
        Me.grid.DisplayLayout.InterBandSpacing = 10
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.RoyalBlue
        Appearance35.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.White
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance35
        Me.grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance36
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance37
        Me.grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.grid.DisplayLayout.Override.FilterOperatorLocation = CType(1, Infragistics.Win.UltraWinGrid.FilterOperatorLocation)
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grid.DisplayLayout.Override.FilterRowAppearance = Appearance38
        Me.grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance39
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance40.BackColor = System.Drawing.Color.AliceBlue
        Me.grid.DisplayLayout.Override.RowAlternateAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance41.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grid.DisplayLayout.Override.RowSelectorAppearance = Appearance41
        Me.grid.DisplayLayout.Override.RowSelectorNumberStyle = CType(2, Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle)
        Me.grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance42.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.ForeColor = System.Drawing.Color.Black
        Me.grid.DisplayLayout.Override.SelectedRowAppearance = Appearance42
        Me.grid.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.grid.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grid.Location = New System.Drawing.Point(277, 78)
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(624, 311)
        Me.grid.TabIndex = 47
        '
        'FrmSecTemp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(901, 471)
        Me.Controls.Add(Me.grid)
        Me.Controls.Add(Me.PanelProduct)
        Me.Controls.Add(Me.GroupSelectFile)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.GroupConfigBarcode)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmSecTemp"
        Me.Text = "FrmSecTemp"
        CType(Me.GroupConfigBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupConfigBarcode.ResumeLayout(False)
        Me.GroupConfigBarcode.PerformLayout()
        CType(Me.txtQty_Row, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupSelectFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupSelectFile.ResumeLayout(False)
        Me.GroupSelectFile.PerformLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProduct.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ctmenu.ResumeLayout(False)
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupConfigBarcode As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnDesign As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBrowseReport As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnApply As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtQty_Row As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtQty As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupSelectFile As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnBrowse As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chConvert As System.Windows.Forms.CheckBox
    Friend WithEvents PanelProduct As System.Windows.Forms.Panel
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ctmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Addproduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
