' Fills the form's lookup combos, loads a saved income receipt into its controls, keeps a grid of
' per-currency payment lines, and shows the selected counterpart's receivable and payable balance.
' LoadInfo fetches the record through b.getInfo and keeps it in mOld. It then rebuilds the
' discount table and calls LoadCombo before filling any field, so each combo already has its data
' source when a saved value is assigned. UpdatePay, EditPay and RemovePay share the isEditPay flag
' and the list bound to GridPayment, and UpdatePay and RemovePay finish by calling
' CalMultiCurrency on that list. ClearInfo resets the form for a new entry and, like Thutra,
' depends on the value of cboObject; Thutra reads mOld to take the record being edited out of the
' displayed debt.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win

Partial Public Class FrmNewIncome
    Inherits System.Windows.Forms.Form


#Region "Method private"
    ''' <summary>
    ''' The item order in the two payment combos carries meaning. LoadInfo sets SelectedIndex
    ''' straight from the saved i_PaymentReason and i_PaymentDebt, and ClearInfo tests the indexes
    ''' 0, 1 and 3, so reordering or inserting items changes how saved receipts are read.
    ''' </summary>
    Private Sub LoadCombo()
        ModMain.LoadFormatCurr("Income", FormatPrice, FormatTotalRow, FormatTotal)

        '===================================================================================
        'Kiểu thanh toán
        cboPaymentReason.Items.Clear()
        cboPaymentReason.Items.Add("Thu công nợ")
        cboPaymentReason.Items.Add("Thu khác")
        cboPaymentReason.SelectedIndex = 0

        'Lý do thanh toán
        cboPaymentDebt.Items.Clear()
        ' Index 0 is the default. Index 1 makes ClearInfo rerun the ValueChanged handler, and
        ' index 3 together with reason 0 sends ClearInfo to ThutraNCC instead of Thutra.
        cboPaymentDebt.Items.Add("Thu tiền trực tiếp")
        cboPaymentDebt.Items.Add("Thu từ tiền đặt cọc")
        cboPaymentDebt.Items.Add("Thu tiền đặt cọc")
        cboPaymentDebt.Items.Add("Thu lại tiền đặt cọc")
        cboPaymentDebt.SelectedIndex = 0

        '===================================================================================
        'Tiền thu bằng chuyển khoản, trả thẻ
        'Bank
        cboBank.DisplayMember = "s_Name"
        cboBank.ValueMember = "s_ID"
        Dim dt As DataTable = b.getListBank()
        'Add Bank ""
        If m_Lang <> 1 Then
            ' Only when m_Lang is not 1, the first row whose s_ID is '-1' gets m_AddNew written
            ' into its s_Bank_ID column; with language 1 the bank table is bound exactly as
            ' returned.
            Dim R() As DataRow = dt.Select("s_ID='-1'")
            If R.Length > 0 Then
                R(0)("s_Bank_ID") = m_AddNew
            End If
        End If
        cboBank.DataSource = dt

        'Hình thức
        Dim oObj As New BObject()
        cboObject.DisplayMember = "s_Name"
        cboObject.ValueMember = "s_ID"

        cboObject.DataSource = oObj.getListByUser(True, ModMain.m_UIDLogin, "", "", False)
        ' The list is bound first, so f_ObjectID can match one of its rows.
        If f_ObjectID <> "" Then
            cboObject.Value = f_ObjectID
        End If

        'Nhân viên
        Dim Em As New BEmployees
        dt = Em.getlistActive()
        cboEmp.DisplayMember = "s_Name"
        cboEmp.ValueMember = "s_ID"
        cboEmp.DataSource = dt

        ' Activating the first employee gives the combo a default when any active employee exists.
        If cboEmp.Rows.Count > 0 Then
            cboEmp.Rows(0).Activate()
        End If

        ModMain.FillEmployee(cboEmpCreater, "")

        'Loại thu
        cboMethodParent.DisplayMember = "s_Name"
        cboMethodParent.ValueMember = "i_ID"
        cboMethodParent.DataSource = b.getListOtherIncome("", ModMain.m_s_TransCurrInc, 1, True)
        If cboMethodParent.DataSource IsNot Nothing Then
            ' The second row, not the first, is activated, and only when there are at least two
            ' rows.
            If cboMethodParent.Rows.Count > 1 Then cboMethodParent.Rows(1).Activate()
        End If

        ' cboMethod stays hidden, yet LoadInfo still assigns it when the saved group ID is found
        ' in cboMethodParent.
        cboMethod.Visible = False

        'Unit
        cboCurrency.DisplayMember = "s_Name"
        cboCurrency.ValueMember = "i_ID"
        cboCurrency.DataSource = b.getListCurrency()

        Dim objPay As New BPaymentOrder()
        dt = objPay.getListTypeCard()
        cboloaithe.DisplayMember = "s_Name"
        cboloaithe.ValueMember = "s_ID"
        cboloaithe.DataSource = dt
        If cboloaithe.Items.Count > 0 Then
            cboloaithe.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: a nonzero amount, a chosen currency other than "-1", then a
    ''' nonzero rate. The first failure shows its message, focuses the offending control and leaves
    ''' without touching the grid.
    ''' </summary>
    Private Sub UpdatePay()
        If CDbl(txtPayMoney.Text) = 0 Then
            ModMain.ShowMsgMultiLang("Chưa nhập tiền thu !", 1164)
            txtPayMoney.Focus()
            Exit Sub
        End If
        If cboCurrency.Value Is Nothing Or cboCurrency.Value = "-1" Then
            ModMain.ShowMsgMultiLang("Chưa chọn đơn vị tiền tệ !", 1105)
            cboCurrency.Focus()
            Exit Sub
        End If
        If CDbl(txtExchange.Text) = 0 Then
            ModMain.ShowMsgMultiLang("Chưa nhập tỷ giá !", 1106)
            txtExchange.Focus()
            Exit Sub
        End If

        ' The grid's bound list is changed in place and then bound again, so RemovePay and
        ' CalMultiCurrency see the same object.
        Dim l As IList(Of MPR_IncomePaymentType) = GridPayment.DataSource
        'Check trùng
        If l.Count > 0 Then
            For i As Integer = 0 To l.Count - 1
                Dim v As MPR_IncomePaymentType = l(i)

                ' Lines are matched by currency, not by the row that was active. In add mode a
                ' currency already in the list is rejected. In edit mode, set by EditPay, the
                ' first line with that currency is overwritten; for example, 200 at a rate of
                ' 23,000 gives an m_EndTotal of 4,600,000.
                If v.i_Currency = cboCurrency.Value Then
                    If Not isEditPay Then
                        ModMain.ShowMsgMultiLang("[" & v.s_CurName & "] đã có, vui lòng chọn đơn vị khác !", 1107)
                        cboCurrency.Focus()
                        Exit Sub
                    Else
                        v.m_Total = CDec(CDbl(txtPayMoney.Text))
                        v.m_Exchange = CDec(CDbl(txtExchange.Text))
                        v.m_EndTotal = CDec(v.m_Total * v.m_Exchange)

                        GridPayment.DataSource = l
                        GridPayment.Rows.Refresh(RefreshRow.FireInitializeRow)
                        'Tính toán lại
                        CalMultiCurrency(l)
                        isEditPay = False
                        txtPayMoney.Focus()
                        Exit Sub
                    End If
                End If

            Next
        End If

        Dim r As New MPR_IncomePaymentType
        r.m_Total = CDec(CDbl(txtPayMoney.Text))
        r.i_Currency = cboCurrency.Value
        r.s_CurName = cboCurrency.Text
        r.m_Exchange = CDec(CDbl(txtExchange.Text))
        r.m_EndTotal = CDec(r.m_Total * r.m_Exchange)
        ' The new line's sort number is one past the current count: with two lines, the new one
        ' gets 3.
        r.i_IDSort = l.Count + 1
        l.Add(r)

        GridPayment.DataSource = l
        GridPayment.Rows.Refresh(RefreshRow.FireInitializeRow)

        'Tính toán lại
        CalMultiCurrency(l)
        isEditPay = False
        txtPayMoney.Focus()



    End Sub

    ''' <summary>
    ''' A null active row and a row with index -1 (one with no position in the list) are ignored.
    ''' Delete(False) removes the row without a confirmation prompt, and the totals are then
    ''' recalculated from the bound list.
    ''' </summary>
    Private Sub RemovePay()
        Dim Row As UltraGridRow = GridPayment.ActiveRow
        If Row Is Nothing Then
            Exit Sub
        ElseIf Row.Index = -1 Then
            Exit Sub
        End If
        Row.Delete(False)

        Dim l As IList(Of MPR_IncomePaymentType) = GridPayment.DataSource
        'Tính toán lại
        CalMultiCurrency(l)
    End Sub

    ''' <summary>
    ''' Copies the active line into the input boxes, with null cells read as 0. It sets isEditPay so
    ''' the next UpdatePay overwrites the line with that currency instead of rejecting it as a
    ''' duplicate.
    ''' </summary>
    Private Sub EditPay()
        Dim Row As UltraGridRow = GridPayment.ActiveRow
        If Row Is Nothing Then
            Exit Sub
        ElseIf Row.Index = -1 Then
            Exit Sub
        End If
        txtPayMoney.Text = Format(CDbl(ModMain.IsNull(Row.Cells("m_Total").Value, 0)), FormatTotal)
        cboCurrency.Value = Row.Cells("i_Currency").Value
        txtExchange.Text = CDbl(ModMain.IsNull(Row.Cells("m_Exchange").Value, 0))
        isEditPay = True
        txtPayMoney.Focus()
    End Sub

    ''' <summary>
    ''' ClearInfo empties this grid by casting its DataSource to DataTable, so the grid must stay
    ''' bound to a DataTable.
    ''' </summary>
    Private Sub CreateTabbleDiscount()
        Dim tbl As New DataTable
        tbl.Columns.Add("dayMonth", GetType(DateTime))
        tbl.Columns.Add("s_Order_ID", GetType(String))
        tbl.Columns.Add("m_OrderTotal", GetType(Double))
        tbl.Columns.Add("i_PrepaidDay", GetType(Double))
        tbl.Columns.Add("f_discount", GetType(Double))
        tbl.Columns.Add("m_discount", GetType(Double))
        tbl.Columns.Add("s_Note", GetType(String))
        GridDiscount.DataSource = tbl
    End Sub


    'Nếu Add new = 1 , khi chọn ở Combo Object sẽ k load
    Private Sub ClearInfo(ByVal kt As Byte)
        ' When kt is 1 the object is cleared. Otherwise the order grid is reloaded for the current
        ' object (or "-1") using txtSID, which is already empty at that point.
        _Total_ID = ""
        _IsDuyet = False

        If GridDiscount.Rows.Count > 0 Then
            CType(GridDiscount.DataSource, DataTable).Rows.Clear()
        End If
        GridPayment.DataSource = New List(Of MPR_IncomePaymentType)
        GridPayment.Rows.Refresh(RefreshRow.FireInitializeRow)

        txtIDSort.Text = "0"
        txtSID.Text = ""
        Dim dtServer As DateTime = ngayserver()
        ' The date part of dtPaymentDate is kept and the time of day is taken from the server
        ' clock.
        dtServer = Format(dtPaymentDate.Value, "yyyy-MM-dd") & " " & Format(dtServer, "HH:mm:ss")
        dtPaymentDate.Value = dtServer
        getNumberID()

        lbPay.Text = ""
        lbTmp.Text = ""

        If kt = 1 Then
            cboObject.Value = Nothing
        Else
            Dim TranID As String = txtSID.Text
            Dim s_ObjectID As String = "-1"
            If cboObject.Value IsNot Nothing Then
                s_ObjectID = cboObject.Value
            End If
            grid.DataSource = b.getListOrder(TranID, s_ObjectID)
        End If



        txtMoney.Text = 0
        txtDiscount.Text = 0
        txtEndTotal.Text = 0
        txtPrePayNext.Text = 0
        isCashFromOrder = False
        txtNote.Text = ""
        txtCreator.Text = ""
        txtEditor.Text = ""
        txtDateCreate.Text = ""
        txtDateEdit.Text = ""
        txtPayer.Text = ""

        cboObject.Select()
        txtNumID.SelectAll()
        ' Calling the handler directly reruns its logic, because keeping the same index raises no
        ' change event.
        If cboPaymentDebt.SelectedIndex = 1 Then
            cboPaymentDebt_ValueChanged(New Object, New System.EventArgs)
        End If
        ' Reason 0 with debt index 3 uses ThutraNCC; every other pair uses Thutra. Either call
        ' sets _Phaithu, which the label below shows.
        If cboPaymentReason.SelectedIndex = 0 And cboPaymentDebt.SelectedIndex = 3 Then
            ThutraNCC()
        Else
            Thutra()
        End If
        ' After Thutra with no object selected, _Phaithu is 0.
        lbNoConLai.Text = Format(_Phaithu, m_strFormatCur)
        GroupBottom1.Text = ""
    End Sub

    'Bán hàng
    Private Sub LoadInfo(ByVal SID As String)
        ' mOld is assigned even when no record comes back, and in that case Thutra makes no edit
        ' adjustment. The combos are loaded before the Nothing check, so the form stays usable for
        ' a new entry.
        Dim ls As MLS_Income = b.getInfo(SID)
        mOld = ls
        CreateTabbleDiscount()
        LoadCombo()

        If ls Is Nothing Then Exit Sub
        _Total_ID = ls.Total_ID
        _IsDuyet = ls.IsDuyet
        sNumberIDOld = ls.s_NumberID
        sIDOld = ls.s_ID
        txtSID.Text = ls.s_ID
        tbManager.Tools("btnFirst").SharedProps.Visible = True
        tbManager.Tools("btnPre").SharedProps.Visible = True
        tbManager.Tools("btnNext").SharedProps.Visible = True
        tbManager.Tools("btnLast").SharedProps.Visible = True
        txtIDSort.Text = ls.i_IDSort
        ' A record with an empty s_ID or an i_IDSort of 0 stops here, after the navigation buttons
        ' and the sort number have been set.
        If ls.s_ID = "" Or ls.i_IDSort = 0 Then
            Exit Sub
        End If

        Dim st As String = ""
        st = TextMultiLang(m_Lang, "Phải thu", 349) & ": 0" & m_SysCur
        st += vbCrLf & TextMultiLang(m_Lang, "Phải trả", 350) & ": 0" & m_SysCur
        Ulalttin.Text = st

        ' The code relies on SliptSophieu returning at least two parts: the number and the date
        ' segment.
        Dim sArr() As String = SliptSophieu(ls.s_NumberID)
        txtNumID.Text = sArr(0)
        txtDateID.Text = sArr(1)
        dtPaymentDate.Value = ls.dt_DayMonth

        RCash.Checked = ls.b_isCash
        RTransfer.Checked = Not ls.b_isCash
        ' Bank and card fields are loaded only for transfers, and the card fields only when a card
        ' type was saved.
        If RTransfer.Checked Then
            cboBank.Value = ls.s_Bank_ID
            If ls.s_CardType <> "" Then
                chCathe.Checked = True
                cboloaithe.SelectedValue = ls.s_CardType
                txtMathe.Text = ls.s_CardNumber
                txtPhicathe.Text = ls.f_PerCard
            End If
        End If

        cboPaymentReason.SelectedIndex = ls.i_PaymentReason
        If cboPaymentReason.SelectedIndex = 0 Then
            'Bo de cho NCC
            'bind laij
            Dim dt As DataTable = cboObject.DataSource
            ' Single quotes are doubled to escape them in the Select filter, so A'B becomes A''B.
            ' The saved object's row is forced to b_Valid True so that assigning the value below
            ' still finds it.
            Dim R() As DataRow = dt.Select("s_ID='" & ls.s_Object_ID.Replace("'", "''") & "'")
            If R.Length > 0 Then
                If Not R(0)("b_Valid") Then R(0)("b_Valid") = True
            End If


            cboPaymentDebt.SelectedIndex = ls.i_PaymentDebt
            cboObject.Value = ls.s_Object_ID
        Else
            ' If cboMethodParent does not take the group ID (its Value stays Nothing), the item ID
            ' is put in the parent combo instead; otherwise the hidden cboMethod gets the item.
            cboMethodParent.Value = ls.i_GroupItem_ID
            If cboMethodParent.Value Is Nothing Then
                cboMethodParent.Value = ls.i_Item_ID
            Else
                cboMethod.Value = ls.i_Item_ID
            End If

            txtPayer.Text = ls.s_Payer

            Dim dt As DataTable = cboEmp.DataSource
            Dim R() As DataRow = dt.Select("s_ID='" & ls.s_Object_ID.Replace("'", "''") & "'")
            If R.Length > 0 Then
                ' The matched employee row has dt_Holidays cleared before it is selected. When no
                ' row matches, the first row is selected instead.
                If Not IsDBNull(R(0)("dt_Holidays")) Then R(0)("dt_Holidays") = System.DBNull.Value
                cboEmp.Value = ls.s_Object_ID
            Else
                If cboEmp.DataSource IsNot Nothing And cboEmp.Rows.Count > 0 Then
                    cboEmp.Rows(0).Selected = True
                End If
            End If

            If ls.s_Object_ID <> "" Then
                lnkEmp.Visible = True
                cboEmp.Visible = True
            End If
        End If

        txtMoney.Text = Format(CDbl(ls.m_Total), FormatTotal)
        txtDiscount.Text = Format(CDbl(ls.m_Discount), FormatTotal)

        cboEmpCreater.Value = ls.s_EmployeeID
        txtNote.Text = ls.s_Note
        txtCreator.Text = ls.s_Creator
        txtEditor.Text = ls.s_Editor
        txtDateCreate.Text = Format(ls.dt_Create, "dd/MM/yyyy HH:mm")
        ' A year of 1900 is treated as never edited, so the edit date stays blank.
        If ls.dt_Edit.Year <> 1900 Then
            txtDateEdit.Text = Format(ls.dt_Edit, "dd/MM/yyyy HH:mm")
        End If
        isCashFromOrder = ls.b_isCashFromOrder
        GridPayment.DataSource = ls.arrIncomePaymentType
        ' One line in a currency other than the system currency, or several lines, turns on
        ' chCalMultiCur. With several lines, the sum of m_Total×m_Exchange is divided by the
        ' system currency's rate when that rate is nonzero: 100×24,000 + 500,000×1 = 2,900,000,
        ' divided by 1, gives 2,900,000.
        If GridPayment.Rows.Count > 0 Then
            If ls.s_Bank_ID <> "" Then
                txtPayMoney.Text = CDbl(ModMain.IsNull(GridPayment.Rows(0).Cells("m_Total").Value, 0))
            End If
            If GridPayment.Rows.Count = 1 Then
                If ls.arrIncomePaymentType(0).i_Currency <> ModMain.m_KeySysCur Then
                    chCalMultiCur.Checked = True
                End If
            Else
                chCalMultiCur.Checked = True
                'Tinh tong
                Dim m_DebtEnd As Double = 0
                For i As Integer = 0 To ls.arrIncomePaymentType.Count - 1
                    With ls.arrIncomePaymentType(i)
                        m_DebtEnd += (.m_Total * .m_Exchange)
                    End With
                Next
                Dim Ex As Double = getExchangeCurr(ModMain.m_KeySysCur)
                If Ex <> 0 Then
                    m_DebtEnd = m_DebtEnd / Ex
                End If

                lbPay.Text = "Số tiền thanh toán: " & Format(m_DebtEnd, FormatTotal) & " " & m_SysCur
            End If
        End If

        If cboPaymentReason.SelectedIndex = 0 Then
            grid.DataSource = b.getListOrder(ls.s_ID, ls.s_Object_ID)
        End If
        txtNumID.Focus()
        txtNumID.SelectAll()
        ' End total = total + discount − diff − prepay next; for example, 1,000,000 + 50,000 − 0 −
        ' 200,000 = 850,000.
        txtEndTotal.Text = Format(CDec(ls.m_Total + ls.m_Discount - ls.m_Diff - ls.m_PrepayNext), FormatTotal)

        tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        ' A receipt linked to a debt record (s_IDDebt) cannot be saved, and its multi-currency
        ' switch is locked.
        If ls.s_IDDebt <> "" Then
            tbManager.Tools("btnSave").SharedProps.Enabled = False
            chCalMultiCur.Enabled = False
        End If
        fEdit = True
        GridPayment.DataSource = ls.arrIncomePaymentType

        If ls.m_Diff <> 0 Then
            HoachToanTudong()
        End If
        'tinh lại no cu
        TabOrder.Tabs("001").Selected = True
        ' M_Ex is set just before TinhNoConLai runs.
        M_Ex = ls
        TinhNoConLai()
    End Sub


#Region " Thu tra  "
    ''' <summary>
    ''' Both balances are reset to 0 first. With no object selected the method returns early,
    ''' leaving Ulalttin unchanged.
    ''' </summary>
    Private Sub Thutra()
        Dim tb As DataTable
        Dim NoConLai As String = ""
        _Phaithu = 0
        _Phaitra = 0
        If cboObject.Value Is Nothing Then
            Exit Sub
        End If

        Dim TranID As String = txtSID.Text
        Dim ObjectID As String = cboObject.Value
        Dim tienGoiDau As Double = b.getTienGoiDau(TranID, ObjectID)
        '---------Tổng Nợ------------------
        tb = ModMain.GetDebt(ObjectID)
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            ' In the debt table, row 0 holds the payable amount and row 1 the receivable amount,
            ' with nulls read as 0.
            _Phaitra = ModMain.IsNull(tb.Rows(0)(0), 0)
            _Phaithu = ModMain.IsNull(tb.Rows(1)(0), 0)
        End If
        'tru di so tien truoc do
        If mOld IsNot Nothing AndAlso ObjectID = mOld.s_Object_ID Then
            ' When the same object is being edited, this receipt's own effect is added back so the
            ' balance excludes it. For example, a debt of 5,000,000, a saved total of 1,000,000, a
            ' discount of 100,000 and a prepay of 0 gives 6,100,000.
            _Phaithu = _Phaithu + mOld.m_Total + mOld.m_Discount - mOld.m_PrepayNext
        End If

        'Cong tien Dat coc vao
        NoConLai = TextMultiLang(m_Lang, "Phải thu", 349) & ": " & Format(_Phaithu, m_strFormatCur) & " " & m_SysCur
        NoConLai += vbCrLf & TextMultiLang(m_Lang, "Phải trả", 350) & ": " & Format(_Phaitra, m_strFormatCur) & " " & m_SysCur
        ' The deposit line appears only when the deposit is nonzero.
        If tienGoiDau <> 0 Then
            NoConLai += vbCrLf & TextMultiLang(m_Lang, "Đặt cọc", 1492) & ": " & Format(tienGoiDau, m_strFormatCur) & " " & m_SysCur
        End If
        Ulalttin.Text = NoConLai

    End Sub

#End Region

#End Region

End Class
