' Fills the combos of the order-return form and loads a saved return into the form's controls,
' grid and payment sections. LoadObjectGroup and LoadObject bind the group and object lists, and
' the object list is filtered by the group that is currently chosen. LoadInfo takes a record from
' b.getInfo and copies its fields into the controls. It calls SelectObject when the saved object
' is not in the current list. GetDebt shows balances for the chosen object, IsValidDate checks the
' required choices before a product row is added, and AddMultiProduct adds products from the
' product grid or from a barcode.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form



#Region "load du lieu"
    ''' <summary>
    ''' A row with s_ID "-1" is put at index 0 as the select-all entry, so the groups from the BLL
    ''' start at index 1. The saved setting is restored only when its ID is in the table. Otherwise
    ''' row 1 is selected, or row 0 when the select-all row is the only row. When the BLL returns
    ''' Nothing, the combo is bound to Nothing and nothing is selected.
    ''' </summary>
    Private Sub LoadObjectGroup()
        Dim bGroup = New BObjectGroups
        Dim tbl As DataTable
        tbl = bGroup.getListByUser(m_UIDLogin)
        If Not IsNothing(tbl) Then
            Dim r As DataRow = tbl.NewRow()
            r("s_ID") = "-1"
            r("s_ObjectGroup_ID") = m_SelectAll
            r("s_Name") = m_SelectAll
            tbl.Rows.InsertAt(r, 0)
        End If
        CboObjectGroup.DisplayMember = "s_Name"
        CboObjectGroup.ValueMember = "s_ID"
        CboObjectGroup.DataSource = tbl

        If Not tbl Is Nothing Then


            If My.Settings.cboObjectGroupOrderReturn <> "" Then
                If tbl.Select("s_ID='" & My.Settings.cboObjectGroupOrderReturn & "'").Length > 0 Then
                    CboObjectGroup.Value = My.Settings.cboObjectGroupOrderReturn
                Else
                    If CboObjectGroup.Rows.Count > 0 Then
                        If CboObjectGroup.Rows.Count > 1 Then
                            CboObjectGroup.Rows(1).Selected = True
                        Else
                            CboObjectGroup.Rows(0).Selected = True
                        End If
                    End If
                End If
            Else
                If CboObjectGroup.Rows.Count > 0 Then
                    If CboObjectGroup.Rows.Count > 1 Then
                        CboObjectGroup.Rows(1).Selected = True
                    Else
                        CboObjectGroup.Rows(0).Selected = True
                    End If
                End If
            End If
        End If
    End Sub


#End Region


#Region "cac ham ho tro"
    ''' <summary>
    ''' When no group is chosen, "-1" is passed, the same ID as the select-all row. The object combo
    ''' is rebound, and then its first row is activated or, for an empty list, its value is cleared.
    ''' The same table is returned to the caller.
    ''' </summary>
    Function LoadObject() As DataTable
        Dim s_ObjectGroup_ID = "-1"
        If CboObjectGroup.Value IsNot Nothing Then
            s_ObjectGroup_ID = CStr(CboObjectGroup.Value)
        End If
        Dim tbl As DataTable
        tbl = bObject.getListByUser(False, m_UIDLogin, s_ObjectGroup_ID, "", False)

        cboObject.ValueMember = "s_ID"
        cboObject.DisplayMember = "s_Name"
        cboObject.DataSource = tbl
        If cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Activated = True
        Else
            cboObject.Value = Nothing
        End If


        Return tbl
    End Function
    ''' <summary>
    ''' When the fetched record has an empty s_Order_ID, the form is left as it is. Otherwise
    ''' LoadCombo runs before any combo value is set, so the lists exist when the stored IDs are
    ''' assigned.
    ''' </summary>
    Sub LoadInfo(ByVal s_ID As String)


        Dim o As MLs_OrderReturns = b.getInfo(s_ID)
        If o.s_Order_ID = "" Then

        Else
            _IsDuyet = o.IsDuyet
            txtSID.Text = s_ID
            fEdit = True
            LoadCombo()
            ' The loaded order number and ID are kept in these fields after the controls are
            ' filled.
            sNumberIDOld = o.s_Order_ID
            sIDOld = o.s_ID

            ' The record-navigation buttons are shown only when the form is not copying a record.
            If Not Iscopy Then
                With tbManager
                    .Tools("btnFirst").SharedProps.Visible = True
                    .Tools("btnPre").SharedProps.Visible = True
                    .Tools("btnNext").SharedProps.Visible = True
                    .Tools("btnLast").SharedProps.Visible = True
                End With
            End If

            txtSID.Text = o.s_ID

            ' arrID(0) goes to the number box and arrID(1) to the date box, so SliptSophieu must
            ' return at least two parts.
            Dim arrID() As String = SliptSophieu(o.s_Order_ID)
            txtNumID.Text = arrID(0)
            txtDateID.Text = arrID(1)
            txtSIDFromHQ.Text = o.s_IDFromHQ

            cboStore.Value = o.s_Store_ID
            dtOrderDate.Value = o.dt_OrderDate
            dtOLDDate = o.dt_OrderDate

            ' This assumes cboObject is already bound to a DataTable.
            Dim tblObject As DataTable = cboObject.DataSource
            Dim rowObject() As DataRow = tblObject.Select("s_ID='" & o.s_Object_ID.Replace("'", "''") & "'")

            ' When copying, an object whose row has b_Valid false is replaced by the first row of
            ' the list. In every other case a found row is marked valid in the in-memory table so
            ' the stored object can be shown, and LinkObject is disabled. An object that is not in
            ' the list is passed to SelectObject.
            If (Iscopy AndAlso rowObject.Length > 0) AndAlso Not rowObject(0)("b_Valid") Then
                If Not cboObject.DataSource Is Nothing And cboObject.Rows.Count > 0 Then
                    cboObject.Rows(0).Selected = True
                End If
            Else
                If rowObject.Length > 0 Then
                    If Not rowObject(0)("b_Valid") Then
                        rowObject(0)("b_Valid") = True
                    End If
                    LinkObject.Enabled = False
                    cboObject.Value = o.s_Object_ID
                Else
                    SelectObject(o.s_Object_ID)
                End If
            End If

            Dim tblEmp As DataTable = cboEmployee.DataSource
            Dim rowEmp() As DataRow = tblEmp.Select("s_ID='" & o.s_EmployeeID.Replace("'", "''") & "'")
            ' When copying an employee whose dt_Holidays is set, the second row is chosen if the
            ' list has more than one row. Otherwise dt_Holidays is cleared in the in-memory table
            ' and the stored employee is shown.
            If Iscopy And rowEmp.Length > 0 Then
                If Not IsDBNull(rowEmp(0)("dt_Holidays")) Then
                    If Not cboEmployee.DataSource Is Nothing And cboEmployee.Rows.Count > 1 Then
                        cboEmployee.Rows(1).Selected = True
                    Else
                        cboEmployee.Value = o.s_EmployeeID
                    End If
                Else
                    cboEmployee.Value = o.s_EmployeeID
                End If
            Else
                If rowEmp.Length > 0 Then
                    If Not IsDBNull(rowEmp(0)("dt_Holidays")) Then
                        rowEmp(0)("dt_Holidays") = DBNull.Value
                    End If
                End If
                cboEmployee.Value = o.s_EmployeeID
            End If

            txtTotalDiscount.Text = Format(o.m_TotalDiscount, FormatTotal)

            ' iKeyTax and iLock are held at -1 while the tax and discount boxes are filled and are
            ' set back to 1 afterwards, so these assignments must stay between the two settings.
            iKeyTax = -1
            ' An i_VAT of -1 shows "-" and leaves txtTotalTax unchanged.
            If o.i_VAT = -1 Then
                cboTax.Text = "-"
            Else
                cboTax.Text = CStr(o.i_VAT)
                txtTotalTax.Text = Format(o.m_VAT, FormatPrice)
            End If

            iKeyTax = 1
            iLock = -1
            txtPercent.Text = CStr(o.f_Discount)
            txtMPercent.Text = Format(CDbl(o.m_Discount), FormatTotal)

            iLock = 1

            txtEndTotal.Text = Format(o.m_OrderTotal, FormatTotal)

            txtNote.Text = o.s_Note
            txtIDSort.Text = CStr(o.i_IDSort)
            txtSymbolInvoice.Text = o.s_SymbolInvoice
            txtInvoice.Text = o.s_Invoice
            txtIDSort.Text = o.i_IDSort.ToString

            txtCreator.Text = o.s_UserCreate
            txtEditor.Text = o.s_UserEdit
            txtDateCreate.Text = o.dt_Create.ToString
            txtDateEdit.Text = o.dt_LastUpdate.ToString

            ' If the linked import is not in cboImport's list, a row is added for it so that the
            ' value can resolve. After that, the object and import controls are locked.
            If o.ImportID <> "" Then
                chSelectImport.Checked = True
                If cboImport.DataSource Is Nothing Then LoadNumberImport()
                Dim tbl As DataTable = cboImport.DataSource
                If Not tbl Is Nothing Then
                    Dim r() As DataRow = tbl.Select("s_ID='" & o.ImportID.Replace("'", "''") & "'")
                    If r.Length = 0 Then
                        Dim row As DataRow = tbl.NewRow
                        row("s_ID") = o.ImportID
                        row("s_Import_ID") = o.s_Import_ID
                        row("DayMonth") = dtOrderDate.Value
                        tbl.Rows.Add(row)
                    End If
                End If

                cboImport.Value = o.ImportID
                dtImportDate.Value = o.dt_ImportDate

                cboObject.Enabled = False
                chSelectImport.Enabled = False
                cboImport.Enabled = False

            End If

            'load grid detail
            grid.DataSource = o.arrDetail
            ' SubTotal and CountQuatityProduct recompute their totals from the newly bound detail
            ' rows.
            grid.Rows.Refresh(RefreshRow.RefreshDisplay)
            SubTotal()
            CountQuatityProduct()

            chkIsDebt.Checked = o.b_IsDebt

            ' The cash box is always filled, even with 0, but its checkbox is ticked only for a
            ' nonzero amount. Transfer and card data are loaded only when a transfer amount or a
            ' card type is present.
            If o.Cash <> 0 Then
                chTienmat.Checked = True
            End If
            txtTienmat.Text = Format(o.Cash, "#,##0.##")
            If o.CurrPayment <> "" Then cboCurrTM.SelectedValue = o.CurrPayment
            txtThanhtoan.Text = Format(o.CashPay, "#,##0.##")

            If o.Transfer <> 0 Then
                chChuyenkhoan.Checked = True
                If o.CurrTransfer <> "" Then
                    cboCurrCK.SelectedValue = o.CurrTransfer
                End If
                cbotaikhoan.SelectedValue = o.Bank_ID
                txtchuyenkhoan.Text = Format(o.Transfer, "#,##0.##")
                ' A transfer in another currency is converted as cboCurrCK_SelectedValueChanged
                ' does; for example, 2,500,000 at a rate of 25,000 shows 100.
                If cboCurrCK.SelectedValue <> m_KeySysCur Then
                    Dim curr As Double = 0
                    ' When the rate lookup gives 0, curr stays 0 and the box shows 0, so there is
                    ' no division by zero.
                    Dim rateCK As Double = getExchangeCurr(cboCurrCK.SelectedValue)
                    If rateCK <> 0 Then curr = o.Transfer * getExchangeCurr(m_KeySysCur) / rateCK
                    txttienTTCK.Text = Format(curr, "#,##0.##")
                Else
                    txttienTTCK.Text = txtchuyenkhoan.Text
                End If
            End If
            If o.CardType <> "" Then
                cboloaithe.SelectedValue = o.CardType
                txtPhicathe.Text = CStr(o.ScandCard)
                txtMathe.Text = o.CardNumber
                chCathe.Checked = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Without a bound group list, the object is cleared. The object's group is looked up, and if
    ''' that group is in the list, the group is set first and then the object. A group that is found
    ''' but is not in the list leaves both combos unchanged, and an empty group clears the object.
    ''' </summary>
    Sub SelectObject(ByVal sSelect As String)
        If CboObjectGroup.DataSource Is Nothing Then
            cboObject.Value = Nothing
        Else
            Dim sGroup = bObject.get_Group_ID(sSelect)

            If sGroup <> "" Then
                Dim tbl As DataTable = CboObjectGroup.DataSource

                If tbl.Select("s_ID='" & sGroup.Replace("'", "''") & "'").Length > 0 Then
                    CboObjectGroup.Value = sGroup
                    cboObject.Value = sSelect
                End If
            Else
                cboObject.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' The method does nothing when no object is chosen. Column 0 of row 0 goes to dc, shown on the
    ''' second line, and row 1 goes to db, shown on the first line. For example, row 0 = 500 and row
    ''' 1 = 1200 give 1200 on the first line and 500 on the second. The deposit line appears only
    ''' when the deposit is nonzero.
    ''' </summary>
    Private Sub GetDebt()
        If cboObject.Value Is Nothing Then Exit Sub
        Dim bout As New BLL.BOutcome
        Dim tblDebit As DataTable = ModMain.GetDebt(cboObject.Value)
        Dim TienCoc As Double = bout.getTienGoiDau("", cboObject.Value)

        Dim db As Decimal = 0
        Dim dc As Decimal = 0

        If Not tblDebit Is Nothing AndAlso tblDebit.Rows.Count > 0 Then
            ' Once any row exists, at least two rows are needed. IsNull turns null cells into 0.
            dc = IsNull(tblDebit.Rows(0)(0), 0)
            db = IsNull(tblDebit.Rows(1)(0), 0)
        End If
        UltraLabel2.Text = TextMultiLang(m_Lang, "Phải thu", 349) + ": " & Format(db, m_strFormatCur) & m_SysCur
        UltraLabel2.Text &= vbCrLf & TextMultiLang(m_Lang, "Phải trả", 350) + ": " & Format(dc, m_strFormatCur) & m_SysCur

        If TienCoc <> 0 Then
            UltraLabel2.Text &= vbCrLf & TextMultiLang(m_Lang, "đặt cọc", 1492) + ": " & Format(TienCoc, m_strFormatCur) & " " & m_SysCur
        End If
        UltraLabel2.Visible = True
    End Sub

#End Region

#Region "cac ham check valid"

    ''' <summary>
    ''' The method returns False, shows a message and focuses the control when no object or no store
    ''' is chosen. A failed stock check shows mess, but the result is still True.
    ''' </summary>
    Private Function IsValidDate(ByVal r As UltraGridRow) As Boolean
        If cboObject.Value Is Nothing Then
            ShowMsgMultiLang("Chọn khách hàng !", 1222)
            cboObject.Focus()
            Return False
        End If
        If cboStore.Value Is Nothing Then
            ShowMsgMultiLang("Chọn kho hàng !", 427)
            cboStore.Focus()
            Return False
        End If
        Dim mess As String = ""

        If m_CheckInstock Then
            ' A quantity box that does not hold a number counts as 1, as in AddMultiProduct.
            Dim dQuantity As Double = 1
            If IsNumeric(txtQuantity.Text) Then dQuantity = CDbl(txtQuantity.Text)
            If Not b.CheckProductReturn(mess, txtSID.Text, r.Cells("s_ID").Value, dQuantity, cboObject.Value, dtOrderDate.Value, cboStore.Value, m_b_isCheckBeforeTurnOut) Then
                ShowMsg(mess, m_MsgCaption)
            End If
        End If


        Return True
    End Function


#End Region


    ''' <summary>
    ''' Only a positive numeric quantity replaces the default of 1, so "0" or "abc" gives 1. The
    ''' price is passed as -1. The product grid is used when filtering is on and the call is not a
    ''' barcode call; otherwise txtBarcode is used. An early Exit Function returns False.
    ''' </summary>
    Private Function AddMultiProduct(Optional ByVal Barcode As Boolean = False) As Boolean
        Dim Quantity As Double = 1
        If IsNumeric(txtQuantity.Text) AndAlso CDbl(txtQuantity.Text) > 0 Then
            Quantity = CDbl(txtQuantity.Text)
        End If
        Dim price As Double = -1
        If chkNoFilterProduct.Checked = False And Barcode = False Then
            If GridProduct.Selected.Rows Is Nothing OrElse _
               GridProduct.Selected.Rows.Count = 0 OrElse _
               GridProduct.Selected.Rows.Count = 1 Then
                ' With zero or one selected rows, the active row is added with both flags True.
                ' With several rows, each is added with both flags False, and SubTotal and
                ' FocusQuantityGrid run once after the loop.
                Dim row As UltraGridRow = GridProduct.ActiveRow
                If row Is Nothing OrElse row.Index = -1 Then Exit Function
                AddProduct(row.Cells("s_ID").Value, Quantity, price, True, True, "", 0, 0, "", False)
            Else
                For Each row As UltraGridRow In GridProduct.Selected.Rows
                    AddProduct(row.Cells("s_ID").Value, Quantity, price, False, False, "", 0, 0, "", False)
                Next
                SubTotal()
                FocusQuantityGrid()
            End If
        Else
            If txtBarcode.Text = "" Then Exit Function
            Dim NewBarcode As String = txtBarcode.Text
            ' When PhantichCan returns an empty string, the raw barcode text is looked up instead.
            NewBarcode = PhantichCan(txtBarcode.Text, Quantity)
            If NewBarcode = "" Then NewBarcode = txtBarcode.Text
            Dim s_ID As String = bPro.getCode(NewBarcode, "")
            ' For an unknown code, fShowMess alternates: when it is True, the message is shown and
            ' it is set to False; when it is False, it is only reset to True with no message. Both
            ' cases return False.
            If s_ID = "" Then
                If fShowMess Then
                    ShowMsgMultiLang("Mã hàng chưa được định nghĩa!", 1002)
                    txtBarcode.Focus()
                    fShowMess = False
                    Return False
                Else
                    fShowMess = True
                    Return False
                End If
            End If
            AddProduct(s_ID, Quantity, -1, True, True, "", 0, 0, "", False)
        End If

        Return True
    End Function


End Class
