' Turns a saved order's payment fields into income vouchers and pushes them to HQ. Thubanle builds
' up to two vouchers, one for cash and one for bank transfer, each linked to the order.
' Thanhtoantruoc spreads the order's cash over the customer's listed open orders. Each voucher
' goes through clsIncome.UPDATEDB first; only a successful save is uploaded through SendHQ_Income
' and logged with UpdateEvent. Both upload helpers share one clsUploadHQ instance, which is
' created on first use.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Each part runs only when its checkbox is ticked and its amount is above zero. Each saves its
    ''' own voucher, so the cash part can succeed while the transfer part fails.
    ''' </summary>
    Private Sub Thubanle(ByVal m As MLS_Order)
        Dim isPayTM As Boolean = False
        If chTienmat.Checked And CDbl(txtTienmat.Text) > 0 Then
            Dim Sotienmat, Exchange As Double
            Sotienmat = CDbl(txtTienmat.Text)
            Exchange = CDbl(txtThanhtoan.Text)
            Dim isoNumber As DialogResult, CNo As Decimal
            'thu tien mat
            Dim mLSIncome As New MLS_Income
            Dim arrNumberIncome As New List(Of MPR_NumberIncome)
            Dim mNumberIncome As New MPR_NumberIncome
            Dim arrPay As New List(Of MPR_IncomePaymentType)
            Dim x As New MPR_IncomePaymentType
            ' The voucher number is the two parts returned by getNumberID for the order date,
            ' joined by a hyphen.
            Dim NumberID() As String = clsp.getNumberID(BPublic.TypeNumber.Incomes, m.dt_OrderDate)
            mLSIncome.s_NumberID = NumberID(0) & "-" & NumberID(1)
            mLSIncome.s_Order_ID = m.s_ID
            mLSIncome.dt_DayMonth = m.dt_OrderDate
            mLSIncome.b_isCash = True
            mLSIncome.s_PaymentReason = m_PaymentIncome
            mLSIncome.i_PaymentDebt = 0 ' Thu cong no
            mLSIncome.s_Object_ID = m.s_ObjectID
            mLSIncome.m_Total = Sotienmat
            mLSIncome.s_Word = clsu.convertMoney(Sotienmat, m_SysCurChar)
            mLSIncome.s_Note = "Thu tiền mặt từ phiếu xuất hàng số " & m.s_Order_ID
            mLSIncome.s_Creator = m_UIDLogin
            mLSIncome.s_Editor = m_UIDLogin
            mLSIncome.b_isCashFromOrder = True
            mLSIncome.s_EmployeeID = cboEmployee.Value

            ' txtCongno holds the debt left after payment, so a negative value means overpayment.
            ' For example "-50000" gives CNo = 50000, which the user must place as a deposit or as
            ' a difference.
            CNo = -Text2Number(txtCongno.Text) ' Tong tien thu 
            If CNo > 0 Then
                isoNumber = ShowMsgYesNo("Số tiền sau khi hoạch toán còn lại: " & Format(CNo, m_strFormatCur) & vbCrLf & "Chọn Yes nếu đưa vào đặt cọc" & vbCrLf & "Chọn No nếu thu có chênh lệch", "Thông báo")
                If isoNumber = DialogResult.Yes Then
                    mLSIncome.m_PrepayNext = CNo
                Else
                    mLSIncome.m_Diff = CNo
                End If
            End If
            ' In the system currency the cash amount is stored as is. Otherwise the payment line
            ' takes the txtThanhtoan amount with the chosen currency's rate, while m_Total stays
            ' at the cash amount.
            If cboCurrTM.SelectedValue = m_KeySysCur Then 'tinh bang vnd 
                x.m_Total = CDec(Sotienmat)
                x.m_Exchange = getExchangeCurr(m_KeySysCur)
                x.i_Currency = m_KeySysCur
            Else
                x.m_Total = CDec(Exchange)
                x.m_Exchange = getExchangeCurr(cboCurrTM.SelectedValue)
                x.i_Currency = cboCurrTM.SelectedValue
            End If
            arrPay.Add(x)
            mLSIncome.arrIncomePaymentType = arrPay

            mNumberIncome.s_IncomeID = ""
            mNumberIncome.s_NumberID = m.s_ID
            ' Only the part not moved to deposit or difference is charged to the order. For
            ' example 200000 cash with 50000 sent to deposit charges 150000.
            mNumberIncome.m_Total = mLSIncome.m_Total - mLSIncome.m_PrepayNext - mLSIncome.m_Diff
            arrNumberIncome.Add(mNumberIncome)
            mLSIncome.arrNumberIncome = arrNumberIncome

            ' The upload and the event log run only after a successful save. A failed upload shows
            ' a message and does not undo the save.
            If Not clsIncome.UPDATEDB(mLSIncome) Then
                ShowMsgMultiLang("Không thực hiện thu tiền mặt được !", 531)
            Else
                ' Gởi dữ liệu lên HQ
                If Not SendHQ_Income(mLSIncome.s_ID) Then ShowMsgMultiLang("Không gởi được phiếu thu tiền mặt lên HQ, vui lòng gởi lại phiếu này sau !", 1436)

                ' This flag stops the transfer part from asking about the same overpayment again.
                ' It is set only when the cash voucher was saved.
                isPayTM = True
                UpdateEvent(m_UIDLogin, "Thu tiền mặt từ phiếu xuất hàng số " & m.s_Order_ID, ModMain.TypeEvents.Add, "", "")
            End If
        End If
#Region "Thu chuyen khoan"
        Dim isPayCK As Boolean = False
        ' Unlike the cash part, the payment line always uses the amount in txttienTTCK with the
        ' currency chosen in cboCurrCK, whatever that currency is.
        If chChuyenkhoan.Checked And CDbl((txtchuyenkhoan.Text)) > 0 Then
            Dim Sotienck, tienhangCK As Double
            Sotienck = CDbl(txtchuyenkhoan.Text)
            tienhangCK = CDbl(txttienTTCK.Text)
            Dim isoNumber As DialogResult, CNo As Decimal
            'thu chuyen khoan
            Dim mLSIncome As New MLS_Income
            Dim arrNumberIncome As New List(Of MPR_NumberIncome)
            Dim mNumberIncome As New MPR_NumberIncome
            Dim arrPay As New List(Of MPR_IncomePaymentType)
            Dim x As New MPR_IncomePaymentType
            Dim NumberID() As String = clsp.getNumberID(BPublic.TypeNumber.Incomes, m.dt_OrderDate)
            mLSIncome.s_NumberID = NumberID(0) & "-" & NumberID(1)
            mLSIncome.s_Order_ID = m.s_ID
            mLSIncome.dt_DayMonth = m.dt_OrderDate
            mLSIncome.b_isCash = False
            mLSIncome.s_PaymentReason = m_PaymentIncome
            mLSIncome.i_PaymentDebt = 0 ' Thu cong no
            mLSIncome.s_Object_ID = m.s_ObjectID
            mLSIncome.m_Total = Sotienck
            mLSIncome.s_Word = clsu.convertMoney(Sotienck, m_SysCurChar)
            mLSIncome.s_Note = "Thu chuyển khoản từ phiếu xuất hàng số " & m.s_Order_ID
            mLSIncome.s_Creator = m_UIDLogin
            mLSIncome.s_Editor = m_UIDLogin
            mLSIncome.b_isCashFromOrder = True
            mLSIncome.s_EmployeeID = cboEmployee.Value

            ' The overpayment is offered here only when no cash voucher was saved, so it lands on
            ' exactly one of the two vouchers.
            If Not isPayTM Then
                CNo = -Text2Number(txtCongno.Text) ' Tong tien thu 
                If CNo > 0 Then
                    isoNumber = ShowMsgYesNo("Số tiền sau khi hoạch toán còn lại: " & Format(CNo, m_strFormatCur) & vbCrLf & "Chọn Yes nếu đưa vào đặt cọc" & vbCrLf & "Chọn No nếu thu có chênh lệch", "Thông báo")
                    If isoNumber = DialogResult.Yes Then
                        mLSIncome.m_PrepayNext = CNo
                    Else
                        mLSIncome.m_Diff = CNo
                    End If
                End If
            End If
            ' The bank account, and the card fields below, are copied only when a value is
            ' selected or entered. The card fee is kept only when its text is numeric.
            If Not cbotaikhoan.SelectedValue Is Nothing Then mLSIncome.s_Bank_ID = cbotaikhoan.SelectedValue
            If chCathe.Checked Then
                If Not cboloaithe.SelectedValue Is Nothing Then mLSIncome.s_CardType = cboloaithe.SelectedValue
                mLSIncome.s_CardNumber = txtMathe.Text
                If IsNumeric(txtPhicathe.Text) Then mLSIncome.f_PerCard = txtPhicathe.Text
            End If

            x.m_Total = CDec(tienhangCK)
            x.m_Exchange = getExchangeCurr(cboCurrCK.SelectedValue)
            x.i_Currency = cboCurrCK.SelectedValue
            arrPay.Add(x)
            mLSIncome.arrIncomePaymentType = arrPay

            mNumberIncome.s_IncomeID = ""
            mNumberIncome.s_NumberID = m.s_ID
            ' This uses the same split as the cash voucher: total less deposit less difference.
            mNumberIncome.m_Total = mLSIncome.m_Total - mLSIncome.m_PrepayNext - mLSIncome.m_Diff
            arrNumberIncome.Add(mNumberIncome)
            mLSIncome.arrNumberIncome = arrNumberIncome

            If Not clsIncome.UPDATEDB(mLSIncome) Then
                ShowMsgMultiLang("Không thực hiện thu chuyển khoản được !", 1456)
            Else
                ' Gởi dữ liệu lên HQ
                If Not SendHQ_Income(mLSIncome.s_ID) Then ShowMsgMultiLang("Không gởi được phiếu thu chuyển khoản lên HQ, vui lòng gởi lại phiếu này sau!", 1457)
                UpdateEvent(m_UIDLogin, "Thu chuyển khoản từ phiếu xuất hàng số " & m.s_Order_ID, ModMain.TypeEvents.Add, "", "")
            End If
        End If
#End Region
    End Sub

#Region "Thanh toan tien truoc"
    ''' <summary>
    ''' Returns False when the customer has no listed orders or the save fails, and True only after
    ''' UPDATEDB succeeds.
    ''' </summary>
    Private Function Thanhtoantruoc(ByVal m As MLS_Order) As Boolean
        Dim result As Boolean
        Dim isPayTM As Boolean = False
        ' Thanh toan theo no truoc
        Dim mLSIncome As New MLS_Income
        Dim mNumberIncome As MPR_NumberIncome
        Dim arrPay As List(Of MPR_IncomePaymentType)
        Dim x As MPR_IncomePaymentType
        ' Without open orders for this customer nothing is saved and False is returned, so the
        ' caller can fall back to another payment path.
        Dim dtOrder As DataTable = clsIncome.getListOrder("", m.s_ObjectID)
        If dtOrder Is Nothing OrElse dtOrder.Rows.Count = 0 Then
            Return isPayTM
        End If
        ' The order's cash is spread over the open orders in the row order the query returns. Each
        ' order takes the smaller of the remaining money and its TotalPay.
        Dim moneyPay As Decimal = m.m_Cash
        Dim arrNumberIncome As New List(Of MPR_NumberIncome)
        ' Thanh toan tu don hang cu nhat
        For Each row In dtOrder.Rows
            mNumberIncome = New MPR_NumberIncome
            mNumberIncome.s_IncomeID = ""
            mNumberIncome.s_NumberID = row("NumberID").ToString
            ' Example: 300 cash over orders owing 100, 150 and 80 gives 100, 150 and 50. The money
            ' then reaches 0 and the loop stops.
            If moneyPay > row("TotalPay") Then
                mNumberIncome.m_Total = row("TotalPay")
            Else
                mNumberIncome.m_Total = moneyPay
            End If
            arrNumberIncome.Add(mNumberIncome)
            moneyPay -= mNumberIncome.m_Total
            If moneyPay <= 0 Then Exit For
        Next
        ' The value is -1 when nothing is left over, 1 for a deposit and 2 for a difference. It is
        ' read below when the voucher is filled.
        Dim IsAddPrepayNext As Integer = -1 ' Chua hoi
        Dim isoNumber As DialogResult
        ' Money is left over only when the cash exceeds the sum of all listed orders. For example
        ' 400 over 100 and 150 leaves 150.
        If moneyPay > 0 Then
            isoNumber = ShowMsgYesNo("Số tiền sau khi hoạch toán còn lại: " & Format(moneyPay, m_strFormatCur) & vbCrLf & "Chọn Yes nếu đưa vào đặt cọc" & vbCrLf & "Chọn No nếu thu có chênh lệch", "Thông báo")
            If isoNumber = DialogResult.Yes Then IsAddPrepayNext = 1 Else IsAddPrepayNext = 2
        End If
        Dim NumberID() As String = clsp.getNumberID(BPublic.TypeNumber.Incomes, m.dt_OrderDate)
        mLSIncome.s_NumberID = NumberID(0) & "-" & NumberID(1)
        mLSIncome.s_Order_ID = m.s_ID
        mLSIncome.dt_DayMonth = m.dt_OrderDate
        mLSIncome.b_isCash = True
        mLSIncome.s_PaymentReason = m_PaymentIncome
        mLSIncome.i_PaymentDebt = 0 ' Thu cong no
        mLSIncome.s_Object_ID = m.s_ObjectID
        ' The voucher total is the full order cash, while the order lines carry only the amounts
        ' allocated to each order. The remainder is set as a deposit or a difference.
        mLSIncome.m_Total = m.m_Cash
        If IsAddPrepayNext = 1 Then
            mLSIncome.m_PrepayNext = moneyPay
        ElseIf IsAddPrepayNext = 2 Then
            mLSIncome.m_Diff = moneyPay
        End If
        mLSIncome.s_Word = clsu.convertMoney(mLSIncome.m_Total, m_SysCurChar)
        mLSIncome.s_Note = "Thu tiền mặt từ phiếu xuất hàng số " & m.s_Order_ID
        mLSIncome.s_Creator = m_UIDLogin
        mLSIncome.s_Editor = m_UIDLogin
        mLSIncome.b_isCashFromOrder = True
        mLSIncome.s_EmployeeID = cboEmployee.Value

        arrPay = New List(Of MPR_IncomePaymentType)
        x = New MPR_IncomePaymentType
        ' This payment is always recorded in the system currency at its current rate.
        x.m_Total = m.m_Cash
        x.m_Exchange = getExchangeCurr(m_KeySysCur)
        x.i_Currency = m_KeySysCur
        arrPay.Add(x)
        mLSIncome.arrIncomePaymentType = arrPay
        mLSIncome.arrNumberIncome = arrNumberIncome
        If Not clsIncome.UPDATEDB(mLSIncome) Then
            result = False
            ShowMsgMultiLang("Không thực hiện thu tiền mặt được !", 531)
        Else
            ' Gởi dữ liệu lên HQ
            If Not SendHQ_Income(mLSIncome.s_ID) Then ShowMsgMultiLang("Không gởi được phiếu thu tiền mặt lên HQ, vui lòng gởi lại phiếu này sau !", 1436)

            result = True
            UpdateEvent(m_UIDLogin, "Thanh toán từ phiếu xuất hàng số " & m.s_Order_ID, ModMain.TypeEvents.Add, "", "")
        End If
        Return result
    End Function
#End Region
    ''' <summary>
    ''' Returns True without uploading when sending to HQ is off. Callers cannot tell a skipped
    ''' upload from a successful one.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean
        Dim result As Boolean = True
        If Not m_isSendHQ Then Return result

        ' The uploader is built once from the stored server and database login settings, then
        ' reused by both upload helpers.
        If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
        result = clsUploadHQ.UploadOrder(TransHQ.ClsUpload.CaseSend.OneNumber, ID)
        Return result
    End Function
    Private Function SendHQ_Income(ByVal ID As String) As Boolean
        ' Like SendHQ, this counts as success when sending is off, so no failure message is shown.
        If Not m_isSendHQ Then Return True
        If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
        Return clsUploadHQ.UploadIncome(ID, True)
    End Function
#Region "Check update detail "
    ''' <summary>
    ''' Returns True as soon as any line in arr matches m on every compared field. An empty list, or
    ''' one with no match, ends the loop and returns the default False.
    ''' </summary>
    Private Function CheckChangeDetail(ByVal m As MPR_OrderDetail, ByVal arr As System.Collections.Generic.IList(Of MPR_OrderDetail)) As Boolean
        For Each i As MPR_OrderDetail In arr
            ' All seven fields must be equal. Note that arr's s_Unit_ID is compared with m's
            ' s_Unit.
            If i.s_Product_ID = m.s_Product_ID And i.f_Quantity = m.f_Quantity And i.f_Discount = m.f_Discount And i.m_Discount = m.m_Discount And i.m_Price = m.m_Price And i.s_Unit_ID = m.s_Unit And i.s_Note = m.s_Note Then
                Return True
            End If
        Next
    End Function
#End Region


End Class
