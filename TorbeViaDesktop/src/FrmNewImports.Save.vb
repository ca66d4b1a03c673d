' Saves the import receipt being edited in this form and drives the cash vouchers and stock
' refresh that follow from it. SAVE commits pending grid edits, recomputes totals, validates,
' builds the receipt with SetInfo, and logs an edit with a reason before writing through the
' form's b. After a successful write it marks any downloaded source, sends the receipt to head
' office, and creates one outcome voucher chosen by the payment radio buttons. CompareChange
' describes how a proposed receipt differs from the stored one.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

#Region "Save/Uncheck"
    ''' <summary>
    ''' Returns True only when the receipt itself is written. Validation failure, an empty edit
    ''' reason or a failed write leave the implicit False result. Failures in the voucher or head
    ''' office steps show a message but do not change the result.
    ''' </summary>
    Private Function SAVE() As Boolean
        ' Both grids commit in-progress cell edits first, so SubTotal, CheckOK and SetInfo all
        ' read the values the user last typed.
        grid.UpdateData()
        GridService.UpdateData()
        SubTotal()
        If (CheckOK() = False) Then Return False
        ' SetInfo is called only after CheckOK passes, so mi is built from validated form data and
        ' is the object that is logged, written, and used for every voucher below.
        Dim mi As MLs_Imports = SetInfo()
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'LOG

        If txtSID.Text <> "" Then
            Dim frm As New frmLydoHuy
            Dim str As String = frm.showform
            ' An empty reason ends the save before any log or database write happens.
            If str = "" Then Return False

            strEvent = "Hiệu chỉnh nhập hàng số '" & mi.s_Import_ID & "'(" & str & ")"
            Dim sB As String = ""
            ' The detailed history copies the stored receipt before UPDATEDB overwrites it, and is
            ' written only when UpdateEvent reports success.
            If UpdateEvent(m_UIDLogin, strEvent, TypeEvents.Import, sB, "NH") = True Then bEvent.WriteHisImport(txtSID.Text, sB) 'log chi tiết
        End If
        ' This b is the form-level object. Inside the payment branches a local b of type BOutcome
        ' shadows it, so the receipt write must stay here, outside those blocks.
        If b.UPDATEDB(mi) = True Then
            ' The add-new event is logged only after the write succeeds. This differs from the
            ' edit event above, which is logged before the write.
            If txtSID.Text = "" Then UpdateEvent(m_UIDLogin, "Thêm mới phiếu nhập hàng '" + mi.s_Import_ID + "'", TypeEvents.Import, "", "")
            'end LOG
            ''''''''update Download List''''''''
            If s_NumberDownload <> "" Then
                clsUploadHQ.UpdateDownLoadImport(s_NumberDownload, True)
                ' Clearing the download number stops a later save of the same form from marking
                ' the downloaded entry again.
                s_NumberDownload = ""
            End If
            ' ----------------------------------------
            If Not SendHQ(mi.s_ID) Then ShowMsg(m_SendHQFail, m_MsgCaption)
            ' These IDs are kept after the save for other form code to use.
            sNumberIDOld = mi.s_Import_ID
            sIDOld = mi.s_ID
            'Thanh toán
            If RCash.Checked = True Then
                ''Capnhat so quy
                Dim b As New BOutcome
                ' Full cash payment: one voucher for the whole receipt total, with one payment
                ' line in the system currency at exchange rate 1 and one link row tying that total
                ' to the receipt.
                Dim x As New MLS_Outcome
                Dim arrNumberO As New List(Of MPR_NumberOutcome)
                Dim nOutcome As New MPR_NumberOutcome
                Dim arrOutcomePayment As New List(Of MPR_OutcomePaymentType)
                Dim itPayment As New MPR_OutcomePaymentType
                ' The voucher number joins the first two parts returned for the outcome number
                ' type at the receipt date, so getNumberID must return at least two elements.
                Dim arrNumber() As String = clsp.getNumberID(BPublic.TypeNumber.TypeChi, mi.dt_ImportDate)
                x.s_NumberID = arrNumber(0) + "-" + arrNumber(1)
                x.s_Import_ID = mi.s_ID
                x.dt_DayMonth = mi.dt_ImportDate
                x.b_isCash = True
                x.s_PaymentReason = m_PaymentOutcome
                x.i_PaymentDebt = 0
                x.s_Object_ID = mi.s_Object_ID
                x.m_Total = mi.m_ImportTotal
                ' The amount in words is copied from the receipt, which matches because the
                ' voucher total equals the receipt total.
                x.s_Word = mi.s_Word
                x.s_Note = "Chi tiền mặt từ phiếu nhập hàng số " + mi.s_Import_ID
                x.s_Creator = m_UIDLogin
                x.s_Editor = m_UIDLogin
                x.b_isCashFromỊmport = True
                x.s_EmployeeID = cboEmployee.Value
                'con tinh tien
                itPayment.m_Total = mi.m_ImportTotal
                itPayment.m_Exchange = 1
                itPayment.i_Currency = m_KeySysCur
                arrOutcomePayment.Add(itPayment)
                x.arrOutcomePaymentType = arrOutcomePayment
                ' An empty s_OutcomeID on the link row leaves the voucher side to be filled by
                ' UPDATEDB, while s_NumberID points at the receipt's internal ID, not its display
                ' number.
                nOutcome.s_OutcomeID = ""
                nOutcome.s_NumberID = mi.s_ID
                nOutcome.m_Total = x.m_Total
                'end
                arrNumberO.Add(nOutcome)
                x.arrNumberOutcome = arrNumberO
                If b.UPDATEDB(x) = True Then
                    If Not SendHQ_Outcome(x.s_ID) Then ShowMsg(m_SendHQFail, m_MsgCaption)
                    'update event
                    If m_Lang = 1 Then
                        UpdateEvent(m_UIDLogin, "Chi tiền mặt từ phiếu nhập hàng số " + mi.s_Import_ID, TypeEvents.Import, "", "")
                    Else
                        UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, MsgText.txtPaymentSpend) & "(" & mi.s_Import_ID & ")", TypeEvents.Import, "", "")
                    End If
                Else
                    ShowMsgMultiLang("Không thực hiện chi tiền mặt được!", MsgText.txtError1)
                End If

            Else
                ' Prepayment mode uses the amount typed in txtMoney and branches three ways on
                ' RPayCash, RToDeposit and RFromDeposit. If none of them is checked, no voucher is
                ' created.
                If RPreCash.Checked = True Then
                    'Cap nhat so quy
                    Dim b As New BOutcome
                    Dim x As New MLS_Outcome
                    Dim arrNumberO As New List(Of MPR_NumberOutcome)
                    Dim nOutcome As New MPR_NumberOutcome
                    Dim arrOutcomePayment As New List(Of MPR_OutcomePaymentType)
                    Dim itPayment As New MPR_OutcomePaymentType
                    Dim arrNumber() As String = clsp.getNumberID(BPublic.TypeNumber.TypeChi, mi.dt_ImportDate)
                    x.s_NumberID = arrNumber(0) + "-" + arrNumber(1)
                    x.s_Import_ID = mi.s_ID
                    x.dt_DayMonth = mi.dt_ImportDate
                    x.b_isCash = True
                    x.s_PaymentReason = m_PaymentOutcome
                    x.s_Object_ID = mi.s_Object_ID
                    x.s_Creator = m_UIDLogin
                    x.s_Editor = m_UIDLogin
                    x.b_isCashFromỊmport = True
                    x.s_EmployeeID = cboEmployee.Value
                    'end
                    If RPayCash.Checked = True Then
                        x.i_PaymentDebt = 0
                        x.m_Total = Text2Number(txtMoney.Text)
                        If m_Lang = 1 Then
                            x.s_Note = "Thanh toán trước phiếu nhập hàng số " + mi.s_Import_ID
                        Else
                            x.s_Note = clsLang.getLangEvent(m_Lang, MsgText.txtPaymentSpend) & "(" + mi.s_Import_ID + ")"
                        End If
                        '********************************************************************************************
                        ' dat coc them
                        '********************************************************************************************
                        Dim DatCoc As Decimal = 0
                        ' Overpayment example: receipt total 1,000,000 and typed amount 1,200,000
                        ' give DatCoc 200,000. Yes stores it as m_PrepayNext, No stores it as
                        ' m_Diff. Exactly one of the two receives the excess.
                        If x.m_Total > mi.m_ImportTotal Then
                            DatCoc = x.m_Total - mi.m_ImportTotal

                            If ShowMsgYesNo("Số tiền thanh toán lớn hơn giá trị đơn hàng: " & Format(DatCoc, m_strFormatCur) & vbNewLine & "Chọn Yes để đưa vào đặt cọc" & vbNewLine & "Chọn No nếu chi có chênh lệch", "Thông báo") = Windows.Forms.DialogResult.Yes Then
                                x.m_PrepayNext = DatCoc
                            Else
                                x.m_Diff = DatCoc
                            End If
                        End If
                        '********************************************************************************************
                        x.s_Word = clsu.convertMoney(x.m_Total, m_SysCurChar)
                        itPayment.m_Total = x.m_Total
                        itPayment.m_Exchange = 1
                        itPayment.i_Currency = m_KeySysCur
                        arrOutcomePayment.Add(itPayment)
                        x.arrOutcomePaymentType = arrOutcomePayment
                        nOutcome.s_OutcomeID = ""
                        nOutcome.s_NumberID = mi.s_ID
                        ' Only the part that belongs to this receipt is linked. With the numbers
                        ' above, 1,200,000 − 200,000 − 0 = 1,000,000, which equals the receipt
                        ' total, so the receipt is never credited with more than its value.
                        nOutcome.m_Total = x.m_Total - x.m_PrepayNext - x.m_Diff
                        arrNumberO.Add(nOutcome)
                        x.arrNumberOutcome = arrNumberO
                        If b.UPDATEDB(x) = True Then
                            If Not SendHQ_Outcome(x.s_ID) Then ShowMsg(m_SendHQFail, m_MsgCaption)
                            'update event
                            If m_Lang = 1 Then
                                UpdateEvent(m_UIDLogin, "Thanh toán trước phiếu nhập hàng số " + mi.s_Import_ID, TypeEvents.Import, "", "")
                            Else
                                UpdateEvent(m_UIDLogin, clsLang.getLang(m_Lang, MsgText.txtPayment) & "(" & mi.s_Import_ID & ")", TypeEvents.Import, "", "")
                            End If
                        Else
                            ShowMsgMultiLang("Không thực hiện chi tiền mặt được!", MsgText.txtError1)
                        End If
                    ElseIf RToDeposit.Checked = True Then
                        'Dat Coc
                        x.s_PaymentReason = m_PaymentOutcome
                        x.i_PaymentDebt = 2
                        x.s_Import_IDchar = mi.s_Import_ID
                        x.m_Total = Text2Number(txtMoney.Text)
                        x.s_Word = clsu.convertMoney(x.m_Total, m_SysCurChar)
                        If m_Lang = 1 Then
                            x.s_Note = "Chi vào tiền đặt cọc tại phiếu nhập hàng số " + mi.s_Import_ID
                        Else
                            x.s_Note = clsLang.getLang(m_Lang, MsgText.txtDeposit) & "(" & mi.s_Import_ID & ")"
                        End If
                        itPayment.m_Total = x.m_Total
                        itPayment.m_Exchange = 1
                        itPayment.i_Currency = m_KeySysCur
                        arrOutcomePayment.Add(itPayment)
                        x.arrOutcomePaymentType = arrOutcomePayment
                        ' The failure test is inverted compared with the other branches, but it
                        ' has the same effect: an error message on failure, otherwise the head
                        ' office send and the event log.
                        If b.UPDATEDB(x) = False Then
                            ShowMsgMultiLang("Không thực hiện chi đặt cọc được !", MsgText.txtError2)
                        Else
                            If Not SendHQ_Outcome(x.s_ID) Then ShowMsg(m_SendHQFail, m_MsgCaption)
                            'update event
                            If m_Lang = 1 Then
                                UpdateEvent(m_UIDLogin, "Chi vào tiền đặt cọc tại phiếu nhập hàng số " + mi.s_Import_ID, TypeEvents.Import, "", "")
                            Else
                                UpdateEvent(m_UIDLogin, clsLang.getLang(m_Lang, MsgText.txtDeposit) & "(" & mi.s_Import_ID & ")", TypeEvents.Import, "", "")
                            End If
                        End If
                    ElseIf RFromDeposit.Checked = True Then
                        'Chi tien tu phieu dat coc
                        x.i_PaymentDebt = 1
                        x.m_Total = Text2Number(txtMoney.Text)
                        If m_Lang = 1 Then
                            x.s_Note = "Chi trả từ tiền cọc trước tại phiếu nhập hàng(" + mi.s_Import_ID + ")"
                        Else
                            x.s_Note = clsLang.getLangEvent(m_Lang, MsgText.txtPaymentSpend) & "(" + mi.s_Import_ID + ")"
                        End If
                        x.s_Word = clsu.convertMoney(x.m_Total, m_SysCurChar)
                        itPayment.m_Total = x.m_Total
                        itPayment.m_Exchange = 1
                        itPayment.i_Currency = m_KeySysCur
                        arrOutcomePayment.Add(itPayment)
                        x.arrOutcomePaymentType = arrOutcomePayment
                        nOutcome.s_OutcomeID = ""
                        nOutcome.s_NumberID = mi.s_ID
                        nOutcome.m_Total = x.m_Total
                        arrNumberO.Add(nOutcome)
                        x.arrNumberOutcome = arrNumberO
                        If b.UPDATEDB(x) = False Then
                            ShowMsgMultiLang("Thực hiện chi từ tiền đặt cọc có lỗi!", MsgText.txtError2)
                        Else
                            If Not SendHQ_Outcome(x.s_ID) Then ShowMsg(m_SendHQFail, m_MsgCaption)
                            If m_Lang = 1 Then
                                UpdateEvent(m_UIDLogin, "Chi trả từ tiền cọc trước tại phiếu nhập hàng(" + mi.s_Import_ID + ")", TypeEvents.Import, "", "")
                            Else
                                UpdateEvent(m_UIDLogin, clsLang.getLang(m_Lang, MsgText.txtDeposit) & "(" & mi.s_Import_ID & ")", TypeEvents.Import, "", "")
                            End If
                        End If
                    End If
                End If
            End If
            ' sSelect receives the saved receipt's internal ID whether or not a voucher step
            ' succeeded.
            sSelect = mi.s_ID
            ' Stock figures in GridProduct are refreshed per product and store only for a new
            ' receipt. Service lines go through the same call and the same grid as product lines.
            If txtSID.Text = "" Then
                For Each itProduct As MPR_ImportDetail In mi.ArrProduct
                    CapNhatHangTon(GridProduct, itProduct.s_Product_ID, itProduct.s_Store_ID)
                Next
                For Each itService As MPR_ImportDetail In mi.arrService
                    CapNhatHangTon(GridProduct, itService.s_Product_ID, itService.s_Store_ID)
                Next

            End If

            SAVE = True
        Else
            ' A failed receipt write skips every follow-up step, including the download update,
            ' the head office send and the vouchers.
            ShowMsg(m_SaveDataError, m_MsgCaption)
        End If
    End Function
#End Region

    ''' <summary>
    ''' For an existing receipt (non-empty s_ID) in language 1, loads the stored version with
    ''' b.getInfo and appends one clause for each field that differs from m2. Old names come from
    ''' the combo DataSource tables and new names come from the combos' displayed text. Other
    ''' languages get a single generic event line, and a new receipt gets an add-new line.
    ''' </summary>
    Private Function CompareChange(ByVal m2 As MLs_Imports) As String
        CompareChange = ""
        If m2.s_ID <> "" Then 'cap nhat
            If (m_Lang = 1) Then
                Dim m1 As MLs_Imports = b.getInfo(m2.s_ID)
                'doi tuong
                Dim dt As DataTable = CType(cboObject.DataSource, DataTable)
                ' Apostrophes are doubled so an ID containing a quote still forms a valid
                ' DataTable.Select filter. The opening sentence is added only if the stored
                ' supplier is still in the combo's table.
                Dim dr() As DataRow = dt.Select("s_ID='" + m1.s_Object_ID.Replace("'", "''") + "'")
                If dr.Length > 0 Then
                    CompareChange &= "Hiệu chỉnh chứng từ số " & m1.s_Import_ID & " của nhà cung cấp " & dr(0).Item("s_Name").ToString() & "."
                End If

                If m1.s_Import_ID <> m2.s_Import_ID Then CompareChange &= "Thay đổi tên chứng từ " & m1.s_Import_ID & "=>" & m2.s_Import_ID & "." & vbCrLf

                ' A clause is written only when the old payment term is found in the combo table,
                ' so a term that has since been removed changes nothing in the text.
                If m1.PaymentTermID_s <> m2.PaymentTermID_s Then
                    Dim dt2 As DataTable = CType(cboPaymentTerm.DataSource, DataTable)
                    Dim drpay() As DataRow = dt2.Select("s_ID='" + m1.PaymentTermID_s.Replace("'", "''") + "'")
                    If drpay.Length > 0 Then
                        CompareChange += "Và thay đổi kỳ hạn " & drpay(0).Item("s_Name") & "=>" & cboPaymentTerm.Text.ToString() & "." & vbCrLf
                    End If
                End If

                If m1.dt_ImportDate <> m2.dt_ImportDate Then CompareChange &= "Và thay đổi ngày lập " & Format(m1.dt_ImportDate, "dd-MM-yyyy") & "=>" & Format(m2.dt_ImportDate, "dd-MM-yyyy") & "." & vbCrLf
                ' The old supplier's name is looked up by m1's ID, while the new one is taken from
                ' cboObject.Text, which is expected to already show m2's supplier.
                If m1.s_Object_ID <> m2.s_Object_ID Then
                    Dim dtnew As DataTable = CType(cboObject.DataSource, DataTable)
                    Dim drnew() As DataRow = dtnew.Select("s_ID='" + m1.s_Object_ID.Replace("'", "''") + "'")
                    If drnew.Length > 0 Then
                        CompareChange &= "Và thay đổi nhà cung cấp " & drnew(0).Item("s_Name").ToString() & "=>" & cboObject.Text.ToString() & "." & vbCrLf
                    End If
                End If

                If m1.s_EmployeeID <> m2.s_EmployeeID Then
                    Dim dt5 As DataTable = CType(cboEmployee.DataSource, DataTable)
                    Dim dr5() As DataRow = dt5.Select("s_ID='" + m1.s_EmployeeID.Replace("'", "''") + "'")
                    If dr5.Length > 0 Then
                        CompareChange &= "Và thay đổi nhân viên phụ trách " & dr5(0).Item("s_Name").ToString() & ")=>" & cboEmployee.Text.ToString() & "." & vbCrLf
                    End If
                End If

                If m1.f_VAT <> m2.f_VAT Then CompareChange &= "Và thay đổi phần trăm(%) thuế (" & Format(m1.f_VAT, m_strFormatNum) & ")=>" & Format(m2.f_VAT, m_strFormatNum) & ")." & vbCrLf
                If m1.m_Discount <> m2.m_Discount Then CompareChange &= "Và thay đổi tiền chiết khấu (" & Format(m1.m_Discount, m_strFormatCur) & ")=>" & Format(m2.m_Discount, m_strFormatCur) & ")." & vbCrLf
                If m1.m_ImportTotal <> m2.m_ImportTotal Then CompareChange &= "Và thay đổi tổng tiền (" & Format(m1.m_ImportTotal, m_strFormatCur) & ")=>" & Format(m2.m_ImportTotal, m_strFormatCur) & ")." & vbCrLf
                If m1.s_Invoice <> m2.s_Invoice Then CompareChange &= "Và thay đổi số HĐ (" & m1.s_Invoice & ")=>" & m2.s_Invoice & ")." & vbCrLf
                If m1.s_SymbolInvoice <> m2.s_SymbolInvoice Then CompareChange &= "Và thay đổi Ký hiệu HĐ (" & m1.s_SymbolInvoice & ")=>" & m2.s_SymbolInvoice & ")." & vbCrLf
                If m1.s_Note <> m2.s_Note Then CompareChange &= "Và thay đổi ghi chú (" & m1.s_Note & ") => (" & m2.s_Note & ")." & vbCrLf
                If m1.s_Purchase_ID <> m2.s_Purchase_ID Then CompareChange &= "Và thay đổi đơn đặt hàng (" & m1.s_Purchase_ID & ") => (" & m2.s_Purchase_ID & ")." & vbCrLf

                ' Only the number of product lines is compared. Changes in quantity or price with
                ' the same line count, and any service lines, produce no clause.
                If m1.ArrProduct.Count <> m2.ArrProduct.Count Then
                    If m1.ArrProduct.Count > m2.ArrProduct.Count Then
                        CompareChange &= "Và thay đổi GIẢM lượng hàng đặt." & vbCrLf
                    Else
                        CompareChange &= "Và thay đổi TĂNG lượng hàng đặt." & vbCrLf
                    End If
                End If
            Else
                ' Non-Vietnamese edits skip the field comparison and the getInfo load entirely.
                CompareChange = clsLang.getLangEvent(m_Lang, MsgText.txtEpdate) & "(" & m2.s_Import_ID & ")"
            End If
        Else 'them moi
            If (m_Lang = 1) Then
                ' New receipts name the supplier from the combo text rather than from a table
                ' lookup.
                CompareChange = "Thêm mới phiếu nhập hàng số (" & m2.s_Import_ID & ") cho nhà cung cấp (" & cboObject.Text.ToString() & ")"
            Else
                CompareChange = clsLang.getLangEvent(m_Lang, MsgText.txtAddNew) & "(" & m2.s_Import_ID & ")"
            End If
        End If
    End Function

End Class
