Partial Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'UltraLabel1
        '
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(785, 38)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "HÀNG HÓA"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ThickSolid
        Me.UltraGroupBox1.Controls.Add(Me.LabelBottom)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 611)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(785, 30)
        Me.UltraGroupBox1.TabIndex = 2
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'LabelBottom
        '
        Appearance75.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance75.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance75.FontData.BoldAsString = "True"
        Appearance75.FontData.SizeInPoints = 8.0!
        Appearance75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance75.TextHAlignAsString = "Left"
        Appearance75.TextVAlignAsString = "Middle"
        Me.LabelBottom.Appearance = Appearance75
        Me.LabelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBottom.Location = New System.Drawing.Point(1, 6)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(783, 23)
        Me.LabelBottom.TabIndex = 43
        Me.LabelBottom.Text = "Click phải trên danh sách để thêm Đơn vị phụ"
        Me.LabelBottom.Visible = False
        '
        'ctMenuColor
        '
        Me.ctMenuColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctMenuColor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_AddColor, Me.T_EditColor, Me.T_DelColor})
        Me.ctMenuColor.Name = "ContextMenuStrip1"
        Me.ctMenuColor.Size = New System.Drawing.Size(124, 70)
        '
        'T_AddColor
        '
        Me.T_AddColor.ForeColor = System.Drawing.Color.Navy
        Me.T_AddColor.Image = My.Resources.Resources.add
        Me.T_AddColor.Name = "T_AddColor"
        Me.T_AddColor.Size = New System.Drawing.Size(123, 22)
        Me.T_AddColor.Text = "Thêm mới"
        '
        'T_EditColor
        '
        Me.T_EditColor.ForeColor = System.Drawing.Color.Navy
        Me.T_EditColor.Image = My.Resources.Resources.edit2
        Me.T_EditColor.Name = "T_EditColor"
        Me.T_EditColor.Size = New System.Drawing.Size(123, 22)
        Me.T_EditColor.Text = "Hiệu chỉnh"
        '
        'T_DelColor
        '
        Me.T_DelColor.ForeColor = System.Drawing.Color.Navy
        Me.T_DelColor.Image = My.Resources.Resources.delete1
        Me.T_DelColor.Name = "T_DelColor"
        Me.T_DelColor.Size = New System.Drawing.Size(123, 22)
        Me.T_DelColor.Text = "Xóa"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(255, 86)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(89, 13)
        Me.Label40.TabIndex = 29
        Me.Label40.Text = "CK nhân viên(%)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDisEmp
        '
        Appearance109.TextHAlignAsString = "Right"
        Appearance109.TextVAlignAsString = "Middle"
        Me.txtDisEmp.Appearance = Appearance109
        Me.txtDisEmp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisEmp.Location = New System.Drawing.Point(348, 82)
        Me.txtDisEmp.MaxLength = 5
        Me.txtDisEmp.Name = "txtDisEmp"
        Me.txtDisEmp.Size = New System.Drawing.Size(39, 22)
        Me.txtDisEmp.TabIndex = 30
        Me.txtDisEmp.Text = "0"
        '
        'FrmNewProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(785, 641)
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmNewProduct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TorbeVia.net"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.txtQtyImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbUnitDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbUnitDefault.ResumeLayout(False)
        Me.grbUnitDefault.PerformLayout()
        CType(Me.cboOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInstock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.cboColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuPic1.ResumeLayout(False)
        CType(Me.txtGrossW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVAt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpecification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNOverDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_fUnitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoteOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinInstock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.txtDiscountBuy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDSort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoteImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxInstock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitPurchase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbProduct1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProduct1.ResumeLayout(False)
        Me.grbProduct1.PerformLayout()
        CType(Me.cboUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox11.ResumeLayout(False)
        Me.UltraGroupBox11.PerformLayout()
        CType(Me.txtSName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProduct_ID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.Group_Price, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group_Price.ResumeLayout(False)
        CType(Me.GridPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox13.ResumeLayout(False)
        CType(Me.GridUnitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuUnitPrice.ResumeLayout(False)
        CType(Me.Group_Unit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group_Unit.ResumeLayout(False)
        CType(Me.GridUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuUnit.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtNoteCL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPriceSaleCL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPriceBuyCL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMauSac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.GridProductStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        CType(Me.GridOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox9.ResumeLayout(False)
        CType(Me.GridImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGroupBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox12.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.GroupTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupTemp.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.txtDateCreate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctMenuPic3.ResumeLayout(False)
        Me.ctMenuPic2.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.PanelDetail.ResumeLayout(False)
        CType(Me.tbManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ctMenuColor.ResumeLayout(False)
        CType(Me.txtDisEmp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
