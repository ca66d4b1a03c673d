' Saves a product from the new-product form. SAVE commits the active price-grid row, validates
' with CheckOK, builds an MProduct with setInfo and writes it through cls.UPDATEDB. Both helpers
' change visible form state: CheckOK resets some invalid boxes to "0", and setInfo writes 0 into
' empty numeric boxes before reading them, so CheckOK must run first. After a successful write,
' SAVE logs an event and may upload the product. When the form was opened from another form, it
' also passes the new or edited product back to that form, chosen by caseType.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Desktop.ModMain
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmNewProduct
    Inherits Form

    ''' <summary>
    ''' Copies the form controls into a new MProduct. Optional numeric fields (DisEmp, discount, buy
    ''' discount, VAT) are set only when their text passes IsNumber, so blank or non-numeric entries
    ''' leave the model's default value.
    ''' </summary>
    Private Function setInfo() As MProduct
        Dim data As New MProduct
        ' AndAlso short-circuits, so IsNumber is never called on an empty string.
        If txtDisEmp.Text <> "" AndAlso IsNumber(txtDisEmp.Text) Then
            data.DisEmp = txtDisEmp.Text
        End If
        If txtDiscount.Text <> "" AndAlso IsNumber(txtDiscount.Text) Then
            data.f_Discount = txtDiscount.Text
        End If
        data.b_Visible = chValid.Checked
        data.s_ID = txtSID.Text
        data.s_Product_ID = txtProduct_ID.Text
        data.ItemCode = txtItemCode.Text
        data.s_Name = txtName.Text
        data.s_SName = txtSName.Text
        ' The stored unit is whatever cls.GetUnit returns for the combo text, not the raw text.
        data.s_Unit = cls.GetUnit(cboUnit.Text)
        data.s_ProductGroupID = cboGroup.Value
        data.s_Specification = txtSpecification.Text
        data.s_Quantification = txtQuantification.Text
        data.s_Color = txtColor.Text
        ' An unselected color combo leaves s_Color_ID at its default.
        If cboColor.Value <> "" Then
            data.s_Color_ID = cboColor.Value
        End If
        data.s_Level_ID = m_Level
        ' The text boxes themselves are rewritten to 0, so the user sees 0 after saving and the
        ' conversions below receive a number instead of an empty string.
        If txtUnitPurchase.Text = "" Then txtUnitPurchase.Text = 0
        If txtTaxImport.Text = "" Then txtTaxImport.Text = 0
        If txtMaxInstock.Text = "" Then txtMaxInstock.Text = 0
        If txtMinInstock.Text = "" Then txtMinInstock.Text = 0
        data.IsMobi = ChMobi.Checked
        ' CheckOK only guards max and min stock against non-numeric text, so this CDbl relies on
        ' the purchase price box holding a number or being empty.
        data.m_UnitPurchase = CDbl(txtUnitPurchase.Text)
        data.f_MaxInstock = txtMaxInstock.Text
        data.f_taxImport = txtTaxImport.Text
        If txtDiscountBuy.Text <> "" AndAlso IsNumber(txtDiscountBuy.Text) Then
            data.f_DiscountBuy = txtDiscountBuy.Text
        End If
        data.s_NoteImport = txtNoteImport.Text

        ' The object is assigned only when the combo has a value.
        If cboObject.Value IsNot Nothing Then
            data.s_Object_ID = cboObject.Value
        End If

        If txtUnitPrice.Text = "" Then
            txtUnitPrice.Text = 0
        End If
        If txt_fUnitPrice.Text = "" Then
            txt_fUnitPrice.Text = 0
        End If
        If txtTaxOrder.Text = "" Then
            txtTaxOrder.Text = 0
        End If

        Dim fUnitPrice As Double = 0
        If IsNumeric(txtUnitPrice.Text) Then
            fUnitPrice = txtUnitPrice.Text
        End If

        Dim f_UnitPrice As Double = 0
        If IsNumeric(txtUnitPurchase.Text) Then
            f_UnitPrice = txtUnitPurchase.Text
        End If

        data.m_UnitPrice = txtUnitPrice.Text
        data.f_UnitPrice = txt_fUnitPrice.Text
        data.f_MinInstock = txtMinInstock.Text
        data.f_taxExcise = txtTaxOrder.Text
        data.s_NoteOrder = txtNoteOrder.Text
        data.isSerial = chkSerial.Checked
        If txtNOverDate.Text = "" Then
            txtNOverDate.Text = 0
        End If
        If IsNumber(txtVAt.Text) Then
            data.f_taxVAT = txtVAt.Text
        End If

        data.b_isTax = chIsTax.Checked
        data.b_Stock = chStock.Checked

        ' CDbl runs first so decimal text is accepted. "2.6" becomes 2.6 and CInt gives 3, while
        ' "2.5" gives 2 because CInt rounds halves to even.
        data.i_nOrverDate = CInt(CDbl(txtNOverDate.Text))

        ' For a non-product item, b_IsService takes the service radio's state and the material and
        ' end-product flags keep their defaults; the check near the end clears them for services.
        If radIsProduct.Checked Then
            data.b_IsMaterial = chIsMaterial.Checked
            data.b_IsEndProduct = chIsEndProduct.Checked
        Else
            data.b_IsService = radIsService.Checked
        End If
        data.s_Note = txtNote.Text
        data.s_NoteTemp = txtNoteTemp.Text
        data.s_UserCreate = m_UIDLogin
        data.s_UserEdit = m_UIDLogin

        ' The image is stored as a byte array from getArrByte; with no image, Photo is left
        ' Nothing.
        If pic1.Image IsNot Nothing Then
            Dim objPhoto As New MPR_PhotoProducts
            If pic1.Image IsNot Nothing Then
                objPhoto.im_Photo = getArrByte(pic1.Image)
            End If

            data.Photo = objPhoto
        Else
            data.Photo = Nothing
        End If

        ' The package dimension boxes get the same empty-to-0 treatment before implicit
        ' conversion.
        If txtGrossW.Text = "" Then
            txtGrossW.Text = 0
        End If
        If txtHeight.Text = "" Then
            txtHeight.Text = 0
        End If
        If txtLong.Text = "" Then
            txtLong.Text = 0
        End If
        If txtNetW.Text = "" Then
            txtNetW.Text = 0
        End If
        If txtWidth.Text = "" Then
            txtWidth.Text = 0
        End If

        ' Exactly one package entry is built, and its package text reuses the specification box.
        Dim ArrP As New List(Of MPR_Package)
        Dim objPa As New MPR_Package
        objPa.i_Grossweight = txtGrossW.Text
        objPa.i_Height = txtHeight.Text
        objPa.i_Length = txtLong.Text
        objPa.i_Netweight = txtNetW.Text
        objPa.i_Width = txtWidth.Text
        objPa.s_package = txtSpecification.Text

        ArrP.Add(objPa)

        data.ArrPackage = ArrP

        ' UpdateData commits any cell still being edited into each grid's data source; without it,
        ' the lists read just below could miss the last edit.
        GridUnit.UpdateData()
        GridUnitPrice.UpdateData()
        GridPrice.UpdateData()
        GridColor.UpdateData()

        data.ArrUnit = GridUnit.DataSource
        data.ArrUnitPrice = GridUnitPrice.DataSource
        data.ArrPrice = GridPrice.DataSource
        data.ArrColor = GridColor.DataSource
        ' Services never keep material or end-product flags and are given no ArrMakeProduct.
        If data.b_IsService Then
            data.b_IsEndProduct = False
            data.b_IsMaterial = False
        Else
            data.ArrMakeProduct = arrMakeProduct
        End If
        data.f_TemplNum = mslmau
        data.f_NumEndPro = msotp
        Return data
    End Function

    ''' <summary>
    ''' Returns False at the first failed rule after showing a message and focusing the offending
    ''' control, so the order of checks decides which message the user sees.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If m_fDemo Then
            Dim objP As New BLL.BPublic
            ' In demo mode, reaching the record limit blocks the save before any field is checked.
            If objP.CheckLimitRecord(BLL.BPublic.TypeNumber.DMHH, m_RecordLimit) Then
                ShowMsg(m_strMsgDemo, m_MsgCaption)
                Return False
            End If
        End If
        If txtProduct_ID.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã hàng !", 276)
            txtProduct_ID.Focus()
            Return False
        End If

        ' The duplicate check passes the current record id together with the code.
        If cls.CheckDulicate(txtProduct_ID.Text, txtSID.Text) Then
            ShowMsgMultiLang("Mã hàng đã tồn tại !", 277)
            txtProduct_ID.Focus()
            Return False
        End If
        ' The second code is optional and is checked for existence only when entered.
        If txtItemCode.Text <> "" Then
            If cls.CheckExistItemCode(txtItemCode.Text, txtSID.Text) Then
                ShowMsgMultiLang("Mã 2 đã tồn tại.Vui lòng nhập mã khác!", 1210)
                txtItemCode.Focus()
                Return False
            End If
        End If
        If txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên hàng !", 278)
            txtName.Focus()
            Return False
        End If
        If cboUnit.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập đơn vị tính !", 279)
            cboUnit.Focus()
            Return False
        End If

        ' Nothing is tested first so the string comparisons below never run on a missing value;
        ' "-1" counts as no group chosen.
        If cboGroup.Value Is Nothing Then
            ShowMsgMultiLang("Không có nhóm hàng !", 280)
            cboGroup.Focus()
            Return False
        End If
        If cboGroup.Value = "" Or cboGroup.Value = "-1" Then
            ShowMsgMultiLang("Chọn ngành hàng !", 282)
            cboGroup.Focus()
            Return False
        End If

        If cboUnit.Text.Trim = "-1" Then
            ShowMsgMultiLang("Tên đơn vị tính không hợp lệ !", 283)
            cboUnit.Focus()
            Return False
        End If
        ' An invalid sort value is silently replaced with "0" rather than rejected.
        If txtIDSort.Text = "" Or Not IsNumeric(txtIDSort.Text) Then
            txtIDSort.Text = "0"
        End If
        ' Non-numeric max stock becomes "0" so the CDbl calls below cannot fail.
        If Not IsNumeric(txtMaxInstock.Text) Then
            txtMaxInstock.Text = "0"
        End If
        ' A max of 0 disables the comparison. With max 10 and min 10, the check fails because max
        ' must be strictly greater than min.
        If CDbl(txtMaxInstock.Text) > 0 Then
            If IsNumeric(txtMinInstock.Text) AndAlso CDbl(txtMaxInstock.Text) <= CDbl(txtMinInstock.Text) Then
                ShowMsgMultiLang("Giá trị tồn Max phải lớn hơn giá trị tồn Min", 284)
                txtMaxInstock.Focus()
                Return False
            End If
        End If
        If CDbl(txtMaxInstock.Text) < 0 Then
            ShowMsgMultiLang("Giá trị tồn Max không hợp lệ", 285)
            txtMaxInstock.Focus()
            Return False
        End If
        Dim fUnitPrice As Double = 0
        If IsNumeric(txtUnitPrice.Text) Then
            fUnitPrice = txtUnitPrice.Text
        End If

        Dim f_UnitPrice As Double = 0
        If IsNumeric(txtUnitPurchase.Text) Then
            f_UnitPrice = txtUnitPurchase.Text
        End If
        If fUnitPrice = 11111111111.0 AndAlso f_UnitPrice = 11111111111.0 Then
            MsgBox("Giá trị không hợp lệ")
        End If

        ' Min stock is normalized only after the max comparison, which had its own IsNumeric
        ' guard.
        If Not IsNumeric(txtMinInstock.Text) Then
            txtMinInstock.Text = "0"
        End If

        If CDbl(txtMinInstock.Text) < 0 Then
            ShowMsgMultiLang("Giá trị tồn Min không hợp lệ", 287)
            txtMinInstock.Focus()
            Return False
        End If
        ' kiem tra ten don vi chinh nhap gioi tong unit
        Dim strT As String
        ' The main unit must differ from every secondary unit in GridUnit, compared trimmed and
        ' case-insensitively, so "Box" and " box " clash.
        For i As Integer = 0 To GridUnit.Rows.Count - 1
            strT = GridUnit.Rows(i).Cells("s_Unit").Value.ToString.Trim.ToLower
            If cboUnit.Text.Trim.ToLower = strT Then
                ShowMsgMultiLang("Tên đơn vị tính chính trùng với tên đơn vị phụ !", 288)
                cboUnit.Focus()
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Returns True only when validation passes and cls.UPDATEDB succeeds, and fSAVE is set only on
    ''' that path.
    ''' </summary>
    Private Function SAVE() As Boolean
        ' Commits the price row being edited before validation; setInfo later commits all four
        ' grids.
        If GridPrice.ActiveRow IsNot Nothing Then
            GridPrice.ActiveRow.Update()
        End If
        If Not CheckOK() Then Return False
        Dim data As MProduct = setInfo()
        Dim strEvent As String = ""
        ' An empty s_ID marks a new product. The log text is built from the id as it stood before
        ' the write.
        If data.s_ID = "" Then
            strEvent = "Thêm mới hàng hóa có mã '" & data.s_Product_ID & "'"
        Else
            strEvent = "Hiệu chỉnh hàng hóa có mã '" & data.s_Product_ID & "'(" & data.s_ID & ")"
        End If
        If cls.UPDATEDB(data, False) Then
            ' ghi log
            UpdateEvent(m_UIDLogin, strEvent, ModMain.TypeEvents.Updated_Item, "", "")
            ' The quantity handed to the calling form, with 1 as the fallback argument to IsNull.
            QtyImport = IsNull(txtQtyImport.Text, 1)
            keySelect = data.s_ID
            If m_isSendHQ Then
                'Goi ban tin
                If clsUploadHQ Is Nothing Then
                    clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                End If
                If clsUploadHQ.UploadProduct(TransHQ.ClsUpload.CaseSend.OneNumber, data.s_ID) Then
                    insertTblDownload()
                End If
            End If
            ' caseType chooses which calling form receives the product, and data.IsUpdate chooses
            ' between adding a line and refreshing the code and name of an existing line.
            If f_from Then
                Select Case caseType
                    Case 0
                        If frmNewIP IsNot Nothing Then
                            If Not data.IsUpdate Then
                                ' The import form is given the purchase price, while the other two
                                ' forms below receive the selling price m_UnitPrice.
                                frmNewIP.AddProduct(data.s_ID, QtyImport, data.m_UnitPurchase, False, False, "", 0, 0, "", False, 0)
                                ' The quantity box is reset to 1 after a product is added, ready
                                ' for the next one.
                                txtQtyImport.Text = 1
                            Else
                                frmNewIP.UpdateProductSelect(data.s_ID, data.s_Product_ID, data.s_Name)
                            End If
                            frmNewIP.SubTotal()
                        End If

                    Case 1
                        If frmNewOD IsNot Nothing Then
                            If Not data.IsUpdate Then
                                Dim aRow As UltraGridRow
                                aRow = Nothing
                                frmNewOD.AddProduct(data.s_ID, "", QtyImport, data.m_UnitPrice, True, False, 0, 0, "", False, 0)
                                txtQtyImport.Text = 1
                            Else
                                frmNewOD.UpdateProductSelect(data.s_ID, data.s_Product_ID, data.s_Name)
                            End If

                            frmNewOD.SubTotal(True)

                        End If
                    Case 2
                        If frmBG IsNot Nothing Then
                            If Not data.IsUpdate Then
                                ' This form always adds quantity 1, and edits to an existing
                                ' product are not passed to it.
                                frmBG.AddProduct(data.s_ID, 1, data.m_UnitPrice, True, False, True, 0, 0, "", "", False, 0)
                            End If
                        End If
                End Select
            End If
            fSAVE = True
            Return True
        Else
            Return False
        End If
    End Function
End Class
