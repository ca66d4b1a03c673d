' Loads a saved outcome voucher into this form, shows a partner's receivable, payable and deposit
' figures, prints or previews the voucher, and recomputes early-payment discounts and
' multi-currency totals. LoadInfo keeps the record from b.getInfo in m_Ex and its IDs in
' sNumberIDOld and sIDOld, which ViewReport and ShowReport later use to fetch the record again. A
' payment reason at index 0 fills the debt controls and the allocation grid; any other reason
' fills the item combos, customer or employee, and the commission grid. CalculateDiscount builds
' GridDiscount rows from the allocation grid and then calls HoachToanTuDong, which LoadInfo also
' calls when the record has a nonzero m_Diff.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.TransHQ
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls CreateTabbleDiscount and LoadCombo before fetching, so the combos have their lists
    ''' before values are assigned. sNumberIDOld and sIDOld are stored before the early exits, so
    ''' the report methods can still use them even when the form is only partly filled.
    ''' </summary>
    Private Sub LoadInfo(ByVal SID As String)
        CreateTabbleDiscount()
        LoadCombo()
        m_Ex = b.getInfo(SID)
        If m_Ex Is Nothing Then Exit Sub
        sNumberIDOld = m_Ex.s_NumberID
        sIDOld = m_Ex.s_ID
        _IsDuyet = m_Ex.IsDuyet

        tbManager.Tools("btnFirst").SharedProps.Visible = True
        tbManager.Tools("btnPre").SharedProps.Visible = True
        tbManager.Tools("btnNext").SharedProps.Visible = True
        tbManager.Tools("btnLast").SharedProps.Visible = True
        txtIDSort.Text = m_Ex.i_IDSort.ToString
        ' On this exit only the navigation buttons and txtIDSort are set, and fEdit is left
        ' unchanged.
        If m_Ex.s_ID = "" Or m_Ex.i_IDSort = 0 Then
            Exit Sub
        End If

        txtSID.Text = m_Ex.s_ID
        Dim pa() As String
        ' Uses element 0 for txtNumID and element 1 for txtDateID, so SliptSophieu must return at
        ' least two parts.
        pa = SliptSophieu(m_Ex.s_NumberID)
        txtNumID.Text = pa(0)
        txtDateID.Text = pa(1)

        dtPaymentDate.Value = m_Ex.dt_DayMonth
        cboPaymentReason.SelectedIndex = m_Ex.i_PaymentReason
        If cboPaymentReason.SelectedIndex = 0 Then
            cboPaymentDebt.SelectedIndex = m_Ex.i_PaymentDebt

            cboObject.Value = m_Ex.s_Object_ID
            ' Starting total, for example m_Total 1000 + m_Discount 50 - m_Diff 20 - m_PrepayNext
            ' 30 = 1000. The allocation-grid sum further down replaces it when that grid has rows.
            txtEndTotal.Text = Format(CDec(m_Ex.m_Total + m_Ex.m_Discount - m_Ex.m_Diff - m_Ex.m_PrepayNext), FormatTotal)
            If cboPaymentDebt.SelectedIndex = 1 Then
                ' The deposit label is filled only when the debt option is index 1. It uses
                ' Vietnamese text when m_Lang is 1 and language entry 351 otherwise.
                Dim dt As Double = b.getTienGoiDau(txtSID.Text, cboObject.Value)
                If m_Lang = 1 Then 'TV
                    LabelPrepay.Text = "Tiền đặt cọc hiện tại: " & Format(dt, FormatTotal) & m_SysCur
                Else 'Ngoai
                    LabelPrepay.Text = clsLang.getLang(m_Lang, 351) & " " & Format(dt, FormatTotal) & m_SysCur
                End If
            End If
        Else


            cboMethodParent.Value = m_Ex.i_GroupItem_ID
            If Not m_Ex.i_GroupItem_ID = "" Then cboMethodParent.Value = m_Ex.i_GroupItem_ID
            If Not m_Ex.i_Item_ID = "" Then cboMethod.Value = m_Ex.i_Item_ID
            txtPayer.Text = m_Ex.s_Payer
            Dim selectedType As String = ""
            ' Reads the values back from the combos and not from the record, because a combo can
            ' hold Nothing when its list lacks the key. Nothing is turned into "" so the
            ' comparisons below work.
            If Not cboMethodParent.Value Is Nothing Then selectedType = cboMethodParent.Value
            Dim selectedPayCode As String = ""
            If Not cboMethod.Value Is Nothing Then selectedPayCode = cboMethod.Value

            If Not m_Ex.s_Object_ID = "" Then
                ' The object ID goes to cboCustomer when the group or item equals the HH term, and
                ' to cboEmployee for the CL or TU terms. Otherwise it is not shown. The nonblank
                ' test keeps an unset HH term from matching an empty selection.
                If m_s_PayTermHH <> "" AndAlso (selectedType = m_s_PayTermHH Or selectedPayCode = m_s_PayTermHH) Then
                    cboCustomer.Value = m_Ex.s_Object_ID
                ElseIf selectedType = m_s_PayTermCL Or selectedType = m_s_PayTermTU _
                    Or selectedPayCode = m_s_PayTermCL Or selectedPayCode = m_s_PayTermTU Then
                    cboEmployee.Value = m_Ex.s_Object_ID
                End If
            End If
        End If

        '----------------------------------
        RCash.Checked = m_Ex.b_isCash
        ' Sets both radios, so exactly one of them is checked. Bank and card fields are filled
        ' only for transfers, and card fields only when a card type is stored.
        RTransfer.Checked = Not m_Ex.b_isCash
        If Not m_Ex.b_isCash Then
            'Ngan hang- Tai khoan
            cboBank.Value = m_Ex.s_Bank_ID
            If Not m_Ex.s_CardType = "" Then
                chCathe.Checked = True
                cboloaithe.SelectedValue = m_Ex.s_CardType
                txtMathe.Text = m_Ex.s_CardNumber
                txtPhicathe.Text = m_Ex.f_PerCard
            End If

        End If

        txtMoney.Text = Format(Convert.ToDouble(m_Ex.m_Total), FormatTotal)
        txtDiscount.Text = Format(Convert.ToDouble(m_Ex.m_Discount), FormatTotal)
        txtNote.Text = m_Ex.s_Note
        txtCreator.Text = m_Ex.s_Creator
        txtEditor.Text = m_Ex.s_Editor
        txtDateCreate.Text = Format(m_Ex.dt_Create, "dd/MM/yyyy HH:mm")

        dtCreate = m_Ex.dt_Create

        cboEmpCreater.Value = m_Ex.s_EmployeeID
        ' A Year of 1900 counts as "never edited", and txtDateEdit is then left as it was.
        If m_Ex.dt_Edit.Year <> 1900 Then
            txtDateEdit.Text = Format(m_Ex.dt_Edit, "dd/MM/yyyy HH:mm")
        End If
        isCashFromImport = m_Ex.b_isCashFromỊmport
        GridPayment.DataSource = m_Ex.arrOutcomePaymentType

        ' Multi-currency mode is switched on only when the first line's m_Total is positive. With
        ' one line, its currency must differ from m_KeySysCur. With several lines, it is always
        ' switched on.
        If GridPayment.Rows.Count > 0 AndAlso GridPayment.Rows(0).Cells("m_Total").Value > 0 Then
            If (GridPayment.Rows.Count = 1) Then
                If m_Ex.arrOutcomePaymentType(0).i_Currency <> m_KeySysCur Then      'Ngoai te
                    chCalMultiCur.Checked = True
                End If
            Else
                chCalMultiCur.Checked = True
                'calculate money
                Dim m_total As Double = 0
                Dim INC As Integer = 0
                Dim styleMoreInfo As TorbeVia.Model.MPR_OutcomePaymentType = Nothing
                While INC < m_Ex.arrOutcomePaymentType.Count()
                    styleMoreInfo = m_Ex.arrOutcomePaymentType(INC)
                    ' Converts each line to base money, for example 100 × 23000 + 500000 × 1 =
                    ' 2,800,000. This is then divided by the system currency's rate, unless that
                    ' rate is 0. Unlike CalMultiCurrency, this leaves txtMoney alone.
                    m_total += styleMoreInfo.m_Total * styleMoreInfo.m_Exchange
                    INC += 1
                End While
                Dim tiGia As Double = getExchangeCurr(m_KeySysCur)
                If tiGia <> 0 Then
                    m_total = m_total / tiGia
                End If
                lbPay.Text = "Số tiền thanh toán: " & Format(m_total, FormatTotal) & " " & m_SysCur
            End If

        End If
        'tab phan bo---
        If cboPaymentReason.SelectedIndex = 0 Then
            ' The allocation grid is reloaded from the stored details. The sum of its PayMoney
            ' column overrides the txtEndTotal value set earlier.
            grid.DataSource = b.getListDetail(m_Ex.s_ID)
            grid.Visible = True
            GridCommission.Visible = False
            If Not grid.DataSource Is Nothing AndAlso grid.Rows.Count > 0 Then
                Dim sum As Double = 0
                For Each row As UltraGridRow In grid.Rows
                    sum = sum + row.Cells("PayMoney").Value
                Next
                txtEndTotal.Text = Format(sum, FormatTotal)
            End If
        Else
            Dim tmpMethodParent As String = ""
            If Not cboMethodParent.Value Is Nothing Then tmpMethodParent = cboMethodParent.Value
            Dim tmpMethod As String = ""
            If Not cboMethod.Value Is Nothing Then tmpMethod = cboMethod.Value

            ' The commission grid is shown only for the HH term and only with a customer selected.
            ' If either is missing, neither grid's visibility is changed here.
            If m_s_PayTermHH <> "" AndAlso (tmpMethodParent = m_s_PayTermHH OrElse tmpMethod = m_s_PayTermHH) Then
                If Not cboCustomer.Value Is Nothing Then
                    GridCommission.DataSource = b.getListOrderCommission(txtSID.Text, cboCustomer.Value)
                    GridCommission.Visible = True
                    grid.Visible = False
                    If Not GridCommission.DataSource Is Nothing AndAlso GridCommission.Rows.Count > 0 Then
                        Dim sum As Double = 0
                        For Each row As UltraGridRow In GridCommission.Rows
                            sum = sum + row.Cells("PayMoney").Value
                        Next
                        txtEndTotal.Text = Format(sum, FormatTotal)
                    End If
                End If
            End If
        End If


        txtNumID.Focus()
        txtNumID.SelectAll()

        ' Reruns HoachToanTuDong only for records saved with a nonzero difference.
        If Not m_Ex.m_Diff = 0 Then
            Me.HoachToanTuDong()
        End If
        '---------------------------------------

        Me.TabOrder.Tabs("001").Selected = True
        ' fEdit is set last, after every control has been filled.
        fEdit = True
    End Sub
    ''' <summary>
    ''' Shows cboObject's debts in UltraLabel2 using locals, so the form's _Phaitra and _Phaithu
    ''' fields stay untouched. Row 0 of the debt table is read as payable and row 1 as receivable,
    ''' so any non-empty table must have at least two rows. The deposit line appears only when it is
    ''' nonzero.
    ''' </summary>
    Private Sub ThutraKH()
        Dim info As String = ""
        If cboObject.Value Is Nothing Then Exit Sub
        Dim dt As Double = bIn.getTienGoiDau("", cboObject.Value)
        Dim _Phaithu As Decimal = 0
        Dim _Phaitra As Decimal = 0
        Dim partner As DataTable = ModMain.GetDebt(cboObject.Value)
        If Not partner Is Nothing AndAlso partner.Rows.Count > 0 Then
            _Phaitra = IsNull(partner.Rows(0)(0), 0)
            _Phaithu = IsNull(partner.Rows(1)(0), 0)
        End If

        info = TextMultiLang(m_Lang, "Phải thu", 349) & ": " & Format(_Phaithu, m_strFormatCur) & " " & m_SysCur
        info &= vbCrLf & TextMultiLang(m_Lang, "Phải trả", 350) & ": " & Format(_Phaitra, m_strFormatCur) & " " & m_SysCur
        If dt <> 0 Then
            info &= vbCrLf & TextMultiLang(m_Lang, "đặt cọc", 1492) & ": " & Format(dt, m_strFormatCur) & " " & m_SysCur
        End If
        If Not UltraLabel2.Visible Then UltraLabel2.Visible = True
        UltraLabel2.Text = info
    End Sub
    ''' <summary>
    ''' Like ThutraKH, but writes the form fields _Phaitra and _Phaithu and passes the current
    ''' voucher ID to getTienGoiDau. When the table is empty, the fields keep their earlier values.
    ''' </summary>
    Private Sub GetDebt()
        Dim ID As String = ""
        If cboObject.Value Is Nothing Then Exit Sub
        If Not cboObject.Value Is Nothing Then
            ID = cboObject.Value
        ElseIf Not cboCustomer.Value Is Nothing Then
            ID = cboCustomer.Value
        End If
        Dim partner As DataTable
        partner = ModMain.GetDebt(ID)
        Dim Dat As Double = b.getTienGoiDau(txtSID.Text, ID)

        If Not partner Is Nothing AndAlso partner.Rows.Count > 0 Then
            _Phaitra = IsNull(partner.Rows(0)(0), 0)
            _Phaithu = IsNull(partner.Rows(1)(0), 0)
        End If
        'Neu sua chung tu
        If Not m_Ex Is Nothing AndAlso ID = m_Ex.s_Object_ID Then
            ' Adds the loaded voucher back into the payable when the same partner is shown. For
            ' example, payable 500 with total 300, discount 20 and prepay 0 shows 820.
            _Phaitra = _Phaitra + m_Ex.m_Total + m_Ex.m_Discount - m_Ex.m_PrepayNext
        End If

        UltraLabel2.Text = TextMultiLang(m_Lang, "Phải thu", 349) & ": " & Format(_Phaithu, m_strFormatCur) & " " & m_SysCur
        UltraLabel2.Text &= vbCrLf & TextMultiLang(m_Lang, "Phải trả", 350) & ": " & Format(_Phaitra, m_strFormatCur) & " " & m_SysCur
        If Not Dat = 0 Then UltraLabel2.Text &= vbCrLf & TextMultiLang(m_Lang, "đặt cọc", 1492) & ": " & Format(Dat, m_strFormatCur) & " " & m_SysCur
        UltraLabel2.Visible = True
    End Sub
    ''' <summary>
    ''' Needs LoadInfo to have stored at least one of the old IDs. The flag passed to the print
    ''' dialog is true when the record has an item or group item ID.
    ''' </summary>
    Private Sub ViewReport()
        If sNumberIDOld = "" And sIDOld = "" Then
            ShowMsgMultiLang("Không có thông tin !", 327) : Exit Sub
        End If
        Dim outcome As MLS_Outcome = b.getInfo(sIDOld)
        Dim ckGoodsMoreInfor As Boolean = False
        If IsNull(outcome.i_Item_ID, "") <> "" Or IsNull(outcome.i_GroupItem_ID, "") <> "" Then
            ckGoodsMoreInfor = True
        End If
        Dim Design As New frmPrint_New(sNumberIDOld, sIDOld)
        Design.ShowDialog("OutcomeVotes", ckGoodsMoreInfor)
    End Sub
    'In don hang 
    Private Sub ShowReport()
        ' Picks rptPhieuchikhac.rpt for records with an item or group item, and
        ' rptPhieuChi_mau01.rpt otherwise, but only when m_Cus is Customize.Standard. For any
        ' other m_Cus value, rpt stays the empty ReportDocument created above.
        Dim outcome As MLS_Outcome = b.getInfo(sIDOld)
        If txtSID.Text = "" Then
            txtSID.Text = sIDOld
        End If
        Dim _Report As New ClsReport
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        If IsNull(outcome.i_Item_ID, "") <> "" Or IsNull(outcome.i_GroupItem_ID, "") <> "" Then
            Select Case m_Cus
                Case Customize.Standard
                    rpt = _Report.InitReport(System.Windows.Forms.Application.StartupPath & "\Reports\NghiepVu\Muahang\PhieuChi\rptPhieuchikhac.rpt", True)
                    _Report.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, sIDOld, mbc.i_FormatCur, mbc.s_SysCur.ToUpper)
            End Select
        Else
            Select Case m_Cus
                Case Customize.Standard
                    rpt = _Report.InitReport(System.Windows.Forms.Application.StartupPath & "\Reports\NghiepVu\Muahang\PhieuChi\rptPhieuChi_mau01.rpt", True)
                    _Report.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, sIDOld, mbc.i_FormatCur, mbc.s_SysCur.ToUpper)
            End Select
        End If
        Try
            ' Prints one uncollated copy; start and end pages of 0 mean all pages. The Finally
            ' block closes and disposes the report even when printing throws.
            rpt.PrintToPrinter(1, False, 0, 0)
        Catch ex As System.Exception
            ShowMsg(ex.Message, m_MsgCaption)
        Finally
            rpt.Close()
            rpt.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing when the allocation grid has no rows, and then txtDiscount keeps its value. It
    ''' aborts before touching GridDiscount if any line pays more than it owes, naming the first
    ''' such voucher.
    ''' </summary>
    Private Sub CalculateDiscount()
        Dim s As Double = 0
        If grid.Rows.Count > 0 Then
            Dim dtPCons As DataTable = CType(grid.DataSource, DataTable)
            If dtPCons Is Nothing Then Exit Sub
            Dim vPayMoneyGreaterThanTotalPay As DataRow() = dtPCons.Select("PayMoney>TotalPay")
            If vPayMoneyGreaterThanTotalPay.Length > 0 Then
                If m_Lang = 1 Then 'TV
                    ShowMsg("Chứng từ " & vPayMoneyGreaterThanTotalPay(0)("s_Import_ID") & " có tiền thanh toán lớn hơn tiền phải trả, điều chỉnh lại trước khi tính chiết khấu !", m_MsgCaption)
                Else 'Ngoai
                    ShowMsg(clsLang.getLang(m_Lang, 1110) & "(" & vPayMoneyGreaterThanTotalPay(0)("s_Import_ID") & ")", m_MsgCaption)
                End If
                Exit Sub
            End If
            ' Assumes GridDiscount.DataSource is a DataTable, since its rows are cleared and then
            ' refilled in place.
            If GridDiscount.Rows.Count > 0 Then CType(GridDiscount.DataSource, DataTable).Rows.Clear()
            Dim dtPDis As DataTable = CType(GridDiscount.DataSource, DataTable)


            Dim dr As DataRow
            For Each dr In dtPCons.Rows
                ' A line earns a discount only when it owes something, is paid in full, and was
                ' paid within its i_PrepaidDay limit.
                If dr("TotalPay") > 0 Then
                    If dr("PayMoney") = dr("TotalPay") Then
                        If dr("DayNum") <= dr("i_PrepaidDay") Then 'Check enable discount
                            Dim drNew As DataRow = dtPDis.NewRow()
                            drNew("dayMonth") = dr("dayMonth")
                            drNew("s_Import_ID") = dr("s_Import_ID")
                            drNew("m_Total") = dr("m_Total")
                            drNew("i_PrepaidDay") = dr("i_PrepaidDay")
                            drNew("f_discount") = dr("f_discount")
                            drNew("s_Note") = dr("s_Note")
                            ' The discount is a percentage of the voucher total, for example
                            ' f_Discount 2 on m_Total 5,000,000 gives 100,000. A null value counts
                            ' as 0.
                            drNew("m_Discount") = CDbl(IsNull(dr("f_Discount"), 0)) * CDbl(IsNull(dr("m_Total"), 0)) / 100
                            s += drNew("m_Discount")
                            dtPDis.Rows.Add(drNew)
                        End If
                    End If
                End If
            Next dr

            txtDiscount.Text = Format(s, FormatTotal)
            'Calculator with value discount >> difference value
            HoachToanTuDong()
        End If
    End Sub
    ''' <summary>
    ''' Recomputes txtMoney and lbPay from the payment lines, converted to the system currency as in
    ''' LoadInfo. An empty list sets txtMoney to an unformatted "0" and leaves lbPay unchanged.
    ''' </summary>
    Private Sub CalMultiCurrency(ByVal arrPayment As IList(Of MPR_OutcomePaymentType))
        If (arrPayment.Count() > 0) Then
            Dim totalCur As Double = 0

            txtMoney.Text = Format(0, FormatTotal)
            Dim styleMoreInfo As TorbeVia.Model.MPR_OutcomePaymentType = Nothing
            Dim INC As Integer = 0
            While INC < arrPayment.Count()
                styleMoreInfo = arrPayment.Item(INC)
                totalCur += styleMoreInfo.m_Total * styleMoreInfo.m_Exchange
                INC = INC + 1
            End While
            Dim tiGia As Double = getExchangeCurr(m_KeySysCur)
            If tiGia <> 0 Then
                totalCur = totalCur / tiGia
            End If
            txtMoney.Text = Format(totalCur, FormatTotal)
            lbPay.Text = "Số tiền thanh toán: " & Format(totalCur, FormatTotal) & " " & m_SysCur
        Else
            txtMoney.Text = "0"
        End If
    End Sub
End Class
