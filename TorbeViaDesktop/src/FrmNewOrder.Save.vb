' Saves an outgoing-goods order from this form. setInfo reads the controls and the product and
' service grids into an MLS_Order, filling unit IDs, conversion factors and store IDs on the grid
' rows as it goes. SAVE refreshes totals, validates, builds the order and, for an existing order,
' asks for a reason and settles a duplicate number before writing through b.UPDATEDB. After a
' successful write it creates the payment receipts chosen by the radio buttons and refreshes stock
' for new orders. SaveTest calls SAVE in a loop, and SAVE updates the shared fields sNumberIDOld,
' sIDOld, f_KeyDiscount and sSelect.
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports System.Collections
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTabControl
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.XML
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class FrmNewOrder
    Inherits Form

#Region "Save"

    ''' <summary>
    ''' Builds the order from the form. It also changes the form: empty percentage, commission and
    ''' money boxes are written back as 0, txtMoney and the payment radio buttons are adjusted, and
    ''' the grid rows get their unit and store values.
    ''' </summary>
    Private Function setInfo() As MLS_Order

        Dim item As New MLS_Order
        item.NVGiao = cboNVGiao.Text
        ' The discount-product flag is set only when iLockDis is 2, otherwise it keeps the
        ' MLS_Order default.
        If iLockDis = 2 Then item.b_isDiscountProduct = True
        item.rightXuanAm = f_xuatam
        item.s_IDFromHQ = _FromHQ_ID
        item.s_ID = _ID
        ' The order number joins the two parts with a hyphen, so "15" and "AB" give "15-AB".
        item.s_Order_ID = txtNumID.Text & "-" & txtDateID.Text
        item.TypeOrder = 4
        item.s_Char = txtChar.Text
        item.dt_OrderDate = dtOrderDate.Value
        item.s_Quote_ID = _QuoteID
        item.s_Quote_IDold = s_Quote_IDold
        item.s_PurchaseIDold = s_PurchaseIDold
        item.s_PurchaseID = _PurchaseID

        item.s_Invoice = txtInvoice.Text
        item.s_SymbolInvoice = txtSymbolInvoice.Text
        If cboObject.Value IsNot Nothing Then
            item.s_ObjectID = CType(cboObject.Value, String)
        End If
        If cboContact.Value IsNot Nothing Then
            item.s_ContactID = CType(cboContact.Value, String)
        End If
        If cboEmployee.Value IsNot Nothing Then
            item.s_EmployeeID = CType(cboEmployee.Value, String)
        End If

        ' A tax box holding "-" or only blanks stores -1, any other text is converted into f_VAT.
        item.f_VAT = IIf(cboTax.Text = "-" Or cboTax.Text.Trim = "", -1, cboTax.Text)
        ' Empty boxes become 0 on the form itself, so the numeric conversions below read a number
        ' and the user sees the stored value.
        If txtPercent.Text = "" Then txtPercent.Text = 0
        If txtMPercent.Text = "" Then txtMPercent.Text = 0

        item.m_OrderTotalDiscount = CDbl(txtTotalDiscount.Text)
        item.m_VAT = CDbl(txtTotalTax.Text)

        item.f_Per = txtPercent.Text
        item.m_Per = CDbl(txtMPercent.Text)

        item.m_Ordertotal = CDbl(txtEndTotal.Text)
        item.s_Word = clsu.convertMoney(item.m_Ordertotal, m_SysCurChar)

        If txt_m_Commission.Text = "" Then txt_m_Commission.Text = 0
        If txtCommission.Text = "" Then txtCommission.Text = 0

        If txtMoney.Text = "" Then txtMoney.Text = "0"
        If txtMoneyBack.Text = "" Then txtMoneyBack.Text = "0"
        ' Full cash sets the received amount to the end total and debt sets it to 0. Both clear
        ' the partial-payment and deposit options so the flags below stay consistent.
        If RCash.Checked Then
            txtMoney.Text = txtEndTotal.Text
            RPayCash.Checked = False
            RDeposit.Checked = False
        ElseIf RDept.Checked Then
            txtMoney.Text = "0"
            RPayCash.Checked = False
            RDeposit.Checked = False
        End If
        item.b_isDept = RDept.Checked
        item.b_isCash = RCash.Checked
        item.b_isCashAll = RPreCash.Checked 'Thu trước
        item.b_isCashPart = RPayCash.Checked 'Thu ngay 1 phần
        item.b_isCashPrepay = RDeposit.Checked 'Thu trước đặt cọc
        item.IsFromDeposit = RFromDeposit.Checked
        item.m_Cash = CDbl(txtMoney.Text)
        item.m_MoneyBack = txtMoneyBack.Text
        item.f_Commission = txtCommission.Text
        item.m_Commission = CDbl(txt_m_Commission.Text)

        item.s_DeliverableAddresss = txtDeliverableAddress.Text
        item.s_PayabbleAddress = txtPayableAddress.Text
        item.s_Note = txtMemo.Text

        If cboPaymentTerm.Value IsNot Nothing AndAlso cboPaymentTerm.Text <> "-1" Then
            item.i_TermID = CType(cboPaymentTerm.Value, String)
        End If

        item.s_Creator = m_UIDLogin
        item.s_Editor = m_UIDLogin

        item.b_isDiscount = chConfirmDiscount.Checked
        item.Address = txtAddress.Text
        ' Addresses longer than 500 characters are cut to their first 500.
        If item.Address.Length > 500 Then
            item.Address = item.Address.Substring(0, 500)
        End If

        Dim Store_ID As String = ""
        If cboStore.Value IsNot Nothing Then
            Store_ID = CType(cboStore.Value, String)
        End If
        item.Store_ID = Store_ID

        ' CType on the grid's data source gives the same list, so the loop below updates the
        ' grid's rows in place, and that same list becomes arrDetail.
        Dim iProduct As IList(Of MPR_OrderDetail) = CType(grid.DataSource, IList(Of MPR_OrderDetail))
        Dim i As Integer = 0
        ' dtExtend is passed to QuidoiDVT for every product and service line and is then read as
        ' s_Unit/Qty rows to build the TotalUnit summary.
        Dim dtExtend As New DataTable
        dtExtend.Columns.Add("s_Unit")
        dtExtend.Columns.Add("Qty", GetType(Double))
        While i < iProduct.Count
            Dim dt As DataTable = clsPro.getListUnitSale("", "", iProduct(i).s_Product_ID)
            ' Single quotes are doubled so that product IDs or unit names that contain them still
            ' form a valid filter expression.
            Dim rows() As DataRow = dt.Select("s_Product_ID='" + iProduct(i).s_Product_ID.ToString.Trim.Replace("'", "''") + "' and s_Unit='" + iProduct(i).s_Unit.Replace("'", "''") + "'")
            ' A matching sale unit supplies its ID and conversion factor. With no match, the unit
            ' name itself is used as the ID with factor 1.
            If rows.Length > 0 Then
                iProduct(i).s_Unit_ID = rows(0)("s_ID")
                iProduct(i).f_Convert = rows(0)("f_ConvertedQuantity")
            Else
                iProduct(i).s_Unit_ID = iProduct(i).s_Unit
                iProduct(i).f_Convert = 1
            End If
            iProduct(i).QuidoiDVT = QuidoiDVT(iProduct(i).s_Product_ID, iProduct(i).f_Quantity, iProduct(i).f_Convert, iProduct(i).s_Unit, dtExtend)
            ' A line with no store takes the header store. When multi-store is off, every line is
            ' forced to the header store even if it already had one.
            If iProduct(i).s_Store_ID = "" Then
                iProduct(i).s_Store_ID = Store_ID
            Else
                If m_isMultiStore = False Then iProduct(i).s_Store_ID = Store_ID
            End If

            i += 1
        End While
        item.arrDetail = iProduct

        Dim iService As IList(Of MPR_OrderDetail) = CType(GridService.DataSource, IList(Of MPR_OrderDetail))
        ' When the service grid has no data source, arrService is left unset.
        If iService IsNot Nothing Then
            i = 0
            While i < iService.Count
                If iService(i).s_Store_ID = "" Then
                    iService(i).s_Store_ID = Store_ID
                End If
                iService(i).QuidoiDVT = QuidoiDVT(iService(i).s_Product_ID, iService(i).f_Quantity, iService(i).f_Convert, iService(i).s_Unit, dtExtend)
                i += 1
            End While
            item.arrService = iService
        End If
        ' dt2 keeps dtExtend's columns with no rows, and the loop merges rows by unit and sums
        ' Qty. For example (Box,2),(Pcs,5),(Box,3) becomes Box 5 and Pcs 5. The lookup passes the
        ' unit through ReplaceSpecialCharacter, but the imported rows keep the raw unit text.
        Dim dt2 As DataTable = dtExtend.Copy
        dt2.Clear()
        For Each r As DataRow In dtExtend.Rows
            Dim dr() As DataRow = dt2.Select("s_Unit='" + ReplaceSpecialCharacter(r("s_Unit").ToString).Replace("'", "''") + "'")
            If dr.Length > 0 Then
                dr(0)("Qty") += r("Qty")
            Else
                dt2.ImportRow(r)
            End If
        Next
        Dim Total_Unit As String = ""
        For Each r As DataRow In dt2.Rows
            If Total_Unit = "" Then
                ' The format shows thousands separators and up to four decimals, so 1234.5 Box
                ' becomes "1,234.5 Box", and the entries are joined with ", ".
                Total_Unit = Format(r("Qty"), "#,##0.####") & " " & r("s_Unit")
            Else
                Total_Unit = Total_Unit & ", " & Format(r("Qty"), "#,##0.####") & " " & r("s_Unit")
            End If
        Next
        ' The summary is cut to 50 characters, which can split an entry partway.
        If Total_Unit.Length > 50 Then Total_Unit = Total_Unit.Substring(0, 50)
        item.TotalUnit = Total_Unit

        item.Phaithu = Convert.ToDouble(phaithu)

        ' ThutraTime runs only when editing an existing order, which has a non-empty s_ID.
        If item.s_ID <> "" Then
            ThutraTime(item.s_ID, item.Phaithu, item.dt_OrderDate, txtIDSort.Text)
        End If
        item.Phaitra = Convert.ToDouble(phaitra)


        ' All four payment amounts start at 0. Each is filled only when its method is checked and
        ' its box holds a positive number.
        item.Cash = 0
        item.CashPay = 0
        item.Transfer = 0
        item.ScandCard = 0
        If chTienmat.Checked Then
            If IsNumeric(txtTienmat.Text) AndAlso CType(txtTienmat.Text, Double) > 0 Then
                item.Cash = txtTienmat.Text
            End If
            If IsNumeric(txtThanhtoan.Text) AndAlso CType(txtThanhtoan.Text, Double) > 0 Then
                item.CashPay = txtThanhtoan.Text
            End If
            If Not cboCurrTM.SelectedValue Is Nothing Then item.CurrPayment = CType(cboCurrTM.SelectedValue, String)
        End If
        If chChuyenkhoan.Checked Then
            If IsNumeric(txtchuyenkhoan.Text) AndAlso CType(txtchuyenkhoan.Text, Double) > 0 Then
                item.Transfer = txtchuyenkhoan.Text
            End If
            If Not cbotaikhoan.SelectedValue Is Nothing Then item.Bank_ID = CType(cbotaikhoan.SelectedValue, String)
            If Not cboCurrCK.SelectedValue Is Nothing Then item.CurrTransfer = CType(cboCurrCK.SelectedValue, String)
            ' Card number, type and fee are read only when transfer is also checked.
            If chCathe.Checked Then
                item.CardNumber = txtMathe.Text
                If Not cboloaithe.SelectedValue Is Nothing Then item.CardType = CType(cboloaithe.SelectedValue, String)
                If IsNumeric(txtPhicathe.Text) AndAlso CType(txtPhicathe.Text, Double) > 0 Then
                    item.ScandCard = txtPhicathe.Text
                End If


            End If
        End If

        item.MaThe = txtCardNo.Text
        ' Points are the order total divided by the conversion rate, formatted to two decimals, so
        ' 150000 / 10000 gives "15.00". They are skipped when there is no card number or the rate
        ' is 0.
        If item.MaThe <> "" Then
            If mbc.Quidoidiem <> 0 Then
                item.Diem = Format(Convert.ToDouble(item.m_Ordertotal) / mbc.Quidoidiem, "0.00")
            End If
        End If
        Return item
    End Function

    ''' <summary>
    ''' Saves up to 100 orders in a row. Each pass adds one line using the active product row's ID,
    ''' saves, and clears the form. f_EditNumber is off during the loop and is restored on every
    ''' exit, including the first failed save, which stops the loop.
    ''' </summary>
    Private Function SaveTest() As Boolean
        Dim bEdit As Boolean = f_EditNumber
        f_EditNumber = False

        Dim ID As String = ""
        If GridProduct.ActiveRow IsNot Nothing Then
            ID = GridProduct.ActiveRow.Cells("s_ID").Value.ToString
        End If
        For i As Integer = 1 To 100


            AddProduct(ID, "", 1, -1, False, False, 0, 0, "", False, 0) 'Dịch vụ
            If SAVE() = True Then
                ClearInfo(0)
            Else
                f_EditNumber = bEdit
                Return False
            End If
        Next
        ShowMsgInfo("Done", "Thông báo")
        f_EditNumber = bEdit
        Return True
    End Function

    ''' <summary>
    ''' Runs the full save. It returns False when validation, the edit reason, the duplicate-number
    ''' prompt or the database write does not go through, and in those cases no receipts are
    ''' created.
    ''' </summary>
    Private Function SAVE() As Boolean
        ' Totals are recomputed and pending service-grid edits committed before CheckOK and
        ' setInfo read them.
        SubTotal(False)
        GridService.UpdateData()

        If CheckOK() = False Then
            Return False
        End If
        Dim item As MLS_Order = setInfo()
        Dim sLogname As String = ""
        Dim bEdit As Boolean = False
        ' Editing an existing order needs a reason from the dialog. An empty reason cancels the
        ' save, and the reason goes into the history log text.
        If item.s_ID <> "" Then
            Dim dlg As New frmLydoHuy
            Dim Reason As String = dlg.showform
            If Reason = "" Then
                Return False
            End If
            bEdit = True
            sLogname = "Hiệu chỉnh phiếu xuất hàng số '" & sNumberIDOld & "'" & "(" & Reason & ")"

            ' When the number is already used by another order, the user may let getNumberID
            ' generate a new one. item.s_Order_ID is rebuilt because setInfo already copied the
            ' old number.
            If b.CheckDulicate(txtNumID.Text & "-" & txtDateID.Text, _ID) = True _
            Then
                Dim msc = ShowMsgMultiLangYesNoCancel("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", _
                                      305)
                If msc <> Windows.Forms.DialogResult.Yes Then
                    txtNumID.Focus()
                    Return False
                End If
                getNumberID()
                If txtNumID.Text = "" OrElse txtDateID.Text = "" Then
                    Return False
                End If
                item.s_Order_ID = txtNumID.Text & "-" & txtDateID.Text
            End If

            Dim sEvent As String = ""
            ' For edits the event is logged before the write, and the order history is written
            ' only when UpdateEvent returns True.
            Dim bEvent As Boolean = UpdateEvent(m_UIDLogin, sLogname, TypeEvents.Order, sEvent, "XH")
            If bEvent Then ModMain.bEvent.WriteHisOrder(_ID, sEvent)
        End If
        ' If the write fails, SAVE stops here, so no event, receipt or stock refresh follows.
        If b.UPDATEDB(item) = False Then
            ShowMsgInfoMultiLang("Quá trình lưu dữ liệu có lỗi. Kiểm tra và thực hiện lại !", _
                              310)
            Return False
        End If
        ' New orders are logged only after the write succeeds.
        If bEdit = False Then
            sLogname = "Thêm mới phiếu xuất hàng số '" + item.s_Order_ID + "'"
            UpdateEvent(m_UIDLogin, sLogname, TypeEvents.Order, "", "")
        End If

        ' The saved number and ID are kept so the next edit can name the previous number in its
        ' log text.
        sNumberIDOld = item.s_Order_ID
        sIDOld = item.s_ID
        f_KeyDiscount = False

        'Kiem tra thu tien 1 phan

        If cboCurrentLayout.SelectedIndex <> 2 Then
            ' Full cash creates one receipt for the whole order total.
            If RCash.Checked Then
                If Not ThucHienThuTien(item, cboEmployee.Value, item.dt_OrderDate, item.m_Ordertotal, True, 0, "", "", 0, "") Then
                    ShowMsg("không thực hiện được phiếu thu tiền", m_MsgCaption)
                End If
            ElseIf RPreCash.Checked Then
                ' With prepayment enabled and no draw from the deposit, payment goes through
                ' Thanhtoantruoc. Otherwise the amount in txtMoney is applied according to the
                ' sub-option.
                If mbc.i_Prepayment = True AndAlso RFromDeposit.Checked = False Then
                    Thanhtoantruoc(item)

                Else
                    ' For a partial payment, the amount is the money received minus the change.
                    ' Example: received 1,200,000, change 100,000, total 1,000,000 gives
                    ' AmountCash 1,100,000 and a surplus of 100,000. The surplus is passed as
                    ' AmountDeposit only when the prompt is not answered Yes.
                    Dim AmountCash As Decimal = 0
                    AmountCash = Text2Number(txtMoney.Text)
                    If RPayCash.Checked Then
                        AmountCash = AmountCash - item.m_MoneyBack
                        Dim AmountDeposit As Decimal = 0
                        Dim AmountCashLast As Decimal = 0
                        If AmountCash > item.m_Ordertotal Then
                            AmountCashLast = AmountCash - item.m_Ordertotal
                            If ShowMsgYesNo("Số tiền sau khi hoạch toán còn lại: " & Format(AmountCashLast, m_strFormatCur) & vbCrLf & _
                                           "Chọn Yes nếu đưa vào đặt cọc" & vbCrLf & _
                                         "Chọn No nếu thu có chênh lệch", "Thông báo") <> Windows.Forms.DialogResult.Yes Then
                                AmountDeposit = AmountCashLast
                            End If
                        End If
                        If ThucHienThuTien(item, _
                             cboEmployee.Value, item.dt_OrderDate, AmountCash, True, 0, "", "", AmountDeposit, "") Then
                        Else
                            ShowMsg("không thực hiện được phiếu thu tiền", m_MsgCaption)
                        End If
                    ElseIf RDeposit.Checked Then
                        ' A deposit receipt passes mode 2, a draw from the deposit passes mode 1,
                        ' and the other receipts here pass 0.
                        If Not ThucHienThuTien(item, _
                            cboEmployee.Value, item.dt_OrderDate, AmountCash, True, 2, "", "", 0, "") Then
                            ShowMsg("không thực hiện được phiếu thu tiền đặt cọc", m_MsgCaption)
                        End If
                    ElseIf RFromDeposit.Checked Then

                        ' A draw from the deposit never exceeds the order total.
                        If AmountCash > item.m_Ordertotal Then AmountCash = item.m_Ordertotal
                        If Not ThucHienThuTien(item, _
                            cboEmployee.Value, item.dt_OrderDate, AmountCash, True, 1, "", "", 0, "") Then
                            ShowMsg("không thực hiện được phiếu thu từ tiền đặt cọc", m_MsgCaption)
                        End If
                    End If
                End If
            ElseIf RDept.Checked Then
                ' On debt, users holding permission 32 are offered to offset the customer's
                ' advance balance, capped at the order total and recorded with mode 1.
                If getPermitFunc(m_UIDLogin, 32).A Then
                    Dim tiengoidau As Double = clsIncome.getTienGoiDau("", item.s_ObjectID)
                    If tiengoidau > 0 Then
                        If ShowMsgYesNo("Tiền gối đầu của " & cboObject.Text & " còn " & Format(tiengoidau, m_strFormatCur) & vbCrLf & "Bạn có muốn cấn trừ?", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                            If tiengoidau > item.m_Ordertotal Then tiengoidau = item.m_Ordertotal
                            If Not ThucHienThuTien(item, _
                            cboEmployee.Value, item.dt_OrderDate, tiengoidau, True, 1, "", "", 0, "") Then
                                ShowMsg("không thực hiện được phiếu thu tiền", m_MsgCaption)
                            End If
                        End If
                    End If
                End If
            End If

        Else
            ' Layout index 2 skips the radio-button options and handles payment through Thubanle.
            Thubanle(item)

        End If

        ' sSelect records the saved order's ID.
        sSelect = item.s_ID

        'Cập nhật số PO đã nhập
        If item.s_PurchaseID <> "" Then
            ' The purchase-order count is refreshed only when the order references a purchase
            ' order.
            fr_Main.CountPurchaseOrder()
        End If

        ' Stock figures in GridProduct are refreshed for each product and service line, and only
        ' when the form held a new order (_ID empty).
        If _ID = "" Then
            For Each itemDetail As MPR_OrderDetail In item.arrDetail
                CapNhatHangTon(GridProduct, itemDetail.s_Product_ID, itemDetail.s_Store_ID)
            Next
            For Each itemDetail As MPR_OrderDetail In item.arrService
                CapNhatHangTon(GridProduct, itemDetail.s_Product_ID, itemDetail.s_Store_ID)
            Next
        End If

        Return True
    End Function

#End Region

End Class
