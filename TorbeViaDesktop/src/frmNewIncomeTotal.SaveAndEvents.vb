' Validates and saves a combined debt-collection receipt built from the orders listed in GridR,
' and wires up the form's toolbar, grid and input events. Save drives the flow: it refreshes
' totals, runs CheckOK, turns the form into an MLS_OrderTotal through SetInfo, and hands that
' object to b.UPDATEDB. SetInfo splits the grid rows into income receipts, one per customer and
' payment kind, and each receipt carries one number line per order. When an existing receipt is
' edited, the income receipts already linked to it are logged as removed before the new data is
' written. The event handlers keep dependent controls enabled or loaded in step with their check
' boxes.
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class frmNewIncomeTotal
    Inherits Form

    ''' <summary>
    ''' Returns False at the first rule that fails, after showing a message and focusing or
    ''' activating the control involved. The duplicate-number check runs before the empty-number
    ''' check, so an empty number still reaches b.CheckDulicate together with the current record ID.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If b.CheckDulicate(txtNumID.Text, txtSID.Text) Then
            ShowMsgMultiLang("Số phiếu bị trùng, vui lòng nhập số phiếu khác!", 1463)
            txtNumID.Focus()
            Return False
        End If
        If cboEmp.Value Is Nothing Then
            ShowMsg("Chưa chọn nhân viên", "Thông báo")
            cboEmp.Focus()
            Return False
        End If
        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập số phiếu!", 1465)
            txtNumID.Focus()
            Return False
        End If
        If GridR.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn phiếu xuất nào!", 1466)
            txtNumID.Focus()
            Return False
        End If
        ' The second employee is required only when chEmployees is checked, which matches SetInfo,
        ' since it copies that employee only in that case.
        If chEmployees.Checked AndAlso cboEmployee.Value Is Nothing Then
            ShowMsg("Chưa chọn nhân viên!", m_MsgCaption)
            cboEmployee.Focus()
            Return False
        End If

        ' Holds the order IDs seen so far in the loop, so that a second grid row for the same
        ' order is rejected.
        Dim dt As New DataTable
        Dim rows() As DataRow
        dt.Columns.Add("s_Order_ID")
        dt.Columns.Add("s_SoPhieu")
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In GridR.Rows
            ' Each row must collect a positive amount no greater than the outstanding debt in
            ' m_TongTien. For example, a debt of 500 accepts 1 to 500 and rejects 0 or 600.
            If row.Cells("Total").Value <= 0 Then
                ShowMsg("Phiếu '" & row.Cells("s_SoPhieu").Value.ToString & "' số tiền thu không hợp lệ!", "Thông báo")
                row.Activated = True
                Return False
            End If
            If row.Cells("Total").Value > row.Cells("m_TongTien").Value Then
                ShowMsg("Phiếu '" & row.Cells("s_SoPhieu").Value.ToString & "' số tiền thu lớn hơn tiền còn nợ!", "Thông báo")
                row.Activated = True
                Return False
            End If
            ' A transfer row (CK true) must name a bank account, while cash rows may leave Bank_ID
            ' empty.
            If row.Cells("Bank_ID").Value.ToString = "" AndAlso CBool(row.Cells("CK").Value) Then
                ShowMsg("Phiếu '" & row.Cells("s_SoPhieu").Value.ToString & "' Chưa chọn tài khoản!", "Thông báo")
                row.Activated = True
                Return False
            End If
            ' The first occurrence of an order ID is recorded, and any later occurrence stops
            ' validation.
            rows = dt.Select("s_Order_ID='" & row.Cells("s_Order_ID").Value.ToString & "'")
            If rows.Length = 0 Then
                dt.Rows.Add(row.Cells("s_Order_ID").Value, row.Cells("s_SoPhieu").Value)
            Else
                ShowMsg("Phiếu '" & row.Cells("s_SoPhieu").Value.ToString & "' bị double, vui lòng kiểm tra lại", "Thông báo")
                row.Activated = True
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Builds the object that UPDATEDB persists, and Save runs CheckOK before calling it. The
    ''' receipt code joins the typed number and the date part with a dash, so "15" and "A" give
    ''' "15-A".
    ''' </summary>
    Private Function SetInfo() As MLS_OrderTotal
        Dim objdetail As New MLS_OrderTotal
        objdetail.s_ID = txtSID.Text
        objdetail.s_OrderTotal_ID = txtNumID.Text & "-" & txtDateID.Text
        objdetail.dt_DayMonth = dtDayMonth.Value
        objdetail.m_Ordertotal = CDec(txtMoney.Text)
        objdetail.s_Note = txtNote.Text
        objdetail.s_Creator = m_UIDLogin
        objdetail.s_Editor = m_UIDLogin

        If cboEmp.Value IsNot Nothing Then
            objdetail.Emp_ID = CStr(cboEmp.Value)
        End If

        If chEmployees.Checked AndAlso cboEmployee.Value IsNot Nothing Then
            objdetail.s_EmployeeID = CStr(cboEmployee.Value)
        End If

        If chPhieutong.Checked AndAlso cboPhieutong.Value IsNot Nothing Then
            objdetail.Total_ID = CStr(cboPhieutong.Value)
        End If
        ' b_Employee records the check box state even when no second employee has been chosen.
        objdetail.b_Employee = chEmployees.Checked
        ' arrDetail is the list bound to the grid, and it is also stored on the result at the end
        ' as the order detail lines.
        Dim arrDetail As System.Collections.Generic.IList(Of MPR_OrderTotalDetail)
        arrDetail = GridR.DataSource
        'Xu ly chi tiet

        For Each row As MPR_OrderTotalDetail In arrDetail
            Dim bExist As Boolean = False
            Dim objDT As MLS_Income = Nothing
            For Each obj As MLS_Income In objdetail.arrDetailIncome
                ' One income receipt per customer, payment kind and, for transfers, bank account. For example, two
                ' cash invoices for one customer of 100 and 50 become a single receipt of 150 with
                ' two number lines.
                If obj.s_Object_ID = row.Object_ID AndAlso obj.b_isCash = (Not row.CK) AndAlso (Not row.CK OrElse obj.s_Bank_ID = row.Bank_ID) Then
                    bExist = True
                    objDT = obj
                    Exit For
                End If
            Next
            ' A new receipt takes its employee, date, customer, payment kind and s_Order_ID from
            ' the row that opens it. Later matching rows only add to its m_Total.
            If Not bExist Then
                objDT = New MLS_Income
                objDT.s_EmployeeID = objdetail.Emp_ID
                objDT.dt_DayMonth = dtDayMonth.Value
                objDT.b_isCash = Not row.CK
                ' Only transfers store a bank account, so cash rows group by customer alone.
                If row.CK Then
                    objDT.s_Bank_ID = row.Bank_ID
                End If
                objDT.i_PaymentReason = 0
                objDT.s_PaymentReason = "Thu công nợ"
                objDT.i_PaymentDebt = 0
                objDT.s_Object_ID = row.Object_ID
                objDT.m_Total = row.Total
                objDT.s_Note = "Phiếu được phát sinh từ phiếu thu tổng [" & objdetail.s_OrderTotal_ID & "]"
                objDT.s_Creator = m_UIDLogin
                objDT.s_Order_ID = row.s_Order_ID
            Else
                objDT.m_Total += row.Total
            End If

            ' Every grid row gets its own number line, whether it opened a receipt or joined one,
            ' so the lines of a receipt add up to its m_Total.
            Dim objNum As New MPR_NumberIncome
            objNum.s_NumberID = row.s_Order_ID
            objNum.m_Total = row.Total
            objDT.arrNumberIncome.Add(objNum)
            ' The receipt is appended once, after its first number line has been added.
            If Not bExist Then
                objdetail.arrDetailIncome.Add(objDT)
            End If

        Next
        ' Runs after grouping, so the amount in words and the payment entry use the final totals.
        ' Each receipt gets a single payment line for its whole total, in the system currency at
        ' that currency's exchange rate.
        For Each inObj As MLS_Income In objdetail.arrDetailIncome
            inObj.s_Word = clsu.convertMoney(inObj.m_Total, m_SysCurChar)
            Dim arrIPayment As New System.Collections.Generic.List(Of MPR_IncomePaymentType)
            Dim objIPayment As New MPR_IncomePaymentType
            objIPayment.m_Total = inObj.m_Total
            objIPayment.i_Currency = m_KeySysCur
            objIPayment.m_Exchange = getExchangeCurr(m_KeySysCur)
            arrIPayment.Add(objIPayment)
            inObj.arrIncomePaymentType = arrIPayment
        Next
        objdetail.arrDetail = arrDetail
        Return objdetail
    End Function

    ''' <summary>
    ''' Returns False without saving in three cases: validation fails, logging a removed income
    ''' receipt fails, or UPDATEDB fails. Only the last case shows its own error message here.
    ''' </summary>
    Private Function Save() As Boolean
        ' SubTotal is called before CheckOK, so validation runs on the form after that refresh.
        SubTotal()
        If Not CheckOK() Then Return False

        Dim objcash As MLS_OrderTotal = SetInfo()
        Dim sEvents As String = ""
        ' An empty s_ID marks a new receipt, and anything else is an edit. Language 1 uses the
        ' Vietnamese text, while any other language takes event text 98 (add) or 99 (edit),
        ' followed by the receipt code in parentheses.
        If objcash.s_ID = "" Then
            sEvents = "Thêm mới phiếu thu tổng hợp số " & objcash.s_OrderTotal_ID
            If m_Lang <> 1 Then
                sEvents = clsLang.getLangEvent(m_Lang, 98) & "(" & objcash.s_OrderTotal_ID & ")"
            End If
        Else
            sEvents = "Hiệu chỉnh phiếu thu tổng hợp số " & objcash.s_OrderTotal_ID
            If m_Lang <> 1 Then
                sEvents = clsLang.getLangEvent(m_Lang, 99) & "(" & objcash.s_OrderTotal_ID & ")"
            End If
            ' xóa phiếu thu
            Dim dt As DataTable = b.getListNumberIncome(objcash.s_ID)
            ' For an edit, each income receipt already linked to this total is logged as deleted
            ' with its number and amount, and its history is written. Any failure returns before
            ' the database update.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    Dim soIDI As String = row("s_ID").ToString
                    Dim sevent As String = ""
                    If UpdateEvent(m_UIDLogin, "Hiệu chỉnh phiếu thu tổng hợp: [" & objcash.s_OrderTotal_ID & "] -> Xóa phiếu thu [" & row("s_NumberID").ToString & "] có tổng tiền: " & Format(row("m_Total"), "#,##0.##"), TypeEvents.Order, sevent, "PT") Then
                        If Not bEvent.WriteHisIncome(soIDI, sevent) Then
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Next
            End If
        End If
        If Not b.UPDATEDB(objcash) Then
            ShowMsgMultiLang("Quá trình lưu dữ liệu có lỗi. Kiểm tra và thực hiện lại !", 310)
            Return False
        End If
        Dim s As String = ""
        ' The add or edit event is logged only after a successful update, and its result is not
        ' checked.
        UpdateEvent(m_UIDLogin, sEvents, TypeEvents.Add, s, "")
        ' keySelect and ID are set from the saved object so the rest of the form can find the
        ' record just written.
        keySelect = objcash.s_ID
        ID = objcash.s_OrderTotal_ID
        Return True
    End Function

    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnSaveClose"
                SaveAndClose()
            ' Editing unlocks the Save button and disables the Edit button itself.
            Case "btnEdit"
                tbManager.Tools("btnSave").SharedProps.Enabled = True
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
            Case "btnSave"
                SaveOnly()
            Case "btnExit"
                Me.Close()
            Case "btnSavePrint"
                ' Prints sIDOld once the save succeeds. The form closes in both branches, and a
                ' new receipt (empty txtSID) has its fields cleared first.
                If Save() Then
                    InPhieuThuTong(sIDOld)
                    If txtSID.Text = "" Then
                        ClearInfo()
                        Me.Close()
                    Else
                        Me.Close()
                    End If
                End If
        End Select
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddProduct()
    End Sub

    Private Sub btnRemove1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove1.Click
        RemoveProduct()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        LoadListOrder()
    End Sub

    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        ' Enter (13) passes through unchanged. Other keys go to the shared filter, which rejects a
        ' key by setting KeyAscii to 0, and the key is then marked handled.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtNumID)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub GridR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridR.KeyDown
        ' Ctrl+Z opens the column layout dialog for this grid, keyed by the form name.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim FrmFormatGrid As New Ulti.FrmFormatUltraGrid(Me.Name, GridR, m_Lang)
            FrmFormatGrid.ShowDialog()
        End If
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim FrmFormatGrid As New Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            FrmFormatGrid.ShowDialog()
        End If
    End Sub

    Private Sub chEmployees_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chEmployees.CheckedChanged
        cboEmployee.Enabled = chEmployees.Checked
    End Sub

    ''' <summary>
    ''' Shared by both employee combos: every column is hidden, then only s_Name is shown and sized
    ''' to its contents.
    ''' </summary>
    Private Sub cboEmp_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout, cboEmp.InitializeLayout
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    Private Sub cboEmployee_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.ValueChanged

    End Sub

    Private Sub dtDayMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDayMonth.ValueChanged
        ' Only a new receipt is renumbered, and only when the calendar day changes, because
        ' comparing formatted dates ignores changes to the time of day. dtValueOLD is updated
        ' first so the same day does not renumber twice.
        If txtSID.Text = "" AndAlso Format(dtValueOLD, "dd/MM/yyyy") <> Format(dtDayMonth.Value, "dd/MM/yyyy") Then
            dtValueOLD = dtDayMonth.Value
            getNumberID()
        End If
    End Sub

    Private Sub ChAllDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChAllDate.CheckedChanged
        ' Choosing all dates disables the date range boxes.
        dtFrom.Enabled = Not ChAllDate.Checked
        dtTo.Enabled = Not ChAllDate.Checked
    End Sub

    ''' <summary>
    ''' Leaves only the receipt code and date columns visible in the drop-down.
    ''' </summary>
    Private Sub cboPhieutong_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPhieutong.InitializeLayout
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_OrderTotal_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_OrderTotal_ID").Width = 120
        e.Layout.Bands(0).Columns("dt_DayMonth").Hidden = False
        e.Layout.Bands(0).Columns("dt_DayMonth").Width = 80
        e.Layout.Bands(0).Columns("dt_DayMonth").Format = "dd/MM/yyyy"
    End Sub

    Private Sub chPhieutong_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chPhieutong.CheckedChanged
        ' The receipt list is loaded from b.getListOrderTotal the first time the box is checked
        ' and is kept afterwards. Unchecking the box disables the combo and clears its selection.
        If chPhieutong.Checked Then
            cboPhieutong.Enabled = True
            If cboPhieutong.DataSource Is Nothing Then
                cboPhieutong.DisplayMember = "s_OrderTotal_ID"
                cboPhieutong.ValueMember = "s_ID"
                cboPhieutong.DataSource = b.getListOrderTotal()
            End If
        Else
            cboPhieutong.Enabled = False
            cboPhieutong.Value = Nothing
        End If
    End Sub

    Private Sub txtMoney_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoney.KeyPress
        ' Uses the same key filtering as txtNumID.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtMoney)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtMoney_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.Leave
        ' On leaving, the box is reformatted with the currency format, while ValueChanged applies
        ' the number format during typing.
        clsu.UltraTextBox_LostFocus(m_strFormatCur, txtMoney)
    End Sub

    Private Sub txtMoney_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtMoney)
    End Sub

    Private Sub cboBank_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBank.InitializeLayout
        ' Only the account name column stays visible, under the caption "Tài khoản".
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tài khoản"
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
End Class
