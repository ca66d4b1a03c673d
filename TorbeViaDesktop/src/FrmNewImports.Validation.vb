' Validates the goods-receipt form before it is saved. CheckOK runs its checks in a fixed order
' and returns False at the first one that fails, after showing a message: Vietnamese text, or a
' clsLang entry chosen by m_Lang. A non-empty txtSID means an existing receipt is being edited,
' which adds checks against returns, payments and the old date. A few checks only warn with a
' Yes/No prompt and go on after Yes. Validation also changes the form: it can switch the payment
' option to RDept, regenerate the voucher number, and fill blank row stores from cboStore.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

#Region "Khai bao bien cuc bo"

#End Region

    Private Function CheckOK() As Boolean
        ' The local copy shadows the field. New receipts are gated by Me.f_SecA, and edits (txtSID
        ' set) by Me.f_SecE.
        Dim f_SecA = Me.f_SecA
        If txtSID.Text <> "" Then
            f_SecA = Me.f_SecE
        End If
        If f_SecA = False Then Return False

        ' In demo mode, saving stops once CheckLimitRecord reports the purchase record limit is
        ' reached. m_Lang = 1 selects the built-in demo message.
        If m_fDemo Then
            If clsp.CheckLimitRecord(BLL.BPublic.TypeNumber.Purchase, m_RecordLimit) Then
                If m_Lang = 1 Then
                    ShowMsg(m_strMsgDemo, m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 967), m_MsgCaption)
                End If
                Return False
            End If
        End If

        If CheckCloseBook() Then
            ShowMsgMultiLang("Người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", 303)
            Return False
        End If
        'kiểm tra ngày nhập có trước ngày tồn kho chưa 
        If KiemTraChotHangton("", Me.dtImportDate.Value) Then Return False
        ' For an edit, the receipt's previous date (dtOLDDate) is also checked, so a receipt
        ' cannot be moved out of a closed stock period any more than into one.
        If Me.txtSID.Text <> "" Then
            If KiemTraChotHangton("", dtOLDDate) Then Return False

            ' A non-numeric total leaves d_total at 0, so any positive returned or paid amount
            ' then fails the checks below.
            Dim d_total As Double = 0
            If IsNumber(txtEndTotal.Text) Then
                d_total = (txtEndTotal.Text)
            End If

            'trả hàng với phiếu nhập => số lượng trả <= sl nhập
            Dim i, s_mess As String
            i = ""
            s_mess = ""
            ' A result of -1 signals a lookup error. The voucher number(s) placed in i are only
            ' used for the message.
            Dim d_Total_tra As Double = b.Tongtientrahang(Me.txtSID.Text, i)
            If d_Total_tra = -1 Then
                s_mess = "Lỗi kiểm tra dữ liệu"
                ShowMsg(s_mess, m_MsgCaption)
                Return False
            ElseIf d_Total_tra > d_total Then
                s_mess = "Phiếu nhập đã trả hàng với số tiền: " & Format(d_Total_tra, m_strFormatCur) & " ở phiếu: " & i
                ShowMsg(s_mess, m_MsgCaption)
                Return False
            End If
            'phiếu nhập + chi tiền 
            Dim s_sochi As String
            s_sochi = ""
            Dim d_Total_Chi As Double = b.TongtienDachi(Me.txtSID.Text, s_sochi)
            If d_Total_Chi = -1 Then
                s_mess = "Lỗi kiểm tra dữ liệu"
                ShowMsg(s_mess, m_MsgCaption)
                Return False
            ElseIf d_Total_Chi > d_total Then
                s_mess = "Phiếu nhập đã chi với số tiền: " & Format(d_Total_Chi, m_strFormatCur) & " ở phiếu: " & s_sochi
                ShowMsg(s_mess, m_MsgCaption)
                Return False
            ElseIf d_Total_Chi + d_Total_Tra > d_total Then
                s_mess = "Phiếu nhập đã 'trả hàng+chi' với số tiền: " & Format(d_Total_Chi + d_Total_Tra, m_strFormatCur) & " ở phiếu trả: " & i & ", phiếu chi: " & s_sochi
                ShowMsg(s_mess, m_MsgCaption)
                Return False
            End If
        End If


        If cboStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cboStore.Focus() : Return False
        ' Cash or pre-cash payment is allowed only when f_IsCreateOutcome is set. Otherwise the
        ' option is switched to RDept and the user must save again.
        If RCash.Checked = True OrElse RPreCash.Checked = True Then
            If f_IsCreateOutcome = False Then
                ShowMsg(s_warningCreateOutcome, "")
                RDept.Checked = True
                Return False
            End If
        End If

        ' The login needs the R right on the chosen store.
        If getPermitStore(m_UIDLogin, cboStore.Value).R = False Then
            If m_Lang = FormLanguage.VIETNAMESE Then
                ShowMsg("Người dùng không được phép thao tác trên kho hàng : " & cboStore.Text, m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 969) & ": " & cboStore.Text, m_MsgCaption)
            End If
            Return False
        End If

        ' Typed text that matches no row means a nonexistent term. A missing selection or the "-1"
        ' placeholder means none was chosen.
        If cboPaymentTerm.SelectedRow Is Nothing AndAlso cboPaymentTerm.Text.Trim <> "" Then
            ShowMsgMultiLang("Kỳ hạn thanh toán này không tồn tại!", 970)
            cboPaymentTerm.Select()
            Return False
        End If
        If cboPaymentTerm.SelectedRow Is Nothing Then
            ShowMsgMultiLang("chưa chọn kỳ hạn thanh toán!", 514) : cboPaymentTerm.Focus() : Return False
        ElseIf cboPaymentTerm.Value = "-1" Then
            ShowMsgMultiLang("chưa chọn kỳ hạn thanh toán!", 514) : cboPaymentTerm.Focus() : Return False
        End If
        If cboObject.SelectedRow Is Nothing AndAlso cboObject.Text.Trim() <> "" Then
            ShowMsgMultiLang("Nhà cung cấp không tồn tại!", 457)
            cboObject.Focus()
            Return False
        End If
        ' A supplier is optional: an empty or "-1" value passes. A value without a matching
        ' selected row is rejected.
        If cboObject.Value Is Nothing OrElse cboObject.Value = "-1" Then
        ElseIf cboObject.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhà cung cấp!", 972) : cboObject.Focus() : Return False
        End If

        If cboEmployee.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên !", 877)
            cboEmployee.Focus()
            Return False
        ElseIf Not cboEmployee.Value = "" Or Not cboEmployee.Value = "0" Then
            ' "-1" is the placeholder meaning no employee was chosen.
            If cboEmployee.Value = "-1" Then
                ShowMsgMultiLang("Chưa chọn nhân viên !", 877)
                cboEmployee.Focus()
                Return False
            End If
        End If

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


        ' The duplicate key is the trimmed number, a dash and the date part, e.g. "12" and "0524"
        ' give "12-0524". The current txtSID is passed as well. Answering Yes regenerates the
        ' number through getNumberID and continues; the new number is not checked again here.
        If b.CheckDulicate(txtNumID.Text.Trim() & "-" & txtDateID.Text, txtSID.Text) Then
            Dim str As String = "Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?"
            If Not m_Lang = FormLanguage.VIETNAMESE Then
                str = clsLang.getLang(m_Lang, 305)
            End If
            If ShowMsgYesNoCancel(str, m_MsgCaption) <> System.Windows.Forms.DialogResult.Yes Then
                txtNumID.Focus()
                Return False
            End If
            getNumberID()
        End If

        If Not KiemTradulieuHople(grid, "Product_Name", "f_Quantity", "m_Price", "m_Discount", "f_Discount", "m_Total") Then
            Return False
        End If
        ' CDbl raises on non-numeric text that is not empty. Goods may be in either grid: the
        ' check fails only if both are empty.
        If Me.txtEndTotal.Text = "" OrElse CDbl(txtEndTotal.Text) < 0 Then
            ShowMsg("Tổng tiền của phiếu không hợp lệ", "Thông báo")
            Return False
        ElseIf grid.Rows.Count = 0 AndAlso GridService.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng !", 309)
            Return False
        End If

        Dim row As UltraGridRow
        'Check số lượng nhập vượt quá số lượng đã có trong đơn hàng
        For Each row In grid.Rows
            ' This writes the header store into rows that lack one, even if validation later
            ' fails.
            If IsNull(row.Cells("s_Store_ID").Value, "") = "" Then
                row.Cells("s_Store_ID").Value = cboStore.Value
            End If

            ' Only rows linked to a purchase order are compared with the ordered quantity.
            ' m_isAllowOrderOver turns the overrun into a Yes/No warning; otherwise it blocks
            ' saving.
            If IsNull(row.Cells("s_Purchase_ID").Value, "") <> "" Then
                If Not b.CheckQtyPurchase2Import(IsNull(row.Cells("s_ID").Value, ""), IsNull(row.Cells("s_Purchase_ID").Value, ""), IsNull(row.Cells("f_Quantity").Value, 0)) Then
                    If m_isAllowOrderOver = True Then     'True: cảnh báo; False: Cấm nhập hàng vượt quá đặt hàng
                        If m_Lang = FormLanguage.VIETNAMESE Then
                            If ShowMsgYesNoCancel("Mặt hàng : " & row.Cells("Product_Name").Value & " Số lượng nhập vượt số lượng đặt hàng" & vbCr & "Có tiếp tục không ?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                                Return False
                            End If
                        Else
                            If ShowMsgYesNoCancel(clsLang.getLang(m_Lang, 975), m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                                Return False
                            End If
                        End If
                    Else
                        If m_Lang = FormLanguage.VIETNAMESE Then
                            ShowMsg("Mặt hàng : " & row.Cells("Product_Name").Value & " Số lượng nhập vượt số lượng đặt hàng !", m_MsgCaption)
                        Else
                            ShowMsg(clsLang.getLang(m_Lang, 583), m_MsgCaption)
                        End If

                        Return False
                    End If
                End If
            End If

            'Kiểm tra hàng Serial mà nhập vượt quá 1 là cảnh báo
            If m_NXSerial And CheckProductIsSerialNO(row.Cells("s_Product_ID").Value) Then
                If IsNull(row.Cells("f_Quantity").Value, 0) <> 1 Then
                    If m_Lang = FormLanguage.VIETNAMESE Then
                        ShowMsg("Mặt hàng " & row.Cells("Product_Name").Value & " quản lý nhập hàng theo Serial, bắt buộc số lượng bằng 1!", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 976), m_MsgCaption)
                    End If
                    grid.Selected.Rows.Clear()
                    row.Activated = True
                    Return False
                End If
                If IsNull(row.Cells("SerialNO").Value, "") = "" Then
                    If m_Lang = FormLanguage.VIETNAMESE Then
                        ShowMsg("Mặt hàng " & row.Cells("Product_Name").Value & " chưa có thông tin Serial!", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 977), m_MsgCaption)
                    End If
                    grid.Selected.Rows.Clear()
                    row.Activated = True
                    Return False
                End If

                If CheckDulSerial(row.Cells("s_ID").Value, row.Cells("SerialNO").Value) Then
                    If m_Lang = FormLanguage.VIETNAMESE Then
                        ShowMsg("Mặt hàng " & row.Cells("Product_Name").Value & " Serial đã có!", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 1071) & "(" & row.Cells("Product_Name").Value & ")", m_MsgCaption)
                    End If
                    grid.Selected.Rows.Clear()
                    row.Activated = True
                    Return False
                End If
            End If

        Next

        ' Pre-cash needs one of the three sub-options. Only the literal text "0" counts as no
        ' amount entered.
        If Me.RPreCash.Checked Then
            If Not Me.RPayCash.Checked And Not Me.RToDeposit.Checked And Not RFromDeposit.Checked Then
                ShowMsgMultiLang("Phải chọn 'Tiền mặt' hoặc 'Đặt cọc' hoặc 'Chi trả từ đặt cọc'", 515)
                Me.RPayCash.Focus()
                Return False
            End If
            If RPayCash.Checked Then
                If txtMoney.Text = "0" Then
                    ShowMsgMultiLang("Chưa nhập số tiền thanh toán", 516)
                    Return False
                End If
            Else
                If txtMoney.Text = "0" Then
                    ShowMsgMultiLang("Chưa nhập số tiền đặt cọc!", 1012)
                    Return False
                End If
            End If

        End If
        If (Me.RPreCash.Checked) AndAlso CDbl(Me.txtMoney.Text) < 0 Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            Me.txtMoney.Focus()
            Return False
        End If
        If (Me.RFromDeposit.Checked) AndAlso CDbl(Me.txtMoney.Text) < 0 Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            Me.txtMoney.Focus()
            Return False
        End If
        ' When paying from a deposit, the supplier's available deposit comes from getTienGoiDau;
        ' with no supplier the id passed is empty. The payment must not exceed that deposit or the
        ' receipt total. Example: deposit 500 and total 800 reject 600 at the first check and
        ' accept 400.
        If (Me.RFromDeposit.Checked) Then

            If CDbl(Me.txtMoney.Text) < 0 Then
                ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
                Me.txtMoney.Focus()
                Return False
            End If
            Dim s As String = ""
            If Me.cboObject.Value IsNot Nothing Then
                s = Me.cboObject.Value
            End If
            Dim dbTienCoc As Double = bO.getTienGoiDau("", s)

            Dim d_tienthanhtoan As Double = CDbl(Me.txtMoney.Text)
            If d_tienthanhtoan > dbTienCoc Then
                ShowMsgMultiLang("Tiền cọc hiện tại(" & Format(dbTienCoc, "#,##0.##") & ")nhỏ hơn giá trị thanh toán(" & Format(d_tienthanhtoan, "#,##0.##") & ")", 112)
                Me.txtMoney.Focus()
                Return False
            End If
            ' dbTienCoc is reused here to hold the receipt total.
            dbTienCoc = CDbl(Me.txtEndTotal.Text)
            If d_tienthanhtoan > dbTienCoc Then
                ShowMsgMultiLang("Giá trị thanh toán lớn hơn tổng tiền của phiếu", 112)
                Me.txtMoney.Focus()
                Return False
            End If
        End If


        If txtSID.Text <> "" Then
            Dim sochi As String = ""
            ' An edit is refused when the receipt is tied to a payment voucher, and failing that
            ' to a deposit voucher. In each case the voucher number returned in sochi is shown.
            If b.checkDelete_Edit_1(txtSID.Text, sochi) Then
                If m_Lang = FormLanguage.VIETNAMESE Then
                    ShowMsg("Phiếu nhập hàng đã phát sinh phiếu chi tiền :" & sochi & " !Bạn không thể hiệu chỉnh.", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 585) & "(" & sochi & ")", m_MsgCaption)
                End If
                Return False
            Else
                If b.CheckPrepay(txtSID.Text, sochi) Then
                    If m_Lang = FormLanguage.VIETNAMESE Then
                        ShowMsg("Phiếu nhập hàng có liên quan đến phiếu chi đặt cọc :" & sochi & " !Bạn không thể hiệu chỉnh.", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 586) & "(" & sochi & ")", m_MsgCaption)
                    End If

                    Return False
                End If
            End If
        End If

        If Not f_Discount Then
            If b.checkDiscount(dtImportDate.Value) Then
                ' Only No stops the save, so Yes and Cancel both continue. The prompt appears only
                ' when f_Discount is False and checkDiscount reports a promotion for the import
                ' date.
                If ShowMsgMultiLangYesNoCancel("Nhà cung cấp này có áp dụng chương trình khuyến mãi. Tiếp tucej hay tính khuyến mãi ?".Replace("tucej", "tục"), 1015) = Windows.Forms.DialogResult.No Then
                    Return False
                End If
            End If
        End If

        ' Every check has passed, including any confirmations the user accepted.
        Return True
    End Function

End Class
