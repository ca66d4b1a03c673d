<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionSelectProduct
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
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
            Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
            Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
            Me.chSelectObj.Location = New System.Drawing.Point(252, 35)
            Me.chSelectObj.Name = "chSelectObj"
            Me.chSelectObj.Size = New System.Drawing.Size(129, 17)
            Me.chSelectObj.TabIndex = 2
            Me.chSelectObj.Text = "Chọn tất cả hàng hóa"
            Me.chSelectObj.UseVisualStyleBackColor = True
            '
            'ChSelectGroup
            '
            Me.ChSelectGroup.AutoSize = True
            Me.ChSelectGroup.Location = New System.Drawing.Point(115, 35)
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
            Me.GroupBox2.Size = New System.Drawing.Size(204, 339)
            Me.GroupBox2.TabIndex = 1
            Me.GroupBox2.TabStop = False
            Me.GroupBox2.Text = "Nhóm hàng hóa"
            '
            'GridGroup
            '
            Appearance3.BackColor = System.Drawing.Color.White
            Me.GridGroup.DisplayLayout.Appearance = Appearance3
            Me.GridGroup.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
            UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
            Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
            UltraGridBand3.Override.RowAppearance = Appearance28
            Me.GridGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
            Me.GridGroup.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
            Me.GridGroup.DisplayLayout.GroupByBox.Hidden = True
            Me.GridGroup.DisplayLayout.InterBandSpacing = 10
            Me.GridGroup.DisplayLayout.MaxColScrollRegions = 1
            Me.GridGroup.DisplayLayout.MaxRowScrollRegions = 1
            Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
            Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
            Me.GridGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance29
            Appearance31.BackColor = System.Drawing.Color.RoyalBlue
            Appearance31.BackColor2 = System.Drawing.Color.CornflowerBlue
            Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Appearance31.FontData.BoldAsString = "True"
            Appearance31.ForeColor = System.Drawing.Color.White
            Me.GridGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance31
            Me.GridGroup.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.GridGroup.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.GridGroup.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
            Appearance32.BackColor = System.Drawing.Color.Transparent
            Me.GridGroup.DisplayLayout.Override.CardAreaAppearance = Appearance32
            Me.GridGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            Me.GridGroup.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
            Me.GridGroup.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
            Me.GridGroup.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
            Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.GridGroup.DisplayLayout.Override.FilterRowAppearance = Appearance35
            Me.GridGroup.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
            Appearance36.BackColor = System.Drawing.Color.AliceBlue
            Appearance36.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
            Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Appearance36.FontData.BoldAsString = "True"
            Appearance36.TextHAlignAsString = "Left"
            Appearance36.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
            Me.GridGroup.DisplayLayout.Override.HeaderAppearance = Appearance36
            Me.GridGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            Appearance37.BackColor = System.Drawing.Color.AliceBlue
            Me.GridGroup.DisplayLayout.Override.RowAlternateAppearance = Appearance37
            Appearance38.BackColor = System.Drawing.Color.AliceBlue
            Appearance38.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
            Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Me.GridGroup.DisplayLayout.Override.RowSelectorAppearance = Appearance38
            Me.GridGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            Me.GridGroup.DisplayLayout.Override.RowSelectorWidth = 24
            Me.GridGroup.DisplayLayout.Override.RowSpacingBefore = 0
            Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
            Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Appearance10.ForeColor = System.Drawing.Color.Black
            Me.GridGroup.DisplayLayout.Override.SelectedRowAppearance = Appearance10
            Me.GridGroup.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
            Me.GridGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
            Me.GridGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
            Me.GridGroup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.GridGroup.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GridGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GridGroup.Location = New System.Drawing.Point(3, 16)
            Me.GridGroup.Name = "GridGroup"
            Me.GridGroup.Size = New System.Drawing.Size(198, 320)
            Me.GridGroup.TabIndex = 41
            '
            'GroupBox3
            '
            Me.GroupBox3.Controls.Add(Me.GridObject)
            Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GroupBox3.Location = New System.Drawing.Point(204, 87)
            Me.GroupBox3.Name = "GroupBox3"
            Me.GroupBox3.Size = New System.Drawing.Size(527, 339)
            Me.GroupBox3.TabIndex = 2
            Me.GroupBox3.TabStop = False
            Me.GroupBox3.Text = "Hàng hóa"
            '
            'GridObject
            '
            Appearance11.BackColor = System.Drawing.Color.White
            Me.GridObject.DisplayLayout.Appearance = Appearance11
            UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
            UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
            Appearance12.BorderColor = System.Drawing.SystemColors.InactiveCaption
            UltraGridBand4.Override.RowAppearance = Appearance12
            Me.GridObject.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
            Me.GridObject.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
            Me.GridObject.DisplayLayout.GroupByBox.Hidden = True
            Me.GridObject.DisplayLayout.InterBandSpacing = 10
            Me.GridObject.DisplayLayout.MaxColScrollRegions = 1
            Me.GridObject.DisplayLayout.MaxRowScrollRegions = 1
            Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
            Appearance16.ForeColor = System.Drawing.SystemColors.ControlText
            Me.GridObject.DisplayLayout.Override.ActiveCellAppearance = Appearance16
            Appearance17.BackColor = System.Drawing.Color.RoyalBlue
            Appearance17.BackColor2 = System.Drawing.Color.CornflowerBlue
            Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Appearance17.FontData.BoldAsString = "True"
            Appearance17.ForeColor = System.Drawing.Color.White
            Me.GridObject.DisplayLayout.Override.ActiveRowAppearance = Appearance17
            Me.GridObject.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.GridObject.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.GridObject.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
            Appearance18.BackColor = System.Drawing.Color.Transparent
            Me.GridObject.DisplayLayout.Override.CardAreaAppearance = Appearance18
            Me.GridObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            Me.GridObject.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Row
            Me.GridObject.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
            Me.GridObject.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
            Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.GridObject.DisplayLayout.Override.FilterRowAppearance = Appearance19
            Me.GridObject.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
            Appearance20.BackColor = System.Drawing.Color.AliceBlue
            Appearance20.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
            Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Appearance20.FontData.BoldAsString = "True"
            Appearance20.TextHAlignAsString = "Left"
            Appearance20.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
            Me.GridObject.DisplayLayout.Override.HeaderAppearance = Appearance20
            Me.GridObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            Appearance21.BackColor = System.Drawing.Color.AliceBlue
            Me.GridObject.DisplayLayout.Override.RowAlternateAppearance = Appearance21
            Appearance22.BackColor = System.Drawing.Color.AliceBlue
            Appearance22.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
            Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Me.GridObject.DisplayLayout.Override.RowSelectorAppearance = Appearance22
            Me.GridObject.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            Me.GridObject.DisplayLayout.Override.RowSelectorWidth = 24
            Me.GridObject.DisplayLayout.Override.RowSpacingBefore = 0
            Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
            Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Appearance13.ForeColor = System.Drawing.Color.Black
            Me.GridObject.DisplayLayout.Override.SelectedRowAppearance = Appearance13
            Me.GridObject.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
            Me.GridObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
            Me.GridObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
            Me.GridObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.GridObject.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GridObject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GridObject.Location = New System.Drawing.Point(3, 16)
            Me.GridObject.Name = "GridObject"
            Me.GridObject.Size = New System.Drawing.Size(521, 320)
            Me.GridObject.TabIndex = 40
            '
            'LabelBottom
            '
            Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
            Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
            Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Appearance6.FontData.BoldAsString = "True"
            Appearance6.FontData.SizeInPoints = 8.0!
            Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Appearance6.TextHAlignAsString = "Left"
            Appearance6.TextVAlignAsString = "Middle"
            Me.LabelBottom.Appearance = Appearance6
            Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.LabelBottom.Location = New System.Drawing.Point(0, 426)
            Me.LabelBottom.Name = "LabelBottom"
            Me.LabelBottom.Size = New System.Drawing.Size(731, 30)
            Me.LabelBottom.TabIndex = 46
            '
            'Panel1
            '
            Me.Panel1.Controls.Add(Me.UltraLabel1)
            Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
            Me.Panel1.Location = New System.Drawing.Point(0, 0)
            Me.Panel1.Name = "Panel1"
            Me.Panel1.Size = New System.Drawing.Size(731, 23)
            Me.Panel1.TabIndex = 47
            '
            'UltraLabel1
            '
            Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
            Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
            Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Appearance7.FontData.BoldAsString = "True"
            Appearance7.FontData.SizeInPoints = 12.0!
            Appearance7.Image = My.Resources.Resources.ok
            Appearance7.TextVAlignAsString = "Middle"
            Me.UltraLabel1.Appearance = Appearance7
            Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
            Me.UltraLabel1.Name = "UltraLabel1"
            Me.UltraLabel1.Size = New System.Drawing.Size(731, 23)
            Me.UltraLabel1.TabIndex = 35
            Me.UltraLabel1.Text = "Chọn hàng hóa"
            '
            'frmOptionSelectProduct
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
            Me.Name = "frmOptionSelectProduct"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "frmOptionSelectProduct"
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
