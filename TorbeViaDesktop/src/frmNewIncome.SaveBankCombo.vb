' Builds an income record from the form's controls, saves it, and keeps the bank, card, currency
' and employee controls consistent as the user edits. SAVE first gates on checkOK, then calls
' setInfo to read the controls into an MLS_Income, logs an add or edit event, and hands the record
' to b.UPDATEDB. On success it remembers sNumberIDOld, sIDOld and sSelect, which ViewReport later
' reads, and SendHQ may upload the record. The event handlers share state with setInfo through
' RCash, chCathe, chCalMultiCur, the GridPayment list, conlai and nType, so changing a handler
' changes what gets saved.
Partial Public Class FrmNewIncome
    Inherits System.Windows.Forms.Form


#Region "Save"
    ''' <summary>
    ''' Reads the current control state rather than cached values, and has side effects: it writes
    ''' "0" into empty txtMoney and txtDiscount, and for nType 3 it resets conlai. A second call can
    ''' therefore produce a different record than the first.
    ''' </summary>
    Private Function setInfo() As TorbeVia.Model.MLS_Income
        Dim m_Info As New TorbeVia.Model.MLS_Income

        m_Info.IsDuyet = Me._IsDuyet
        m_Info.s_ID = Me.txtSID.Text
        ' Joins the two text boxes with a hyphen, e.g. "A12" and "B3" give "A12-B3".
        m_Info.s_NumberID = txtNumID.Text + "-" + txtDateID.Text
        m_Info.dt_DayMonth = dtPaymentDate.Value
        m_Info.b_isCash = RCash.Checked
        ' Bank and card fields are filled only for non-cash payments; a cash payment leaves them
        ' at the model's defaults.
        If Not m_Info.b_isCash Then
            If cboBank.Value IsNot Nothing Then
                m_Info.s_Bank_ID = cboBank.Value
            Else
                m_Info.s_Bank_ID = ""
            End If

            If chCathe.Checked Then
                If cboloaithe.SelectedValue IsNot Nothing Then
                    m_Info.s_CardType = cboloaithe.SelectedValue
                End If
                m_Info.s_CardNumber = Me.txtMathe.Text
                ' Non-numeric fee text is silently ignored, leaving f_PerCard at its default
                ' instead of raising an error.
                If IsNumeric(Me.txtPhicathe.Text) Then
                    m_Info.f_PerCard = Me.txtPhicathe.Text
                End If
            End If

        End If
        m_Info.s_PaymentReason = cboPaymentReason.Text
        m_Info.i_PaymentReason = cboPaymentReason.SelectedIndex

        ' Index 0 takes the debt/object branch. Any other index records the item group, the item
        ' and the payer, and forces i_PaymentDebt to 0.
        If cboPaymentReason.SelectedIndex = 0 Then
            m_Info.i_PaymentDebt = cboPaymentDebt.SelectedIndex
            If cboObject.Value IsNot Nothing Then
                m_Info.s_Object_ID = cboObject.Value
            End If
        Else
            m_Info.s_Object_ID = ""
            If cboMethodParent.Value IsNot Nothing Then
                m_Info.i_GroupItem_ID = cboMethodParent.Value
                ' The object ID becomes the cboEmp value only when the group or the item equals
                ' m_s_ThuTamUng; otherwise it stays "". Both checks assign the same value, so it
                ' does not matter which one matches.
                If cboEmp.Value IsNot Nothing AndAlso cboMethodParent.Value = m_s_ThuTamUng Then
                    m_Info.s_Object_ID = cboEmp.Value
                End If

            End If
            If cboMethod.Value IsNot Nothing Then
                m_Info.i_Item_ID = cboMethod.Value
                If cboEmp.Value IsNot Nothing AndAlso cboMethod.Value = m_s_ThuTamUng Then
                    m_Info.s_Object_ID = cboEmp.Value
                End If
            End If
            m_Info.i_PaymentDebt = 0
            m_Info.s_Payer = txtPayer.Text
        End If

        ' Putting 0 into the control keeps CDbl from failing on empty text; non-numeric text still
        ' makes CDbl throw.
        If Me.txtMoney.Text = "" Then
            Me.txtMoney.Text = 0
        End If
        m_Info.s_Note = txtNote.Text
        ' Every case takes m_Total from txtMoney. Case 2 also stores conlai as m_PrepayNext, and
        ' case 3 records conlai as the difference.
        Select Case nType
            Case 0
                m_Info.m_Total = CDbl(Me.txtMoney.Text)
            Case 2
                m_Info.m_Total = CDbl(Me.txtMoney.Text)
                m_Info.m_PrepayNext = conlai
            Case 3 ' thu tiền có chênh lệch
                m_Info.m_Total = CDbl(Me.txtMoney.Text)
                If m_Info.s_Note = "" Then
                    ' With conlai 5000 and an empty note, the note becomes "Thu tiền có chênh lệch
                    ' :5000". An existing note "abc" instead gets the same text appended in
                    ' parentheses.
                    m_Info.s_Note = "Thu tiền có chênh lệch :" & conlai
                Else
                    m_Info.s_Note += "(Thu tiền có chênh lệch :" & conlai & ")"
                End If
                m_Info.m_Diff = conlai
                ' Zeroing conlai means a later setInfo call with nType 3 records a difference of
                ' 0.
                conlai = 0
            Case Else
                m_Info.m_Total = CDbl(Me.txtMoney.Text)
        End Select

        ' Computed after the Select Case so the text matches the final m_Total.
        m_Info.s_Word = clsu.convertMoney(m_Info.m_Total, m_SysCurChar)
        If Me.txtDiscount.Text = "" Then
            Me.txtDiscount.Text = 0
        End If
        m_Info.m_Discount = CDbl(Me.txtDiscount.Text)
        m_Info.s_Creator = m_UIDLogin
        If cboEmpCreater.Value IsNot Nothing Then
            m_Info.s_EmployeeID = cboEmpCreater.Value
        End If
        ' A non-empty M_Ex.s_ID marks an existing record. Its original timestamps are kept, the
        ' creator comes from txtCreator (overriding the login set above), and the current login
        ' becomes the editor.
        If M_Ex.s_ID <> "" Then
            m_Info.dt_Create = M_Ex.dt_Create
            m_Info.dt_Edit = M_Ex.dt_Edit
            m_Info.s_Creator = txtCreator.Text
            m_Info.s_Editor = m_UIDLogin
        End If

        m_Info.b_isCashFromOrder = isCashFromOrder
        m_Info.s_Order_ID = M_Ex.s_Order_ID

        ''up du lieu grid tra tien
        If chCalMultiCur.Checked Then
            m_Info.arrIncomePaymentType = GridPayment.DataSource
        Else
            Dim obj As New TorbeVia.Model.MPR_IncomePaymentType
            obj.m_Total = m_Info.m_Total
            obj.i_Currency = m_KeySysCur
            obj.m_Exchange = getExchangeCurr()
            m_Info.arrIncomePaymentType.Add(obj)
        End If

        ''update phan doi tuong thanh toan
        If cboPaymentReason.SelectedIndex = 0 AndAlso (m_Info.i_PaymentDebt = 0 Or m_Info.i_PaymentDebt = 1) Then
            Dim arrNumberIncome As New List(Of TorbeVia.Model.MPR_NumberIncome)
            If grid.Rows.Count > 0 Then
                Dim m_Table As DataTable = Nothing
                ' The assignment expects grid.DataSource to be a DataTable.
                m_Table = grid.DataSource
                For Each dr As DataRow In m_Table.Rows
                    Dim obj As New TorbeVia.Model.MPR_NumberIncome
                    If ModMain.IsNull(dr("PayMoney"), 0) > 0 Then
                        obj.s_NumberID = ModMain.IsNull(dr("NumberID"), "")
                        obj.m_Total = CDec(dr("PayMoney"))
                        arrNumberIncome.Add(obj)
                    End If
                Next

            End If
            m_Info.arrNumberIncome = arrNumberIncome
        End If
        Return m_Info
    End Function
    ''' <summary>
    ''' Returns True without uploading when m_isSendHQ is off. Otherwise it creates clsUploadHQ on
    ''' first use from the connection fields and reuses it on later calls.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Return clsUploadHQ.UploadIncome(ID, True)
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Exit Function on a cancelled edit returns the default False. The event is logged before
    ''' b.UPDATEDB runs, so it is recorded even if that call returns False.
    ''' </summary>
    Public Function SAVE() As Boolean
        If Not checkOK() Then Return False
        Dim m_Info As TorbeVia.Model.MLS_Income = setInfo()
        Dim Content As String = ""
        ' A non-empty txtSID means an existing record is being edited, and the edit requires a
        ' reason from frmLydoHuy.
        If txtSID.Text <> "" Then 'sua
            Dim f As New frmLydoHuy
            Dim str As String = f.showform
            If str = "" Then
                Exit Function
            End If
            Content = "Hiệu chỉnh phiếu thu số " & m_Info.s_NumberID & "(" & str & ")"
            Dim kq As String = ""
            ' The history entry is written only when UpdateEvent returns True, using the kq value
            ' it fills in.
            If UpdateEvent(m_UIDLogin, Content, TypeEvents.Order, kq, "PT") Then
                bEvent.WriteHisIncome(txtSID.Text, kq)
            End If
        Else
            Content = ("Thêm mới phiếu thu số " + m_Info.s_NumberID)
            UpdateEvent(m_UIDLogin, Content, TorbeVia.Desktop.ModMain.TypeEvents.Add)
        End If
        If b.UPDATEDB(m_Info) Then
            ' These three fields let ViewReport and the list reload find the record that was just
            ' saved.
            sNumberIDOld = m_Info.s_NumberID ' dung de nhay ve phieu sau khi cap nhat
            sIDOld = m_Info.s_ID
            sSelect = m_Info.s_ID ' dung de chon vao dong vua co.
            ' An upload failure only shows a message; the save itself still counts as successful.
            If Not SendHQ(m_Info.s_ID) Then ShowMsg(m_SendHQFail, m_MsgCaption)
            Return True
        Else

            Return False
        End If
    End Function
    ''' <summary>
    ''' Works only after a successful SAVE has set sNumberIDOld or sIDOld. It reloads the record
    ''' through b.getInfo and opens the "IncomeVotes" print with IsProduct set.
    ''' </summary>
    Private Sub ViewReport()
        If sNumberIDOld = "" And sIDOld = "" Then
            ShowMsgMultiLang("Không có thông tin !", 327)
            Exit Sub
        End If
        Dim m_Info As TorbeVia.Model.MLS_Income
        m_Info = b.getInfo(sIDOld)

        Dim IsProduct As Boolean = False
        ' IsProduct is True when either the item or the item group is non-empty.
        If IsNull(m_Info.i_Item_ID, "") <> "" Or IsNull(m_Info.i_GroupItem_ID, "") <> "" Then
            IsProduct = True
        End If

        Dim f As New frmPrint_New(sNumberIDOld, sIDOld)
        f.ShowDialog("IncomeVotes", IsProduct)
    End Sub
#End Region

#Region "Function Sub"
    ''' <summary>
    ''' Always hides the employee controls first and shows them again only on a match with
    ''' m_s_ThuTamUng. It returns True only in that case, after activating the first employee row if
    ''' none is chosen and calling LoadTamUngConlai.
    ''' </summary>
    Private Function Filter() As Boolean
        lnkEmp.Visible = False
        cboEmp.Visible = False
        If cboPaymentReason.SelectedIndex = 0 Then Return False
        Dim m_GroupItem As String = "" : Dim m_Item As String = ""


        If cboMethodParent.Value IsNot Nothing Then
            m_GroupItem = cboMethodParent.Value
        End If
        If cboMethod.Value IsNot Nothing Then
            m_Item = cboMethod.Value
        End If
        If m_Item = "" And m_GroupItem = "" Then
            Return False
        Else
            ' Without this guard an empty m_s_ThuTamUng would match an empty item or group.
            If m_s_ThuTamUng <> "" Then
                If m_Item = m_s_ThuTamUng OrElse m_GroupItem = m_s_ThuTamUng Then
                    lnkEmp.Visible = True
                    cboEmp.Visible = True

                    If cboEmp.Value Is Nothing Then
                        If ((cboEmp.Rows.Count > 0)) Then
                            Me.cboEmp.Rows(0).Activate()
                        End If

                    End If

                    Me.LoadTamUngConlai()
                    Return True
                End If
            End If
            Return False
        End If
    End Function

#End Region

#Region "Control Event"
    ''' <summary>
    ''' Hides the bank and card controls for cash and shows them otherwise. Cash also removes the
    ''' currency filter and enables multi-currency, while non-cash preselects the first bank whose
    ''' i_Currency equals m_KeySysCur.
    ''' </summary>
    Private Sub RCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RCash.CheckedChanged
        Dim m_vis As Boolean = RCash.Checked
        LinkBank.Visible = Not m_vis
        cboBank.Visible = Not m_vis
        chCathe.Visible = Not m_vis
        cboloaithe.Visible = Not m_vis
        txtMathe.Visible = Not m_vis
        txtPhicathe.Visible = Not m_vis
        Me.Label20.Visible = Not m_vis
        Me.Label21.Visible = Not m_vis
        Me.Label22.Visible = Not m_vis
        If RCash.Checked Then
            Me.LabelCurBank.Visible = False
            Me.chCalMultiCur.Enabled = True
            If cboCurrency.DataSource IsNot Nothing Then
                DirectCast(cboCurrency.DataSource, DataTable).DefaultView.RowFilter = Nothing
                ' Row 1 is used, so at least two currency rows are required.
                If cboCurrency.Rows.Count > 1 Then
                    cboCurrency.Rows(1).Selected = True
                End If
            End If

        Else
            Dim dt As DataTable = cboBank.DataSource

            If dt IsNot Nothing Then
                ' Doubling apostrophes keeps the Select expression valid when the key contains
                ' one.
                Dim drs() As DataRow = dt.Select("i_Currency='" & m_KeySysCur.Replace("'", "''") & "'")
                If drs.Length > 0 Then
                    cboBank.Value = drs(0)("s_ID")
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' The card fields are editable only while chCathe is checked, and setInfo reads them only in
    ''' that state.
    ''' </summary>
    Private Sub chCathe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCathe.CheckedChanged
        cboloaithe.Enabled = chCathe.Checked
        txtMathe.Enabled = chCathe.Checked
        txtPhicathe.Enabled = chCathe.Checked
    End Sub

    Private Sub dtPaymentDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtPaymentDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboPaymentReason.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Turning multi-currency on shows tab "002", locks txtMoney and prepares the currency list:
    ''' unfiltered for cash, filtered to the selected bank's currency otherwise. Turning it off
    ''' returns to tab "001" and empties the GridPayment list in place, so setInfo falls back to a
    ''' single system-currency line.
    ''' </summary>
    Private Sub chCalMultiCur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCalMultiCur.CheckedChanged
        TabOrder.Tabs("002").Visible = chCalMultiCur.Checked
        lbPay.Visible = chCalMultiCur.Checked
        If chCalMultiCur.Checked Then
            Me.txtMoney.Enabled = False
            TabOrder.Tabs("002").Selected = True
            Dim dt As DataTable = cboCurrency.DataSource
            If RCash.Checked Then

                dt.DefaultView.RowFilter = Nothing
                If cboCurrency.Rows.Count > 1 Then
                    ' With fewer than two rows, the currency value is cleared instead of selecting
                    ' a row.
                    cboCurrency.Rows(1).Selected = True
                    cboCurrency.Rows(1).Activated = True
                Else
                    cboCurrency.Value = Nothing
                End If
            Else
                If cboBank.Value IsNot Nothing Then
                    Dim sqlchuoi As String = "i_ID='" & Me.cboBank.SelectedRow.Cells("i_Currency").Value & "'"
                    dt.DefaultView.RowFilter = sqlchuoi
                    If Me.cboCurrency.Rows.Count > 0 Then
                        Me.cboCurrency.Rows(0).Activated = True
                        Me.cboCurrency.Rows(0).Selected = True
                    End If

                End If
            End If

            Me.txtPayMoney.Select()
        Else
            TabOrder.Tabs("001").Selected = True
            Me.txtMoney.Enabled = True
            Me.txtMoney.Focus()

            Dim m_DT As IList(Of TorbeVia.Model.MPR_IncomePaymentType) = Me.GridPayment.DataSource

            m_DT.Clear()
        End If
    End Sub
    Private Sub btnCalDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalDiscount.Click
        CalculateDiscount()
    End Sub

    Private Sub btnSelectPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectPay.Click
        UpdatePay()
    End Sub
    ''' <summary>
    ''' isChangeBank is set on every close-up. The "-1" value opens FrmNewBank, but only when right
    ''' 23 grants A. A returned ID reloads the bank list and selects that ID, while an empty return
    ''' clears the selection.
    ''' </summary>
    Private Sub cboBank_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBank.AfterCloseUp
        isChangeBank = True
        If cboBank.Value Is Nothing Then

        ElseIf cboBank.Value = "-1" Then
            Dim m As TorbeVia.Model.MFuncRight = getPermitFunc(m_UIDLogin, 23)
            If Not m.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim n As New FrmNewBank
            Dim s As String = n.ShowDialog(True)
            If s <> "" Then
                Me.cboBank.DataSource = B.getListBank
                cboBank.Value = s
            Else
                cboBank.Value = Nothing
            End If

        End If
    End Sub
    ''' <summary>
    ''' Runs whenever the bank changes, including when cboBank_AfterCloseUp or RCash_CheckedChanged
    ''' sets it. The currency label shows the bank's curName, and no action is taken for "-1".
    ''' </summary>
    Private Sub cboBank_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBank.ValueChanged

        If cboBank.Value Is Nothing Then
            Me.LabelCurBank.Visible = False
            Me.LabelCurBank.Text = ""
            Me.chCalMultiCur.Checked = False
        ElseIf cboBank.Value = "-1" Then
        Else
            ' Unchecking first fires chCalMultiCur_CheckedChanged, which clears the payment list.
            ' A foreign-currency bank then re-checks it below, which applies that bank's currency
            ' filter.
            Me.chCalMultiCur.Checked = False
            ' A bank in the system currency leaves multi-currency optional. Any other currency
            ' forces multi-currency on, locks it, clears the payment lines and resets txtMoney to
            ' "0".
            If cboBank.ActiveRow.Cells("i_Currency").Value.ToString() = m_KeySysCur Then
                Me.chCalMultiCur.Enabled = True
                Me.txtMoney.Enabled = True
            Else
                Me.chCalMultiCur.Checked = True
                Me.chCalMultiCur.Enabled = False
                Me.txtMoney.Enabled = False
                Dim m_DT As IList(Of TorbeVia.Model.MPR_IncomePaymentType) = Me.GridPayment.DataSource
                If Not m_DT Is Nothing Then
                    m_DT.Clear()
                    Me.GridPayment.DataSource = m_DT
                    ' FireInitializeRow makes the grid re-run its row initialization after the
                    ' list is emptied.
                    Me.GridPayment.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
                    Me.txtMoney.Text = "0"
                End If
            End If
            Me.LabelCurBank.Text = cboBank.ActiveRow.Cells("curName").Value
            Me.LabelCurBank.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hides every column, then shows s_Bank_ID, s_Name and curName in that order, highlights the
    ''' first row and auto-sizes the three shown columns.
    ''' </summary>
    Private Sub cboBank_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBank.InitializeLayout

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        Dim idx As Integer = 0

        e.Layout.Bands(0).Columns("s_Bank_ID").Header.VisiblePosition = idx
        e.Layout.Bands(0).Columns("s_Bank_ID").Hidden = False

        idx += 1
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = idx
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        idx += 1
        e.Layout.Bands(0).Columns("curName").Header.VisiblePosition = idx
        e.Layout.Bands(0).Columns("curName").Hidden = False

        If Me.cboBank.Rows.Count > 0 Then
            cboBank.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        Me.cboBank.DisplayLayout.Bands(0).Columns("s_Bank_ID").PerformAutoResize(4)
        Me.cboBank.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        Me.cboBank.DisplayLayout.Bands(0).Columns("curName").PerformAutoResize(4)
    End Sub
    Private Sub cboBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBank.KeyDown
        ' Enter jumps to the object selector only for reason index 0, the only reason that uses
        ' it.
        If e.KeyCode = Keys.Enter AndAlso cboPaymentReason.SelectedIndex = 0 Then
            cboObject.Focus()
        End If
    End Sub
    Private Sub cboBank_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBank.Validated
        ' Text that matches no bank row is rejected with a message, and focus returns to the
        ' combo.
        If Me.cboBank.SelectedRow Is Nothing AndAlso Me.cboBank.Text.Trim <> "" Then
            ShowMsgMultiLang("Ngân hàng không tồn tại", 1170)
            cboBank.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Follows the same "-1" pattern as the bank combo, using right 22 and FrmNewOtherIncome. The
    ''' list is reloaded with m_s_TransCurrInc, and the new ID is selected only if it appears in the
    ''' reloaded table.
    ''' </summary>
    Private Sub cboMethodParent_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMethodParent.AfterCloseUp
        If cboMethodParent.Value Is Nothing Then
        ElseIf cboMethodParent.Value = "-1" Then
            Dim m As TorbeVia.Model.MFuncRight = getPermitFunc(m_UIDLogin, 22)
            If Not m.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim f As New FrmNewOtherIncome

            Dim s As String = f.ShowDialog(True)
            If s <> "" Then
                Dim m_DT As DataTable = B.getListOtherIncome("", m_s_TransCurrInc, 1, True)
                If Not IsNothing(m_DT) Then
                    Dim dr() As DataRow = m_DT.Select("i_ID='" + s.Replace("'", "''") + "'")
                    Me.cboMethodParent.DataSource = m_DT
                    If dr.Length > 0 Then
                        Me.cboMethodParent.Value = s
                    End If
                End If

            Else
                cboMethodParent.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only IDKH and s_Name are shown; the first row gets the LightCyan highlight.
    ''' </summary>
    Private Sub cboMethodParent_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboMethodParent.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("IDKH").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If Me.cboMethodParent.Rows.Count > 0 Then
            cboMethodParent.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        Me.cboMethodParent.DisplayLayout.Bands(0).Columns("IDKH").PerformAutoResize(4)
        Me.cboMethodParent.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' Enter moves focus to the first visible control among cboMethod and cboEmp, and to txtPayer
    ''' if neither is visible.
    ''' </summary>
    Private Sub cboMethodParent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMethodParent.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboMethod.Visible Then
                cboMethod.Focus()
            ElseIf cboEmp.Visible Then
                cboEmp.Focus()
            Else
                txtPayer.Focus()
            End If
        End If
    End Sub


#End Region
End Class
