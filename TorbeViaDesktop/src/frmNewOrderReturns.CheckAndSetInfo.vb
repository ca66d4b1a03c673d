' Checks and builds a purchase-return order (goods sent back to a supplier) from this form's
' controls. CheckOK runs its guards in a fixed order: access rights, demo limit, closed books,
' stock cut-off dates, store, order number, supplier, employee, grid lines, total, source import
' document, debt, and per-product return quantities. It stops at the first failure, shows a
' message and usually focuses the offending control. SetInfo then reads the same controls into an
' MLs_OrderReturns and attaches the grid's own detail list. Both use _tiencoc, which CheckOK
' passes to CheckDebtReturn and SetInfo copies into the record.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Desktop.ModMain
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every guard passes. Two guards ask the user instead of failing
    ''' outright: a duplicate number can be regenerated, and a return larger than the current debt
    ''' can be accepted.
    ''' </summary>
    Private Function CheckOK() As Boolean
        ' A non-empty txtSID marks an existing record, so the rights check uses f_SecE in place of
        ' f_SecA.
        Dim Right As Boolean = f_SecA
        If txtSID.Text <> "" Then
            Right = f_SecE
        End If
        If Right = False Then Return False
        ' In demo mode, CheckLimitRecord returning True means the record limit is reached, so the
        ' save is refused.
        If m_fDemo = True Then
            'Kiem tra Insert
            If clsp.CheckLimitRecord(BPublic.TypeNumber.NewOrderReturns, m_RecordLimit) = True Then
                ModMain.ShowMsg(ModMain.m_strMsgDemo, ModMain.m_MsgCaption)
                Return False
            End If
        End If
        If CheckCloseBook() Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền sau khi đã khóa sổ!", BPublic.TextMsg.ChangeUserRight)
            Return False
        End If
        ' A True result from KiemTraChotHangton blocks the save. When editing, the record's
        ' earlier date (dtOLDDate) is checked as well, so both the old and the new date must pass.
        If ModMain.KiemTraChotHangton("", dtOrderDate.Value) Then
            Return False
        End If
        If txtSID.Text <> "" Then
            If ModMain.KiemTraChotHangton("", dtOLDDate) Then Return False
        End If
        If cboStore.Value Is Nothing Then
            ModMain.ShowMsgMultiLang("Chưa chọn kho hàng !", BPublic.TextMsg.NonSelectStore)
            cboStore.Focus()
            Return False
        End If
        ' An empty value or "-1" counts as no store chosen.
        If cboStore.Value = "" Or cboStore.Value = "-1" Then
            ModMain.ShowMsgMultiLang("Chưa chọn kho hàng !", BPublic.TextMsg.NonSelectStore)
            cboStore.Focus()
            Return False
        End If
        ' The login must have the R flag of getPermitStore for the chosen store.
        Dim permit As MFuncRight = ModMain.getPermitStore(ModMain.m_UIDLogin, cboStore.Value)
        If permit.R = False Then
            ' With m_Lang = 1 the built-in Vietnamese text is shown; any other language looks the
            ' text up through clsLang by its numeric key.
            If m_Lang = 1 Then
                ModMain.ShowMsg("Người dùng không được phép thao tác trên kho hàng : " + cboStore.Text, ModMain.m_MsgCaption)
            Else
                ModMain.ShowMsg(clsLang.getLang(ModMain.m_Lang, 969) + " : " + cboStore.Text, ModMain.m_MsgCaption)
            End If
            Return False
        End If
        If txtNumID.Text = "" Then
            ModMain.ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", BPublic.TextMsg.NonFullNumID)
            txtNumID.Focus()
            Return False
        End If
        If txtDateID.Text = "" Then
            ModMain.ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", BPublic.TextMsg.NonFullNumID)
            txtDateID.Focus()
            Return False
        End If
        ' The order number joins the two text boxes with a dash, so "12" and "AB" become "12-AB".
        ' If the user answers Yes, getNumberID runs and validation continues without checking the
        ' number again.
        Dim OrderID As String = txtNumID.Text + "-" + txtDateID.Text
        If b.CheckDulicate(OrderID, txtSID.Text) Then
            Dim strInfo As String = TextMultiLang(m_Lang, "Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", BPublic.TextMsg.NewAuto)
            If ModMain.ShowMsgYesNoCancel(strInfo, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                txtNumID.Focus()
                Return False
            Else
                getNumberID()

            End If
        End If
        ' Empty text passes this check so that the next check can report "not selected". Typed
        ' text that matches no combo row is rejected as a supplier that is not in the system.
        If Not cboObject.SelectedRow Is Nothing OrElse cboObject.Text = "" Then
        Else
            ModMain.ShowMsgMultiLang("Nhà cung cấp không có trong hệ thống!", BPublic.TextMsg.NotObjectInDatabase)
            cboObject.Focus()
            Return False
        End If
        If cboObject.Value Is Nothing OrElse cboObject.Value = "" OrElse cboObject.Value = "-1" Then
            ModMain.ShowMsgMultiLang("Chưa chọn nhà cung cấp!", BPublic.TextMsg.NonSelectObjectPur)
            cboObject.Focus()
            Return False
        End If
        ' Uses the same rule as the supplier combo: empty text passes here, while unmatched typed
        ' text fails.
        If Not cboEmployee.SelectedRow Is Nothing OrElse cboEmployee.Text = "" Then
        Else
            ModMain.ShowMsgMultiLang("Nhân viên không có trong hệ thống!", BPublic.TextMsg.NotEmployeeInDatabase)
            cboEmployee.Focus()
            Return False
        End If
        If cboEmployee.Value = "" Or cboEmployee.Value = "-1" Then
            ModMain.ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", BPublic.TextMsg.NonSelectEmployee)
            cboEmployee.Focus()
            Return False
        End If
        If grid.Rows.Count = 0 Then
            ModMain.ShowMsgMultiLang("Chưa chọn hàng", BPublic.TextMsg.NonSelectProduct)
            Return False
        End If
        'Kiem tra du lieu
        If Not KiemTradulieuHople(grid, "Product_Name", "f_Quantity", "m_Price", "m_Discount", "f_Discount", "m_Total") Then Return False
        ' A blank total skips this check. Only a negative parsed total is rejected.
        If txtEndTotal.Text <> "" AndAlso CDbl(txtEndTotal.Text) < 0 Then
            ModMain.ShowMsg("Tổng tiền của phiếu không hợp lệ", "Thông báo")
            Return False

        End If
        'Kiem tra co chung tu nhap
        Dim strID As String = ""
        ' In import-document mode, a Nothing value means the typed text matches no import
        ' document.
        If chSelectImport.Checked Then
            If cboImport.Value Is Nothing Then
                Dim strImportID As String = ""
                If m_Lang = 1 Then
                    ModMain.ShowMsg("Chứng từ nhập '" + cboImport.Text + "' không tồn tại!", ModMain.m_MsgCaption)
                Else
                    ModMain.ShowMsg(clsLang.getLang(ModMain.m_Lang, 1232) + "('" + cboImport.Text + "')", ModMain.m_MsgCaption)
                End If
                cboImport.Focus()
                Return False
            End If
            If cboImport.Text = "" Then
                If m_Lang = 1 Then
                    ModMain.ShowMsg("Bạn đã check chọn xuất trả theo chứng từ" + Chr(13) + Chr(10) + " và bạn chưa chọn chứng từ nhập!", ModMain.m_MsgCaption)
                Else
                    ModMain.ShowMsg(clsLang.getLang(ModMain.m_Lang, 1235), ModMain.m_MsgCaption)
                End If
                cboImport.Focus()
                Return False
            End If
            ' The return must not be dated before the import document. For example, an import on
            ' day 10 with a return on day 9 gives a difference of -1 and is rejected, while the
            ' same day gives 0 and passes.
            If DateDiff(DateInterval.Day, CDate(cboImport.ActiveRow.Cells("DayMonth").Value), dtOrderDate.Value) < 0 Then
                ModMain.ShowMsgMultiLang("Ngày xuất trả phải lớn hơn ngày chứng từ nhập.", BPublic.TextMsg.Ngayxuattraphailonhonngaychungtunhap)
                dtOrderDate.Focus()
                Return False
            End If
            ' strID holds the import document's s_ID. It stays empty outside import mode and is
            ' passed to both the debt check and the product checks.
            strID = cboImport.SelectedRow.Cells("s_ID").Value
        End If
        ' Runs only when chkIsDebt is unchecked. A False result means the returned value exceeds
        ' the current debt. The prompt shows _tiencoc formatted "#,##0.##", so 1500000.5 appears
        ' as "1,500,000.5", and answering Yes lets the save go on.
        If chkIsDebt.Checked = False Then
            If b.CheckDebtReturn(txtSID.Text, strID, cboObject.Value, CDbl(txtEndTotal.Text), _tiencoc) = False Then
                Dim strthongbao As String = "Tiền hàng trả lại lớn hơn tiền công nợ hiện tại" + Chr(13) + Chr(10) + "Chuyển số tiền: " + Format(_tiencoc, "#,##0.##") + " vào đặc cọc?"
                If ModMain.ShowMsgYesNo(strthongbao, "Thông báo") <> Windows.Forms.DialogResult.Yes Then Return False
            End If
        End If


        Dim check As Boolean = False

        Dim strErr As String = ""
        ' dtTemp collects one row per product holding the total quantity in base units.
        Dim dtTemp As New DataTable
        dtTemp.Columns.Add("s_Product_ID")
        dtTemp.Columns.Add("s_Product_IDchar")
        dtTemp.Columns.Add("s_Name")
        dtTemp.Columns.Add("f_Quantity")
        Dim strStoreId As String = ""
        If cboStore.Value IsNot Nothing Then
            strStoreId = cboStore.Value
        End If

        'Kiem tra du lieu neu kiem ton kho
        If m_CheckInstock = True Then
            ' The grid's DataSource is read as the detail list. Each line adds f_Convert ×
            ' f_Quantity to its product's row. For example, 2 units at a conversion of 12 plus 5
            ' at a conversion of 1 give 29. Quotes in the ID are doubled so the Select filter
            ' stays valid.
            Dim _listPPackingReturnDetail As IList(Of MPR_OrderDetailReturns) = grid.DataSource
            For Each RDetail As MPR_OrderDetailReturns In _listPPackingReturnDetail
                Dim r() As DataRow = dtTemp.Select("s_Product_ID='" + RDetail.s_Product_ID.Trim().Replace("'", "''") + "'")
                If r.Length = 0 Then
                    Dim r1 As DataRow = dtTemp.NewRow
                    r1("s_Product_ID") = RDetail.s_Product_ID
                    r1("s_Product_IDchar") = RDetail.Product_IDchar
                    r1("s_Name") = RDetail.Product_Name
                    r1("f_Quantity") = RDetail.f_Convert * RDetail.f_Quantity
                    dtTemp.Rows.Add(r1)
                Else
                    r(0)("f_Quantity") += (RDetail.f_Convert * RDetail.f_Quantity)
                End If

            Next


        End If


        'check valid nhu ban dau
        If chSelectImport.Checked = True Then
            ' In import mode, each line needs a quantity above 0 and must pass the import-based
            ' CheckProductReturn overload with its base-unit quantity. The message shown is
            ' whatever strErr holds after the call.
            For Each Detail As UltraGridRow In grid.Rows
                If Detail.Cells("f_Quantity").Value <= 0 Then
                    grid.Selected.Rows.Clear()
                    Detail.Activated = True
                    ' Here the quantity cell itself is activated and selected, while the
                    ' non-import branch below selects the whole row.
                    Detail.Cells("f_Quantity").Activated = True
                    Detail.Cells("f_Quantity").Selected = True
                    If m_Lang = 1 Then
                        ModMain.ShowMsg("Mặt hàng : " & Detail.Cells("Product_Name").Value & " số lượng không hợp lệ !", ModMain.m_MsgCaption)
                    Else
                        ModMain.ShowMsg(clsLang.getLang(ModMain.m_Lang, 1237) + "('" & Detail.Cells("Product_Name").Value & "')", ModMain.m_MsgCaption)
                    End If
                    Return False
                End If
                If b.CheckProductReturn(strErr, strID, Detail.Cells("s_Product_ID").Value, txtSID.Text, CDbl(Detail.Cells("f_Quantity").Value * Detail.Cells("f_Convert").Value), cboStore.Value) = False Then
                    ModMain.ShowMsg(strErr, m_MsgCaption)
                    Return False
                End If

            Next
        Else
            For Each Detail As UltraGridRow In grid.Rows
                If Detail.Cells("f_Quantity").Value <= 0 Then
                    grid.Selected.Rows.Clear()
                    Detail.Activated = True
                    Detail.Selected = True
                    If m_Lang = 1 Then
                        ModMain.ShowMsg("Mặt hàng : " & Detail.Cells("Product_Name").Value & " số lượng không hợp lệ !", ModMain.m_MsgCaption)
                    Else
                        ModMain.ShowMsg(clsLang.getLang(ModMain.m_Lang, 1237) + "('" & Detail.Cells("Product_Name").Value & "')", ModMain.m_MsgCaption)
                    End If
                    Return False
                End If
                ' mess starts as m_strFormatNum, and the message shown on failure is whatever the
                ' call leaves in it.
                Dim mess As String = ModMain.m_strFormatNum
                ' Outside import mode, the overload receives the supplier, order date, store and
                ' the m_b_isCheckBeforeTurnOut flag instead of an import ID.
                If b.CheckProductReturn(mess, txtSID.Text, Detail.Cells("s_Product_ID").Value, CDbl(Detail.Cells("f_Quantity").Value * Detail.Cells("f_Convert").Value), cboObject.Value, dtOrderDate.Value, cboStore.Value, m_b_isCheckBeforeTurnOut) = False Then
                    ShowMsg(mess, m_MsgCaption)
                    Return False
                End If
            Next
        End If

        Return True


    End Function

    ''' <summary>
    ''' Builds a new MLs_OrderReturns from the form. It returns Nothing if convertMoney throws, so
    ''' callers must allow for a Nothing result.
    ''' </summary>
    Private Function SetInfo() As MLs_OrderReturns
        Dim infoR As New MLs_OrderReturns
        infoR.tiencoc = _tiencoc
        infoR.IsDuyet = _IsDuyet
        ' s_ID is set only for an existing record; a new record keeps the model's default.
        If txtSID.Text <> "" Then
            infoR.s_ID = txtSID.Text
        End If
        infoR.s_IDFromHQ = txtSIDFromHQ.Text
        ' Uses the same composition as CheckOK, so any number regenerated there by getNumberID is
        ' used here.
        infoR.s_Order_ID = txtNumID.Text + "-" + txtDateID.Text

        infoR.s_Store_ID = cboStore.Value

        infoR.dt_OrderDate = dtOrderDate.Value
        infoR.s_EmployeeID = cboEmployee.Value
        infoR.s_Object_ID = cboObject.Value
        If chSelectImport.Checked Then
            infoR.ImportID = cboImport.Value
        End If

        infoR.m_TotalDiscount = CDbl(txtTotalDiscount.Text)
        infoR.m_OrderTotal = CDec(txtEndTotal.Text)
        infoR.s_Note = txtNote.Text
        ' A tax combo showing "-" or blank gives -1; otherwise the combo value is used. IIf
        ' evaluates both branches before choosing.
        infoR.i_VAT = IIf(cboTax.Text = "-" Or cboTax.Text.Trim() = "", -1, cboTax.Value)
        ' Blank tax and percent boxes are written back as 0 before parsing, so the form itself
        ' then shows 0.
        If txtTotalTax.Text.Trim() = "" Then txtTotalTax.Text = 0
        infoR.m_VAT = CDbl(txtTotalTax.Text)
        If txtPercent.Text = "" Then txtPercent.Text = 0
        If txtMPercent.Text = "" Then txtMPercent.Text = 0
        infoR.f_Discount = CDbl(txtPercent.Text)
        infoR.m_Discount = CDbl(txtMPercent.Text)
        infoR.f_Per = 0
        Try
            ' s_Word holds the total in words for the currency in m_SysCurChar.
            infoR.s_Word = clsu.convertMoney(infoR.m_OrderTotal, m_SysCurChar)
        Catch ex As Exception
            Return Nothing
        End Try

        infoR.s_SymbolInvoice = txtSymbolInvoice.Text
        infoR.s_Invoice = txtInvoice.Text
        infoR.s_GroupProduct = ""
        ' s_FullOrderDate is the current local time as text, in the current culture's format.
        infoR.s_FullOrderDate = Now.ToString()
        infoR.m_Exchange = 0
        infoR.s_UserCreate = m_UIDLogin
        infoR.s_UserEdit = m_UIDLogin
        infoR.b_IsDebt = chkIsDebt.Checked
        ' Cash amounts are stored only when numeric and above 0. Both currency selections, cash
        ' and transfer, are recorded only under this cash checkbox.
        If chTienmat.Checked Then
            If IsNumeric(txtTienmat.Text) AndAlso CDbl(txtTienmat.Text) > 0 Then
                infoR.Cash = CDbl(txtTienmat.Text)
            End If
            If IsNumeric(txtThanhtoan.Text) AndAlso CDbl(txtThanhtoan.Text) > 0 Then
                infoR.CashPay = CDbl(txtThanhtoan.Text)
            End If
            If Not cboCurrTM.SelectedValue Is Nothing Then
                infoR.CurrPayment = cboCurrTM.SelectedValue
            End If
            If Not cboCurrCK.SelectedValue Is Nothing Then
                infoR.CurrTransfer = cboCurrCK.SelectedValue
            End If

        End If
        ' Transfer fields apply only when chChuyenkhoan is checked, and card details only when
        ' chCathe is also checked.
        If chChuyenkhoan.Checked Then
            If IsNumeric(txtchuyenkhoan.Text) AndAlso CDbl(txtchuyenkhoan.Text) > 0 Then
                infoR.Transfer = CDbl(txtchuyenkhoan.Text)
            End If
            If Not cbotaikhoan.SelectedValue Is Nothing Then
                infoR.Bank_ID = cbotaikhoan.SelectedValue
            End If
            If chCathe.Checked Then
                infoR.CardNumber = txtMathe.Text

                If Not cboloaithe.SelectedValue Is Nothing Then
                    infoR.CardType = cboloaithe.SelectedValue
                End If
                If IsNumeric(txtPhicathe.Text) AndAlso CDbl(txtPhicathe.Text) > 0 Then
                    infoR.ScandCard = CDbl(txtPhicathe.Text)
                End If
            End If
        End If

        ' The grid's detail objects are changed in place. QuidoiDVT is filled, and s_Unit is
        ' replaced by the s_ID of the matching unit row from getListUnitSale; when no row matches,
        ' it is left unchanged.
        Dim _listPPackingReturnDetail As IList(Of MPR_OrderDetailReturns) = grid.DataSource
        If Not _listPPackingReturnDetail Is Nothing Then
            For Each it As MPR_OrderDetailReturns In _listPPackingReturnDetail
                it.QuidoiDVT = QuidoiDVT(it.s_Product_ID, it.f_Quantity, it.f_Convert, it.s_Unit, Nothing)
                Dim dtunit As DataTable = bPro.getListUnitSale("", "", it.s_Product_ID)
                Dim r() As DataRow = dtunit.Select("s_Product_ID='" + it.s_Product_ID.Replace("'", "''") + "' and s_Unit='" + it.s_Unit.Replace("'", "''") + "'")
                If r.Length > 0 Then
                    it.s_Unit = r(0)("s_ID")
                End If
                'sua store
                If mbc.b_isMultiStore = False Then
                    it.s_Store_ID = cboStore.Value
                Else
                    If it.s_Store_ID = "" Then it.s_Store_ID = cboStore.Value
                End If

            Next

        End If
        ' The same list instance bound to the grid is attached to the record, not a copy.
        infoR.arrDetail = _listPPackingReturnDetail
        Return infoR
    End Function

End Class
