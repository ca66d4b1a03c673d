' Builds an import-return record from the form and saves it, then records the payments made
' against it. SetInfo reads the header controls, the payment options and each grid row into an
' MLS_ImportReturns with one MPR_ImportDetailReturn per row. SAVE runs in this order: commit the
' grid edits, recalculate the totals, validate, log an event, write through b.UPDATEDB, then run
' the follow-up steps. On success it stores the saved ID and number in sSelect, sIDOld and
' sNumberIDOld. For debt records, ChiTraTien then writes cash and transfer outcome records, and
' SendHQ uploads the saved record when m_isSendHQ is set.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinTabbedMdi
Imports System.Runtime.InteropServices
Imports System.Math

Imports NewDB
Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Besides building the model, this writes 0 back into txtPercent, txtMPercent and txtTotalTax
    ''' when they are blank, so the form itself changes.
    ''' </summary>
    Private Function SetInfo() As MLS_ImportReturns
        Dim m As New MLS_ImportReturns
        m.tiencoc = _tiencoc
        m.IsDuyet = _IsDuyet
        m.s_ID = txtSID.Text
        If cboOrder.Value Is Nothing Then
            m.s_Order_ID = ""
        Else
            m.s_Order_ID = cboOrder.Text
        End If
        ' The document number joins the two text boxes with a dash, so "12" and "A" give "12-A".
        m.s_Import_ID = txtNumID.Text & "-" & txtDateID.Text
        m.s_Store_ID = CStr(cboStore.Value)
        m.dt_ImportDate = dtImportDate.Value
        m.s_EmployeeID = CStr(cboEmployee.Value)
        m.s_Object_ID = CStr(cboObject.Value)
        If cboContact.DataSource Is Nothing Then
            m.s_Contact_ID = ""
        Else
            ' A blank value or "-1" both mean that no contact is chosen, and each stores an empty
            ' contact ID.
            If cboContact.Value Is Nothing Or cboContact.Value = "" Or cboContact.Value = "-1" Then
                m.s_Contact_ID = ""
            Else
                m.s_Contact_ID = cboContact.Value
            End If
        End If
        ' s_Order_ID always takes the combo text, but OrderID takes the combo value only when
        ' chSelectOrder is checked.
        If chSelectOrder.Checked Then
            m.OrderID = CStr(cboOrder.Value)
        End If
        ' Blank boxes are set to 0 first, so the CDbl conversions below get a number.
        If txtPercent.Text = "" Then txtPercent.Text = 0
        If txtMPercent.Text = "" Then txtMPercent.Text = 0
        If txtTotalTax.Text = "" Then txtTotalTax.Text = 0

        ' A "-" or blank tax choice is stored as -1; any other choice keeps the combo text.
        m.f_VAT = IIf(cboTax.Text = "-" Or cboTax.Text.Trim = "", -1, cboTax.Text)
        m.m_VAT = CDbl(txtTotalTax.Text)
        m.f_Discount = CDbl(txtPercent.Text)
        m.m_Discount = CDbl(txtMPercent.Text)
        m.m_TotalDiscount = CDbl(txtTotalDiscount.Text)
        m.m_ImportTotal = CDec(txtEndTotal.Text)
        m.s_Note = txtNote.Text
        m.s_Word = clsu.convertMoney(m.m_ImportTotal, m_SysCurChar)
        m.s_SymbolInvoice = txtSymbolInvoice.Text
        m.s_Invoice = txtInvoice.Text
        m.s_InfoProduct = ""
        m.m_Exchange = 0
        m.s_UserCreate = m_UIDLogin
        m.s_UserEdit = m_UIDLogin
        m.b_IsDebt = chkIsDebt.Checked

        ' Payment fields are filled only when their option is checked and the amount is numeric
        ' and above zero; otherwise they keep the model's defaults.
        If chTienmat.Checked Then
            If IsNumeric(txtTienmat.Text) AndAlso CDbl(txtTienmat.Text) > 0 Then
                m.Cash = txtTienmat.Text
            End If
            If IsNumeric(txtThanhtoan.Text) AndAlso CDbl(txtThanhtoan.Text) > 0 Then
                m.CashPay = CDbl(txtThanhtoan.Text)
            End If
            If cboCurrTM.SelectedValue IsNot Nothing Then
                m.CurrPayment = CStr(cboCurrTM.SelectedValue)
            End If
            If cboCurrCK.SelectedValue IsNot Nothing Then
                m.CurrTransfer = CStr(cboCurrCK.SelectedValue)
            End If
        End If
        If chChuyenkhoan.Checked Then
            If IsNumeric(txtchuyenkhoan.Text) AndAlso CDbl(txtchuyenkhoan.Text) > 0 Then
                m.Transfer = CDbl(txtchuyenkhoan.Text)
            End If
            If cbotaikhoan.SelectedValue IsNot Nothing Then
                m.Bank_ID = CStr(cbotaikhoan.SelectedValue)
            End If
            ' Card details are read only when both the transfer option and the card option are
            ' checked.
            If chCathe.Checked Then
                m.CardNumber = txtMathe.Text
                If cboloaithe.SelectedValue IsNot Nothing Then
                    m.CardType = CStr(cboloaithe.SelectedValue)
                End If
                If IsNumeric(txtPhicathe.Text) AndAlso CDbl(txtPhicathe.Text) > 0 Then
                    m.ScandCard = txtPhicathe.Text
                End If
            End If
        End If

        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grid.Rows
            Dim d As New MPR_ImportDetailReturn
            d.s_Import_ID = m.s_ID
            d.s_Product_ID = CStr(r.Cells("s_Product_ID").Value)
            ' The product's unit list is filtered by product and unit name, with single quotes
            ' doubled for DataTable.Select. A match stores that unit's s_ID and its conversion
            ' factor, using 1 when the factor is null. With no match, the grid's unit text is kept
            ' and the factor is 1.
            Dim ds As DataTable = bPro.getListUnitImport("", "", r.Cells("s_Product_ID").Value)
            Dim drs() As DataRow = ds.Select("s_Product_ID='" & r.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "' and s_Unit='" & r.Cells("s_Unit").Value.ToString.Replace("'", "''") & "'")
            If drs.Length > 0 Then
                d.s_Unit = drs(0).Item("s_ID")
                d.f_Convert = IsNull(drs(0).Item("f_ConvertedQuantity"), 1)
            Else
                d.s_Unit = IsNull(r.Cells("s_Unit").Value, "")
                d.f_Convert = 1
            End If
            d.f_QD1 = IsNull(r.Cells("f_QD1").Value, 0)
            d.f_QD2 = IsNull(r.Cells("f_QD2").Value, 0)
            d.f_QD3 = IsNull(r.Cells("f_QD3").Value, 0)
            d.f_QD4 = IsNull(r.Cells("f_QD4").Value, 0)
            d.f_QD5 = IsNull(r.Cells("f_QD5").Value, 0)
            d.f_Quantity = IsNull(r.Cells("f_Quantity").Value, 0)
            d.m_PriceImport = IsNull(r.Cells("m_PriceImport").Value, 0)
            d.f_Discount = IsNull(r.Cells("f_Discount").Value, 0)
            d.f_Discount2 = IsNull(r.Cells("f_Discount2").Value, 0)
            d.m_Discount = IsNull(r.Cells("m_Discount").Value, 0)
            d.s_Store_ID = IsNull(r.Cells("s_Store_ID").Value, "")
            d.OrderID = IsNull(r.Cells("OrderID").Value, "")
            d.s_Note = IsNull(r.Cells("s_Note").Value, "")
            d.dt_OverDate = dtImportDate.Value
            ' The cost price comes from bPro.Laygiavon, using the product, the import date and the
            ' current record ID.
            d.m_PriceOrder = bPro.Laygiavon(d.s_Product_ID, dtImportDate.Value, txtSID.Text)
            d.m_PriceUSD = 0
            d.f_QuantityOrder = 0
            ' QuidoiDVT is given the quantity, the factor found above and the unit text as shown
            ' in the grid.
            d.QuidoiDVT = QuidoiDVT(d.s_Product_ID, d.f_Quantity, d.f_Convert, r.Cells("s_Unit").Value.ToString(), Nothing)
            m.arrDetail.Add(d)

        Next
        m.MaThe = txtCardNo.Text
        If m.MaThe <> "" Then
            ' Points are awarded only when a card number is entered and the rate is non-zero, so
            ' the division cannot be by zero. A total of 150000 at a rate of 1000 gives "150.00".
            If mbc.Quidoidiem <> 0 Then
                m.Diem = Format(m.m_ImportTotal / mbc.Quidoidiem, "0.00")
            End If
        End If
        Return m
    End Function

    ''' <summary>
    ''' Returns True without uploading when m_isSendHQ is off. Otherwise the uploader is created on
    ''' first use, kept in clsUploadHQ and reused, and it uploads the single record with this ID.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TorbeVia.TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            Return clsUploadHQ.UploadImportReturn(TorbeVia.TransHQ.ClsUpload.CaseSend.OneNumber, ID)
        End If
        Return True
    End Function


    ''' <summary>
    ''' The result stays False if validation fails, if an edit's reason is left empty, or if the
    ''' database write fails. UpdateData must come first so that SubTotal and SetInfo see cell edits
    ''' still in progress.
    ''' </summary>
    Private Function SAVE() As Boolean
        grid.UpdateData()
        SubTotal()
        If Not CheckOK() Then Exit Function
        Dim data = SetInfo()
        Dim s As String = ""
        ' An empty s_ID means a new record. When m_Lang is 1 the inline event text is used; other
        ' languages use the clsLang event entries 86 or 92.
        If data.s_ID = "" Then
            s = "Thêm mới phiếu nhập trả số '" & data.s_Import_ID & "'"
            If m_Lang <> 1 Then
                s = clsLang.getLangEvent(m_Lang, 86) & "(" & data.s_Import_ID & ")"
            End If
            UpdateEvent(m_UIDLogin, s, TypeEvents.Order, "", "")
        Else
            s = "Hiệu chỉnh phiếu nhập trả số '" & data.s_Import_ID & "'"
            If m_Lang <> 1 Then
                s = clsLang.getLangEvent(m_Lang, 92) & "(" & data.s_Import_ID & ")"
            End If
            ' Editing an existing record needs a reason from frmLydoHuy. An empty reason stops
            ' here, before anything is written. The history row is written only when UpdateEvent
            ' returns True, using the sIDEvent value it was passed.
            Dim f As New frmLydoHuy
            Dim lydo As String = f.showform
            If lydo = "" Then Exit Function
            Dim sIDEvent As String = ""
            If UpdateEvent(m_UIDLogin, s & "(" & lydo & ")", TypeEvents.Order, sIDEvent, "NHT") Then
                bEvent.WriteHisImportReturn(data.s_ID, sIDEvent)
            End If
        End If
        If b.UPDATEDB(data) Then
            sSelect = data.s_ID
            sNumberIDOld = data.s_Import_ID
            sIDOld = data.s_ID
            ' Payment outcome records are written only for records marked as debt.
            If data.b_IsDebt Then ChiTraTien(data)
            ' A failed upload only shows a message; the save still returns True.
            If Not SendHQ(data.s_ID) Then
                ShowMsg(m_SendHQFail, m_MsgCaption)
            End If
            ' Stock is refreshed for each detail's product and store only when the form's ID box
            ' is blank, that is, for a new record.
            If (txtSID.Text = "") Then
                For Each Mct As MPR_ImportDetailReturn In data.arrDetail
                    CapNhatHangTon(GridProduct, Mct.s_Product_ID, Mct.s_Store_ID)
                Next
            End If
            SAVE = True
        Else
            ShowMsgInfoMultiLang("Quá trình lưu dữ liệu có lỗi. Kiểm tra và thực hiện lại !", 310)
        End If
    End Function

    ''' <summary>
    ''' Writes up to two outcome records, one for cash and one for transfer. Each gets its own
    ''' number from clsp.getNumberID and is linked to the return by s_ID through arrNumberOutcome.
    ''' daChi records whether the cash record was written, so the debt difference goes on only one
    ''' record. For example, a txtCongno of -200 puts an m_Diff of 200 on the cash record, and the
    ''' transfer record gets it only if no cash record was written.
    ''' </summary>
    Private Sub ChiTraTien(ByVal m As MLS_ImportReturns)
        Dim daChi As Boolean = False
        ' The cash box is read only when the cash option is checked.
        If chTienmat.Checked AndAlso CDbl(txtTienmat.Text) > 0 Then 'chi tra tien mat
            Dim cash As Double = CDbl(txtTienmat.Text)
            ' cashPay falls back to 0 when txtThanhtoan is not numeric.
            Dim cashPay As Double = If(IsNumeric(txtThanhtoan.Text), CDbl(txtThanhtoan.Text), 0)
            Dim bllOutcome As New BLL.BOutcome
            Dim o As New MLS_Outcome
            Dim arrNumberOut As New List(Of MPR_NumberOutcome)
            Dim numOut As New MPR_NumberOutcome

            Dim arrPaymentOut As New List(Of MPR_OutcomePaymentType)
            Dim paymentOut As New MPR_OutcomePaymentType

            Dim s() As String = clsp.getNumberID(BLL.BPublic.TypeNumber.Outcome, m.dt_ImportDate)
            o.s_NumberID = s(0) & "-" & s(1)
            o.s_Import_ID = m.s_ID
            o.dt_DayMonth = m.dt_ImportDate
            o.b_isCash = True
            o.s_PaymentReason = m_PaymentOutcome
            o.i_PaymentDebt = 0
            o.s_Object_ID = m.s_Object_ID
            o.m_Total = cash
            o.s_Word = clsu.convertMoney(cash, m_SysCurChar)
            o.s_Note = "Chi tiền mặt từ phiếu nhập hàng trả số " & m.s_Import_ID
            o.s_Creator = m_UIDLogin
            o.s_Editor = m_UIDLogin
            o.b_isCashFromỊmport = True
            If CDbl(txtCongno.Text) < 0 Then
                o.m_Diff = -CDbl(txtCongno.Text)
            End If
            ' In the system currency, the payment line equals the cash amount. In any other
            ' currency, it uses the txtThanhtoan amount with that currency's exchange rate.
            If cboCurrTM.SelectedValue = m_KeySysCur Then
                paymentOut.m_Total = cash
                paymentOut.m_Exchange = getExchangeCurr(m_KeySysCur)
                paymentOut.i_Currency = m_KeySysCur
            Else
                paymentOut.m_Total = cashPay
                paymentOut.m_Exchange = getExchangeCurr(CStr(cboCurrTM.SelectedValue))
                paymentOut.i_Currency = cboCurrTM.SelectedValue
            End If
            arrPaymentOut.Add(paymentOut)
            o.arrOutcomePaymentType = arrPaymentOut
            ' The outcome ID is left blank here, while the line is tied to the return through its
            ' s_ID.
            numOut.s_OutcomeID = ""
            numOut.s_NumberID = m.s_ID
            numOut.m_Total = o.m_Total
            arrNumberOut.Add(numOut)
            o.arrNumberOutcome = arrNumberOut
            ' A failed write shows a message and moves on to the transfer step, without setting
            ' daChi.
            If Not bllOutcome.UPDATEDB(o) Then
                ShowMsgMultiLang("Không thực hiện chi tiền mặt được!", 588)
            Else
                daChi = True
                UpdateEvent(m_UIDLogin, "Chi tiền mặt từ phiếu nhập hàng số " & m.s_Import_ID, TypeEvents.Contract, "", "")
            End If
        End If
        ' The transfer box is read only when the transfer option is checked.
        If chChuyenkhoan.Checked AndAlso CDbl(txtchuyenkhoan.Text) > 0 Then  'chi chuyen khoan
            Dim ckTotal As Double = CDbl(txtchuyenkhoan.Text)
            ' The outcome total is the txtchuyenkhoan amount, but the payment line uses
            ' txtTienTTCK in the currency chosen in cboCurrCK.
            Dim cashPay As Double = CDbl(txtTienTTCK.Text)
            Dim bllOutcome As New BLL.BOutcome
            Dim o As New MLS_Outcome
            Dim arrNumberOut As New List(Of MPR_NumberOutcome)
            Dim numOut As New MPR_NumberOutcome

            Dim arrPaymentOut As New List(Of MPR_OutcomePaymentType)
            Dim paymentOut As New MPR_OutcomePaymentType

            Dim s() As String
            s = clsp.getNumberID(BLL.BPublic.TypeNumber.Outcome, m.dt_ImportDate)
            o.s_NumberID = s(0) & "-" & s(1)

            o.s_Import_ID = m.s_ID
            o.dt_DayMonth = m.dt_ImportDate
            o.b_isCash = False
            o.s_PaymentReason = m_PaymentOutcome
            o.i_PaymentDebt = 0
            o.s_Object_ID = m.s_Object_ID
            o.m_Total = ckTotal
            o.s_Word = clsu.convertMoney(ckTotal, m_SysCurChar)
            o.s_Note = "Chi chuyển khoản từ phiếu nhập hàng trả số " & m.s_Import_ID
            o.s_Creator = m_UIDLogin
            o.s_Editor = m_UIDLogin
            o.b_isCashFromỊmport = True
            If Not daChi And CDbl(txtCongno.Text) < 0 Then
                o.m_Diff = -CDbl(txtCongno.Text)
            End If
            If cbotaikhoan.SelectedValue IsNot Nothing Then
                o.s_Bank_ID = CStr(cbotaikhoan.SelectedValue)
            End If
            ' The card type, number and fee are copied only when the card option is checked; the
            ' fee is taken only if it is numeric.
            If chCathe.Checked Then
                If cboloaithe.SelectedValue IsNot Nothing Then
                    o.s_CardType = CStr(cboloaithe.SelectedValue)
                End If
                o.s_CardNumber = txtMathe.Text
                If IsNumeric(txtPhicathe.Text) Then
                    o.f_PerCard = CDbl(txtPhicathe.Text)
                End If
            End If

            paymentOut.m_Total = cashPay
            paymentOut.m_Exchange = getExchangeCurr(CStr(cboCurrCK.SelectedValue))
            paymentOut.i_Currency = cboCurrCK.SelectedValue
            arrPaymentOut.Add(paymentOut)
            o.arrOutcomePaymentType = arrPaymentOut
            numOut.s_OutcomeID = ""
            numOut.s_NumberID = m.s_ID
            numOut.m_Total = o.m_Total
            arrNumberOut.Add(numOut)
            o.arrNumberOutcome = arrNumberOut

            ' As with cash, a failure here shows a message without raising an error, so SAVE still
            ' reports success.
            If Not bllOutcome.UPDATEDB(o) Then
                ShowMsgMultiLang("Không thực hiện chi chuyển khoản được!", 1265)
            Else
                daChi = True
                UpdateEvent(m_UIDLogin, "Chi chuyển khoản từ phiếu nhập hàng trả số " & m.s_Import_ID, TypeEvents.Contract, "", "")
            End If
        End If
    End Sub


End Class
