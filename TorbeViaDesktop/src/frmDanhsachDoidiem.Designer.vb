<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDanhsachDoidiem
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
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance224 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance232 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance235 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance234 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance233 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand72 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand61 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.bntEdit = New Infragistics.Win.Misc.UltraButton
        Me.bntDel = New Infragistics.Win.Misc.UltraButton
        Me.bntNew = New Infragistics.Win.Misc.UltraButton
        Me.bntRefresh = New Infragistics.Win.Misc.UltraButton
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GridDetail = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.bntEdit)
        Me.GroupBox1.Controls.Add(Me.bntDel)
        Me.GroupBox1.Controls.Add(Me.bntNew)
        Me.GroupBox1.Controls.Add(Me.bntRefresh)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(688, 59)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'bntEdit
        '
        Appearance62.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance62.BackColor2 = System.Drawing.Color.White
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance62.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.ForeColor = System.Drawing.Color.Black
        Appearance62.Image = Global.TorbeVia.Desktop.My.Resources.Resources.edit1
        Me.bntEdit.Appearance = Appearance62
        Me.bntEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntEdit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance55.BackColor = System.Drawing.Color.Yellow
        Appearance55.BackColor2 = System.Drawing.Color.White
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.bntEdit.HotTrackAppearance = Appearance55
        Me.bntEdit.Location = New System.Drawing.Point(277, 19)
        Me.bntEdit.Name = "bntEdit"
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance51.BackColor2 = System.Drawing.Color.White
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.bntEdit.PressedAppearance = Appearance51
        Me.bntEdit.Size = New System.Drawing.Size(110, 25)
        Me.bntEdit.TabIndex = 2
        Me.bntEdit.Text = "Hiệu chỉnh"
        Me.bntEdit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntDel
        '
        Appearance45.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance45.BackColor2 = System.Drawing.Color.White
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance45.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.Black
        Appearance45.Image = Global.TorbeVia.Desktop.My.Resources.Resources.del_32
        Me.bntDel.Appearance = Appearance45
        Me.bntDel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntDel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance175.BackColor = System.Drawing.Color.Yellow
        Appearance175.BackColor2 = System.Drawing.Color.White
        Appearance175.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.bntDel.HotTrackAppearance = Appearance175
        Me.bntDel.Location = New System.Drawing.Point(405, 19)
        Me.bntDel.Name = "bntDel"
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance35.BackColor2 = System.Drawing.Color.White
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.bntDel.PressedAppearance = Appearance35
        Me.bntDel.Size = New System.Drawing.Size(110, 25)
        Me.bntDel.TabIndex = 3
        Me.bntDel.Text = "Xóa"
        Me.bntDel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntDel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntNew
        '
        Appearance46.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance46.BackColor2 = System.Drawing.Color.White
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance46.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.ForeColor = System.Drawing.Color.Black
        Appearance46.Image = Global.TorbeVia.Desktop.My.Resources.Resources.add
        Me.bntNew.Appearance = Appearance46
        Me.bntNew.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntNew.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance47.BackColor = System.Drawing.Color.Yellow
        Appearance47.BackColor2 = System.Drawing.Color.White
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.bntNew.HotTrackAppearance = Appearance47
        Me.bntNew.Location = New System.Drawing.Point(149, 19)
        Me.bntNew.Name = "bntNew"
        Appearance125.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance125.BackColor2 = System.Drawing.Color.White
        Appearance125.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.bntNew.PressedAppearance = Appearance125
        Me.bntNew.Size = New System.Drawing.Size(110, 25)
        Me.bntNew.TabIndex = 1
        Me.bntNew.Text = "Thêm mới"
        Me.bntNew.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntNew.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntRefresh
        '
        Appearance52.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance52.BackColor2 = System.Drawing.Color.White
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance52.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.Black
        Appearance52.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh1
        Me.bntRefresh.Appearance = Appearance52
        Me.bntRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bntRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance43.BackColor = System.Drawing.Color.Yellow
        Appearance43.BackColor2 = System.Drawing.Color.White
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Me.bntRefresh.HotTrackAppearance = Appearance43
        Me.bntRefresh.Location = New System.Drawing.Point(22, 19)
        Me.bntRefresh.Name = "bntRefresh"
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance42.BackColor2 = System.Drawing.Color.White
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.bntRefresh.PressedAppearance = Appearance42
        Me.bntRefresh.Size = New System.Drawing.Size(110, 25)
        Me.bntRefresh.TabIndex = 0
        Me.bntRefresh.Text = "Refresh(F5)"
        Me.bntRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Grid
        '
        Appearance224.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance224
        UltraGridBand72.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand72.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance232.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand72.Override.RowAppearance = Appearance232
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand72)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance235.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance235.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance235
        Appearance234.BackColor = System.Drawing.Color.RoyalBlue
        Appearance234.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance234.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance234.FontData.BoldAsString = "True"
        Appearance234.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance234
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance233.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance233
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance33
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance48.BackColor = System.Drawing.Color.AliceBlue
        Appearance48.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.TextHAlignAsString = "Left"
        Appearance48.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance48
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance49.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance49
        Appearance147.BackColor = System.Drawing.Color.AliceBlue
        Appearance147.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance147.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance147
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance200.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance200.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance200.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance200.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance200
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 59)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(688, 131)
        Me.Grid.TabIndex = 39
        '
        'GridDetail
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Me.GridDetail.DisplayLayout.Appearance = Appearance4
        UltraGridBand61.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand61.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand61.Override.RowAppearance = Appearance3
        Me.GridDetail.DisplayLayout.BandsSerializer.Add(UltraGridBand61)
        Me.GridDetail.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridDetail.DisplayLayout.GroupByBox.Hidden = True
        Me.GridDetail.DisplayLayout.InterBandSpacing = 10
        Me.GridDetail.DisplayLayout.MaxColScrollRegions = 1
        Me.GridDetail.DisplayLayout.MaxRowScrollRegions = 1
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridDetail.DisplayLayout.Override.ActiveCellAppearance = Appearance10
        Appearance9.BackColor = System.Drawing.Color.RoyalBlue
        Appearance9.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.GridDetail.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.GridDetail.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridDetail.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridDetail.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.GridDetail.DisplayLayout.Override.CardAreaAppearance = Appearance1
        Me.GridDetail.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridDetail.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
        Me.GridDetail.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.DropDownList
        Me.GridDetail.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridDetail.DisplayLayout.Override.FilterRowAppearance = Appearance7
        Me.GridDetail.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance8.BackColor = System.Drawing.Color.AliceBlue
        Appearance8.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridDetail.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.GridDetail.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance11.BackColor = System.Drawing.Color.AliceBlue
        Me.GridDetail.DisplayLayout.Override.RowAlternateAppearance = Appearance11
        Appearance6.BackColor = System.Drawing.Color.AliceBlue
        Appearance6.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridDetail.DisplayLayout.Override.RowSelectorAppearance = Appearance6
        Me.GridDetail.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridDetail.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridDetail.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.GridDetail.DisplayLayout.Override.SelectedRowAppearance = Appearance12
        Me.GridDetail.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridDetail.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridDetail.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridDetail.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridDetail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridDetail.Location = New System.Drawing.Point(0, 190)
        Me.GridDetail.Name = "GridDetail"
        Me.GridDetail.Size = New System.Drawing.Size(688, 336)
        Me.GridDetail.TabIndex = 40
        '
        'frmDanhsachDoidiem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 526)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GridDetail)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmDanhsachDoidiem"
        Me.Text = "frmDanhsachDoidiem"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents bntDel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntNew As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridDetail As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents bntEdit As Infragistics.Win.Misc.UltraButton
End Class
