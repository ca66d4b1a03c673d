' Computes and distributes a customer payment over the outstanding documents in the grid and keeps
' the totals and balance fields on the income form in step. HoachToanTudong spreads the entered
' amount (money plus discount minus prepay-next) across the rows in order, filling each row's
' PayMoney up to its TotalPay. CalculateDiscount builds discount rows and then reruns that spread.
' HoachToanChungTu works the other way, summing hand-entered PayMoney back into the money fields.
' Both paths end with ResetBalance and switch f_CellUpdate off while rows are rewritten and on
' again afterwards.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmNewIncome
    Inherits System.Windows.Forms.Form

#Region "Scripts"
    ''' <summary>
    ''' Row 0 of the debt table is shown as the payable amount and row 1 as the receivable amount;
    ''' both stay zero when no rows come back.
    ''' </summary>
    Private Sub ThutraNCC()
        Dim strsL As String = ""
        Dim d_NO_Customer As Decimal = 0, d_NO_CompanyTrans As Decimal = 0
        ' With no object selected, the label keeps its previous text.
        If cboObject.Value Is Nothing Then Exit Sub

        Dim id As String = CStr(cboObject.Value)
        Dim tbl As DataTable = GetDebt(id)
        Dim m_KyQuy As Double = bout.getTienGoiDau("", id)

        If (Not tbl Is Nothing) AndAlso tbl.Rows.Count > 0 Then
            d_NO_CompanyTrans = CDec(IsNull(tbl.Rows(0).Item(0), 0))
            d_NO_Customer = CDec(IsNull(tbl.Rows(1).Item(0), 0))
        End If
        strsL = TextMultiLang(m_Lang, "Phải thu", 349) & ": " & Format(d_NO_Customer, m_strFormatCur) & " " & m_SysCur
        strsL &= vbCrLf & TextMultiLang(m_Lang, "Phải trả", 350) & ": " & Format(d_NO_CompanyTrans, m_strFormatCur) & " " & m_SysCur
        ' The deposit line appears only when the deposit is nonzero.
        If m_KyQuy <> 0 Then strsL &= vbCrLf & TextMultiLang(m_Lang, "Đặt cọc", 1492) & ": " & Format(m_KyQuy, m_strFormatCur) & " " & m_SysCur
        Ulalttin.Text = strsL
    End Sub

    Private Sub CalculateDiscount()
        If grid.Rows.Count > 0 Then

            Dim total As Double = 0, m_Discount As Double = 0
            Dim tbl As DataTable = grid.DataSource
            ' Discounts are refused while any row is overpaid, because such a row cannot meet the
            ' fully-paid test below.
            Dim ArrPayMoney() As DataRow = tbl.Select("PayMoney>TotalPay")
            If ArrPayMoney.Length > 0 Then
                ShowMsg("Chứng từ: [" & ArrPayMoney(0)("s_Order_ID") & "] có tiền thanh toán lớn hơn tiền phải trả, điều chỉnh lại trước khi tính chiết khấu !", 1110)
                Exit Sub
            End If

            ' Clearing first keeps repeated runs from stacking duplicate discount rows.
            If GridDiscount.Rows.Count > 0 Then DirectCast(GridDiscount.DataSource, DataTable).Rows.Clear()
            Dim tblDis As DataTable = GridDiscount.DataSource
            Dim r_dis As DataRow
            For Each r As DataRow In tbl.Rows
                If r.Item("TotalPay") > 0 Then
                    ' A row qualifies only when it is paid exactly in full and DayNum is still
                    ' below its prepaid-day limit.
                    If r.Item("PayMoney") = r.Item("TotalPay") AndAlso r.Item("DayNum") < r.Item("i_PrepaidDay") Then
                        'cộng thêm khoản chiết khấu
                        r_dis = tblDis.NewRow
                        r_dis("dayMonth") = r.Item("dayMonth")
                        r_dis("s_Order_ID") = r.Item("s_Order_ID")
                        r_dis("m_OrderTotal") = r.Item("m_OrderTotal")
                        r_dis("i_PrepaidDay") = r.Item("i_PrepaidDay")
                        r_dis("f_discount") = r.Item("f_discount")
                        r_dis("s_Note") = r.Item("s_Note")
                        'Tính khoản chiết khấu
                        r_dis("m_Discount") = CDbl(IsNull(r.Item("f_Discount"), 0)) * CDbl(IsNull(r.Item("m_OrderTotal"), 0)) / 100
                        total += r_dis("m_Discount")
                        tblDis.Rows.Add(r_dis)
                    End If
                End If
            Next
            ' When no row qualifies, txtDiscount is reset to zero and the amount is reallocated.
            If total > 0 Then
                ' HoachToanTudong adds txtDiscount to the amount it spreads, so the discount
                ' raises what can be allocated to the rows.
                txtDiscount.Text = Format(total, FormatTotal)
                HoachToanTudong()
            Else
                txtDiscount.Text = Format(0, FormatTotal)
                HoachToanTudong()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each payment line is converted by its own rate and summed, then divided by the system
    ''' currency's rate. For example 100 at 24,000 plus 1,000,000 at 1 gives 3,400,000, which a
    ''' system rate of 1 leaves unchanged.
    ''' </summary>
    Private Sub CalMultiCurrency(ByVal arrPayment As IList(Of MPR_IncomePaymentType))
        If arrPayment.Count > 0 Then
            Dim sumtotal As Double = 0
            txtMoney.Text = Format(0, FormatTotal)
            For i As Integer = 0 To arrPayment.Count - 1
                Dim p As MPR_IncomePaymentType = arrPayment(i)
                sumtotal += p.m_Total * p.m_Exchange
            Next
            Dim DocTe As Double = getExchangeCurr(m_KeySysCur)
            ' A zero system rate skips the division and leaves the sum in the converted units.
            If DocTe <> 0 Then sumtotal = sumtotal / DocTe
            txtMoney.Text = Format(sumtotal, FormatTotal)
            lbPay.Text = "Số tiền thanh toán: " & Format(sumtotal, FormatTotal) & " " & m_SysCur
            Exit Sub
        End If
        ' An empty payment list writes an unformatted zero.
        txtMoney.Text = "0"
    End Sub

    ''' <summary>
    ''' Greedy allocation in grid order, in Decimal. For example money 700 over rows with TotalPay
    ''' 300 and 500: row one takes 300, leaving 400, and row two takes the remaining 400, so
    ''' txtEndTotal is 700.
    ''' </summary>
    Private Sub HoachToanTudong()
        Try
            f_CellUpdate = False
            Dim tbl As DataTable = grid.DataSource
            If tbl Is Nothing Then Exit Sub
            Dim d_AmountTotal As Decimal = 0, d_AmountPays As Decimal = 0
            ' Every PayMoney is zeroed first so rows the amount never reaches end at zero, not at
            ' an old value.
            For Each r As DataRow In tbl.Rows : r.Item("PayMoney") = 0 : Next
            If IsNumeric(txtMoney.Text) Then d_AmountTotal = txtMoney.Text
            If IsNumeric(txtDiscount.Text) Then d_AmountTotal += txtDiscount.Text
            If IsNumeric(txtPrePayNext.Text) Then d_AmountTotal -= txtPrePayNext.Text
            Dim d_sumpayMoney As Decimal = 0
            Dim i As Integer = 0
            Do While d_AmountTotal > 0 And i < tbl.Rows.Count
                Dim r As DataRow = tbl.Rows(i)
                ' TotalPay is rounded through FormatTotal and written back, so later comparisons
                ' use the rounded value.
                Dim TotalPay As Decimal = Format(IsNull(r.Item("TotalPay"), 0), FormatTotal)
                r.Item("TotalPay") = TotalPay
                ' When the remainder equals TotalPay the else branch pays it in full and stops the
                ' loop.
                If TotalPay < d_AmountTotal Then
                    r.Item("PayMoney") = TotalPay
                    d_AmountTotal -= TotalPay
                Else
                    r.Item("PayMoney") = d_AmountTotal
                    d_AmountTotal = 0
                End If
                d_sumpayMoney += r.Item("PayMoney")
                i += 1
            Loop
            txtEndTotal.Text = Format(d_sumpayMoney, FormatTotal)
            ResetBalance()
            f_CellUpdate = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same allocation as HoachToanTudong but in Double, rounding the running sum and the remainder
    ''' through FormatTotal after each row.
    ''' </summary>
    Private Sub HoachToanTudong_Old()
        Try
            f_CellUpdate = False
            Dim tbl As DataTable = grid.DataSource
            If tbl Is Nothing Then Exit Sub
            Dim d_AmountTotal As Double = 0, d_AmountPays As Double = 0
            For Each r As DataRow In tbl.Rows : r.Item("PayMoney") = 0 : Next
            If IsNumeric(txtMoney.Text) Then d_AmountTotal = txtMoney.Text
            If IsNumeric(txtDiscount.Text) Then d_AmountTotal += txtDiscount.Text
            If IsNumeric(txtPrePayNext.Text) Then d_AmountTotal -= txtPrePayNext.Text
            Dim d_sumpayMoney As Double = 0
            Dim i As Integer = 0
            Do While d_AmountTotal > 0 And i < tbl.Rows.Count
                Dim r As DataRow = tbl.Rows(i)
                Dim TotalPay As Double = Format(IsNull(r.Item("TotalPay"), 0), FormatTotal)
                r.Item("TotalPay") = TotalPay
                If TotalPay < d_AmountTotal Then
                    r.Item("PayMoney") = TotalPay
                    d_AmountTotal -= TotalPay
                Else
                    r.Item("PayMoney") = d_AmountTotal
                    d_AmountTotal = 0
                End If
                d_sumpayMoney += r.Item("PayMoney")
                d_sumpayMoney = Format(d_sumpayMoney, FormatTotal)
                d_AmountTotal = Format(d_AmountTotal, FormatTotal)
                i += 1
            Loop
            txtEndTotal.Text = Format(d_sumpayMoney, FormatTotal)
            ResetBalance()
            f_CellUpdate = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reverse of the automatic allocation: the money field is derived from the amounts typed in
    ''' the grid.
    ''' </summary>
    Private Sub HoachToanChungTu()
        f_CellUpdate = False
        If grid.Rows.Count > 0 Then
            ' Commits the cell being edited so its value is in the DataTable before summing.
            If Not grid.ActiveRow Is Nothing Then grid.ActiveRow.Update()
            Dim d_sumpayMoney As Double = 0
            Dim tbl As DataTable = grid.DataSource
            Dim r As DataRow : Dim arr() As DataRow = tbl.Select("PayMoney<>0")
            For Each r In arr
                ' Each nonzero PayMoney is rounded to the currency format before it is added.
                r.Item("PayMoney") = Format(r.Item("PayMoney"), m_strFormatCur)
                d_sumpayMoney += r.Item("PayMoney")
            Next
            Dim Discount As Double = 0
            If IsNumeric(txtDiscount.Text) Then Discount = txtDiscount.Text
            txtEndTotal.Text = Format(d_sumpayMoney, m_strFormatCur)
            ' Money is set to the sum minus the discount so that money plus discount matches
            ' txtEndTotal, and ResetBalance then shows no gap unless prepay-next is filled.
            txtMoney.Text = Format(d_sumpayMoney - Discount, m_strFormatCur)
            ResetBalance()
        End If
        f_CellUpdate = True
    End Sub

    ''' <summary>
    ''' Compares the tendered amount (money plus discount minus prepay-next) with the allocated
    ''' total in txtEndTotal. For example 1,000 against 900 shows 100, and 900 against 1,000 shows
    ''' -100.
    ''' </summary>
    Private Sub ResetBalance()
        Dim d_money, d_SoTienCanThu, d_pay As Double
        d_pay = 0 : d_SoTienCanThu = 0
        GroupBottom1.Text = ""
        If IsNumeric(txtMoney.Text) Then d_pay += txtMoney.Text
        If IsNumeric(txtDiscount.Text) Then d_pay += txtDiscount.Text
        If IsNumeric(txtPrePayNext.Text) Then d_pay -= txtPrePayNext.Text
        d_money = 0
        If IsNumeric(txtEndTotal.Text) Then d_money = txtEndTotal.Text
        If d_pay > d_money Then
            d_SoTienCanThu = d_pay - d_money
            GroupBottom1.Text = TextMultiLang(m_Lang, "Số tiền chênh lệch là", 357) & ": " & Format(d_SoTienCanThu, m_strFormatCur) & m_SysCur
        ElseIf d_pay < d_money Then
            d_SoTienCanThu = d_money - d_pay
            GroupBottom1.Text = TextMultiLang(m_Lang, "Số tiền chênh lệch là", 357) & ": -" & Format(d_SoTienCanThu, m_strFormatCur) & m_SysCur
        Else
            ' Equal amounts clear the text.
            GroupBottom1.Text = ""
        End If
    End Sub

    Private Sub Security()
        Dim r_invEdit As MFuncRight = getPermitFunc(m_UIDLogin, 32)
        Dim r_invChange As MFuncRight = getPermitFunc(m_UIDLogin, 91)
        ' f_SecA and f_SecE come from the A and U flags of the first right record, and the edit
        ' button is disabled without U.
        f_SecA = r_invEdit.A : f_SecE = r_invEdit.U
        If Not f_SecE Then tbManager.Tools("btnEdit").SharedProps.Enabled = False
        ' Without the R flag of the second right record, the document number and date fields are
        ' locked.
        If Not r_invChange.R Then
            txtNumID.Enabled = False : txtDateID.Enabled = False
        End If
        dtPaymentDate.Enabled = ChangeInvDate()
        cboEmpCreater.Enabled = ChangeEmpCreateInv()
        LinkEmpCreater.Enabled = cboEmpCreater.Enabled
    End Sub

    Private Function CheckCloseBook() As Boolean
        ' For a saved document, its stored date is checked first, so a closed period blocks it
        ' even if the picked date is open.
        If txtSID.Text <> "" Then
            If clsp.CheckCloseBook(BPublic.TypeNumber.IncomeDelivery, b.getDate_InCome(txtSID.Text), m_UIDLogin) = True Then Return True
        End If
        Return clsp.CheckCloseBook(BPublic.TypeNumber.IncomeDelivery, dtPaymentDate.Value, m_UIDLogin)
    End Function
    Private Function checkOrder() As Boolean
        Dim tbl As DataTable = DirectCast(grid.DataSource, DataTable)

        Dim row As UltraGridRow
        For Each row In grid.Rows
            ' Both values are rounded with FormatTotalRow before comparing, so differences below
            ' that precision are ignored.
            Dim TotalPay As Double = Format(IsNull(row.Cells("TotalPay").Value, 0), FormatTotalRow)
            Dim PayMoney As Double = Format(IsNull(row.Cells("PayMoney").Value, 0), FormatTotalRow)
            If TotalPay < PayMoney Then
                ' Stops at the first overpaid row, selects and activates it so the user lands on
                ' it, and returns False.
                ShowMsgMultiLang("Tiền thanh toán cho chứng từ: [" & row.Cells("s_Order_ID").Value & "] lớn hơn tiền phải thu!", 1116)
                If Not grid.Selected Is Nothing Then grid.Selected.Rows.Clear()
                row.Activated = True : row.Selected = True
                Return False
            End If
        Next
        Return True
    End Function

#End Region

End Class
