' Validates the income receipt form before it is saved, returning True only when every check
' passes. checkOK works through the header (receipt number and date, bank, customer or
' other-income group, amounts, collecting employee), then, when an existing receipt is being
' edited, re-reads it through the business object b and checks it against deposits and linked
' receipts. Each failed check shows a message, usually moves focus to the offending control and
' returns False. Some checks are Yes/No prompts that let the user go on. On the overpayment path
' it sets the form fields conlai, choose and nType, which record how the excess is to be handled.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports TorbeVia.Ulti.Controls
Imports TorbeVia.Ulti

Partial Public Class FrmNewIncome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A non-empty txtSID means an existing receipt is being edited; an empty one means a new
    ''' receipt. Checks run in a fixed order and the first failure stops the method, so the user
    ''' sees one message at a time.
    ''' </summary>
    Private Function checkOK() As Boolean
        ' The starting result comes from f_SecA. When editing, it is replaced by f_SecE, so only
        ' the second value decides the edit case.
        Dim i As Boolean = f_SecA
        If txtSID.Text <> "" Then
            i = f_SecE
            ' An edited receipt that carries a _Total_ID is rejected before any other check,
            ' whatever f_SecE returned.
            If _Total_ID <> "" Then
                ShowMsg("Phiếu được tạo từ phiếu thu tổng", "Thông báo")
                Return False
            End If
        End If
        If i = False Then Return False
        Dim stotal_order As Double = 0
        Dim stotal_cost As Double = 0
        ' When CheckCloseBook reports the books as closed, the message is shown and control runs
        ' to the end of the function without a Return, so the result is the Boolean default False.
        If CheckCloseBook() = True Then
            ShowMsgMultiLang("Người dùng không được cấp quyền sau khi đã khóa sổ!", 361)
        Else
            ' When the multi-currency option is on, the payment grid must be bound and have at
            ' least one currency row.
            If chCalMultiCur.Checked Then
                If GridPayment.DataSource Is Nothing OrElse GridPayment.Rows.Count = 0 Then
                    ShowMsg("Bạn đang chọn thanh toán bằng nhiều đơn vị tiền tệ, vui lòng chọn đơn vị tiền trước khi lưu", "Thông báo")
                    Return False
                End If
            End If
            ' UpdateData commits any cell still being edited to the grid's DataTable, so the
            ' Select filters below see the user's latest PayMoney values.
            grid.UpdateData()
            ' Card details are checked only when a bank transfer is paid by card: a card type must
            ' be chosen and the card fee must be numeric.
            If RTransfer.Checked And chCathe.Checked Then
                If cboloaithe.SelectedValue Is Nothing Then
                    ShowMsgMultiLang("Chọn loại thẻ", 1152)
                    cboloaithe.Focus()
                    Return False
                End If
                If Not IsNumeric(txtPhicathe.Text) Then
                    ShowMsgMultiLang("Giá trị phí cà thẻ không hợp lệ", 1153)
                    txtPhicathe.Focus()
                    Return False
                End If
            End If
            ' The receipt number and its date part are both required, and the number must be
            ' numeric.
            If txtNumID.Text = "" Then
                ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
                txtNumID.Focus()
                Return False
            ElseIf txtDateID.Text = "" Then
                ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
                txtDateID.Focus()
                Return False
            ElseIf Not IsNumeric(txtNumID.Text) Then
                ShowMsg("Số phiếu không hợp lệ !", m_MsgCaption)
                txtNumID.Focus()
                Return False
            Else
                ' CInt strips formatting such as leading zeros, so "007" becomes "7" and the key
                ' checked for duplicates is "7-" followed by the date text.
                txtNumID.Text = CInt(txtNumID.Text)
                Dim sNumID As String = txtNumID.Text & "-" & txtDateID.Text

                ' An edited receipt whose loaded data M_Ex has a transfer currency set cannot be
                ' changed here.
                If txtSID.Text <> "" Then
                    If M_Ex IsNot Nothing AndAlso M_Ex.s_TransCurr <> "" Then
                        ShowMsg("Phiếu thu được phát sinh từ luân chuyển tiền", "Thông báo")
                        Return False
                    End If
                End If
                ' When the number is already used, only Yes lets getNumberID issue a new one and
                ' continues; No or Cancel returns the user to the number box.
                If b.CheckDulicate(sNumID, txtSID.Text) Then
                    If ShowMsgMultiLangYesNoCancel("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", 305) <> Windows.Forms.DialogResult.Yes Then
                        txtNumID.Focus()
                        Return False
                    Else
                        getNumberID()
                    End If
                End If
                Dim dt As DataTable = grid.DataSource
                Dim rows() As DataRow
                Dim dr As DataRow

                If RTransfer.Checked Then
                    ' "-1" and "" both count as "no bank account selected", just like Nothing.
                    If cboBank.Value Is Nothing Or cboBank.Value = "-1" Then
                        ShowMsgMultiLang("Chưa chọn mã tài khoản!", 1120)
                        cboBank.Focus()
                        Return False
                    End If
                    If cboBank.Value = "" Then
                        ShowMsgMultiLang("Chưa chọn mã tài khoản!", 1120)
                        cboBank.Focus()
                        Return False
                    End If
                End If
                ' Index 0 of the payment reason is a receipt from a customer, which needs a real
                ' customer. "", "-1" and Nothing all count as none selected.
                If cboPaymentReason.SelectedIndex = 0 Then
                    If cboObject.Value Is Nothing Then
                        ShowMsgMultiLang("Chưa chọn đối tượng khách hàng !", 307)
                        Me.cboObject.Focus()
                        Return False
                    ElseIf cboObject.Value Is Nothing OrElse cboObject.Value = "" OrElse cboObject.Value = "-1" Then
                        ShowMsgMultiLang("Chưa chọn đối tượng khách hàng !", 307)
                        Me.cboObject.Focus()
                        Return False
                    End If
                    ' Debt types 2 and 3 skip every check on the document grid. Types 0 and 1 must
                    ' match the grid rows to the chosen customer.
                    If cboPaymentDebt.SelectedIndex = 2 OrElse cboPaymentDebt.SelectedIndex = 3 Then

                    Else
                        ' Any grid row that belongs to a different customer fails the check.
                        ' Apostrophes in the ID are doubled so they do not break the DataTable
                        ' filter expression. Calling the customer-changed handler reloads the grid
                        ' for the chosen customer.
                        rows = dt.Select("Object_ID<>'" & cboObject.Value.ToString.Replace("'", "''") & "'")
                        If rows.Length > 0 Then
                            ShowMsgMultiLang("Chứng từ không đúng với khách hàng tương ứng, vui lòng ghi lại thao tác để chúng tôi hỗ trợ bạn!", 1122)
                            cboObject_ValueChanged(New Object, New EventArgs)
                            Return False
                        End If
                        If dt IsNot Nothing Then
                            ' Only rows actually being paid (PayMoney > 0) with a non-zero ncase
                            ' are date-checked. A negative day difference from DayMonth to the
                            ' payment date means the payment is dated before that document, and
                            ' the message names the document by s_Order_ID.
                            rows = dt.Select("PayMoney >0 and ncase<>0")
                            If rows.Length > 0 Then
                                For Each dr In rows
                                    Dim days As Integer = 0
                                    days = ModMain.DateDiffM("day", dr("DayMonth"), dtPaymentDate.Value)
                                    If days < 0 Then
                                        ShowMsgMultiLang("Ngày thu nhỏ hơn ngày trong chứng từ xuất: " & dr("s_Order_ID").ToString, 363)
                                        dtPaymentDate.Focus()
                                        Return False
                                    End If
                                Next
                            End If
                            ' At least one document must have a positive PayMoney, otherwise there
                            ' is nothing to collect against.
                            rows = dt.Select("PayMoney>0")
                            If rows.Length = 0 Then
                                ShowMsgMultiLang("Không chứng từ nào được chọn thu !", 1154)
                                Return False
                            End If
                        End If
                    End If
                Else
                    ' For any other reason, a method group is required. "0" and "-1" count as none
                    ' selected.
                    If cboMethodParent.Value Is Nothing OrElse cboMethodParent.Value = "0" OrElse cboMethodParent.Value = "-1" Then
                        ShowMsgMultiLang("Chưa chọn nhóm phương thức thu khác !", 1124)
                        Me.cboMethodParent.Focus()
                        Return False
                    End If
                End If
                ' Blank amount boxes are set to 0 so the CDbl conversions below cannot fail on
                ' empty text.
                If txtMoney.Text = "" Then txtMoney.Text = 0
                If txtDiscount.Text = "" Then txtDiscount.Text = 0
                If txtPrePayNext.Text = "" Then txtPrePayNext.Text = 0
                ' The amount being accounted for is money plus discount minus the amount prepaid
                ' for later. For example, 1,000 + 50 − 200 gives 850. Zero or a negative result is
                ' rejected.
                Dim total As Double = CDbl(txtMoney.Text) + CDbl(txtDiscount.Text) - CDbl(txtPrePayNext.Text)
                ' These form fields are cleared on every run so that values from an earlier
                ' attempt do not carry over. They are set again only on the overpayment branch.
                conlai = 0
                choose = 0
                nType = 0
                If total <= 0 Then
                    ShowMsgMultiLang("Tiền hoạch toán không hợp lệ !", 371)
                    txtMoney.Focus()
                    Return False
                Else
                    Select Case cboPaymentReason.SelectedIndex
                        Case 0
                            Select Case cboPaymentDebt.SelectedIndex
                                Case 0, 1 'Thu tiền cho đơn hàng
                                    ' For debt type 1, the amount is limited both by the
                                    ' customer's current deposit from b.getTienGoiDau and by
                                    ' txtEndTotal.
                                    If cboPaymentDebt.SelectedIndex = 1 Then
                                        Dim tiengoidau As Double = b.getTienGoiDau(txtSID.Text, cboObject.Value)
                                        If CDbl(txtMoney.Text) > tiengoidau Then
                                            ShowMsgMultiLang("Tiền thu lớn hơn tiền đặt cọc hiện tại !", 374)
                                            txtMoney.Focus()
                                            Return False
                                        End If
                                        If total > txtEndTotal.Text Then
                                            ShowMsgMultiLang("Tiền thu lớn hơn tiền phải thu !", 375)
                                            txtMoney.Focus()
                                            Return False
                                        End If
                                    End If
                                    ' For debt types 0 and 1, total may not fall short of
                                    ' txtEndTotal. Combined with the upper limit above, type 1
                                    ' requires total to equal txtEndTotal exactly.
                                    If total < txtEndTotal.Text Then
                                        ShowMsgMultiLang("Tiền thu và tiền hoạch toán không hợp lệ !", 1156)
                                        txtMoney.Focus()
                                        Return False
                                    End If
                                    'Neu la thu tien cho don hang, tien thu lon hon tien can thu thi chi cho thu bang tien mat hac chuyen khoan - tiengoidau
                                    If cboPaymentDebt.SelectedIndex = 0 AndAlso total > txtEndTotal.Text Then
                                        ' The excess is measured against the amount owed minus the
                                        ' discount. For example, an end total of 1,000 with a
                                        ' discount of 50 gives 950, and money of 1,200 then leaves
                                        ' conlai = 250.
                                        stotal_cost = txtEndTotal.Text - txtDiscount.Text
                                        If CDbl(txtMoney.Text) > stotal_cost Then
                                            conlai = CDbl(txtMoney.Text) - stotal_cost
                                            Dim nSelect As Integer = 0
                                            Dim grid As IList(Of MPR_IncomePaymentType)
                                            grid = GridPayment.DataSource
                                            ' nSelect becomes 1 when the payment grid has more
                                            ' than one row, or a single row in a currency other
                                            ' than m_KeySysCur.
                                            If grid.Count > 0 Then
                                                If grid.Count = 1 Then
                                                    If grid(0).i_Currency <> m_KeySysCur Then
                                                        nSelect = 1
                                                    End If
                                                Else
                                                    nSelect = 1
                                                End If
                                            End If
                                            If True Then
                                                Dim sMess As String = "Số tiền thu sau khi hoạch toán còn lại là " & Format(conlai, m_strFormatCur) & m_SysCur & ", chuyển thành phiếu thu đặt cọc hay không?" & vbNewLine &
                                                                        " Chọn YES nếu muốn chuyển vào đặt cọc." & vbNewLine &
                                                                        " Chọn NO nếu muốn chấp nhận thu có chênh lệch." & vbNewLine &
                                                                        " Chọn CANCEL nếu muốn nhập lại số tiền."
                                                ' When m_Lang is not 1, the prompt is rebuilt from
                                                ' translated strings, keeping the formatted excess
                                                ' amount and system currency.
                                                If m_Lang <> 1 Then
                                                    sMess = clsLang.getLang(m_Lang, 378) & Format(conlai, m_strFormatCur) & m_SysCur & ", " & clsLang.getLang(m_Lang, 388) & vbNewLine &
                                                                            clsLang.getLang(m_Lang, 387) & vbNewLine &
                                                                            clsLang.getLang(m_Lang, 389) & vbNewLine &
                                                                            clsLang.getLang(m_Lang, 390)
                                                End If
                                                ' The values 6, 7 and 2 are the standard Yes, No and
                                                ' Cancel dialog results. nType 2 turns the excess
                                                ' into a deposit, nType 3 accepts the difference,
                                                ' and Cancel aborts the save.
                                                choose = ShowMsgYesNoCancel(sMess, m_MsgCaption)
                                                Select Case choose
                                                    Case 6 'Yes
                                                        nType = 2
                                                    Case 7 'No
                                                        nType = 3
                                                    Case 2 'Cancel
                                                        Return False
                                                End Select
                                            Else
                                                choose = ShowMsgYesNo("Số tiền thu sau khi hoạch toán còn lại là " & Format(conlai, m_strFormatCur) & vbCr &
                                                                    " Chọn YES nếu muốn chấp nhận thu có chênh lệch.", m_MsgCaption)
                                                If choose <> 6 Then
                                                    Return False
                                                Else
                                                    nType = 3
                                                End If
                                            End If
                                        End If
                                    End If
                                    ' Receipts for orders must also pass checkOrder before the
                                    ' common checks below.
                                    If Not checkOrder() Then Return False
                                ' Debt type 3 moves deposit money, so the amount may not exceed
                                ' the deposit currently available from bout.getTienGoiDau. Debt
                                ' type 2 has no extra check in this block.
                                Case 3 'chuyen tien dat coc
                                    'tiendactai
                                    Dim tiengoidau As Double = bout.getTienGoiDau(txtSID.Text, cboObject.Value)
                                    If CDbl(txtMoney.Text) > tiengoidau Then
                                        ShowMsgMultiLang("Số tiền thu lại từ tiền đặt cọc lớn hơn tiền đặt cọc hiện tại !", 1163)
                                        txtMoney.Focus()
                                        Return False
                                    End If
                            End Select
                        Case 1
                            ' Index 1 is the other-income reason. When either the method group or
                            ' the method equals m_s_ThuTamUng, an employee must be picked, and "",
                            ' "0" and "-1" count as none.
                            If Not cboMethodParent.Value Is Nothing AndAlso cboMethodParent.Value = m_s_ThuTamUng Then
                                If cboEmp.Value Is Nothing Then
                                    ShowMsgMultiLang("Chưa chọn nhân viên.", 877)
                                    cboEmp.Focus()
                                    Return False
                                ElseIf cboEmp.Value = "" OrElse cboEmp.Value = "0" OrElse cboEmp.Value = "-1" Then
                                    ShowMsgMultiLang("Chưa chọn nhân viên.", 877)
                                    cboEmp.Focus()
                                    Return False
                                End If
                            End If
                            If Not cboMethod.Value Is Nothing AndAlso cboMethod.Value = m_s_ThuTamUng Then
                                If cboEmp.Value Is Nothing Then
                                    ShowMsgMultiLang("Chưa chọn nhân viên.", 877)
                                    cboEmp.Focus()
                                    Return False
                                ElseIf cboEmp.Value = "" OrElse cboEmp.Value = "0" OrElse cboEmp.Value = "-1" Then
                                    ShowMsgMultiLang("Chưa chọn nhân viên.", 877)
                                    cboEmp.Focus()
                                    Return False
                                End If
                            End If
                    End Select
                    ' Every receipt needs a collecting employee, whatever the reason. The same
                    ' placeholder values are rejected here.
                    If cboEmpCreater.Value Is Nothing Then
                        ShowMsgMultiLang("Chưa chọn nhân viên thu !", 877)
                        cboEmpCreater.Focus()
                        Return False
                    ElseIf cboEmpCreater.Value = "" OrElse cboEmpCreater.Value = "0" OrElse cboEmpCreater.Value = "-1" Then
                        ShowMsgMultiLang("Chưa chọn nhân viên thu !", 877)
                        cboEmpCreater.Focus()
                        Return False
                    Else
                        If txtSID.Text <> "" Then
                            ' When editing, the receipt is re-read from storage. Nothing returned
                            ' stops the save silently, while an empty s_ID means it has been
                            ' deleted since it was opened.
                            Dim i_PayemntDebtTemp As MLS_Income = b.getInfo(txtSID.Text)
                            If i_PayemntDebtTemp Is Nothing Then Return False
                            If i_PayemntDebtTemp.s_ID = "" Then
                                ShowMsg("Phiếu không còn tồn tại", "Thông báo")
                                Return False
                            End If
                            If i_PayemntDebtTemp.s_TransCurr <> "" Then
                                ShowMsg("Phiếu thu được phát sinh từ luân chuyển tiền", "Thông báo")
                                Return False
                            End If
                            ' If the stored receipt was debt type 2 or has a prepaid-next amount,
                            ' the change must not drive the deposit negative. The change is
                            ' conlai, plus the whole amount when the new type is 2, and
                            ' Kiemtratiengoidau is asked whether that total is allowed.
                            If i_PayemntDebtTemp.i_PaymentDebt = 2 OrElse i_PayemntDebtTemp.m_PrepayNext > 0 Then
                                Dim m_Total As Double = conlai
                                If cboPaymentDebt.SelectedIndex = 2 Then
                                    m_Total += txtMoney.Text
                                End If
                                If Not b.Kiemtratiengoidau(txtSID.Text, m_Total) Then
                                    ShowMsgMultiLang("Việc điều chỉnh phiếu sẽ làm cho số tiền đặt cọc bị âm !", 1118)
                                    Return False
                                End If
                            End If
                            'Kiem tra tien dat coc
                            Dim dtDebt As DataTable = b.getSIDDebt(txtSID.Text)
                            If dtDebt Is Nothing Then Return False
                            Dim s_ID_Debt As String = ""
                            ' Only the first row of the linked-debt lookup is used. A non-empty
                            ' s_ID means a deposit receipt is linked, and the user must confirm
                            ' that it will not be adjusted.
                            If dtDebt.Rows.Count > 0 Then
                                s_ID_Debt = IsNull(dtDebt.Rows(0)("s_ID"), "")
                            End If

                            If s_ID_Debt <> "" Then
                                Dim ModelIncome As MLS_Income = b.getInfo(s_ID_Debt)
                                Dim msg As String = "Lưu ý: Phiếu có chứng thu cọc liên quan [" & ModelIncome.s_NumberID & "]"
                                msg &= vbNewLine & "Việc điều chỉnh phiếu không ảnh hưởng đến phiếu thu tiền cọc trước đó"
                                msg &= vbNewLine & "Chọn YES để tiếp tục lưu phiếu"
                                If ShowMsgYesNo(msg, "Thông báo") <> Windows.Forms.DialogResult.Yes Then
                                    Return False
                                End If
                            End If
                        End If


                        ' Warns when the same customer already has a receipt for the same amount.
                        ' CheckDupMoney returns that receipt's identifier, or "" when there is
                        ' none, and only Yes lets the save continue. A non-numeric amount is
                        ' checked as 0.
                        If cboPaymentReason.SelectedIndex = 0 AndAlso Not cboObject.Value Is Nothing Then
                            Dim m_Total As Double = 0
                            If IsNumber(txtMoney.Text) Then
                                m_Total = CDbl(txtMoney.Text)
                            End If
                            Dim SID As String = b.CheckDupMoney(txtSID.Text, cboObject.Value, m_Total)
                            If SID <> "" Then

                                Dim msg As String = "Lưu ý: Khách hàng [" & cboObject.Text & "] đã có phát sinh số tiền thu: " &
                                                Format(m_Total, "#,##0.##") & " tại phiếu thu: " & SID
                                msg &= vbNewLine & "Chọn YES nếu đồng ý lưu phiếu, Chọn NO để kiểm tra lại thông tin"
                                If ShowMsgYesNo(msg, "Thông báo") <> Windows.Forms.DialogResult.Yes Then
                                    Return False
                                End If
                            End If
                        End If
                        ' The only place the method returns True, reached after every check and
                        ' confirmation has passed.
                        Return True
                    End If
                End If
            End If
        End If
    End Function
End Class
