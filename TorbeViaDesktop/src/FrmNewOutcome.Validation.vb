' Validates the payment voucher form before saving. It returns True only when every check passes,
' and stops with False at the first failing one, usually after showing a message and focusing the
' control at fault. Checks run in a fixed order: permission and closed-book state, voucher number,
' bank and counterpart by payment reason, the net amount, bank balance and deposit limits, the
' paying employee, and, when an existing voucher is being edited (txtSID set), its stored state.
' The routine also changes form state: it commits pending grid edits, may regenerate the voucher
' number, and sets conlai, Choose and nType from the overpayment prompts, so a True result can
' depend on the user's answers.
Imports TorbeVia.Model
Imports TorbeVia.BLL

Partial Public Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' No reason code is returned; the caller only sees False, and the user has already seen the
    ''' matching message, except for the few silent failures noted below.
    ''' </summary>
    Private Function checkOK() As Boolean
        Dim TmpRows As DataRow()

        ' Editing an existing voucher (txtSID not empty) is gated by f_SecE instead of f_SecA, and
        ' a False flag fails with no message.
        Dim isCheck As Boolean = f_SecA
        If txtSID.Text <> "" Then
            isCheck = f_SecE
        End If

        If Not isCheck Then
            Return False
        End If
        ' Reset before any check so values from an earlier save attempt don't linger; only the
        ' overpayment prompts below set them again.
        conlai = 0
        Choose = 0
        nType = 0
        ' Commits the cell being edited in Grid so the DataTable read below holds what the user
        ' typed.
        Grid.UpdateData()

        Dim tt As Double = 0
        Dim TranFee As Double = 0
        Dim PayMoney As Double = 0

        If m_fDemo Then
            Dim bPub As New BPublic
            ' In demo mode, saving is refused once CheckLimitRecord reports the record limit
            ' reached.
            If bPub.CheckLimitRecord(BPublic.TypeNumber.populate_version, m_RecordLimit) Then
                ShowMsg(m_strMsgDemo, m_MsgCaption)
                Return False
            End If
        End If

        If CheckCloseBook() Then
            ShowMsgMultiLang("Người dùng không được cấp quyền sau khi đã khóa sổ!", 361)
            Return False
        End If

        ' Both halves of the voucher number are needed because they are joined into sID for the
        ' duplicate check.
        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtNumID.Focus()
            Return False
        End If
        If txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtDateID.Focus()
            Return False
        End If


        If chCalMultiCur.Checked Then
            ' Multi-currency payment needs at least one currency row in GridPayment, and its first
            ' row's m_Exchange is used for the bank balance check further down.
            If GridPayment.DataSource Is Nothing OrElse GridPayment.Rows.Count = 0 Then
                ShowMsg("Bạn đang chọn thanh toán bằng nhiều đơn vị tiền tệ, vui lòng chọn đơn vị tiền trước khi lưu", "Thông báo")
                Return False
            End If
        End If

        ' Number and date part are joined by a hyphen, e.g. "A1" and "B2" give "A1-B2".
        Dim sID As String = txtNumID.Text & "-" & txtDateID.Text
        'Kiem tra xem so phieu bi trung hay khong
        If b.CheckDulicate(sID, txtSID.Text) Then
            ' Any answer but Yes aborts; Yes calls getNumberID to produce a new number, and
            ' validation continues without checking the new number again.
            If ShowMsgMultiLangYesNoCancel("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", 305) <> Windows.Forms.DialogResult.Yes Then
                txtNumID.Focus()
                Return False
            Else
                getNumberID()
            End If
        End If

        Dim dt As DataTable = grid.DataSource

        If RTransfer.Checked Then
            ' Typed text with no matching row means an unknown account, and an empty box means
            ' none chosen; both fail.
            If cboBank.SelectedRow Is Nothing AndAlso Not cboBank.Text.Trim = "" Then
                ShowMsgMultiLang("Mã tài khoản không tồn tại!", 456)
                cboBank.Select()
                Return False
            ElseIf cboBank.SelectedRow Is Nothing Then
                ShowMsgMultiLang("Chưa chọn mã tài khoản!", 1120)
                cboBank.Focus()
                Return False
            End If
        End If
        ' Payment reason index 0 needs a supplier and checks the document grid; every other reason
        ' takes the Else branch, which checks the payment method group instead.
        If cboPaymentReason.SelectedIndex = 0 Then
            If cboObject.SelectedRow Is Nothing AndAlso Not cboObject.Text.Trim = "" Then
                ShowMsgMultiLang("Nhà cung cấp không tồn tại!", 457)
                cboObject.Focus()
                Return False
            ElseIf cboObject.Value Is Nothing OrElse cboObject.Value = "" OrElse cboObject.Value = "-1" Then
                ShowMsgMultiLang("Chưa chọn nhà cung cấp!", 972)
                cboObject.Focus()
                Return False
            ElseIf cboPaymentDebt.SelectedIndex <> 2 And cboPaymentDebt.SelectedIndex <> 3 Then
                'neu khong phai la tam ung
                TmpRows = dt.Select("Object_ID<>'" & cboObject.Value.ToString().Replace("'", "''") & "'")
                If TmpRows.Length > 0 Then
                    ShowMsgMultiLang("Chứng từ không đúng với khách hàng tương ứng, vui lòng ghi lại thao tác để chúng tôi hổ trợ bạn!", 1122)
                    ' Runs the supplier change handler directly, with placeholder arguments, so
                    ' the form is reloaded for the current supplier before failing.
                    cboObject_ValueChanged(New Object(), New EventArgs())
                    Return False
                End If
                If Not dt Is Nothing Then
                    Dim TmpDs As DataRow()
                    'Kiem tra ngay thanh toan phai lon hon ngay trong cac chung tu nhap
                    TmpDs = dt.Select("PayMoney >0 and ncase<>0")
                    If TmpDs.Length > 0 Then
                        For Each TmpRow As DataRow In TmpDs
                            Dim dayno As Integer = 0
                            dayno = DateDiffM("day", TmpRow("DayMonth"), dtPaymentDate.Value)
                            ' A negative day difference, reported as the payment date being before
                            ' the document date, fails on the first such row.
                            If dayno < 0 Then
                                ShowMsgMultiLang("Ngày chi nhỏ hơn ngày trong chứng từ nhập!", 1123)
                                dtPaymentDate.Focus()
                                Return False
                            End If
                        Next
                    End If

                    '////KT nguoc neu khong tra tien thi khong cho luu/////
                    TmpDs = dt.Select("PayMoney>0")
                    ' At least one row must carry a positive PayMoney, otherwise nothing is being
                    ' paid.
                    If TmpDs.Length = 0 Then
                        ShowMsgMultiLang("Không chứng từ nào được chọn chi !", 825)
                        Return False
                    End If
                End If
            End If
            'nguoc lai, tien cuoc thi kiem tra bo qua
        Else
            Dim p_Money As Double = 0
            ' Non-numeric amount text counts as 0 for the commission comparison below.
            If IsNumeric(txtMoney.Text) Then
                p_Money = txtMoney.Text
            End If

            Dim CatPayTermParent As String = ""
            If Not cboMethodParent.Value Is Nothing Then
                CatPayTermParent = cboMethodParent.Value
            End If
            Dim CatPayTerm As String = ""
            If Not cboMethod.Value Is Nothing Then
                CatPayTerm = cboMethod.Value
            End If
            'kiem tra nhom phuong thuc thu
            If CatPayTermParent = "" OrElse CatPayTermParent = "-1" Then
                ShowMsgMultiLang("Chưa chọn nhóm phương thức thu khác!", 1124)
                cboMethodParent.Focus()
                Return False
            End If

            If CatPayTermParent <> "" OrElse CatPayTerm <> "" Then
                ' Commission rules apply only when m_s_PayTermHH is configured and equals either
                ' the group or the method.
                If m_s_PayTermHH <> "" Then
                    If CatPayTermParent = m_s_PayTermHH OrElse CatPayTerm = m_s_PayTermHH Then
                        'neu la khau tru hoa hong thi kiem tra xem la khach hang khong
                        If cboCustomer.SelectedRow Is Nothing AndAlso Not cboCustomer.Text.Trim = "" Then
                            ShowMsgMultiLang("Khách hàng không tồn tại!", 459)
                            cboCustomer.Focus()
                            Return False
                        ElseIf cboCustomer.SelectedRow Is Nothing Then
                            ShowMsgMultiLang("Chưa chọn khách hàng!", 941)
                            cboCustomer.Focus()
                            Return False
                        End If

                        'if p_Money kgt Hoa hong thi bat thong bao
                        If p_Money > CDbl(txtEndTotal.Text) Then
                            If ShowMsgMultiLangYesNoCancel("Tiền chi lớn hơn tiền hoa hồng phải chi!" & vbNewLine & "Chấp nhận chi có chênh lệch?", 461) <> Windows.Forms.DialogResult.Yes Then
                                Return False
                            End If
                            conlai = p_Money - CDbl(txtEndTotal.Text)
                            nType = 3
                        End If

                        'xet tinh hinh kiem tra du lieu trong luoi
                        If Not GridCommission.ActiveRow Is Nothing AndAlso GridCommission.ActiveRow.Index <> -1 Then
                            GridCommission.ActiveRow.Update()
                        End If
                        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In GridCommission.Rows
                            ' Each row's PayMoney may not exceed its TotalPay, with null cells
                            ' counted as 0; the first offending row is selected and its PayMoney
                            ' cell activated for correction.
                            If IsNull(row.Cells("TotalPay").Value, 0) < IsNull(row.Cells("PayMoney").Value, 0) Then
                                If m_Lang = 1 Then
                                    ShowMsg("Tiền thanh toán cho chứng từ : " & row.Cells("s_Order_ID").Value & " lớn hơn tiền phải trả !", m_MsgCaption)
                                Else
                                    ShowMsg(clsLang.getLang(m_Lang, 1116) & "(" & row.Cells("s_Order_ID").Value & ")", m_MsgCaption)
                                End If

                                If Not GridCommission.Selected Is Nothing Then
                                    GridCommission.Selected.Rows.Clear()
                                End If

                                row.Activated = True
                                row.Selected = True
                                row.Cells("PayMoney").Activated = True

                                Return False
                            End If
                        Next
                    End If
                End If
            End If

            'Xet khau tru luong phuong thuc thu hay luong tu dong
            If (m_s_PayTermCL <> "" AndAlso (CatPayTermParent = m_s_PayTermCL OrElse CatPayTerm = m_s_PayTermCL)) OrElse (m_s_PayTermTU <> "" AndAlso (CatPayTermParent = m_s_PayTermTU OrElse CatPayTerm = m_s_PayTermTU)) Then
                If m_s_PayTermCL <> "" OrElse m_s_PayTermTU <> "" Then
                    'Neu cau hinh is tra luong/ tra thuong check khong dung thi bat buoc phai chon nhan vien
                    If cboEmployee.SelectedRow Is Nothing AndAlso Not cboEmployee.Text.Trim = "" Then
                        ShowMsgMultiLang("Nhân viên không tồn tại!", 463)
                        cboEmployee.Focus()
                        Return False
                    ElseIf cboEmployee.Enabled = True AndAlso cboEmployee.SelectedRow Is Nothing Then
                        ShowMsgMultiLang("Chưa chọn nhân viên!", 877)
                        cboEmployee.Focus()
                        Return False
                    End If
                End If
            End If

        End If

        ' Blank amounts become 0 so the CDbl conversions below don't fail on empty text.
        If txtMoney.Text = "" Then txtMoney.Text = 0
        If txtDiscount.Text = "" Then txtDiscount.Text = 0

        'Kiem tra neu so tien ket toan la so khong hop le
        'tong tien can thanh toan giam tru tong so tien da thanh toan ma bang 0 hoac nho hon 0 thi thong bao loi
        Dim Tien_DH_CL As Double = CDbl(txtMoney.Text) + CDbl(txtDiscount.Text) - CDbl(txtPrePayNext.Text)
        ' The net amount is money plus discount minus txtPrePayNext, e.g. 500 + 20 - 100 = 420;
        ' zero or less is rejected.
        If Tien_DH_CL <= 0 Then
            ShowMsgMultiLang("Tiền hoạch toán không hợp lệ!", 371)
            txtMoney.Focus()
            Return False
        End If

        If RTransfer.Checked Then
            ' The balance from getMoneyBank is scaled by the first payment row's m_Exchange when
            ' rows exist, e.g. 1,000 at rate 2 allows up to 2,000.
            Dim sgtien As Double = b.getMoneyBank(txtSID.Text, cboBank.Value)
            If GridPayment.Rows.Count > 0 Then
                sgtien = sgtien * GridPayment.Rows(0).Cells("m_Exchange").Value
            End If
            If CDbl(txtMoney.Text) > sgtien Then
                ShowMsgMultiLang("Tiền chi lớn hơn tiền hiện có trong tài khoản !", 464)
                txtMoney.Focus()
                Return False
            End If
        End If

        Select Case cboPaymentReason.SelectedIndex
            Case 0 'chi tra hang
                ' Debt mode index 0 pays debt and index 1 pays from the existing deposit.
                Select Case cboPaymentDebt.SelectedIndex
                    Case 0, 1 'Tra no hay tra truoc
                        If cboPaymentDebt.SelectedIndex = 1 Then
                            ' Mode 1 caps the money at the deposit and the net at txtEndTotal;
                            ' with the check at 256 the net must then equal txtEndTotal exactly.
                            Dim tiengoidau As Double = b.getTienGoiDau(txtSID.Text, cboObject.Value)
                            If CDbl(txtMoney.Text) > tiengoidau Then
                                ShowMsgMultiLang("Tiền chi lớn hơn tiền đặt cọc hiện tại!", 465)
                                txtMoney.Focus()
                                Return False
                            ElseIf Tien_DH_CL > CDbl(txtEndTotal.Text) Then
                                ShowMsgMultiLang("Tiền chi lớn hơn tiền phải trả!", 1127)
                                txtMoney.Focus()
                                Return False
                            End If
                        End If

                        ' For modes 0 and 1 the net amount may not fall short of txtEndTotal.
                        If Tien_DH_CL < CDbl(txtEndTotal.Text) Then
                            ShowMsgMultiLang("Tiền chi và tiền hoạch toán không hợp lệ!", 1128)
                            txtMoney.Focus()
                            Return False
                        End If

                        ' In mode 0 an excess is measured against txtEndTotal minus the discount,
                        ' e.g. total 500, discount 20, money 600 gives a remainder of 480 and
                        ' conlai 120.
                        If cboPaymentDebt.SelectedIndex = 0 AndAlso Tien_DH_CL > CDbl(txtEndTotal.Text) Then
                            Dim tienConLai As Double = CDbl(txtEndTotal.Text) - CDbl(txtDiscount.Text)
                            If CDbl(txtMoney.Text) > tienConLai Then
                                conlai = CDbl(txtMoney.Text) - tienConLai
                                'Them cau hoi neu muon chi cay hay khong
                                Dim dtCheck As IList(Of MPR_OutcomePaymentType) = GridPayment.DataSource
                                Dim chk As Integer = 0
                                If dtCheck.Count > 0 Then
                                    If dtCheck.Count = 1 Then
                                        If dtCheck(0).i_Currency <> m_KeySysCur Then chk = 1
                                    Else
                                        chk = 1
                                    End If
                                End If

                                ' m_Lang = 1 uses the built-in text; any other language builds the
                                ' prompt from localized strings 468 to 471 and 390.
                                If m_Lang = 1 Then
                                    Choose = ShowMsgYesNoCancel("Số tiền chi sau khi hoạch toán còn lại là " & Format(conlai, m_strFormatCur) & m_SysCur & ", chuyển thành phiếu chi đặt cọc hay không ?" & vbNewLine & " Chọn YES nếu muốn chuyển đặt cọc." & vbNewLine & " Chọn NO nếu muốn chấp nhận chi có chênh lệch." & vbNewLine & " Chọn CANCEL nếu muốn nhập lại số tiền.", m_MsgCaption)
                                Else
                                    Choose = ShowMsgYesNoCancel(clsLang.getLang(m_Lang, 468) & Format(conlai, m_strFormatCur) & m_SysCur & clsLang.getLang(m_Lang, 469) & vbNewLine & clsLang.getLang(m_Lang, 470) &
                                        vbNewLine & clsLang.getLang(m_Lang, 471) & vbNewLine & clsLang.getLang(m_Lang, 390), m_MsgCaption)
                                End If

                                ' Choose holds the DialogResult as an integer: 6 (Yes) sets nType
                                ' 2 to turn the excess into a deposit, 7 (No) sets nType 3 to
                                ' accept the difference, and 2 (Cancel) aborts.
                                Select Case Choose
                                    Case 6
                                        nType = 2
                                    Case 7
                                        nType = 3
                                    Case 2
                                        Return False
                                End Select
                            End If
                        End If
                        ' checkImport runs last for modes 0 and 1, so it sees conlai and nType
                        ' already set.
                        If Not checkImport() Then
                            Return False
                        End If
                    ' Mode 3 only limits the amount to the current deposit, read through bIn
                    ' rather than b; mode 2 has no amount check in this block.
                    Case 3 'chi lai
                        '////Kiem tra tien con lại phải nhỏ hơn hoặc bang tiến đặt cọc
                        Dim tiengoidau As Double = bIn.getTienGoiDau(txtSID.Text, cboObject.Value)
                        If CDbl(txtMoney.Text) > tiengoidau Then
                            ShowMsgMultiLang("Số tiền chi lại từ tiền đặt cọc lớn hơn tiền đặt cọc hiện tại!", 1131)
                            txtMoney.Focus()
                            Return False
                        End If
                End Select
            Case Else 'cac truong hop chi thu chi khac
        End Select

        ' The paying employee is required; Nothing, "", "0" and "-1" all count as unset.
        If cboEmpCreater.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên chi !", 308)
            cboEmpCreater.Focus()
            Return False
        ElseIf cboEmpCreater.Value = "" OrElse cboEmpCreater.Value = "0" OrElse cboEmpCreater.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên chi !", 308)
            cboEmpCreater.Focus()
            Return False
        End If

        ' The remaining checks apply only when an existing voucher is being edited.
        If txtSID.Text <> "" Then
            Dim obj As MLS_Outcome = b.getInfo(txtSID.Text)
            ' A Nothing result fails with no message.
            If obj Is Nothing Then Return False
            If obj.s_ID = "" Then
                ShowMsg("Phiếu không còn tồn tại", "Thông báo")
                Return False
            End If
            ' A voucher with s_TransCurr set came from a money transfer and can't be saved from
            ' this form.
            If Not obj.s_TransCurr = "" Then
                ShowMsg("Phiếu thu được phát sinh từ luân chuyển tiền", "Thông báo")
                Return False
            End If
            ' The deposit check is skipped only when the stored voucher is not mode 2 and has no
            ' positive m_PrepayNext.
            If obj.i_PaymentDebt <> 2 AndAlso obj.m_PrepayNext <= 0 Then
                'Khong kiem tra neu la tra truoc va khong goi truoc
            Else
                ' The amount checked is conlai, plus the entered money when the form's mode is now
                ' 2, e.g. conlai 0 and money 300 give 300.
                Dim amountdebt As Double = CDbl(conlai)
                If cboPaymentDebt.SelectedIndex = 2 Then
                    amountdebt += txtMoney.Text
                End If

                If Not b.Kiemtratiengoidau(txtSID.Text, amountdebt) Then
                    ShowMsgMultiLang("Việc điều chỉnh phiếu sẽ làm cho số tiền đặt cọc bị âm !", 1118)
                    Return False
                End If
            End If
            ' A Nothing table fails with no message; an empty table means no linked deposit
            ' voucher.
            Dim dtSIDDebt As DataTable = b.getSIDDebt(txtSID.Text)
            If dtSIDDebt Is Nothing Then
                Return False
            End If
            Dim SIDDebt As String = ""
            If dtSIDDebt.Rows.Count > 0 Then
                SIDDebt = IsNull(dtSIDDebt.Rows(0)("s_ID"), "")
            End If
            ' A linked deposit voucher only triggers a warning, and anything but Yes stops the
            ' save.
            If Not SIDDebt = "" Then
                Dim obj1 As MLS_Outcome = b.getInfo(SIDDebt)
                Dim Temp As String = "Lưu ý: Phiếu có chứng chi cọc liên quan [" & obj1.s_NumberID & "]"
                Temp &= vbNewLine & "Việc điều chỉnh phiếu không ảnh hưởng đến phiếu chi tiền cọc trước đó"
                Temp &= vbNewLine & "Chọn YES để tiếp tục lưu phiếu"
                If Not ShowMsgYesNo(Temp, "Thông báo") = Windows.Forms.DialogResult.Yes Then
                    Return False
                End If
            End If
        End If

        ' Reached only when every check has passed and every prompt was accepted.
        Return True
    End Function

End Class
