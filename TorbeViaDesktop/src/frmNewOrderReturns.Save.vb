' Saves the return order on this form and handles its payments, upload and grid editing. SAVE
' commits the grid, totals and validates it, builds the model with SetInfo, logs a history event
' and stores the order through b. When that succeeds it records receipts through ThanhtoanTien for
' debt orders, flags any downloaded record, keeps the saved IDs, uploads through SendHQ and
' refreshes stock per detail line. compareObjectEdit and CheckChangeDetail tell whether form data
' differs from a loaded order. The grid handlers keep the two discount columns exclusive, rebuild
' quantity from conversion columns, recompute totals and drive keyboard navigation.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form

#Region "Khai báo các biến và khai báo truyền tham số nếu có"

#End Region

#Region "Khai báo các thuộc tính"
    'khai báo một thuộc tính bussiness , ở đây tên thuộc tính là b 

    'khai báo bussiness classs  public

#End Region

#Region "Khai báo các phương thức dùng riêng trong form"
    ''' <summary>
    ''' Returns True when sending is switched off, so callers only see False for an upload actually
    ''' tried and refused.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean
        Dim r_return As Boolean = True
        If m_isSendHQ Then
            ' The uploader is created on first use and then reused, and SAVE later calls
            ' UpdateDownLoadOrderReturn on this same object.
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            r_return = clsUploadHQ.UploadOrderReturn(TransHQ.ClsUpload.CaseSend.OneNumber, ID)
            If r_return Then
                ' The download table is written only after a successful upload of this one order.
                insertTblDownload()
            End If
        End If
        Return r_return
    End Function
    ''' <summary>
    ''' Records up to two income receipts for the saved order, one for cash and one for bank
    ''' transfer. Each box is handled only when it is ticked and its amount is above zero. Each
    ''' receipt gets its own number from getNumberID on the order date, one currency line and one
    ''' line linking it to the order's s_ID, both with that receipt's total. r_PayNotCard becomes
    ''' True once the cash receipt is stored.
    ''' </summary>
    Private Sub ThanhtoanTien(ByVal m As Model.MLs_OrderReturns)
        Dim r_PayNotCard = False
        '===================Tiền mặt
        Dim r_money1, r_money As Double
        ' The Text values are converted implicitly to numbers for these comparisons and
        ' assignments.
        If chTienmat.Checked And txtTienmat.Text > 0 Then
            r_money1 = txtTienmat.Text
            r_money = txtThanhtoan.Text
            Dim clsI As New BLL.BIncome
            Dim M1_thu As New Model.MLS_Income

            Dim l_numberProduct As New List(Of Model.MPR_NumberIncome)
            Dim m_product As New Model.MPR_NumberIncome

            Dim l_Cur As New List(Of Model.MPR_IncomePaymentType)
            Dim m_Cur As New Model.MPR_IncomePaymentType

            Dim arr() As String = clsp.getNumberID(BLL.BPublic.TypeNumber.Income, m.dt_OrderDate)
            ' The receipt number joins the two parts returned by getNumberID with a hyphen.
            M1_thu.s_NumberID = arr(0) & "-" & arr(1)
            M1_thu.s_Order_ID = m.s_ID
            M1_thu.dt_DayMonth = m.dt_ImportDate
            M1_thu.b_isCash = True
            M1_thu.i_PaymentReason = 0
            M1_thu.s_PaymentReason = m_PaymentIncome
            M1_thu.i_PaymentDebt = 0
            M1_thu.s_Object_ID = m.s_Object_ID
            M1_thu.m_Total = r_money1
            M1_thu.s_Word = clsu.convertMoney(r_money1, m_SysCurChar)
            M1_thu.s_Note = "Thu tiền mặt từ phiếu xuất hàng trả số " & m.s_Order_ID
            M1_thu.s_Creator = m_UIDLogin
            M1_thu.s_Editor = m_UIDLogin
            M1_thu.b_isCashFromOrder = True
            ' A negative balance becomes a positive difference on the receipt, e.g. txtCongno of
            ' -50000 gives m_Diff 50000.
            If txtCongno.Text < 0 Then
                M1_thu.m_Diff = -txtCongno.Text
            End If

            'Tiền trả theo loại tiền
            If cboCurrTM.SelectedValue = m_KeySysCur Then
                m_Cur.m_Total = r_money1
                m_Cur.m_Exchange = getExchangeCurr(m_KeySysCur)
                m_Cur.i_Currency = m_KeySysCur
            Else
                m_Cur.m_Total = r_money
                m_Cur.m_Exchange = getExchangeCurr(cboCurrTM.SelectedValue)
                m_Cur.i_Currency = cboCurrTM.SelectedValue
            End If
            l_Cur.Add(m_Cur)
            M1_thu.arrIncomePaymentType = l_Cur
            'Tiền thanh toán theo phiếu
            m_product.s_IncomeID = ""
            m_product.s_NumberID = m.s_ID
            m_product.m_Total = M1_thu.m_Total
            l_numberProduct.Add(m_product)
            M1_thu.arrNumberIncome = l_numberProduct

            ' A failed save only shows a message; the transfer part below still runs.
            If Not clsI.UPDATEDB(M1_thu) Then
                ShowMsgMultiLang("Không thực hiện thu tiền mặt được!", 588)
            Else
                r_PayNotCard = True
                UpdateEvent(m_UIDLogin, "Thu tiền mặt từ phiếu xuất hàng trả(" & m.s_Order_ID & ")", TypeEvents.Income)
            End If
        End If
        '===================Chuyển khoản
        If chChuyenkhoan.Checked And txtchuyenkhoan.Text > 0 Then
            Dim r_chuyenkhoan, r_tkhoan As Double
            r_chuyenkhoan = txtchuyenkhoan.Text
            r_tkhoan = txttienTTCK.Text
            Dim clsI As New BLL.BIncome
            Dim M1_thu As New Model.MLS_Income

            Dim l_numberProduct As New List(Of Model.MPR_NumberIncome)
            Dim m_product As New Model.MPR_NumberIncome

            Dim l_Cur As New List(Of Model.MPR_IncomePaymentType)
            Dim m_Cur As New Model.MPR_IncomePaymentType

            Dim arr() As String = clsp.getNumberID(BLL.BPublic.TypeNumber.Income, m.dt_OrderDate)
            M1_thu.s_NumberID = arr(0) & "-" & arr(1)
            M1_thu.s_Order_ID = m.s_ID
            M1_thu.dt_DayMonth = m.dt_ImportDate
            M1_thu.b_isCash = False
            M1_thu.i_PaymentReason = 0
            M1_thu.s_PaymentReason = m_PaymentIncome
            M1_thu.i_PaymentDebt = 0
            M1_thu.s_Object_ID = m.s_Object_ID
            M1_thu.m_Total = r_chuyenkhoan
            M1_thu.s_Word = clsu.convertMoney(r_chuyenkhoan, m_SysCurChar)
            M1_thu.s_Note = "Thu chuyển khoản từ phiếu xuất hàng trả số " & m.s_Order_ID
            M1_thu.s_Creator = m_UIDLogin
            M1_thu.s_Editor = m_UIDLogin
            M1_thu.b_isCashFromOrder = True
            ' The difference is put on the transfer receipt only when no cash receipt was stored.
            ' With a balance of -50000 and both boxes ticked, only the cash receipt gets m_Diff
            ' 50000.
            If Not r_PayNotCard And txtCongno.Text < 0 Then
                M1_thu.m_Diff = -txtCongno.Text
            End If
            ' Bank account, card type, card number and card fee are filled only when chosen; the
            ' fee is set only when its text is numeric.
            If Not cbotaikhoan.SelectedValue Is Nothing Then M1_thu.s_Bank_ID = cbotaikhoan.SelectedValue
            If chCathe.Checked Then
                If Not cboloaithe.SelectedValue Is Nothing Then
                    M1_thu.s_CardType = cboloaithe.SelectedValue
                End If
                M1_thu.s_CardNumber = txtMathe.Text
                If IsNumeric(txtPhicathe.Text) Then
                    M1_thu.f_PerCard = txtPhicathe.Text
                End If
            End If
            'Tiền trả theo loại tiền
            m_Cur.m_Total = r_tkhoan
            m_Cur.m_Exchange = getExchangeCurr(cboCurrCK.SelectedValue)
            m_Cur.i_Currency = cboCurrCK.SelectedValue
            l_Cur.Add(m_Cur)
            M1_thu.arrIncomePaymentType = l_Cur
            'Tiền thanh toán theo phiếu
            m_product.s_IncomeID = ""
            m_product.s_NumberID = m.s_ID
            m_product.m_Total = M1_thu.m_Total
            l_numberProduct.Add(m_product)
            M1_thu.arrNumberIncome = l_numberProduct

            If Not clsI.UPDATEDB(M1_thu) Then
                ShowMsgMultiLang("Không thực hiện thu chuyển khoản được!", 1265)
            Else
                r_PayNotCard = True
                UpdateEvent(m_UIDLogin, "Chi chuyển khoản từ phiếu xuất hàng trả số " & m.s_Order_ID & ")", TypeEvents.Income)
            End If
        End If

    End Sub
    'Thay tất cả các lệnh save trước đó bằng lệnh này.
    Private Function SAVE() As Boolean
        'Hàm này chỉ lưu dữ liệu trên form. 
        'Nó sẽ setinfo tạo một đối tượng cha và chi tiết nr. 
        'Sau đó gọi hàm update của BLL, nếu cập nhật dc thì nó sẽ return true
        'Các bạn lưu ý nếu có transation phải viết thêm 1 biến tiếp theo và xử lý ở hàm này.

        'update nốt hàng đang edit 
        grid.UpdateData()

        'cập nhật tổng số lượng sản phẩm vào phiếu
        SubTotal()

        'kiểm tra dữ liệu 
        If CheckOK() = False Then
            ' Commits the pending cell edit, recomputes totals and validates, in that order, so
            ' CheckOK and SetInfo see the latest grid values.
            Return False
        End If

        '===========================
        Dim M1 As Model.MLs_OrderReturns
        'set info cho 2 Model
        M1 = SetInfo()
        ' SetInfo returning Nothing stops the save without a message from this method.
        If M1 Is Nothing Then
            Return False
        End If

        Dim sAction As String = ""

        ' An empty s_ID means a new order, which picks the wording of the history text and whether
        ' a reason is asked for.
        If M1.s_ID = "" Then
            sAction = "Thêm mới "
        Else
            sAction = "Hiệu chỉnh "
        End If

        'lịch sử
        If M1.ImportID <> "" Then
            sAction = sAction & "phiếu xuất trả hàng có mã " & M1.s_Order_ID & " cho phiếu nhập " & cboImport.Text
        Else
            sAction = sAction & "phiếu xuất trả hàng có mã " & M1.s_Order_ID
        End If

        'nên viết 1 hàm riêng để lấy lịch sử này cho khỏi lỗi chính tả
        If m_Lang <> EnumLanguage.VN Then
            ' For non-Vietnamese languages the text comes from language events 48 (new) and 49
            ' (edit), with the order number in brackets.
            If M1.s_ID = "" Then
                sAction = clsLang.getLangEvent(m_Lang, 48) & "(" & M1.s_Order_ID & ")"
            Else
                sAction = clsLang.getLangEvent(m_Lang, 49) & "(" & M1.s_Order_ID & ")"
            End If
        End If

        ' The history event is written before the order itself is stored, so it is kept even when
        ' b.UPDATEDB then fails.
        If M1.s_ID = "" Then
            UpdateEvent(m_UIDLogin, sAction, TypeEvents.Import)
        Else
            ' Editing needs a reason from frmLydoHuy; an empty reason ends the save with the
            ' default False and nothing stored.
            Dim frmlydo As New frmLydoHuy
            Dim strLydo As String = ""
            strLydo = frmlydo.showform()
            If strLydo = "" Then
                Exit Function
            End If
            Dim IDHis As String = ""
            ' The ID of the new history entry is returned through IDHis and then linked to the
            ' order by WriteHisOrderReturn.
            If UpdateEvent(m_UIDLogin, sAction & "(" & strLydo & ")", TypeEvents.Import, IDHis, "XTH") Then bEvent.WriteHisOrderReturn(M1.s_ID, IDHis)
        End If

        If b.UPDATEDB(M1) Then
            ' Receipts are made only for orders flagged as debt, and only after the order itself
            ' is stored.
            If M1.b_IsDebt Then
                ThanhtoanTien(M1)
            End If

            ' A pending download number is marked as done once and then cleared, so a later save
            ' does not mark it again.
            If s_NumberDownload <> "" Then
                clsUploadHQ.UpdateDownLoadOrderReturn(s_NumberDownload, True)
                s_NumberDownload = ""
            End If

            ' The saved number and ID are kept, and sSelect holds the ID of the order just saved.
            sNumberIDOld = M1.s_Order_ID
            sIDOld = M1.s_ID

            sSelect = M1.s_ID

            'SEND nếu được bật 
            If Not SendHQ(M1.s_ID) Then
                ShowMsg(m_SendHQFail, m_MsgCaption)
            End If
            ' Stock is refreshed for every detail line only while txtSID is empty.
            If txtSID.Text = "" Then
                For Each OPR As Model.MPR_OrderDetailReturns In M1.arrDetail
                    CapNhatHangTon(GridProduct, OPR.s_Product_ID, OPR.s_Store_ID)
                Next
            End If

            Return True
        Else
            ' After this message the function ends with the default False.
            ShowMsgMultiLang("Quá trình lưu dữ liệu có lỗi. Kiểm tra và thực hiện lại !", 310)
        End If
    End Function

    ''' <summary>
    ''' Returns True when m1, the form's data, differs from m2, the loaded order. A Nothing m2 means
    ''' a new form, so m1 is compared against empty defaults instead.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As Model.MLs_OrderReturns, ByVal m2 As Model.MLs_OrderReturns) As Boolean
        'hàm này chỉ cần copy y nguyên của frmCashBookEndMonth hàm compareObject 

        'object mới tạo rỗng, chắc chắn là có thay đổi
        If Not m2 Is Nothing Then
            'so sánh thông tin với dữ liệu lấy lên
            If m1.s_ID <> m2.s_ID Then Return True
            If m1.s_Store_ID <> m2.s_Store_ID Then Return True
            If m1.dt_OrderDate <> m2.dt_OrderDate Then Return True
            If m1.s_Object_ID <> m2.s_Object_ID Then Return True
            If m1.s_EmployeeID <> m2.s_EmployeeID Then Return True
            If m1.m_OrderTotal <> m2.m_OrderTotal Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            'Here is Vat and price delta
            If m1.i_VAT <> m2.i_VAT Then Return True
            If m1.f_Discount <> m2.f_Discount Then Return True
            If m1.f_Per <> m2.f_Per Then Return True

            'thuế
            If m1.s_SymbolInvoice <> m2.s_SymbolInvoice Then Return True
            If m1.s_Invoice <> m2.s_Invoice Then Return True

            'ngoại tệ
            If m1.m_Exchange <> m2.m_Exchange Then Return True
            If m1.ImportID <> m2.ImportID Then Return True



            'so sánh từng chi tiết.
            'duyệt xem, là chi tiết trên form có thay đổi gì so với chi tiết trên server ko.
            For Each s As Model.MPR_OrderDetailReturns In m1.arrDetail
                ' Every form detail must match some stored detail on all six fields compared in
                ' CheckChangeDetail.
                If CheckChangeDetail(s, m2.arrDetail) = False Then
                    Return True
                End If
            Next
            ' The count check catches stored lines missing from the form: one form line matching
            ' one of two stored lines passes the loop, but 1 against 2 still reports a change.
            If m1.arrDetail.Count <> m2.arrDetail.Count Then Return True
        Else
            'dòng này để check xem đã nhập thông tin vào form hay chưa.
            ' hiểu đơn giản là object mới tạo rỗng thì nó khác object null.
            If m1.s_ID <> "" Then Return True
            If m1.m_OrderTotal <> 0 Then Return True
            If m1.s_Note <> "" Then Return True
            If m1.i_VAT <> 0 Then Return True
            If m1.f_Discount <> 0 Then Return True
            If m1.f_Per <> 0 Then Return True
            'thuế
            If m1.s_SymbolInvoice <> "" Then Return True
            If m1.s_Invoice <> "" Then Return True

            'ngoại tệ
            If m1.m_Exchange <> 0 Then Return True
            If m1.ImportID <> "" Then Return True

            If m1.arrDetail.Count > 0 Then Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Returns True when arr holds a line equal to m in product, quantity, discount, price, unit
    ''' and note; with no match, or an empty arr, it ends with the default False.
    ''' </summary>
    Private Function CheckChangeDetail(ByVal m As Model.MPR_OrderDetailReturns, ByVal arr As IList(Of Model.MPR_OrderDetailReturns)) As Boolean
        For Each sd As Model.MPR_OrderDetailReturns In arr
            If sd.s_Product_ID = m.s_Product_ID And _
                sd.f_Quantity = m.f_Quantity And _
                sd.f_Discount = m.f_Discount And _
                sd.m_Price = m.m_Price And _
                sd.s_Unit = m.s_Unit And _
                sd.s_Note = m.s_Note Then
                Return True
            End If
        Next
    End Function
    Private Sub ShowColumnChoose()

    End Sub


#End Region

#Region "Khai báo các sự kiện của các control "

    'Sub dùng chung cho các combo nhập sdt, tiền tệ
    Public Sub UltraCombo_KeyPress(ByRef KeyAscii As Short, ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' Only digits, Back and the value of Keys.Delete get through; Return is turned into a key
        ' press of virtual-key 9, Tab, and any other key is blanked and beeps.
        If (KeyAscii < Keys.D0 Or KeyAscii > Keys.D9) And KeyAscii <> Keys.Delete And KeyAscii <> Keys.Back Then
            If KeyAscii = Keys.Return Then
                keybd_event(9, 0, 0, 0)
            Else
                If KeyAscii <> Keys.Delete Then
                    KeyAscii = 0
                    Beep()
                End If
            End If
        Else
            ' Keys.Delete has the value 46, the character code of '.', so a point is let through
            ' but dropped when the text already has one. Typing '.' into '12.5' is refused.
            If KeyAscii = Keys.Delete Then
                If InStr(cbo.Text, ".") <> 0 Then
                    KeyAscii = 0
                End If
            End If
        End If
    End Sub

#End Region

#Region " Sử dụng trên phần Toolbar : để xử lý nút lệnh thì đưa vào trong này "

#End Region

#Region "Xử lý bàn phím : dùng nếu sử dụng thao tác bằng bàn phím "

#End Region

#Region " Xử lý sự kiện của Grid "

    ''' <summary>
    ''' After rows are removed, the product count and the order totals are computed again.
    ''' </summary>
    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        CountQuatityProduct()
        SubTotal()
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' The grid's own delete prompt is turned off, and deleting is blocked for orders
        ' downloaded from HQ.
        e.DisplayPromptMsg = False
        If txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Phiếu xuất trả hàng được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1239)
            e.Cancel = True
        End If
    End Sub

    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        Dim arrNumber() As Double
        ' While f_CellUpdate is False the handler does nothing, so code filling the grid does not
        ' set off the recalculation.
        If f_CellUpdate = False Then Exit Sub
        Dim ColumnName As String
        ColumnName = e.Cell.Column.Key
        ' A percent discount and an amount discount are kept exclusive: a non-zero value in one
        ' sets the other to 0.
        If ColumnName = "f_Discount" Then
            If CDbl(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                If CDec(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                    e.Cell.Row.Cells("m_Discount").Value = 0
                End If
            End If
        ElseIf ColumnName = "m_Discount" Then
            If CDbl(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                If CDec(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                    e.Cell.Row.Cells("f_Discount").Value = 0
                End If
            End If
        ElseIf ColumnName = "f_QD1" OrElse ColumnName = "f_QD2" OrElse ColumnName = "f_QD3" OrElse ColumnName = "f_QD4" OrElse ColumnName = "f_QD5" Then
            ' With b_Method set, the first m_i_NumColExchange conversion columns are read,
            ' negatives are reset to 0, and the quantity is set from CongThucQD on those values.
            If mbc.b_Method Then
                ReDim arrNumber(m_i_NumColExchange - 1)
                Dim ic As Integer
                For ic = 1 To m_i_NumColExchange
                    If CDbl(IsNull(e.Cell.Row.Cells("f_QD" & ic.ToString).Value, 0)) < 0 Then
                        ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                        e.Cell.Row.Cells("f_QD" & ic.ToString).Value = 0
                    End If
                    arrNumber(ic - 1) = IsNull(e.Cell.Row.Cells("f_QD" & ic.ToString).Value, 0)
                Next
                e.Cell.Row.Cells("f_Quantity").Value = CongThucQD(arrNumber)
            End If
        End If
        ' Any change except to the note column recomputes the totals; the key compare ignores
        ' case.
        If e.Cell.Column.Key.ToLower <> "s_note".ToLower Then SubTotal()
    End Sub

#End Region

#Region "Xử lý sự kiện của popup Menu "

#End Region

    ''' <summary>
    ''' Runs on KeyDown. Ctrl+Z opens the grid layout dialog and Ctrl+E exports the grid.
    ''' </summary>
    Private Sub grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        If (e.Control = True And e.KeyCode = Keys.Z) Then
            Dim FrmFormat As New Ulti.FrmFormatUltraGrid(Me.Name, grid, m_Lang)
            FrmFormat.ShowDialog()
        ElseIf (e.Control = True AndAlso e.KeyCode = Keys.E) Then
            ExportExcel(sender)
        Else
            If (e.KeyCode = Keys.Left) Then grid.PerformAction(UltraGridAction.PrevCellByTab)
            If (e.KeyCode = Keys.Right) Then grid.PerformAction(UltraGridAction.NextCellByTab)
            If (e.KeyCode = Keys.Up) Then grid.PerformAction(UltraGridAction.AboveCell)
            If (e.KeyCode = Keys.Down) Then grid.PerformAction(UltraGridAction.BelowCell)
            ' Arrow keys move the active cell and open it for editing, and Handled stops the grid
            ' from also moving on the same key.
            If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then
                grid.PerformAction(UltraGridAction.EnterEditMode)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                Dim ultraRow As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
                If IsNothing(ultraRow) Then Return
                If ultraRow.Index = -1 Then Return
                If IsNothing(grid.ActiveCell) Then Return
                Dim sActive As String = grid.ActiveCell.Column.Key
                ' Enter moves to the next cell by tab; when there is none, focus goes to txtFind1,
                ' otherwise the new cell is put in edit mode.
                Dim blnExistRow As Boolean = grid.PerformAction(UltraGridAction.NextCellByTab)
                If (Not blnExistRow) Then
                    txtFind1.Focus()
                Else
                    sActive = grid.ActiveCell.Column.Key
                    If grid.ActiveCell.CanEnterEditMode Then
                        grid.PerformAction(UltraGridAction.EnterEditMode)
                        grid.ActiveRow.Cells(sActive).IsInEditMode = True
                    End If
                End If
            ElseIf (e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Up And e.KeyCode <> Keys.Right _
              And e.KeyCode <> Keys.Down And e.KeyCode <> Keys.Delete And e.KeyCode <> Keys.F2 _
              And e.KeyCode <> Keys.Escape And e.KeyCode <> Keys.Tab And e.KeyCode <> Keys.F9) Then
                ' Any other typing key starts editing the active cell, and the unit column also
                ' opens its dropdown list.
                If IsNothing(grid.ActiveCell) Then Return
                If grid.ActiveCell.Column.Key = "s_Unit" Then
                    grid.PerformAction(UltraGridAction.EnterEditModeAndDropdown)
                Else
                    grid.PerformAction(UltraGridAction.EnterEditMode)
                End If
            End If
        End If
    End Sub


#Region "Xử lý sự kiện của các chức năng"

#End Region


End Class
