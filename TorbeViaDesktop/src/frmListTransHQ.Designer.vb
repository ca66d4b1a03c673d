<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListTransHQ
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
        Dim Button3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button3_HotTrackAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button3_PressedAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button2_HotTrackAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button1_PressedAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1 = New Infragistics.Win.Misc.UltraButton
        Me.Button2 = New Infragistics.Win.Misc.UltraButton
        Me.Button3 = New Infragistics.Win.Misc.UltraButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Refresh = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Task = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorAED2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Layout = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Export = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 454)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(771, 56)
        Me.Panel1.TabIndex = 0
        '
        'Button1
        '
        Button3_Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Button3_Appearance.BackColor2 = System.Drawing.Color.White
        Button3_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Button3_Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Button3_Appearance.BorderColor2 = System.Drawing.Color.Transparent
        Button3_Appearance.BorderColor3DBase = System.Drawing.Color.Transparent
        Button3_Appearance.FontData.BoldAsString = "True"
        Button3_Appearance.ForeColor = System.Drawing.Color.Black
        Button3_Appearance.Image = Global.TorbeVia.Desktop.My.Resources.Resources.check
        Me.Button1.Appearance = Button3_Appearance
        Me.Button1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Button3_HotTrackAppearance.BackColor = System.Drawing.Color.Yellow
        Button3_HotTrackAppearance.BackColor2 = System.Drawing.Color.White
        Button3_HotTrackAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Button3_HotTrackAppearance.BorderColor = System.Drawing.Color.Transparent
        Button3_HotTrackAppearance.BorderColor2 = System.Drawing.Color.Transparent
        Button3_HotTrackAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Button1.HotTrackAppearance = Button3_HotTrackAppearance
        Me.Button1.Location = New System.Drawing.Point(453, 15)
        Me.Button1.Name = "Button1"
        Button3_PressedAppearance.BackColor = System.Drawing.Color.Gold
        Button3_PressedAppearance.BackColor2 = System.Drawing.Color.White
        Button3_PressedAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Button3_PressedAppearance.BorderColor = System.Drawing.Color.Transparent
        Button3_PressedAppearance.BorderColor2 = System.Drawing.Color.Transparent
        Button3_PressedAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Button1.PressedAppearance = Button3_PressedAppearance
        Me.Button1.Size = New System.Drawing.Size(97, 30)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Download"
        Me.Button1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.Button1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Button2
        '
        Button2_Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Button2_Appearance.BackColor2 = System.Drawing.Color.White
        Button2_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Button2_Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Button2_Appearance.BorderColor2 = System.Drawing.Color.Transparent
        Button2_Appearance.BorderColor3DBase = System.Drawing.Color.Transparent
        Button2_Appearance.FontData.BoldAsString = "True"
        Button2_Appearance.ForeColor = System.Drawing.Color.Black
        Button2_Appearance.Image = Global.TorbeVia.Desktop.My.Resources.Resources.exit1
        Me.Button2.Appearance = Button2_Appearance
        Me.Button2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Button2_HotTrackAppearance.BackColor = System.Drawing.Color.Yellow
        Button2_HotTrackAppearance.BackColor2 = System.Drawing.Color.White
        Button2_HotTrackAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Button2_HotTrackAppearance.BorderColor = System.Drawing.Color.Transparent
        Button2_HotTrackAppearance.BorderColor2 = System.Drawing.Color.Transparent
        Button2_HotTrackAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Button2.HotTrackAppearance = Button2_HotTrackAppearance
        Me.Button2.Location = New System.Drawing.Point(661, 15)
        Me.Button2.Name = "Button2"
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor2 = System.Drawing.Color.Transparent
        Appearance1.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Button2.PressedAppearance = Appearance1
        Me.Button2.Size = New System.Drawing.Size(101, 30)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Thoát"
        Me.Button2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.Button2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Button3
        '
        Button1_Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Button1_Appearance.BackColor2 = System.Drawing.Color.White
        Button1_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Button1_Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Button1_Appearance.BorderColor2 = System.Drawing.Color.Transparent
        Button1_Appearance.BorderColor3DBase = System.Drawing.Color.Transparent
        Button1_Appearance.FontData.BoldAsString = "True"
        Button1_Appearance.ForeColor = System.Drawing.Color.Black
        Button1_Appearance.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.Button3.Appearance = Button1_Appearance
        Me.Button3.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance19.BackColor = System.Drawing.Color.Yellow
        Appearance19.BackColor2 = System.Drawing.Color.White
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Appearance19.BorderColor = System.Drawing.Color.Transparent
        Appearance19.BorderColor2 = System.Drawing.Color.Transparent
        Appearance19.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Button3.HotTrackAppearance = Appearance19
        Me.Button3.Location = New System.Drawing.Point(556, 15)
        Me.Button3.Name = "Button3"
        Appearance11.BackColor = System.Drawing.Color.Gold
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Appearance11.BorderColor2 = System.Drawing.Color.Transparent
        Appearance11.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Button3.PressedAppearance = Appearance11
        Me.Button3.Size = New System.Drawing.Size(97, 30)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Chọn"
        Me.Button3.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.Button3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Grid)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(771, 454)
        Me.Panel2.TabIndex = 1
        '
        'Grid
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance10
        Appearance6.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.RowAppearance = Appearance6
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance2.BackColor = System.Drawing.Color.RoyalBlue
        Appearance2.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance2
        Me.Grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterCellAppearanceActive = Appearance3
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.FilterOperatorDropDownItems = CType(32896, Infragistics.Win.UltraWinGrid.FilterOperatorDropDownItems)
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance4
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance16
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance18.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance18
        Appearance5.BackColor = System.Drawing.Color.AliceBlue
        Appearance5.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance5
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance8
        Me.Grid.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.Grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 0)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(771, 454)
        Me.Grid.TabIndex = 53
        '
        'ctMenu
        '
        Me.ctMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.T_Refresh, Me.T_Task, Me.SeparatorAED2, Me.T_Layout, Me.T_Export})
        Me.ctMenu.Name = "ContextMenuStrip1"
        Me.ctMenu.Size = New System.Drawing.Size(201, 104)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(197, 6)
        '
        'T_Refresh
        '
        Me.T_Refresh.ForeColor = System.Drawing.Color.Navy
        Me.T_Refresh.Image = Global.TorbeVia.Desktop.My.Resources.Resources.refresh
        Me.T_Refresh.Name = "T_Refresh"
        Me.T_Refresh.ShortcutKeyDisplayString = "F5"
        Me.T_Refresh.Size = New System.Drawing.Size(200, 22)
        Me.T_Refresh.Text = "Refresh"
        '
        'T_Task
        '
        Me.T_Task.Image = Global.TorbeVia.Desktop.My.Resources.Resources.ok
        Me.T_Task.Name = "T_Task"
        Me.T_Task.Size = New System.Drawing.Size(200, 22)
        Me.T_Task.Text = "Chuyển nghiệp vụ"
        Me.T_Task.Visible = False
        '
        'SeparatorAED2
        '
        Me.SeparatorAED2.Name = "SeparatorAED2"
        Me.SeparatorAED2.Size = New System.Drawing.Size(197, 6)
        '
        'T_Layout
        '
        Me.T_Layout.ForeColor = System.Drawing.Color.Navy
        Me.T_Layout.Image = Global.TorbeVia.Desktop.My.Resources.Resources.table_sql_check
        Me.T_Layout.Name = "T_Layout"
        Me.T_Layout.Size = New System.Drawing.Size(200, 22)
        Me.T_Layout.Text = "Điều chỉnh hiển thị"
        '
        'T_Export
        '
        Me.T_Export.ForeColor = System.Drawing.Color.Navy
        Me.T_Export.Image = Global.TorbeVia.Desktop.My.Resources.Resources.Excel2002
        Me.T_Export.Name = "T_Export"
        Me.T_Export.ShortcutKeyDisplayString = "Ctrl+E"
        Me.T_Export.Size = New System.Drawing.Size(200, 22)
        Me.T_Export.Text = "Xuất ra Excel"
        '
        'frmListTransHQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(771, 510)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmListTransHQ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmListTransHQ"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorAED2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Task As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button1 As Infragistics.Win.Misc.UltraButton
End Class
