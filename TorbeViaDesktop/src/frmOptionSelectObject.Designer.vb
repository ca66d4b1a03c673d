<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionSelectObject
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chSelectObj = New System.Windows.Forms.CheckBox
        Me.ChSelectGroup = New System.Windows.Forms.CheckBox
        Me.bntOK = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GridGroup = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GridObject = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.LabelBottom = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridObject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chSelectObj)
        Me.GroupBox1.Controls.Add(Me.ChSelectGroup)
        Me.GroupBox1.Controls.Add(Me.bntOK)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(731, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chSelectObj
        '
        Me.chSelectObj.AutoSize = True
        Me.chSelectObj.Location = New System.Drawing.Point(252, 36)
        Me.chSelectObj.Name = "chSelectObj"
        Me.chSelectObj.Size = New System.Drawing.Size(129, 17)
        Me.chSelectObj.TabIndex = 2
        Me.chSelectObj.Text = "Chọn tất cả đối tượng"
        Me.chSelectObj.UseVisualStyleBackColor = True
        '
        'ChSelectGroup
        '
        Me.ChSelectGroup.AutoSize = True
        Me.ChSelectGroup.Location = New System.Drawing.Point(115, 36)
        Me.ChSelectGroup.Name = "ChSelectGroup"
        Me.ChSelectGroup.Size = New System.Drawing.Size(131, 17)
        Me.ChSelectGroup.TabIndex = 1
        Me.ChSelectGroup.Text = "Chọn tất cả các nhóm"
        Me.ChSelectGroup.UseVisualStyleBackColor = True
        '
        'bntOK
        '
        Me.bntOK.Location = New System.Drawing.Point(6, 12)
        Me.bntOK.Name = "bntOK"
        Me.bntOK.Size = New System.Drawing.Size(81, 46)
        Me.bntOK.TabIndex = 0
        Me.bntOK.Text = "OK"
        Me.bntOK.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GridGroup)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox2.Location = New System.Drawing.Point(0, 87)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(246, 339)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Nhóm đối tượng"
        '
        'GridGroup
        '
        Appearance12.BackColor = System.Drawing.Color.White
        Me.GridGroup.DisplayLayout.Appearance = Appearance12
        Me.GridGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = appearance13
        Me.GridGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridGroup.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridGroup.DisplayLayout.GroupByBox.Hidden = True
        Me.GridGroup.DisplayLayout.InterBandSpacing = 10
        Me.GridGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.GridGroup.DisplayLayout.MaxRowScrollRegions = 1
        appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridGroup.DisplayLayout.Override.ActiveCellAppearance = appearance51
        appearance54.BackColor = System.Drawing.Color.RoyalBlue
        appearance54.BackColor2 = System.Drawing.Color.CornflowerBlue
        appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance54.FontData.BoldAsString = "True"
        appearance54.ForeColor = System.Drawing.Color.White
        Me.GridGroup.DisplayLayout.Override.ActiveRowAppearance = appearance54
        Me.GridGroup.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridGroup.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridGroup.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        appearance66.BackColor = System.Drawing.Color.Transparent
        Me.GridGroup.DisplayLayout.Override.CardAreaAppearance = appearance66
        Me.GridGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridGroup.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridGroup.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridGroup.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridGroup.DisplayLayout.Override.FilterRowAppearance = appearance7
        Me.GridGroup.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        appearance71.BackColor = System.Drawing.Color.AliceBlue
        appearance71.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance71.FontData.BoldAsString = "True"
        appearance71.TextHAlignAsString = "Left"
        appearance71.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridGroup.DisplayLayout.Override.HeaderAppearance = appearance71
        Me.GridGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        appearance83.BackColor = System.Drawing.Color.AliceBlue
        Me.GridGroup.DisplayLayout.Override.RowAlternateAppearance = appearance83
        appearance85.BackColor = System.Drawing.Color.AliceBlue
        appearance85.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridGroup.DisplayLayout.Override.RowSelectorAppearance = appearance85
        Me.GridGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridGroup.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridGroup.DisplayLayout.Override.RowSpacingBefore = 0
        appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance11.ForeColor = System.Drawing.Color.Black
        Me.GridGroup.DisplayLayout.Override.SelectedRowAppearance = appearance11
        Me.GridGroup.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.GridGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridGroup.Location = New System.Drawing.Point(3, 16)
        Me.GridGroup.Name = "GridGroup"
        Me.GridGroup.Size = New System.Drawing.Size(240, 320)
        Me.GridGroup.TabIndex = 41
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GridObject)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(246, 87)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(485, 339)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Đối tượng"
        '
        'GridObject
        '
        appearance1.BackColor = System.Drawing.Color.White
        Me.GridObject.DisplayLayout.Appearance = appearance1
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        appearance22.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = appearance22
        Me.GridObject.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridObject.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridObject.DisplayLayout.GroupByBox.Hidden = True
        Me.GridObject.DisplayLayout.InterBandSpacing = 10
        Me.GridObject.DisplayLayout.MaxColScrollRegions = 1
        Me.GridObject.DisplayLayout.MaxRowScrollRegions = 1
        appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridObject.DisplayLayout.Override.ActiveCellAppearance = appearance43
        appearance52.BackColor = System.Drawing.Color.RoyalBlue
        appearance52.BackColor2 = System.Drawing.Color.CornflowerBlue
        appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance52.FontData.BoldAsString = "True"
        appearance52.ForeColor = System.Drawing.Color.White
        Me.GridObject.DisplayLayout.Override.ActiveRowAppearance = appearance52
        Me.GridObject.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridObject.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridObject.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        appearance53.BackColor = System.Drawing.Color.Transparent
        Me.GridObject.DisplayLayout.Override.CardAreaAppearance = appearance53
        Me.GridObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridObject.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridObject.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.UseColumnEditor
        Me.GridObject.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridObject.DisplayLayout.Override.FilterRowAppearance = appearance61
        Me.GridObject.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        appearance5.BackColor = System.Drawing.Color.AliceBlue
        appearance5.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance5.FontData.BoldAsString = "True"
        appearance5.TextHAlignAsString = "Left"
        appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridObject.DisplayLayout.Override.HeaderAppearance = appearance5
        Me.GridObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        appearance6.BackColor = System.Drawing.Color.AliceBlue
        Me.GridObject.DisplayLayout.Override.RowAlternateAppearance = appearance6
        Appearance16.BackColor = System.Drawing.Color.AliceBlue
        Appearance16.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridObject.DisplayLayout.Override.RowSelectorAppearance = Appearance16
        Me.GridObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridObject.DisplayLayout.Override.RowSelectorWidth = 24
        Me.GridObject.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.ForeColor = System.Drawing.Color.Black
        Me.GridObject.DisplayLayout.Override.SelectedRowAppearance = Appearance23
        Me.GridObject.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.GridObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridObject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridObject.Location = New System.Drawing.Point(3, 16)
        Me.GridObject.Name = "GridObject"
        Me.GridObject.Size = New System.Drawing.Size(479, 320)
        Me.GridObject.TabIndex = 40
        '
        'LabelBottom
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.SizeInPoints = 8.0!
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance2
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(0, 426)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(731, 30)
        Me.LabelBottom.TabIndex = 45
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(731, 23)
        Me.Panel1.TabIndex = 46
        '
        'UltraLabel1
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.SizeInPoints = 12.0!
        Appearance3.Image = My.Resources.Resources.ok
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(731, 23)
        Me.UltraLabel1.TabIndex = 35
        Me.UltraLabel1.Text = "Chọn khách hàng"
        '
        'frmOptionSelectObject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(731, 456)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelBottom)
        Me.KeyPreview = True
        Me.Name = "frmOptionSelectObject"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmOptionSelectObject"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridObject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GridGroup As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridObject As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents bntOK As System.Windows.Forms.Button
    Friend WithEvents ChSelectGroup As System.Windows.Forms.CheckBox
    Friend WithEvents chSelectObj As System.Windows.Forms.CheckBox
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
