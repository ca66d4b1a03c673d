' Validates a new or edited sales slip before it is saved. CheckOK runs its checks in a fixed
' order: rights and demo limits, closed books and stock periods, store and receipt permissions,
' payment fields, header fields, links to later documents, grid rows, prepayment amounts, debt
' limit, promotions and duplicate numbers. The first check that fails shows a message, usually
' focuses the offending control, and returns False; a few checks ask Yes/No and fail only on a
' refusal. A non-empty _ID means an existing slip is being edited. Passing checks can also change
' the form: txtNumID is normalised, the cash fields are filled and a new number may be generated.
#Region " Imports "

Imports System.Data.SqlClient
Imports System.Data
Imports System.Math
Imports TorbeVia.BLL

Imports TorbeVia.BLL.BHelper
 
Imports TorbeVia.Model

#End Region

Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region "kiem tra cac ham du lieu"

    ''' <summary>
    ''' Returns True only if every check passes. Each failure leaves through Exit Function or Return
    ''' False, so later checks never run and only one message is shown.
    ''' </summary>
    Private Function CheckOK() As Boolean
        ' The add right f_SecA applies to new slips and the edit right f_SecE to existing ones,
        ' chosen by whether _ID is set.
        Dim fSec As Boolean = f_SecA
        If _ID <> "" Then
            fSec = f_SecE
        End If
        If Not fSec Then
            CheckOK = False
            Exit Function
        End If
        ' The record-count check runs only in demo mode with a limit below 50000; CheckLimitRecord
        ' returning True means the limit is reached.
        If m_fDemo = True AndAlso m_RecordLimit < 50000 Then
            If clsp.CheckLimitRecord(BLL.BPublic.TypeNumber.SaleSlip, m_RecordLimit) Then
                ShowMsg(m_strMsgDemo, m_MsgCaption)
                CheckOK = False
                Exit Function
            End If
        End If
        If CheckCloseBook() Then
            ShowMsgMultiLang("Người dùng không được cấp quyền sau khi đã khóa sổ!", 361)
            CheckOK = False
            Exit Function
        End If
        ' The new order date is checked against the stock-closing rule. When editing, the original
        ' date dtOLDDate is checked too, so a slip cannot be changed out of a closed period
        ' either.
        If KiemTraChotHangton("", dtOrderDate.Value) Then
            CheckOK = False
            Exit Function
        End If
        If _ID <> "" Then
            If KiemTraChotHangton("", dtOLDDate) Then
                CheckOK = False
                Exit Function
            End If
        End If
        ' The user needs read right (R) on the selected store.
        Dim pertmitStore = getPermitStore(m_UIDLogin, cboStore.Value)
        If Not pertmitStore.R Then
            Dim msg = "Người dùng không được phép thao tác trên kho hàng : [" & cboStore.Text & "]"
            If m_Lang <> 1 Then
                msg = clsLang.getLang(m_Lang, 969) & "[" & cboStore.Text & "]"
            End If
            ShowMsg(msg, m_MsgCaption)
            CheckOK = False
            Exit Function
        End If
        ' Any of these payment options produces a receipt, so function 32 must grant both R and A.
        If RCash.Checked OrElse RPreCash.Checked OrElse chTienmat.Checked OrElse chChuyenkhoan.Checked Then
            Dim mFunc = getPermitFunc(m_UIDLogin, 32)
            If Not mFunc.R OrElse Not mFunc.A Then
                ShowMsg("Bạn không được cấp quyền tạo phiếu thu", m_MsgCaption)
                CheckOK = False
                Exit Function
            End If
        End If
        ' Currency, account and card fields are required only in the layout at index 2. Card
        ' fields are checked only when a bank transfer is paid by card.
        If cboCurrentLayout.SelectedIndex = 2 Then
            If chTienmat.Checked Then
                If cboCurrTM.SelectedValue Is Nothing Then
                    ShowMsgMultiLang("Chưa chọn loại tiền tệ cần thanh toán tiền mặt", 1447)
                    cboCurrTM.Focus()
                    CheckOK = False
                    Exit Function
                End If
            End If
            If chChuyenkhoan.Checked Then
                If cboCurrCK.SelectedValue Is Nothing Then
                    ShowMsgMultiLang("Chưa chọn loại tiền tệ cần chuyển khoản", 1448)
                    cboCurrCK.Focus()
                    CheckOK = False
                    Exit Function
                End If
                If cbotaikhoan.SelectedValue Is Nothing Then
                    ShowMsgMultiLang("Chưa chọn tài khoản", 1449)
                    cbotaikhoan.Focus()
                    CheckOK = False
                    Exit Function
                End If
                If chCathe.Checked Then
                    If cboloaithe.SelectedValue Is Nothing Then
                        ShowMsgMultiLang("Chưa chọn loại thẻ", 1450)
                        cboloaithe.Focus()
                        CheckOK = False
                        Exit Function
                    End If
                    If txtMathe.Text.Trim() = "" Then
                        ShowMsgMultiLang("Chưa nhập mã thẻ", 1451)
                        txtMathe.Focus()
                        CheckOK = False
                        Exit Function
                    End If
                End If
            End If
        End If
        ' A set Counter_ID marks a slip created at the counter, which this form refuses to save.
        If Counter_ID <> "" Then
            ShowMsgMultiLang("Đây là phiếu xuất bán ở counter !", 1334)
            Return False
        End If

        If cboStore.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn kho hàng !", 427)
            cboStore.Focus()
            Return False
        End If
        ' "" and "-1" are treated as no store chosen, the same as Nothing.
        If cboStore.Value = "" OrElse cboStore.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn kho hàng !", 427)
            cboStore.Focus()
            Return False
        End If
        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtNumID.Focus()
            Return False
        End If
        ' IsNumeric guards the CInt below. That conversion rewrites the text in normalised form,
        ' e.g. "007" becomes "7".
        If IsNumeric(txtNumID.Text) = False Then
            ShowMsg("Số phiếu không hợp lệ!", m_MsgCaption)
            txtNumID.Focus()
            Return False
        End If
        ' An empty total skips this check; only a present negative value fails.
        If txtEndTotal.Text <> "" AndAlso CDbl(txtEndTotal.Text) < 0 Then
            ShowMsg("Tổng tiền của phiếu không hợp lệ", "Thông báo")
            Return False
        End If
        txtNumID.Text = CInt(txtNumID.Text)
        If txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtDateID.Focus()
            Return False
        End If
        If cboObject.Value Is Nothing OrElse cboObject.Value = "" OrElse cboObject.Value = "-1" OrElse cboObject.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn đối tượng khách hàng !", 307)
            cboObject.Focus()
            Return False
        End If
        ' When editing, the slip is rejected if it already has a receipt, a deposit receipt, a
        ' commission payment or a return. The message shows sPT as it stands after each call.
        If _ID <> "" Then
            Dim sPT As String
            sPT = b.LaySophieuthu(_ID)
            If sPT <> "" Then
                ShowMsg("Phiếu đã thu tiền tại phiếu: " & sPT, "Thông báo")
                CheckOK = False : Exit Function
            End If
            If b.checkPrepay(_ID, sPT) Then
                If m_Lang = 1 Then ShowMsg("Phiếu xuất hàng có liên quan đến phiếu thu đặt cọc : " & sPT, m_MsgCaption) Else ShowMsg(clsLang.getLang(m_Lang, 1413) & "(" & sPT & ")", m_MsgCaption)
                CheckOK = False : Exit Function
            End If
            Dim spc As String
            spc = ""
            If b.checkChiHH(_ID, sPT) Then
                If m_Lang = 1 Then ShowMsg("Phiếu đã phát sinh phiếu chi hoa hồng : " & sPT, m_MsgCaption) Else ShowMsg(clsLang.getLang(m_Lang, 1414) & "(" & sPT & ")", m_MsgCaption)
                CheckOK = False : Exit Function
            End If
            If b.CheckTraHang(_ID, sPT) Then
                If m_Lang = 1 Then ShowMsg("Phiếu đã phát sinh trả hàng tại phiếu: " & sPT, m_MsgCaption) Else ShowMsg(clsLang.getLang(m_Lang, 1416) & "(" & sPT & ")", m_MsgCaption)
                ' Exit Function without assigning CheckOK returns the Boolean default, False.
                Exit Function
            End If
            If b.checkChiHH(_ID, sPT) Then
                If m_Lang = 1 Then ShowMsg("Phiếu đã phát sinh chi tiền hoa hồng: " & sPT & "'", m_MsgCaption) Else ShowMsg(clsLang.getLang(m_Lang, 498) & "(" & sPT & ")", m_MsgCaption)
                Exit Function
            End If
        End If
        ' "0" is also treated as no employee chosen, besides "", "-1" and Nothing.
        If cboEmployee.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        ElseIf cboEmployee.Value = "" OrElse cboEmployee.Value = "0" OrElse cboEmployee.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If
        ' This reads the saved setting My.Settings.CurrentLayout, not cboCurrentLayout. A payment
        ' term is required only when it is 0.
        If My.Settings.CurrentLayout = 0 Then
            If cboPaymentTerm.Value Is Nothing OrElse cboPaymentTerm.Value = "-1" Then
                ShowMsgMultiLang("Chưa chọn kỳ hạn thanh toán !", 514)
                cboPaymentTerm.Focus()
                Return False
            ElseIf cboPaymentTerm.Value = "" Then
                ShowMsgMultiLang("Chưa chọn kỳ hạn thanh toán !", 514)
                cboPaymentTerm.Focus()
                Return False
            End If

        End If

        ' UpdateData commits pending grid edits before rows are counted and validated. At least
        ' one product row or one service row is required.
        grid.UpdateData()
        If grid.Rows.Count = 0 AndAlso GridService.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng", 309)
            Return False
        End If

        ' checkProduct and KiemTradulieuHople show their own messages, so a False result here just
        ' ends the check.
        If checkProduct(grid.DataSource) = False Then
            Return False
        End If

        If KiemTradulieuHople(grid, "Product_Name", "f_Quantity", "m_Price", "m_Discount", "f_Discount", "m_Total") = False Then
            Return False
        End If
        ' Prepayment in layout 0 needs one of the three payment modes and an amount above zero.
        If Me.cboCurrentLayout.SelectedIndex = 0 AndAlso Me.RPreCash.Checked = True Then
            If RPayCash.Checked = False And RDeposit.Checked = False And RFromDeposit.Checked = False Then
                ShowMsgMultiLang("Phải chọn 'Tiền mặt' hoặc 'Đặt cọc' hoặc 'Thu từ tiền cọc'", 515)
                RPayCash.Focus()
                CheckOK = False
                Exit Function
            End If
            Dim dTT As Decimal
            dTT = Text2Number(Me.txtMoney.Text)
            If dTT <= 0 Then
                ShowMsgMultiLang("Giá trị thanh toán không hợp lệ", 516)
                txtMoney.Focus()
                CheckOK = False
                Exit Function
            End If
            If RPayCash.Checked = True Then
                If mbc.i_Prepayment = False Then
                    Dim dTienThoi As Decimal
                    Dim endT As Decimal
                    dTienThoi = Text2Number(txtMoneyBack.Text)
                    endT = Text2Number(txtEndTotal.Text)
                    ' The change check runs only when the change is non-zero, and then amount paid
                    ' must equal total plus change. Example: total 90 and paid 100 pass with
                    ' change 10 but fail with change 5.
                    If dTienThoi <> 0 AndAlso dTT <> endT + dTienThoi Then
                        ShowMsgMultiLang("Tiền thốl lại không hợp lệ!", 1426)
                        txtMoneyBack.Focus()
                        CheckOK = False
                        Exit Function
                    End If
                End If
            End If
            ' Paying from a deposit is limited twice: by the customer's remaining deposit from
            ' getTienGoiDau and by the slip total. Example: deposit 500, total 300, amount 400
            ' passes the first check and fails the second.
            If Me.RFromDeposit.Checked = True Then
                Dim MaDoiTuong As String = ""
                Dim conlai As Double
                Dim tiencal As Double
                If cboObject.Value IsNot Nothing Then MaDoiTuong = cboObject.Value
                conlai = clsIncome.getTienGoiDau("", MaDoiTuong)
                tiencal = dTT
                If tiencal > conlai Then
                    Dim strlang As String
                    strlang = "Tiền đặt cọc còn lại(" & Format(conlai, "#,##0.##") & ") nhỏ hơn tiền thanh toán(" & Format(tiencal, "#,##0.##") & ")"
                    ShowMsgMultiLang(strlang, 0)
                    txtMoney.Focus()
                    CheckOK = False
                    Exit Function
                End If
                conlai = txtEndTotal.Text
                If tiencal > conlai Then
                    Dim strlang As String
                    strlang = "Tiền thanh toán (" & Format(tiencal, "#,##0.##") & ") lớn hơn giá trị của phiếu(" & Format(conlai, "#,##0.##") & ")"
                    ShowMsgMultiLang(strlang, 0)
                    txtMoney.Focus()
                    CheckOK = False
                    Exit Function
                End If
            End If

        End If
        ' The debt-limit check runs only when the customer row has a currency and a non-zero
        ' limit. Both sides are converted with m_Exchange rates from getListCurrency so they can
        ' be compared in one currency.
        If IsNull(cboObject.ActiveRow.Cells("s_Currency").Value, "") <> "" AndAlso IsNull(cboObject.ActiveRow.Cells("m_DebtLimit").Value, 0) <> 0 Then
            Dim dtblCur = b.getListCurrency()
            ' Quotes are doubled to escape them inside the DataTable.Select filter string. The
            ' slip's currency row is found by IDKH_s, the customer's by i_ID, and rowBG is the
            ' currency whose rate is 1, used only for its name in messages.
            Dim rowsCoutomer() = dtblCur.Select("IDKH_s='" & LabelCurEndTotal.Text.ToString.Replace("'", "''") & "'")
            Dim rowsCoutomerDB() = dtblCur.Select("i_ID='" & cboObject.ActiveRow.Cells("s_Currency").Value.ToString.Replace("'", "''") & "'")
            Dim rowBG() = dtblCur.Select("m_Exchange=1")
            If rowsCoutomer.Length > 0 AndAlso rowsCoutomerDB.Length > 0 AndAlso rowBG.Length > 0 Then
                If CDbl(cboObject.ActiveRow.Cells("m_DebtLimit").Value) <> 0 Then
                    Dim Dongnovnd As Double = 0
                    ' New slip: outstanding phaithu plus this total. When editing, m_OldDebtLimit
                    ' is subtracted first so the slip's earlier amount is not counted twice.
                    ' Example: phaithu 800, total 300, rate 1 gives 1100, which exceeds a limit of
                    ' 1000 at rate 1.
                    If _ID = "" Then
                        Dongnovnd = (CDbl(phaithu) + CDbl(Me.txtEndTotal.Text)) * rowsCoutomer(0)("m_Exchange")
                    Else
                        Dongnovnd = (CDbl(phaithu) - m_OldDebtLimit + CDbl(Me.txtEndTotal.Text)) * rowsCoutomer(0)("m_Exchange")
                    End If
                    Dim LimitDebtVND As Double = CDbl(cboObject.ActiveRow.Cells("m_DebtLimit").Value) * rowsCoutomerDB(0)("m_Exchange")
                    If Dongnovnd > LimitDebtVND Then
                        ' Without read right on function 60 the excess is refused outright.
                        ' Otherwise the user may accept it with Yes.
                        Dim Per = getPermitFunc(m_UIDLogin, 60)
                        If Not Per.R Then ShowMsgMultiLang("Tổng thành tiền của phiếu xuất hàng này đã vượt quá Giới hạn Công nợ cho phép" & _
                                                            vbCrLf & " Bạn không được quyền xuất vượt mức cho phép", 527) : CheckOK = False : Exit Function
                        Dim strTemp As String = "Tổng thành tiền:[" & Format(CDbl(Me.txtEndTotal.Text) * rowsCoutomer(0)("m_Exchange"), m_strFormatCur) & rowBG(0)("s_Name") & "] của phiếu xuất hàng này đã vượt quá Giới hạn Công nợ:[" & Format(CDbl(cboObject.ActiveRow.Cells("m_DebtLimit").Value) * rowsCoutomerDB(0)("m_Exchange"), m_strFormatCur) & rowBG(0)("s_Name") & "] cho phép" & vbCrLf & " Có chấp nhận xuất hàng vượt mức Giới hạn Công nợ ?" & vbCrLf & " Chọn 'YES' nếu cho phép.Chọn 'NO' để kiểm tra lại"
                        If m_Lang <> 1 Then strTemp = "[" & Format(CDbl(Me.txtEndTotal.Text) * rowsCoutomer(0)("m_Exchange"), m_strFormatCur) & rowBG(0)("s_Name") & "]" & clsLang.getLang(m_Lang, 527) & " [" & Format(CDbl(cboObject.ActiveRow.Cells("m_DebtLimit").Value) * rowsCoutomerDB(0)("m_Exchange"), m_strFormatCur) & rowBG(0)("s_Name") & "]" & clsLang.getLang(m_Lang, 529) & clsLang.getLang(m_Lang, 1186)
                        If ShowMsgYesNo(strTemp, m_MsgCaption) = Windows.Forms.DialogResult.No Then CheckOK = False : Exit Function
                    End If
                End If
            End If
        End If
        ' Unless AllowZero is set, a total of zero or less is rejected.
        If AllowZero = False Then
            If CDbl(txtEndTotal.Text) <= 0 Then
                ShowMsgMultiLang("Tổng thành tiền của phiếu xuất hàng số: [" & Me.txtNumID.Text & "-" & Me.txtDateID.Text & "] không hợp lệ !", 1429)
                txtPercent.Focus()
                CheckOK = False
                Exit Function
            End If
        End If
        ' A cash sale is treated as paid in full: pay-cash is ticked and the amount is set to the
        ' total. This happens only after the amount checks above.
        If RCash.Checked Then
            RPayCash.Checked = True
            Me.txtMoney.Text = Me.txtEndTotal.Text
        End If
        ' If discounts were not entered by key and CheckCKKM finds a promotion for the customer,
        ' answering No cancels so promotions can be applied.
        If f_KeyDiscount = False Then
            If CheckCKKM() Then
                If ShowMsgMultiLangYesNo("Khách hàng này có áp dụng chương trình khuyến mãi ! Tiếp tục hay tính khuyến mãi ?", 1433) = Windows.Forms.DialogResult.No Then
                    CheckOK = False
                    Exit Function
                End If
            End If
        End If
        ' The duplicate check runs for new slips only, on the key "number-date". If the number is
        ' editable, any answer except Yes cancels. Otherwise, or after Yes, getNumberID generates
        ' a new number, and empty parts afterwards mean it failed.
        If _ID = "" AndAlso b.CheckDulicate(txtNumID.Text & "-" & txtDateID.Text, _ID) Then 'Kiem tra co bi trung so phieu ko
            If f_EditNumber Then
                If ShowMsgMultiLangYesNoCancel("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", 305) <> Windows.Forms.DialogResult.Yes Then
                    txtNumID.Focus()
                    CheckOK = False
                    Exit Function
                End If
            End If
            getNumberID()
            If Me.txtNumID.Text = "" OrElse Me.txtDateID.Text = "" Then
                CheckOK = False : Exit Function
            End If
        End If
        ' Reached only after every check above has passed.
        CheckOK = True
    End Function

#End Region

End Class
