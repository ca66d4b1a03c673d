' Event handlers for the income-entry form's drop-down lists. The reason list drives which panels
' show and how tall the form is. The debt list then picks the object list, the discount and order
' controls and the payment radio buttons. Choosing an object or method resets the amounts, fills
' the order grid and runs Thutra, ThutraNCC or Filter. Picking the value "-1" in the method or
' currency list opens a creation dialog instead of making a choice. The flags fcboObject and f are
' shared between handlers so that layout setup and object-list reloading happen only when needed.
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports Microsoft.Office.Interop
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Partial Public Class FrmNewIncome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the child method list from b.getListOtherIncome with the parent's value and level 2.
    ''' It then reapplies Filter. Clearing the parent hides the child method list and the employee
    ''' controls and returns without filtering.
    ''' </summary>
    Private Sub cboMethodParent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMethodParent.ValueChanged
        If cboMethodParent.Value Is Nothing Then
            Me.lnkEmp.Visible = False
            Me.cboEmp.Value = Nothing : Me.cboEmp.Visible = False
            Me.cboMethod.Value = Nothing : Me.cboMethod.Visible = False
        Else
            Dim dt As DataTable = b.getListOtherIncome(Me.cboMethodParent.Value, m_s_TransCurrInc, 2, True)
            ' Needs more than one row, so a list holding only row 0 counts as empty and hides the
            ' method combo. With 3 rows the combo shows and row 1 is selected; with 1 row it is
            ' hidden.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 1 Then
                Me.cboMethod.Visible = True
                Me.cboMethod.DisplayMember = "s_Name"
                Me.cboMethod.ValueMember = "i_ID"
                Me.cboMethod.DataSource = dt
                If Me.cboMethod.DataSource IsNot Nothing And Me.cboMethod.Rows.Count > 1 Then
                    Me.cboMethod.Rows(1).Selected = True
                End If
            Else
                Me.cboMethod.Value = Nothing
                Me.lnkEmp.Visible = False
                Me.cboEmp.Value = Nothing : Me.cboEmp.Visible = False
                Me.cboMethod.Value = Nothing : Me.cboMethod.Visible = False
            End If
            Filter()
        End If
    End Sub
    ''' <summary>
    ''' The value "-1" is handled in AfterCloseUp, so no filtering happens here for it. A cleared
    ''' method also hides the employee link and combo before Filter runs.
    ''' </summary>
    Private Sub cboMethod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMethod.ValueChanged
        If Me.cboMethod.Value = "-1" Then Return
        If Me.cboMethod.Value Is Nothing Then
            Me.lnkEmp.Visible = False
            Me.cboEmp.Value = Nothing : Me.cboEmp.Visible = False
        End If
        Dim b_Filter As Boolean = Filter()
        If b_Filter Then Return
    End Sub

    ''' <summary>
    ''' For "-1", checks permission 22 through getPermitFunc before opening the FrmNewOtherIncome
    ''' dialog. A non-empty string returned by ShowDialog is the new item's value. Both lists are
    ''' then rebuilt so that value can be selected. An empty result clears the selection, so "-1"
    ''' does not stay selected.
    ''' </summary>
    Private Sub cboMethod_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMethod.AfterCloseUp
        If Me.cboMethod.Value Is Nothing Then Return
        If Me.cboMethod.Value = "-1" Then
            Dim p = getPermitFunc(m_UIDLogin, 22)
            If Not p.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Return
            End If
            Dim Frm As New FrmNewOtherIncome
            Dim r As String = Frm.ShowDialog(True)

            If r <> "" Then
                ' The parent's value is saved before its DataSource is replaced and written back
                ' afterwards. Setting it may fire cboMethodParent_ValueChanged, which reloads the
                ' child list.
                Dim s0 As String = Me.cboMethodParent.Value
                Me.cboMethodParent.DataSource = b.getListOtherIncome("", m_s_TransCurrInc, 1, True)
                Me.cboMethodParent.Value = s0
                Dim s As String = Me.cboMethod.Value

                Me.cboMethod.DataSource = b.getListOtherIncome(Me.cboMethodParent.Value, m_s_TransCurrInc, 2, True)
                Me.cboMethod.Value = r
                ' If the new value is not in the current parent's child list, the Value stays
                ' Nothing. The method value saved before the reload is then put back.
                If Me.cboMethod.Value Is Nothing Then Me.cboMethod.Value = s
            Else
                Me.cboMethod.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides every column and then shows only IDKH and s_Name, so columns added to the source stay
    ''' hidden. Row 0 is tinted LightCyan, and both visible columns are auto-sized over all rows.
    ''' </summary>
    Private Sub cboMethod_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboMethod.InitializeLayout
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If Me.cboMethod.Rows.Count > 0 Then Me.cboMethod.Rows(0).Appearance.BackColor = Color.LightCyan
        Me.cboMethod.DisplayLayout.Bands(0).Columns("IDKH").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        Me.cboMethod.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub

    Private Sub cboMethod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMethod.KeyDown
        If e.KeyCode = Keys.Enter Then Me.txtPayer.Focus()
    End Sub

    ''' <summary>
    ''' Same flow as the method combo. It checks permission 25, opens FrmNewCurrency, reloads
    ''' b.getListCurrency and selects the returned value. An empty return clears the selection.
    ''' </summary>
    Private Sub cboCurrency_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.AfterCloseUp
        If Me.cboCurrency.Value Is Nothing Then Return
        If Me.cboCurrency.Value = "-1" Then
            Dim p = getPermitFunc(m_UIDLogin, 25)
            If Not p.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Return
            End If
            Dim Frm As New FrmNewCurrency
            Dim r As String = Frm.ShowDialog(True)

            If r <> "" Then
                Me.cboCurrency.DataSource = b.getListCurrency()
                Me.cboCurrency.Value = r
            Else
                Me.cboCurrency.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows only IDKH_s and s_Name and tints row 0 LightCyan.
    ''' </summary>
    Private Sub cboCurrency_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCurrency.InitializeLayout
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If Me.cboCurrency.Rows.Count > 0 Then Me.cboCurrency.Rows(0).Appearance.BackColor = Color.LightCyan
    End Sub

    Private Sub cboCurrency_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCurrency.KeyDown
        If e.KeyCode = Keys.Enter Then Me.txtExchange.Focus()
    End Sub

    ''' <summary>
    ''' Text that matches no row is rejected with a message, and focus returns to the combo. An
    ''' empty box passes.
    ''' </summary>
    Private Sub cboCurrency_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.Validated
        If (Me.cboCurrency.SelectedRow Is Nothing) AndAlso (Me.cboCurrency.Text.Trim <> "") Then
            ShowMsgMultiLang("Tiền tệ không tồn tại.", 1171)
            Me.cboCurrency.Focus()
            Return
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected row's m_Exchange into txtExchange using FormatTotal. fChange is cleared
    ''' before the text is written. Nothing and "-1" are skipped, so the dialog entry never
    ''' overwrites the rate.
    ''' </summary>
    Private Sub cboCurrency_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.ValueChanged
        If Me.cboCurrency.Value Is Nothing Then Return
        If Me.cboCurrency.Value = "-1" Then Return
        fChange = False
        Dim Exchange As Double = Me.cboCurrency.SelectedRow.Cells("m_Exchange").Value
        Me.txtExchange.Text = Format(Exchange, FormatTotal)
    End Sub

    Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        FilterOwnerCombo_CloseUp(Me.cboObject, "")
        ' Closing the object drop-down clears any discount rows already collected for the previous
        ' object.
        If Me.GridDiscount.Rows.Count > 0 Then CType(Me.GridDiscount.DataSource, DataTable).Rows.Clear()
        If Me.cboObject.Value Is Nothing Then Return
        If Me.cboObject.Value = "" Then
        End If
    End Sub
    ''' <summary>
    ''' Every object change first zeroes the money, discount, prepay and total boxes. It also clears
    ''' the discount rows and gives GridPayment a new empty list. Without an object, the order grid
    ''' is loaded with code "-1" and the balance is reset. With an object, Thutra or ThutraNCC runs
    ''' first, and then the address, phone and orders are filled in.
    ''' </summary>
    Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        Dim sid As String = Me.txtSID.Text
        Me.txtMoney.Text = "0"
        Me.txtDiscount.Text = "0"
        Me.txtPrePayNext.Text = "0"
        Me.txtEndTotal.Text = "0"
        If Me.GridDiscount.Rows.Count > 0 Then CType(Me.GridDiscount.DataSource, DataTable).Rows.Clear()
        Me.GridPayment.DataSource = New List(Of MPR_IncomePaymentType)

        If (Me.cboObject.Value Is Nothing) OrElse (Me.cboObject.Value = "-1") OrElse (Me.cboObject.ActiveRow Is Nothing) Then
            Me.txtAddress.Text = ""
            Me.txtPhone.Text = ""
            Me.grid.DataSource = b.getListOrder(sid, "-1")
            ResetBalance()
            If Me.GridDiscount.Rows.Count > 0 Then CType(Me.GridDiscount.DataSource, DataTable).Rows.Clear()
            Thutra()
        Else
            Dim code As String = Me.cboObject.Value

            Dim address As String = IsNull(Me.cboObject.ActiveRow.Cells("s_Address").Value, "")
            Dim phone As String = IsNull(Me.cboObject.ActiveRow.Cells("s_Phone1").Value, "")
            ' Reason index 0 with debt index 3 is the mode where cboObject holds the list from
            ' b.getListObject("", 2). In that case ThutraNCC replaces Thutra.
            If (Me.cboPaymentReason.SelectedIndex = 0) And (Me.cboPaymentDebt.SelectedIndex = 3) Then
                ThutraNCC()
            Else
                Thutra()
            End If

            Me.txtAddress.Text = address
            Me.txtPhone.Text = phone
            ' Debt indexes 0 and 1 load orders for the chosen code. Index 2 and any other index
            ' leave the grid's DataSource unchanged.
            Select Case Me.cboPaymentDebt.SelectedIndex
                Case 0
                    Me.grid.DataSource = b.getListOrder(sid, code)

                Case 1
                    Me.grid.DataSource = b.getListOrder(sid, code)

                Case 2

            End Select
            If Me.grid.DataSource Is Nothing Then
                Me.LabelBottom.Visible = False
            ElseIf CType(Me.grid.DataSource, DataTable).Rows.Count > 0 Then
                ' Without a selected tab the handler leaves early, so LabelBottom and the tooltip
                ' keep their previous state.
                If Me.TabOrderDetail.SelectedTab Is Nothing Then Return
                If Me.TabOrderDetail.SelectedTab.Key = "001" Then
                    Me.LabelBottom.Visible = True
                    Me.ToolTip1.SetToolTip(Me.grid, "Danh sách chứng từ xuất chưa thu")
                Else
                    Me.LabelBottom.Visible = False
                    Me.ToolTip1.SetToolTip(Me.grid, "")
                End If
            Else
                Me.LabelBottom.Visible = False
                Me.ToolTip1.SetToolTip(Me.grid, "")
            End If

        End If
    End Sub
    ''' <summary>
    ''' fcboObject makes this layout run once per binding. cboPaymentDebt_ValueChanged clears the
    ''' flag before it may rebind cboObject, so the new columns get hidden and resized again.
    ''' </summary>
    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If fcboObject Then Return
        fcboObject = True


        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        Me.cboObject.DisplayLayout.Bands(0).Columns("s_Object_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        Me.cboObject.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)

    End Sub

    ''' <summary>
    ''' Escape clears the text and the filter and closes the list. Enter closes the list and moves
    ''' to txtMoney. Any other key opens the list and puts the caret at the end of the text. Editing
    ''' keys refilter through FilterOwnerCombo. Home, End and arrow keys do not refilter, so they
    ''' move through the current rows.
    ''' </summary>
    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        Dim cbo As UltraWinGrid.UltraCombo = CType(sender, UltraWinGrid.UltraCombo)
        If (e.KeyCode = System.Windows.Forms.Keys.Escape) Then
            cbo.Text = ""
            FilterOwnerCombo(cbo, "")
            If cbo.IsDroppedDown Then cbo.ToggleDropdown()
        ElseIf (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
            If cbo.IsDroppedDown Then cbo.ToggleDropdown()
            Me.txtMoney.Focus()
        Else
            If Not cbo.IsDroppedDown Then
                cbo.ToggleDropdown()
                Dim txtCbo As TextBox = cbo.Textbox
                txtCbo.SelectionStart = txtCbo.Text.Length
            End If
            Select Case e.KeyCode
                Case Keys.Delete, Keys.Back
                    FilterOwnerCombo(cbo, "")
                Case Keys.Escape
                Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    FilterOwnerCombo(cbo, "")
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Typed text that matches no object is rejected and focus is held. An empty box is accepted.
    ''' </summary>
    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        If (Me.cboObject.SelectedRow Is Nothing) AndAlso (Me.cboObject.Text.Trim <> "") Then
            ShowMsgMultiLang("Khách hàng không tồn tại.", 459)
            Me.cboObject.Focus()
            Return
        End If
    End Sub

    ''' <summary>
    ''' Hides and clears all reason-dependent controls first, then shows one set for the selected
    ''' index. Index 0 shows the debt and object panels at height 650. Index 1 shows the method
    ''' lists and payer at height 338. Setting cboObject, cboMethodParent and cboPaymentDebt here
    ''' fires their own ValueChanged handlers, which reset amounts and lists.
    ''' </summary>
    Private Sub cboPaymentReason_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentReason.ValueChanged


        Me.lnkEmp.Visible = False
        Me.cboEmp.Value = Nothing : Me.cboEmp.Visible = False
        Me.Ulalttin.Visible = False
        Me.LabelBottom.Text = ""
        Me.cboPaymentDebt.Visible = False
        Me.cboPaymentDebt.Value = Nothing


        Me.LinkObject.Visible = False
        Me.cboObject.Value = Nothing : Me.cboObject.Visible = False
        Me.LabelAddress.Visible = False
        Me.txtAddress.Visible = False
        Me.txtPhone.Visible = False

        Me.LinkMethod.Visible = False
        Me.cboMethod.Visible = False
        Me.cboMethodParent.Visible = False
        Me.cboMethodParent.Value = Nothing
        Me.LabelPayer.Visible = False
        Me.txtPayer.Visible = False
        Me.txtPayer.Text = ""

        Me.LabelDiscount.Visible = False
        Me.txtDiscount.Visible = False
        Me.txtDiscount.Text = 0
        Me.LabelCurDiscount.Visible = False

        Me.GroupOrder.Visible = False

        Select Case Me.cboPaymentReason.SelectedIndex
            Case 0
                Me.lbNoConLai.Visible = True
                Me.LabelBottom.Text = "Click phải trên danh sách để xem chi tiết chứng từ "
                Me.RCash.Visible = True
                Me.RCash.Checked = True
                Me.RTransfer.Visible = True
                Me.RTransfer.Checked = False
                Me.Ulalttin.Visible = True
                Me.cboPaymentDebt.Visible = True
                Me.cboPaymentDebt.SelectedIndex = 0
                Me.LinkObject.Visible = True
                Me.cboObject.Visible = True
                Me.LabelAddress.Visible = True
                Me.txtAddress.Visible = True
                Me.txtPhone.Visible = True

                Me.LabelDiscount.Visible = True
                Me.txtDiscount.Visible = True
                Me.txtDiscount.Text = 0
                Me.LabelCurDiscount.Visible = True

                Me.GroupOrder.Visible = True

                ' Activating row 0 gives the object combo an active row without choosing a value.
                If Me.cboObject.Rows.Count >= 1 Then Me.cboObject.Rows(0).Activate()
                Me.Height = 650
            Case 1
                Me.lbNoConLai.Visible = False
                Me.LinkMethod.Visible = True
                Me.cboMethodParent.Visible = True
                Me.cboMethod.Visible = True

                ' Row 1 is activated only when more than one parent row exists, which matches the
                ' row-1 rule the child method list uses.
                If Me.cboMethodParent.Rows.Count > 1 Then Me.cboMethodParent.Rows(1).Activate()


                Me.LabelPayer.Visible = True
                Me.txtPayer.Visible = True
                Me.Height = 338

        End Select

    End Sub

    ''' <summary>
    ''' Sets the payment radios, the multi-currency box, the discount controls and the form height
    ''' for each debt type. Indexes 0 and 1 load orders only when the grid is empty and a real
    ''' object is chosen. Indexes 2 and 3 hide the discount and order controls and empty the grid.
    ''' Index 3 also swaps cboObject to the other object list and sets f.
    ''' </summary>
    Private Sub cboPaymentDebt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentDebt.ValueChanged
        fcboObject = False
        Select Case Me.cboPaymentDebt.SelectedIndex
            'Thu tra tien
            Case 0
                Me.RCash.Visible = True
                Me.RCash.Checked = True
                Me.RTransfer.Visible = True
                Me.RTransfer.Checked = False
                Me.chCalMultiCur.Visible = True
                Me.chCalMultiCur.Checked = False
                Me.LabelDiscount.Visible = True
                Me.txtDiscount.Visible = True
                Me.txtDiscount.Text = 0
                Me.LabelCurDiscount.Visible = True
                Me.GroupOrder.Visible = True
                Me.Height = 650
                If Not (Me.cboObject.Value = Nothing) And (Me.cboObject.Value <> "") And (Me.cboObject.Value <> "-1") Then
                    If Me.grid.Rows.Count = 0 Then Me.grid.DataSource = b.getListOrder(Me.txtSID.Text, Me.cboObject.Value)
                End If
                Me.LabelBottom.Visible = True
            Case 1
                Me.RCash.Visible = False
                Me.RCash.Checked = True
                Me.RTransfer.Visible = False
                Me.RTransfer.Checked = False
                Me.chCalMultiCur.Visible = False
                Me.chCalMultiCur.Checked = False
                If Not (Me.cboObject.Value Is Nothing Or Me.cboObject.Value = "" Or Me.cboObject.Value = "-1") Then
                    If Me.grid.Rows.Count = 0 Then Me.grid.DataSource = b.getListOrder(Me.txtSID.Text, Me.cboObject.Value)
                End If
                Me.LabelDiscount.Visible = True
                Me.txtDiscount.Visible = True
                Me.txtDiscount.Text = 0
                Me.LabelCurDiscount.Visible = True
                Me.GroupOrder.Visible = True
                Me.Height = 650

                Me.LabelBottom.Visible = True

            Case 2, 3
                If Me.cboPaymentDebt.SelectedIndex = 3 Then
                    'Nợ phải trả
                    f = True
                    Me.LinkObject.Text = "Nhà cung cấp (*)"
                    Me.cboObject.DataSource = b.getListObject("", 2)
                    Me.cboObject.Value = Nothing
                    If Not Me.cboObject.DataSource Is Nothing AndAlso Me.cboObject.Rows.Count > 0 Then Me.cboObject.Rows(0).Selected = True
                End If
                Me.RCash.Visible = True
                Me.RTransfer.Visible = True
                If Me.cboBank.Value Is Nothing Then
                    Me.RTransfer.Checked = False
                Else
                    Me.RTransfer.Checked = True
                End If
                ' Keeps exactly one of cash and transfer checked. Transfer is checked when a bank
                ' is chosen.
                Me.RCash.Checked = Not Me.RTransfer.Checked
                Me.chCalMultiCur.Visible = True
                Me.chCalMultiCur.Checked = False
                Me.LabelDiscount.Visible = False
                Me.txtDiscount.Visible = False
                Me.txtDiscount.Text = 0
                Me.LabelCurDiscount.Visible = False
                Me.GroupOrder.Visible = False
                Me.Height = 338
                If Me.grid.Rows.Count > 0 Then CType(Me.grid.DataSource, DataTable).Rows.Clear()

                Me.LabelBottom.Visible = False

        End Select

        ' f records that cboObject still holds the index-3 list. Leaving index 3 reloads the
        ' default b.getListObject list, restores the link text and clears f, so the reload happens
        ' only once per switch.
        If f And Not (Me.cboPaymentDebt.SelectedIndex = 3) Then
            Me.cboObject.DataSource = b.getListObject
            Me.cboObject.Value = Nothing
            Me.LinkObject.Text = "Khách hàng (*)"
            If Not Me.cboObject.DataSource Is Nothing AndAlso Me.cboObject.Rows.Count > 0 Then Me.cboObject.Rows(0).Selected = True
            f = False
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus along the input order for the current reason: the debt list for index 0,
    ''' the parent method list otherwise.
    ''' </summary>
    Private Sub cboPaymentReason_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPaymentReason.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.cboPaymentReason.SelectedIndex = 0 Then
                Me.cboPaymentDebt.Focus()
            Else
                Me.cboMethodParent.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter goes to the bank combo when it is visible. Otherwise, under reason index 0, it goes to
    ''' the object combo. In any other case focus does not move.
    ''' </summary>
    Private Sub cboPaymentDebt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPaymentDebt.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.cboBank.Visible Then
                Me.cboBank.Focus()
            ElseIf Me.cboPaymentReason.SelectedIndex = 0 Then
                Me.cboObject.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the closed employee combo to FilterOwnerCombo_CloseUp with an empty string, as the
    ''' object combo's close-up does.
    ''' </summary>
    Private Sub cboEmp_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmp.AfterCloseUp
        FilterOwnerCombo_CloseUp(CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo), "")
    End Sub


End Class
