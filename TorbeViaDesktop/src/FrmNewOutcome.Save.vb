' Builds an MLS_Outcome from the form's controls, runs the save sequence, and handles the events
' that keep the payment controls consistent with each other. SAVE calls checkOK, then setInfo,
' writes an event log entry, passes the object to b.UPDATEDB and, when that returns True, stores
' the saved IDs and calls SendHQ. setInfo reads the DataTables bound to grid and GridCommission
' and the list bound to GridPayment, so any handler that rebinds or clears those sources changes
' what gets saved. The cash, bank and multi-currency handlers set Value and Checked on each
' other's controls, which fires further handlers, so the order of assignments inside them matters.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.Desktop.ModMain
Imports Microsoft.Office.Interop
Imports TorbeVia.TransHQ
Imports Infragistics.Win.UltraWinTabControl
Partial Public Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every input control into a new MLS_Outcome, choosing the object ID, invoice lines and
    ''' payment-type list according to the payment reason. Only the branches shown here decide which
    ''' fields are filled, and fields that no branch touches keep their defaults.
    ''' </summary>
    Private Function setInfo() As MLS_Outcome
        Dim dtrS() As DataRow
        Dim dtrTemp As DataRow
        Dim OutPut As New MLS_Outcome
        OutPut.IsDuyet = _IsDuyet

        ' Commits any cell edit still pending in the active row so the DataTable read further down
        ' already holds the typed PayMoney values.
        If Not grid.ActiveRow Is Nothing Then
            grid.ActiveRow.Update()
        End If
        OutPut.s_ID = txtSID.Text
        ' The number joins two text boxes with a dash, e.g. "A" and "07" give "A-07".
        OutPut.s_NumberID = txtNumID.Text & "-" & txtDateID.Text
        OutPut.dt_DayMonth = dtPaymentDate.Value
        OutPut.b_isCash = RCash.Checked
        ' Bank and card fields are read only for non-cash payments, so a cash outcome never
        ' carries a bank ID or card data even if those controls still hold values.
        If OutPut.b_isCash = False Then
            If Not cboBank.Value Is Nothing Then
                OutPut.s_Bank_ID = cboBank.Value
            Else : OutPut.s_Bank_ID = ""
            End If
            'Bo sung the
            If chCathe.Checked Then
                If Not cboloaithe.SelectedValue Is Nothing Then
                    OutPut.s_CardType = cboloaithe.SelectedValue
                End If

                OutPut.s_CardNumber = txtMathe.Text
                ' The card fee is copied only when the text is numeric, so blank or invalid input
                ' leaves f_PerCard at its default instead of throwing.
                If IsNumeric(txtPhicathe.Text) Then
                    OutPut.f_PerCard = txtPhicathe.Text
                End If
            End If
        End If
        OutPut.s_PaymentReason = cboPaymentReason.Text
        OutPut.i_PaymentReason = cboPaymentReason.SelectedIndex
        Dim strParentGroupItem As String = ""
        Dim strGroupItem As String = ""
        If Not cboMethodParent.Value Is Nothing Then strParentGroupItem = cboMethodParent.Value
        If Not cboMethod.Value Is Nothing Then strGroupItem = cboMethod.Value
        ' Reason index 0 takes the object from cboObject and uses the debt mode and discount;
        ' every other reason uses the payer text and the two expense-group combos.
        If cboPaymentReason.SelectedIndex = 0 Then  'Thanh toán nợ NCC
            OutPut.i_PaymentDebt = cboPaymentDebt.SelectedIndex
            Me.isCashFromImport = True
            OutPut.b_isCashFromỊmport = Me.isCashFromImport
            If Not cboObject.Value Is Nothing Then OutPut.s_Object_ID = cboObject.Value
            If IsNumeric(txtDiscount.Text) Then OutPut.m_Discount = CDbl(txtDiscount.Text)
        Else
            OutPut.s_Object_ID = ""
            OutPut.s_Payer = txtPayer.Text
            OutPut.i_PaymentDebt = 0
            OutPut.i_GroupItem_ID = strParentGroupItem
            OutPut.i_Item_ID = strGroupItem
            ' The object ID follows the chosen group, checking both the parent and the child
            ' value: the m_s_PayTermHH term takes the customer, and the CL or TU terms take the
            ' employee. Any other group leaves the object ID empty.
            If (strParentGroupItem = m_s_PayTermHH OrElse strGroupItem = m_s_PayTermHH) AndAlso Not cboCustomer.Value Is Nothing Then
                OutPut.s_Object_ID = cboCustomer.Value
            ElseIf Not cboEmployee.Value Is Nothing AndAlso _
                (strParentGroupItem = m_s_PayTermCL OrElse strParentGroupItem = m_s_PayTermTU _
                       OrElse strGroupItem = m_s_PayTermCL OrElse strGroupItem = m_s_PayTermTU) Then
                OutPut.s_Object_ID = cboEmployee.Value
            End If
        End If
        OutPut.s_Note = txtNote.Text
        OutPut.s_Creator = m_UIDLogin
        ' A non-empty s_ID means an existing record, so the original creation time and creator are
        ' kept and the current login becomes the editor.
        If OutPut.s_ID <> "" Then
            OutPut.dt_Create = dtCreate
            OutPut.s_Creator = txtCreator.Text
            OutPut.s_Editor = m_UIDLogin
        End If
        If Not cboEmpCreater.Value Is Nothing Then OutPut.s_EmployeeID = cboEmpCreater.Value
        OutPut.s_Import_ID = m_Ex.s_Import_ID
        OutPut.s_IDDebt = m_Ex.s_IDDebt
        ' An empty amount is written back as 0 so the CDbl conversions below do not fail.
        If txtMoney.Text = "" Then txtMoney.Text = 0
        Select Case nType
            Case 0
                OutPut.m_Total = CDbl(txtMoney.Text)
            Case 2
                OutPut.m_Total = CDbl(txtMoney.Text)
                OutPut.m_PrepayNext = conlai 'Khoản thu trừ vào kỳ trả tiếp theo
            ' Case 3 moves conlai into m_Diff and then resets it to zero, so a second call to
            ' setInfo would record a difference of 0.
            Case 3
                OutPut.m_Total = CDbl(txtMoney.Text)
                OutPut.m_Diff = conlai
                conlai = 0
            Case Else
                OutPut.m_Total = CDbl(txtMoney.Text)
        End Select

        OutPut.s_Word = clsu.convertMoney(OutPut.m_Total, m_SysCurChar)
        ' In multi-currency mode the payment lines are taken directly from the list bound to
        ' GridPayment. Otherwise a single line is built in the system currency with the full
        ' total.
        If chCalMultiCur.Checked Then
            OutPut.arrOutcomePaymentType = CType(GridPayment.DataSource, IList(Of MPR_OutcomePaymentType))
        Else
            Dim objt As New MPR_OutcomePaymentType
            objt.m_Total = OutPut.m_Total
            objt.i_Currency = m_KeySysCur
            objt.m_Exchange = getExchangeCurr()
            OutPut.arrOutcomePaymentType.Add(objt)
        End If


        If cboPaymentReason.SelectedIndex = 0 Then
            ' Invoice lines are collected only for debt modes 0 and 1. For any other mode
            ' arrNumberOutcome is left as constructed.
            If OutPut.i_PaymentDebt = 0 OrElse OutPut.i_PaymentDebt = 1 Then
                Dim lstNumber As New List(Of MPR_NumberOutcome)
                If grid.Rows.Count > 0 Then
                    Dim dt As DataTable = Nothing
                    dt = grid.DataSource
                    ' Only rows with a positive payment become lines. For example, rows paying 0,
                    ' 150 and -20 yield one line of 150.
                    dtrS = dt.Select("PayMoney>0")
                    For Each dtrTemp In dtrS
                        Dim obj As MPR_NumberOutcome = New MPR_NumberOutcome
                        obj.s_NumberID = IsNull(dtrTemp("NumberID"), "")
                        obj.m_Total = dtrTemp("PayMoney")
                        lstNumber.Add(obj)
                    Next
                End If
                OutPut.arrNumberOutcome = lstNumber
            End If
        Else
            ' Repeats the commission test used for the object ID, so commission lines are sent
            ' only when a customer is set as the object.
            If (strParentGroupItem = m_s_PayTermHH OrElse strGroupItem = m_s_PayTermHH) AndAlso Not cboCustomer.Value Is Nothing Then 'Hoa Hồng
                If Not GridCommission.ActiveRow Is Nothing Then GridCommission.ActiveRow.Update()
                Dim lstCommission As New List(Of MPR_NumberOutcome)
                If GridCommission.Rows.Count > 0 Then
                    Dim dt As DataTable = Nothing
                    dt = GridCommission.DataSource
                    dtrS = dt.Select("PayMoney>0")
                    If dtrS.Length > 0 Then
                        For Each dtrTemp In dtrS
                            Dim obj As MPR_NumberOutcome = New MPR_NumberOutcome
                            obj.s_NumberID = dtrTemp("NumberID").ToString
                            obj.m_Total = CDec(IsNull(dtrTemp("PayMoney"), 0))
                            lstCommission.Add(obj)
                        Next
                    End If
                End If
                OutPut.arrNumberOutcome = lstCommission
            End If
        End If

        Return OutPut
    End Function

    ''' <summary>
    ''' Returns True only when b.UPDATEDB succeeds. Validation failure, a cancelled edit reason or a
    ''' failed update all end in False, because Exit Function and falling off the end return the
    ''' Boolean default.
    ''' </summary>
    Private Function SAVE() As Boolean
        If checkOK() = True Then
            Dim obj As MLS_Outcome
            obj = setInfo()
            If obj Is Nothing Then
                Return False
            End If
            Dim logs As String = ""
            ' For an edit, a reason is required from frmLydoHuy. An empty answer cancels the save
            ' before anything is logged or updated.
            If obj.s_ID <> "" Then ''Hieu chinh
                logs = "Hiệu chỉnh phiếu chi số " & obj.s_NumberID
                ' For any language other than 1, the message text comes from clsLang, with the
                ' outcome number appended in parentheses.
                If m_Lang <> 1 Then
                    logs = clsLang.getLangEvent(m_Lang, 94) & "(" & obj.s_NumberID & ")"
                End If
                Dim frm As New frmLydoHuy
                Dim strPriv As String = frm.showform
                If strPriv = "" Then Exit Function
                Dim strID As String = ""
                ' The history link between the outcome and the event is written only when
                ' UpdateEvent returns True, using strID after that call.
                If UpdateEvent(m_UIDLogin, logs & "(" & strPriv & ")", TypeEvents.Import, strID, "PC") Then ModMain.bEvent.WriteHisOutcome(obj.s_ID, strID)
            Else
                ''Them Moi
                logs = "Thêm mới phiếu chi số " & obj.s_NumberID
                If m_Lang <> 1 Then logs = clsLang.getLangEvent(m_Lang, 83) & "(" & obj.s_NumberID & ")"
                UpdateEvent(m_UIDLogin, logs, TypeEvents.Creator)
            End If
            ' Both event logs are written before this update, so an entry exists even when the
            ' update fails.
            If b.UPDATEDB(obj) Then
                sNumberIDOld = obj.s_NumberID
                sIDOld = obj.s_ID
                sSelect = obj.s_ID
                ' A failed HQ upload only shows a message. The save still counts as successful and
                ' returns True.
                If Not SendHQ(obj.s_ID) Then
                    ShowMsg(m_SendHQFail, m_MsgCaption)
                End If
                Return True
            End If
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' When HQ sending is turned off, it reports success without doing anything. Otherwise it
    ''' creates the uploader on first use and reuses it for later calls.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Return clsUploadHQ.UploadOutcome(ID, True)
        Else
            Return True
        End If
    End Function

#Region " Event "


#Region "  Form "
    ''' <summary>
    ''' Cash hides the bank and card controls and is the only mode that allows multi-currency to be
    ''' switched on by hand. Every toggle replaces GridPayment's data with a new empty list,
    ''' discarding any payment lines already entered.
    ''' </summary>
    Private Sub RCash_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RCash.CheckedChanged
        LinkBank.Visible = Not RCash.Checked
        cboBank.Visible = Not RCash.Checked
        chCalMultiCur.Enabled = RCash.Checked
        ''Them the
        chCathe.Visible = Not RCash.Checked
        cboloaithe.Visible = Not RCash.Checked
        txtMathe.Visible = Not RCash.Checked
        txtPhicathe.Visible = Not RCash.Checked
        Label20.Visible = Not RCash.Checked
        Label21.Visible = Not RCash.Checked
        Label22.Visible = Not RCash.Checked

        ' Row 0 of the bank list is skipped here; the next row is selected whenever the list has
        ' at least two rows.
        If cboBank.Rows.Count >= 2 Then cboBank.Rows(1).Selected = True
        If RCash.Checked Then
            LabelCurBank.Visible = False
            ' Clearing the bank fires cboBank_ValueChanged, which also unchecks multi-currency.
            cboBank.Value = Nothing
        End If
        GridPayment.DataSource = New List(Of MPR_OutcomePaymentType)
    End Sub
#Region "Bo sung the"
    ''' <summary>
    ''' Switches between the single-amount tab "001" and the payment-line tab "002". In
    ''' multi-currency mode the total can no longer be typed in txtMoney.
    ''' </summary>
    Private Sub chCalMultiCur_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCalMultiCur.CheckedChanged
        TabOrder.Tabs("002").Visible = chCalMultiCur.Checked
        lbPay.Visible = chCalMultiCur.Checked
        If chCalMultiCur.Checked Then
            txtMoney.Enabled = False
            TabOrder.Tabs("002").Selected = True
            Dim dtbCur As DataTable = cboCurrency.DataSource
            ' Cash removes the currency filter and preselects row 1. A bank payment limits the
            ' currency list to the bank's own currency, e.g. a bank whose i_Currency is 2 gives
            ' the filter "i_ID='2'".
            If RCash.Checked Then
                dtbCur.DefaultView.RowFilter = Nothing
                If cboCurrency.Rows.Count > 1 Then
                    cboCurrency.Rows(1).Selected = True
                    cboCurrency.Rows(1).Activated = True
                Else
                    cboCurrency.Value = Nothing
                End If
            Else
                If Not cboBank.Value Is Nothing Then
                    Dim strFilter As String = "i_ID='" & cboBank.SelectedRow.Cells("i_Currency").Value & "'"
                    dtbCur.DefaultView.RowFilter = strFilter
                    If cboCurrency.Rows.Count > 0 Then
                        cboCurrency.Rows(0).Activated = True
                        cboCurrency.Rows(0).Selected = True
                    End If
                End If
            End If
            txtPayMoney.Select()
        Else
            TabOrder.Tabs("001").Selected = True
            txtMoney.Enabled = True
            txtMoney.Focus()
            ' The bound list is cleared in place, so the grid's data and what setInfo later reads
            ' are emptied together.
            Dim lstPayment As IList(Of MPR_OutcomePaymentType) = GridPayment.DataSource
            lstPayment.Clear()
        End If
    End Sub
    Private Sub chCathe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCathe.CheckedChanged
        cboloaithe.Enabled = chCathe.Checked
        txtMathe.Enabled = chCathe.Checked
        txtPhicathe.Enabled = chCathe.Checked
    End Sub
#End Region
    Private Sub RCash_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RCash.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboPaymentReason.Focus()
        End If
    End Sub

    Private Sub btnCalDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalDiscount.Click
        CalculateDiscount()
    End Sub

    Private Sub btnSelectPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectPay.Click
        UpdatePay()
    End Sub
#End Region

#Region "  Bank "
    ''' <summary>
    ''' isChangeBank is set before any check, so it is True even when no bank is chosen.
    ''' </summary>
    Private Sub cboBank_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBank.AfterCloseUp
        isChangeBank = True
        If cboBank.Value Is Nothing Then
            Exit Sub
        End If
        ' The value "-1" opens the new-bank form, but only for users with the A right on function
        ' 23. A returned ID reloads the list and selects the new bank, while an empty ID clears
        ' the choice.
        If cboBank.Value = "-1" Then
            Dim objper As MFuncRight = getPermitFunc(m_UIDLogin, 23)
            If Not objper.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim newID As String = ""
            Dim frm As New FrmNewBank()
            newID = frm.ShowDialog(True)
            If newID <> "" Then
                cboBank.DataSource = b.getListBank
                cboBank.Value = newID
            Else
                cboBank.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' The value "-1" is skipped here because cboBank_AfterCloseUp handles it.
    ''' </summary>
    Private Sub cboBank_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBank.ValueChanged
        If cboBank.Value Is Nothing Then
            LabelCurBank.Visible = False
            LabelCurBank.Text = ""
            chCalMultiCur.Checked = False
        Else
            If cboBank.Value = "-1" Then Exit Sub
            ' Multi-currency is unchecked first so that setting it to True below always raises its
            ' CheckedChanged handler, which re-filters the currencies for the newly chosen bank.
            chCalMultiCur.Checked = False
            LabelCurBank.Visible = True
            ' A bank held in a currency other than the system one forces multi-currency on and
            ' locks it. It also empties the payment lines and resets the amount to "0".
            If cboBank.ActiveRow.Cells("i_Currency").Value.ToString <> m_KeySysCur Then
                chCalMultiCur.Checked = True
                chCalMultiCur.Enabled = False
                txtMoney.Enabled = False
                Dim lstPayment As IList(Of MPR_OutcomePaymentType) = GridPayment.DataSource
                lstPayment.Clear()
                GridPayment.DataSource = lstPayment
                GridPayment.Rows.Refresh(RefreshRow.ReloadData)
                txtMoney.Text = "0"
            Else
                chCalMultiCur.Enabled = True
                txtMoney.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides every column, then shows the bank ID, name and currency columns in that order, using j
    ''' as the running display position. Row 0 is highlighted.
    ''' </summary>
    Private Sub cboBank_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBank.InitializeLayout
        If cboBank.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        Dim j As Int32 = 0
        e.Layout.Bands(0).Columns("s_Bank_ID").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("s_Bank_ID").Hidden = False
        j += 1
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        j += 1
        e.Layout.Bands(0).Columns("curName").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("curName").Hidden = False

        If cboBank.Rows.Count > 0 Then cboBank.Rows(0).Appearance.BackColor = Color.LightCyan

        cboBank.DisplayLayout.Bands(0).Columns("s_Bank_ID").PerformAutoResize(4)
        cboBank.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboBank.DisplayLayout.Bands(0).Columns("curName").PerformAutoResize(4)
    End Sub
#End Region
#Region " MethodParent "

    Private Sub cboMethodParent_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMethodParent.AfterCloseUp
        If cboMethodParent.Value Is Nothing Then Exit Sub

        ' The value "-1" opens the form for a new expense group, gated on the A right of function
        ' 21. The reloaded list is searched for the new ID, with single quotes doubled so the
        ' filter stays valid (e.g. "O'K" becomes s_ID='O''K'), and the ID is selected only if it
        ' is found.
        If cboMethodParent.Value = "-1" Then
            Dim objper As MFuncRight = getPermitFunc(m_UIDLogin, 21)
            If Not objper.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim newID As String = ""
            Dim frm As New FrmNewOtherOutcome()
            newID = frm.ShowDialog(True)
            If newID <> "" Then


                Dim dtb As DataTable = b.getListOtherOutcome("", m_s_TransCurrOut, 1, True)
                If Not IsNothing(dtb) Then


                    Dim dtrS() As DataRow = dtb.Select("s_ID='" & newID.Replace("'", "''") & "'") '' lấy ra cái mới thêm
                    cboMethodParent.DataSource = dtb
                    If dtrS.Length > 0 Then
                        cboMethodParent.Value = newID
                    End If

                End If


            Else
                cboMethodParent.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboMethodParent_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboMethodParent.InitializeLayout
        If cboMethodParent.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_IDKH").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False


        If cboMethodParent.Rows.Count > 0 Then cboMethodParent.Rows(0).Appearance.BackColor = Color.LightCyan

        cboMethodParent.DisplayLayout.Bands(0).Columns("s_IDKH").PerformAutoResize(4)
        cboMethodParent.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Enter moves to cboMethod when it is enabled; otherwise focus goes to txtPayer.
    ''' </summary>
    Private Sub cboMethodParent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMethodParent.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboMethod.Enabled Then
                cboMethod.Focus()
            Else
                txtPayer.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ignored for reason index 0, which does not use expense groups.
    ''' </summary>
    Private Sub cboMethodParent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMethodParent.ValueChanged
        If cboPaymentReason.SelectedIndex = 0 Then Exit Sub
        UltraLabel2.Text = ""
        ' With no parent group, the child combo is cleared and disabled. The customer controls are
        ' shown but disabled.
        If cboMethodParent.Value Is Nothing Then
            cboMethod.Value = Nothing
            cboMethod.Enabled = False
            LinkCustomer.Visible = True
            cboCustomer.Value = Nothing
            cboCustomer.Visible = True
            LinkCustomer.Enabled = False
            cboCustomer.Enabled = False


        Else
            Dim dtb As DataTable = b.getListOtherOutcome(cboMethodParent.Value, m_s_TransCurrOut, 2, True)
            ' The child combo is enabled only when more than one row comes back, and then row 1 is
            ' selected rather than row 0. With fewer rows the child and customer values are
            ' cleared.
            If Not dtb Is Nothing AndAlso dtb.Rows.Count > 1 Then
                cboMethod.Enabled = True
                cboMethod.DisplayMember = "s_Name"
                cboMethod.ValueMember = "s_ID"
                cboMethod.DataSource = dtb
                If Not cboMethod.DataSource Is Nothing AndAlso cboMethod.Rows.Count > 1 Then cboMethod.Rows(1).Selected = True

            Else
                cboMethod.Value = Nothing
                cboMethod.Enabled = False
                cboCustomer.Value = Nothing
            End If
            ' The employee controls are shown exactly when the customer combo is hidden, then
            ' Filter is run for the new group.
            LinkEmployee.Visible = Not cboCustomer.Visible
            cboEmployee.Visible = Not cboCustomer.Visible
            Filter()
        End If
    End Sub
#End Region
#Region " Method "
    ''' <summary>
    ''' Runs Filter for a real child group. It skips reason index 0, an empty value and "-1".
    ''' </summary>
    Private Sub cboMethod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMethod.ValueChanged
        If cboPaymentReason.SelectedIndex = 0 Then Exit Sub
        UltraLabel2.Text = ""
        If cboMethod.Value Is Nothing OrElse cboMethod.Value = "-1" Then Exit Sub


        If Filter() Then Exit Sub

    End Sub
#End Region

#End Region

End Class
