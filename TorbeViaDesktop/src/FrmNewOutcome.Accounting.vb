' Distributes a payment across the listed documents and keeps the displayed difference in step.
' HoachToanTuDong spreads the entered amount over the rows. HoachToanChungTu works the other way,
' adding up the per-row amounts and writing the total back to the amount field. Both choose their
' table the same way and finish with ResetBalance. While they write PayMoney cells, f_CellUpdate
' is held False and is set True once they succeed. checkImport separately stops at the first
' main-grid row that pays more than it owes.
Partial Public Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

#Region "Hoạch toán tự động"

    ''' <summary>
    ''' Allocates the amount plus discount minus prepayment to rows in order, filling each up to its
    ''' TotalPay. For example, amount 100, discount 10 and rows owing 50 and 80 give PayMoney 50 and
    ''' 60, and txtEndTotal becomes 110.
    ''' </summary>
    Private Sub HoachToanTuDong()
        Try
            f_CellUpdate = False

            Dim _da As DataTable = Nothing
            ' Reason index 0 uses the main grid. Any other reason uses the commission grid, but
            ' only when a non-empty m_s_PayTermHH matches the parent or child method. Otherwise
            ' the table stays Nothing and nothing changes.
            If cboPaymentReason.SelectedIndex = 0 Then
                _da = grid.DataSource
            Else
                Dim Md_ID As String = ""
                If Not cboMethodParent.Value Is Nothing Then
                    Md_ID = cboMethodParent.Value
                End If
                Dim Md_ID_Child As String = ""
                If Not cboMethod.Value Is Nothing Then
                    Md_ID_Child = cboMethod.Value
                End If
                If m_s_PayTermHH <> "" AndAlso (Md_ID = m_s_PayTermHH OrElse Md_ID_Child = m_s_PayTermHH) Then
                    _da = GridCommission.DataSource
                End If
            End If
            If _da Is Nothing Then
                Exit Sub
            End If
            f_CellUpdate = False
            ' tính tổng tiền phải trả và đưa Paymoney = 0
            Dim _TotalPay As Decimal = 0
            Dim index As Integer = 0
            ' Every row is zeroed first, so rows the amount does not reach end at zero instead of
            ' keeping earlier values.
            For Each dr As DataRow In _da.Rows

                dr("PayMoney") = 0
            Next
            If IsNumeric(txtMoney.Text) Then
                _TotalPay = txtMoney.Text
            End If
            If IsNumeric(txtDiscount.Text) Then
                _TotalPay += txtDiscount.Text
            End If
            If IsNumeric(txtPrePayNext.Text) Then
                _TotalPay -= txtPrePayNext.Text
            End If
            Dim _PayMoney As Decimal = 0
            ' The loop ends when the amount is used up or the rows run out. Any surplus stays
            ' unallocated and shows up in ResetBalance as a positive difference.
            While (_TotalPay > 0) And index < _da.Rows.Count
                Dim row As DataRow = _da.Rows(index)
                Dim _Total As Decimal = Format(IsNull(row("TotalPay"), 0), FormatTotal)
                row("TotalPay") = _Total
                ' When the remainder equals or is less than the row's total, the row takes the
                ' whole remainder. That sets _TotalPay to zero and ends the loop.
                If _Total < _TotalPay Then
                    row("PayMoney") = _Total
                    _TotalPay -= _Total
                Else
                    row("PayMoney") = _TotalPay
                    _TotalPay = 0
                End If
                _PayMoney += row("PayMoney")
                index = index + 1
            End While
            txtEndTotal.Text = Format(_PayMoney, FormatTotal)
            ResetBalance()
            f_CellUpdate = True
        Catch ex As Exception

        End Try

    End Sub


    Private Sub HoachToanChungTu()
        ' hạch toán tự động: Nếu chỉ nhập số tiền thanh toán chung (k phân bổ ở 2 bảng) tự động tính thành phần (PayMoney) cho từng chứng từ
        f_CellUpdate = False
        IsAuto = False
        ' Committing pending cell edits first makes typed values visible to the DataTable Select
        ' below.
        If Not grid.ActiveRow Is Nothing Then
            grid.ActiveRow.Update()
        End If
        If Not GridCommission.ActiveRow Is Nothing Then
            GridCommission.ActiveRow.Update()
        End If
        Dim da As DataTable = Nothing
        If cboPaymentReason.SelectedIndex = 0 Then
            da = grid.DataSource

        Else
            Dim Md_ID As String = ""
            If Not cboMethodParent.Value Is Nothing Then
                Md_ID = cboMethodParent.Value
            End If
            Dim Md_ID_Child As String = ""
            If Not cboMethod.Value Is Nothing Then
                Md_ID_Child = cboMethod.Value
            End If
            If m_s_PayTermHH <> "" AndAlso (Md_ID = m_s_PayTermHH OrElse Md_ID_Child = m_s_PayTermHH) Then
                da = GridCommission.DataSource
            End If
        End If
        If da Is Nothing Then
            Exit Sub
        End If

        ' Only rows with a non-zero PayMoney are rounded to the currency format and summed. Zero
        ' rows add nothing anyway.
        Dim dr() As DataRow = da.Select("PayMoney<>0")
        Dim _MoneyChild As Double = 0
        For Each dc As DataRow In dr
            dc("PayMoney") = Format(dc("PayMoney"), m_strFormatCur)
            _MoneyChild += dc("PayMoney")
        Next
        ' Lấy chiết khấu 
        Dim _Discount As Double = 0
        If IsNumeric(txtDiscount.Text) Then
            _Discount = txtDiscount.Text
        End If
        txtEndTotal.Text = Format(_MoneyChild, m_strFormatCur)
        Dim _PrePay As Double = 0
        If IsNumeric(txtPrePayNext.Text) Then
            _PrePay = txtPrePayNext.Text
        End If
        ' txtMoney becomes the allocated sum minus the discount plus the prepayment, so
        ' ResetBalance shows no difference.
        txtMoney.Text = Format(_MoneyChild - _Discount + _PrePay, m_strFormatCur)

        ResetBalance()
        f_CellUpdate = True
    End Sub

    ''' <summary>
    ''' Compares amount plus discount minus prepayment against txtEndTotal and shows the gap with
    ''' the system currency. For example, 110 against 100 shows 10, and 90 against 100 shows -10.
    ''' Equal values, or an empty txtEndTotal with a zero net amount, clear the label.
    ''' </summary>
    Private Sub ResetBalance()
        Dim _Balance As Double = 0
        Dim _Al As Double = 0
        GroupBottom1.Text = ""
        If IsNumeric(txtMoney.Text) Then
            _Al += txtMoney.Text
        End If
        If IsNumeric(txtDiscount.Text) Then
            _Al += txtDiscount.Text
        End If
        If IsNumeric(txtPrePayNext.Text) Then
            _Al -= txtPrePayNext.Text
        End If

        Dim _EndTotal As Double = 0
        If IsNumeric(txtEndTotal.Text) Then
            _EndTotal = txtEndTotal.Text
        End If
        If _Al > _EndTotal Then
            _Balance = _Al - _EndTotal

            GroupBottom1.Text = TextMultiLang(m_Lang, "Số tiền chênh lệch là", 357) & ": " & Format(_Balance, FormatTotal) & m_SysCur
        ElseIf _Al < _EndTotal Then
            _Balance = _EndTotal - _Al

            GroupBottom1.Text = TextMultiLang(m_Lang, "Số tiền chênh lệch là", 357) & ": -" & Format(_Balance, FormatTotal) & m_SysCur
        Else
            GroupBottom1.Text = ""
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns False at the first row whose formatted PayMoney exceeds its formatted TotalPay.
    ''' Before returning it shows a message and moves selection and focus to that row's PayMoney
    ''' cell. It returns True only when no row exceeds.
    ''' </summary>
    Private Function checkImport() As Boolean
        ' Đan Mạch kiểm tra Số tiền pay của 1 chứng từ phải <= Số tiền pay còn phải trả
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grid.Rows

            Dim _Total As Double = Format(IsNull(row.Cells("TotalPay").Value, 0), FormatTotalRow)
            Dim _PayMoney As Double = Format(IsNull(row.Cells("PayMoney").Value, 0), FormatTotalRow)
            If _Total < _PayMoney Then
                ' Language 1 uses the inline Vietnamese text. Other languages use text 1116
                ' followed by the document ID in parentheses.
                If m_Lang = 1 Then
                    ShowMsg("Tiền thanh toán cho chứng từ : " & row.Cells("s_Import_ID").Value & " lớn hơn tiền phải trả !", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 1116) & "(" & row.Cells("s_Import_ID").Value & ")", m_MsgCaption)
                End If
                If Not grid.Selected Is Nothing Then
                    grid.Selected.Rows.Clear()
                End If
                row.Activated = True
                row.Selected = True
                row.Cells("PayMoney").Activated = True
                Return False
            End If
        Next
        Return True
    End Function

End Class
