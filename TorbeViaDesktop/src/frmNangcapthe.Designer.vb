<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNangcapthe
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.cboloaithe = New System.Windows.Forms.ComboBox
        Me.bntClose = New Infragistics.Win.Misc.UltraButton
        Me.bntCommit = New Infragistics.Win.Misc.UltraButton
        Me.Grid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GridLoai = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLoai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.UltraButton2)
        Me.GroupBox1.Controls.Add(Me.UltraButton1)
        Me.GroupBox1.Controls.Add(Me.cboloaithe)
        Me.GroupBox1.Controls.Add(Me.bntClose)
        Me.GroupBox1.Controls.Add(Me.bntCommit)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 333)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(776, 53)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'UltraButton2
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.Image = My.Resources.Resources.Excel2002
        Me.UltraButton2.Appearance = Appearance1
        Me.UltraButton2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.UltraButton2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.BackColor = System.Drawing.Color.Yellow
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.UltraButton2.HotTrackAppearance = Appearance2
        Me.UltraButton2.Location = New System.Drawing.Point(392, 19)
        Me.UltraButton2.Name = "UltraButton2"
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.UltraButton2.PressedAppearance = Appearance5
        Me.UltraButton2.Size = New System.Drawing.Size(110, 25)
        Me.UltraButton2.TabIndex = 10
        Me.UltraButton2.Text = "Export"
        Me.UltraButton2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton1
        '
        Appearance3.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance3.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.Image = My.Resources.Resources.refresh
        Me.UltraButton1.Appearance = Appearance3
        Me.UltraButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.UltraButton1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance4.BackColor = System.Drawing.Color.Yellow
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.UltraButton1.HotTrackAppearance = Appearance4
        Me.UltraButton1.Location = New System.Drawing.Point(237, 19)
        Me.UltraButton1.Name = "UltraButton1"
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.UltraButton1.PressedAppearance = Appearance6
        Me.UltraButton1.Size = New System.Drawing.Size(149, 25)
        Me.UltraButton1.TabIndex = 9
        Me.UltraButton1.Text = "Tính mức thẻ mới"
        Me.UltraButton1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboloaithe
        '
        Me.cboloaithe.FormattingEnabled = True
        Me.cboloaithe.Location = New System.Drawing.Point(12, 19)
        Me.cboloaithe.Name = "cboloaithe"
        Me.cboloaithe.Size = New System.Drawing.Size(219, 21)
        Me.cboloaithe.TabIndex = 8
        '
        'bntClose
        '
        Me.bntClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance7.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.Image = My.Resources.Resources.cancl_32
        Me.bntClose.Appearance = Appearance7
        Me.bntClose.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance8.BackColor = System.Drawing.Color.Yellow
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntClose.HotTrackAppearance = Appearance8
        Me.bntClose.Location = New System.Drawing.Point(657, 19)
        Me.bntClose.Name = "bntClose"
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntClose.PressedAppearance = Appearance12
        Me.bntClose.Size = New System.Drawing.Size(107, 25)
        Me.bntClose.TabIndex = 7
        Me.bntClose.Text = "Thoát"
        Me.bntClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bntCommit
        '
        Me.bntCommit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.Image = My.Resources.Resources.disk_blue
        Me.bntCommit.Appearance = Appearance9
        Me.bntCommit.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.bntCommit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance10.BackColor = System.Drawing.Color.Yellow
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.bntCommit.HotTrackAppearance = Appearance10
        Me.bntCommit.Location = New System.Drawing.Point(538, 19)
        Me.bntCommit.Name = "bntCommit"
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.bntCommit.PressedAppearance = Appearance11
        Me.bntCommit.Size = New System.Drawing.Size(110, 25)
        Me.bntCommit.TabIndex = 6
        Me.bntCommit.Text = "Lưu"
        Me.bntCommit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.bntCommit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Grid
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Appearance = Appearance13
        UltraGridBand2.Override.BorderStyleCell = CType(4, Infragistics.Win.UIElementBorderStyle)
        UltraGridBand2.Override.BorderStyleRow = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance31.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance31
        Me.Grid.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Grid.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grid.DisplayLayout.GroupByBox.Hidden = True
        Me.Grid.DisplayLayout.InterBandSpacing = 10
        Me.Grid.DisplayLayout.MaxColScrollRegions = 1
        Me.Grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grid.DisplayLayout.Override.ActiveCellAppearance = Appearance52
        Appearance50.BackColor = System.Drawing.Color.RoyalBlue
        Appearance50.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.ForeColor = System.Drawing.Color.White
        Me.Grid.DisplayLayout.Override.ActiveRowAppearance = Appearance50
        Me.Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance200.BackColor = System.Drawing.Color.Transparent
        Me.Grid.DisplayLayout.Override.CardAreaAppearance = Appearance200
        Me.Grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Grid.DisplayLayout.Override.FilterClearButtonLocation = CType(2, Infragistics.Win.UltraWinGrid.FilterClearButtonLocation)
        Me.Grid.DisplayLayout.Override.FilterOperandStyle = CType(6, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
        Me.Grid.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
        Appearance150.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.DisplayLayout.Override.FilterRowAppearance = Appearance150
        Me.Grid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance14.BackColor = System.Drawing.Color.AliceBlue
        Appearance14.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.Grid.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.Grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance44.BackColor = System.Drawing.Color.AliceBlue
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance = Appearance44
        Appearance201.BackColor = System.Drawing.Color.AliceBlue
        Appearance201.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance201.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grid.DisplayLayout.Override.RowSelectorAppearance = Appearance201
        Me.Grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grid.DisplayLayout.Override.RowSelectorWidth = 24
        Me.Grid.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance100.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance100.ForeColor = System.Drawing.Color.Black
        Me.Grid.DisplayLayout.Override.SelectedRowAppearance = Appearance100
        Me.Grid.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.Grid.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.Grid.DisplayLayout.ScrollStyle = CType(1, Infragistics.Win.UltraWinGrid.ScrollStyle)
        Me.Grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 0)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(776, 333)
        Me.Grid.TabIndex = 40
        '
        'GridLoai
        '
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.ForeColor = System.Drawing.Color.Navy
        Me.GridLoai.DisplayLayout.Appearance = Appearance15
        Me.GridLoai.DisplayLayout.AutoFitStyle = CType(1, Infragistics.Win.UltraWinGrid.AutoFitStyle)
        Me.GridLoai.DisplayLayout.Override.BorderStyleCell = CType(2, Infragistics.Win.UIElementBorderStyle)
        Me.GridLoai.DisplayLayout.Override.BorderStyleRow = CType(2, Infragistics.Win.UIElementBorderStyle)
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridLoai.DisplayLayout.Override.HeaderAppearance = Appearance16
        Me.GridLoai.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridLoai.Location = New System.Drawing.Point(265, 170)
        Me.GridLoai.Name = "GridLoai"
        Me.GridLoai.Size = New System.Drawing.Size(167, 47)
        Me.GridLoai.TabIndex = 41
        Me.GridLoai.Visible = False
        '
        'frmNangcapthe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bntClose
        Me.ClientSize = New System.Drawing.Size(776, 386)
        Me.Controls.Add(Me.GridLoai)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmNangcapthe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmNangcapthe"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLoai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bntClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntCommit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridLoai As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cboloaithe As System.Windows.Forms.ComboBox
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
End Class
