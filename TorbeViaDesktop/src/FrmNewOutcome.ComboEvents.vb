' Event handlers for the combo boxes on an outcome (payment) entry form, plus a Filter helper that
' lays out the form for the chosen payment method. In the method and currency combos, a sentinel
' value (-1 or 0) opens an add-new dialog after a permission check, then reloads the list and
' selects the key the dialog returns. The payment reason combo hides and resets most controls,
' shows the set for the chosen reason, and calls Filter. Filter compares the selected parent and
' child method values with the configured pay-term keys to decide between the customer and
' employee combos and the form height. The object and customer combos reload import or commission
' lists through b, keyed by the document id in txtSID.Text, then recompute debt.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Partial Public Class FrmNewOutcome
  Inherits System.Windows.Forms.Form

#Region "Const&Var"

#End Region
#Region "Combo"
#Region "Combo Pay Method"

  ''' <summary>
  ''' Acts only when both parent and child hold a value and the child is the -1 add-new entry. An
  ''' empty string from the dialog means nothing was saved, so the child selection is cleared.
  ''' Otherwise the parent list is rebound and its earlier value put back, then the child list is
  ''' rebound filtered by that parent and the new key selected. If that key is not in the filtered
  ''' list, Value stays Nothing and the value captured before rebinding is restored.
  ''' </summary>
  Private Sub cboMethod_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMethod.AfterCloseUp

    If cboMethodParent.Value Is Nothing Then Exit Sub
    If cboMethod.Value Is Nothing Then Exit Sub

    If cboMethod.Value = "-1" Then
      'show from input_other
      'first check permit add new
      Dim oFR As MFuncRight = ModMain.getPermitFunc(m_UIDLogin, Main_Message.OtherInput)
      ' Without the add right the handler exits at once and leaves the -1 entry selected.
      If Not oFR.A Then
        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
        Exit Sub
      End If

      Dim f As New FrmNewOtherOutcome()
      ' This ShowDialog overload returns the key of the new record as a string, and an empty
      ' string when nothing was saved.
      Dim rtn As String = f.ShowDialog(True)
      If rtn <> "" Then
        'get parent text
        Dim ParentText As String = cboMethodParent.Value
        'reload list outcome other
        cboMethodParent.DataSource = b.getListOtherOutcome("", m_s_TransCurrOut, 1, True)
        'reset value and text to the text selected before call input form
        cboMethodParent.Value = ParentText

        Dim ChildText As String = cboMethod.Value
        cboMethod.DataSource = b.getListOtherOutcome(cboMethodParent.Value, m_s_TransCurrOut, 2, True)
        cboMethod.Value = rtn
        If cboMethod.Value Is Nothing Then
          cboMethod.Value = ChildText
        End If
      Else
        cboMethod.Value = Nothing
      End If

    End If

  End Sub

  ''' <summary>
  ''' Hides every column, then shows only the code and name columns and sizes them to the visible
  ''' rows. The first row gets a cyan highlight. Skipped while unbound.
  ''' </summary>
  Private Sub cboMethod_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboMethod.InitializeLayout
    If cboMethod.DataSource Is Nothing Then Exit Sub
    Dim i As Integer

    For i = 0 To e.Layout.Bands(0).Columns.Count - 1
      e.Layout.Bands(0).Columns(i).Hidden = True
    Next

    e.Layout.Bands(0).Columns("s_IDKH").Hidden = False
    e.Layout.Bands(0).Columns("s_Name").Hidden = False

    If cboMethod.Rows.Count > 0 Then cboMethod.Rows(0).Appearance.BackColor = Color.LightCyan

    cboMethod.DisplayLayout.Bands(0).Columns("s_IDKH").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
    cboMethod.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
  End Sub

#End Region
#Region "Filter Pay Pay Term "

  ''' <summary>
  ''' Returns True when the parent or child method value equals one of the three pay-term keys. Each
  ''' key is tested only when it is non-empty, so an empty key can never match an empty selection.
  ''' The tests run in order HH, CL, TU, and the first match wins. Returns False before touching any
  ''' control when both values are empty.
  ''' </summary>
  Private Function Filter() As Boolean
    'check it's hh, cp,tu combo ,  pay for customer, and Pay for employ
    Dim parentName As String = ""
    Dim childrentName As String = ""

    If Not cboMethodParent.Value Is Nothing Then
      parentName = cboMethodParent.Value
    End If

    childrentName = ""
    If Not cboMethod.Value Is Nothing Then
      childrentName = cboMethod.Value
    End If

    If childrentName = "" And parentName = "" Then Return False
    ' Resets the customer and employee widgets and their values so that each branch below starts
    ' from a hidden state.
    LabelBottom.Text = ""

    LinkCustomer.Visible = False
    cboCustomer.Visible = False
    cboCustomer.Value = Nothing

    LinkEmployee.Visible = False
    cboEmployee.Visible = False
    cboEmployee.Value = Nothing

    ' Sets the default height from the payment reason (650 for reason 0, 330 otherwise). A
    ' matching branch below may override it.
    If cboPaymentReason.SelectedIndex = 0 Then
      Me.Height = 650
    Else
      Me.Height = 330
    End If

    ' HH term: shows the customer combo and activates its first row. Loads commissions for the
    ' document and the selected customer, or for "" when no customer is selected. Expands the form
    ' to 650.
    If m_s_PayTermHH <> "" AndAlso (parentName = m_s_PayTermHH OrElse childrentName = m_s_PayTermHH) Then
      LabelBottom.Text = "Click phải trên danh sách để xem chi tiết chứng từ "
      LinkCustomer.Visible = True
      cboCustomer.Visible = True
      LinkCustomer.Enabled = True
      cboCustomer.Enabled = True
      If cboCustomer.Rows.Count > 0 Then cboCustomer.Rows(0).Activate()

      If Not cboCustomer.Value Is Nothing Then
        GridCommission.DataSource = b.getListOrderCommission(txtSID.Text, cboCustomer.Value)
      Else
        GridCommission.DataSource = b.getListOrderCommission(txtSID.Text, "")
      End If

      PanelEndTotal.Visible = True
      TabImportDetail.Visible = True
      Me.Height = 650
      Return True
    ElseIf m_s_PayTermCL <> "" AndAlso (parentName = m_s_PayTermCL OrElse childrentName = m_s_PayTermCL) Then
      LinkEmployee.Visible = True
      cboEmployee.Visible = True
      If cboEmployee.Rows.Count > 0 Then cboEmployee.Rows(0).Activate()
      Me.Height = 330
      Return True
    ElseIf m_s_PayTermTU <> "" AndAlso (parentName = m_s_PayTermTU OrElse childrentName = m_s_PayTermTU) Then
      LinkEmployee.Visible = True
      cboEmployee.Visible = True
      If cboEmployee.Rows.Count > 0 Then cboEmployee.Rows(0).Activate()
      Me.Height = 330
      Return True
    Else
      ' When no pay term matches, the customer combo stays visible but is disabled and cleared,
      ' and the function returns False.
      LinkCustomer.Visible = True
      cboCustomer.Visible = True
      LinkCustomer.Enabled = False
      cboCustomer.Enabled = False
      cboCustomer.Value = Nothing
      Return False
    End If

  End Function

#End Region
#Region "Combo Currency"

  ''' <summary>
  ''' Same add-new pattern as the method combo, with 0 as the sentinel. On success the whole
  ''' currency list is reloaded and the new key selected. On cancel the selection is cleared.
  ''' </summary>
  Private Sub cboCurrency_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.AfterCloseUp
    If cboCurrency.Value Is Nothing Then Exit Sub
    If cboCurrency.Value = "0" Then
      'show from input_other
      'first check permit add new
      Dim oFR As MFuncRight = ModMain.getPermitFunc(m_UIDLogin, Main_Message.Currency)
      If Not oFR.A Then
        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
        Exit Sub
      End If
      Dim f As New FrmNewCurrency()
      Dim rtn As String = f.ShowDialog(True)
      If rtn <> "" Then
        cboCurrency.DataSource = b.getListCurrency()
        cboCurrency.Value = rtn
      Else
        cboCurrency.Value = Nothing
      End If
    End If

  End Sub

  ''' <summary>
  ''' Shows only the name and the exchange rate. The rate is right-aligned in the shared number
  ''' format.
  ''' </summary>
  Private Sub cboCurrency_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCurrency.InitializeLayout
    Dim i As Integer

    For i = 0 To e.Layout.Bands(0).Columns.Count - 1
      e.Layout.Bands(0).Columns(i).Hidden = True
    Next

    e.Layout.Bands(0).Columns("s_Name").Hidden = False
    e.Layout.Bands(0).Columns("m_Exchange").Hidden = False

    e.Layout.Bands(0).Columns("m_Exchange").Format = ModMain.m_strFormatNum
    e.Layout.Bands(0).Columns("m_Exchange").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

    If cboCurrency.Rows.Count > 0 Then cboCurrency.Rows(0).Appearance.BackColor = Color.LightCyan

    cboCurrency.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
    cboCurrency.DisplayLayout.Bands(0).Columns("m_Exchange").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
  End Sub

  ''' <summary>
  ''' Ignores an empty selection and the add-new entry. Copies the selected row's rate into
  ''' txtExchange, with 0 as the fallback. The rate box is locked when the currency equals the
  ''' system currency key m_KeySysCur.
  ''' </summary>
  Private Sub cboCurrency_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.ValueChanged
    If cboCurrency.Value Is Nothing Then Exit Sub
    If cboCurrency.Value = "0" Then Exit Sub
    fChange = False
    Dim tmp As Double = ModMain.IsNull(cboCurrency.SelectedRow.Cells("m_Exchange").Value, 0)
    'gan vao ti gia (chuyen ve vnd)
    txtExchange.Text = Format(tmp, m_strFormatCur)
    If cboCurrency.Value = m_KeySysCur Then
      txtExchange.Enabled = False
    Else
      txtExchange.Enabled = True
    End If
  End Sub

#End Region
#Region "Combo Object ex: Nhan vien,khach,nh,nsx"

#Region "Search Object "

  ''' <summary>
  ''' On close, the combo's rows are narrowed with the filter expression b_valid='true'.
  ''' </summary>
  Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
    FilterOwnerCombo_CloseUp(cboObject, "b_valid='true'")
  End Sub

  ''' <summary>
  ''' Enter jumps to the amount box. KeyUp ignores Enter, so the dropdown is not reopened.
  ''' </summary>
  Private Sub cboObject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyDown
    'check key enter
    If e.KeyCode = Keys.Enter Then
      txtMoney.Focus()
    End If
  End Sub

  ''' <summary>
  ''' Opens the dropdown if it is closed, then refilters on every key except Enter and the arrows.
  ''' Arrows are left alone so the user can move through rows. Escape also clears the typed text
  ''' before filtering.
  ''' </summary>
  Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
    Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo
    cbo = sender

    If e.KeyCode = Keys.Enter Then
      Exit Sub
    End If

    If Not cboObject.IsDroppedDown Then
      cboObject.ToggleDropdown()
    End If

    Select Case e.KeyCode
      Case Keys.Back, Keys.Delete
        FilterOwnerCombo(cbo, "")
      Case Keys.Escape
        cboObject.Text = ""
        FilterOwnerCombo(cbo, "")
      Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
      Case Else
        FilterOwnerCombo(cbo, "")
    End Select
  End Sub

#End Region

  ''' <summary>
  ''' Cleared value: empties address and phone, loads the import list with "-1" as the object, runs
  ''' HoachToanChungTu and clears the discount rows. The prepay label shows zero only in debt mode
  ''' 2. Set value: recomputes debt, fills contact fields from the active row, then acts by debt
  ''' mode. Other debt modes leave the grid binding unchanged.
  ''' </summary>
  Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
    If cboObject.Value Is Nothing Then
      txtAddress.Text = ""
      txtPhone.Text = ""
      grid.DataSource = b.getListImport("", "-1") 'get truong hop ko co ma ncc thi 0 hien thi

      HoachToanChungTu()

      ' The cast requires GridDiscount to be bound to a DataTable. Rows are cleared in place
      ' instead of rebinding.
      If GridDiscount.Rows.Count > 0 Then DirectCast(GridDiscount.DataSource, DataTable).Rows.Clear()
      'reset value for total money
      If cboPaymentDebt.SelectedIndex = 2 Then
        LabelPrepay.Text = "Tiền đặt cọc hiện tại: " & 0 & m_SysCur
      Else
        LabelPrepay.Text = ""
      End If

    Else
      ' Supplier payment with debt mode 3 uses ThutraKH. Every other combination uses GetDebt.
      If cboPaymentReason.SelectedIndex = 0 And cboPaymentDebt.SelectedIndex = 3 Then
        ThutraKH()
      Else

        GetDebt()

      End If
      If Not cboObject.ActiveRow Is Nothing Then
        txtAddress.Text = ModMain.IsNull(cboObject.ActiveRow.Cells("s_Address").Value, "")
        txtPhone.Text = ModMain.IsNull(cboObject.ActiveRow.Cells("s_Phone1").Value, "")
      End If

      ' Mode 0 zeroes the amount and reloads imports. Mode 1 reloads imports without touching the
      ' amount. Mode 2 only clears the prepay label.
      Select Case cboPaymentDebt.SelectedIndex
        Case 0
          txtMoney.Text = 0
          LabelPrepay.Text = ""
          grid.DataSource = b.getListImport(txtSID.Text, cboObject.Value)
        Case 1
          grid.DataSource = b.getListImport(txtSID.Text, cboObject.Value)
        Case 2
          LabelPrepay.Text = ""
      End Select

      ' Ensures the import grid, not the commission grid, is the one shown.
      If GridCommission.Visible = True OrElse grid.Visible = False Then
        GridCommission.Visible = False
        grid.Visible = True
      End If

      If grid.DataSource Is Nothing Then
        LabelBottom.Visible = False
        ToolTip1.SetToolTip(grid, "")
      Else
        ' The cast assumes a DataTable. The hint label and tooltip appear only when there are
        ' unpaid import documents to list.
        If DirectCast(grid.DataSource, DataTable).Rows.Count > 0 Then
          LabelBottom.Visible = True
          ToolTip1.SetToolTip(grid, "Danh sách chứng từ nhập chưa chi")
        Else
          LabelBottom.Visible = False
          ToolTip1.SetToolTip(grid, "")
        End If

      End If
    End If

  End Sub

#Region "Combo with Listobject (tieuchuan object)"

  ''' <summary>
  ''' Shows only the object code and name columns, auto-sized to the visible rows. Skipped while
  ''' unbound.
  ''' </summary>
  Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout

    If cboObject.DataSource Is Nothing Then Exit Sub
    Dim i As Integer

    For i = 0 To e.Layout.Bands(0).Columns.Count - 1
      e.Layout.Bands(0).Columns(i).Hidden = True
    Next

    e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
    e.Layout.Bands(0).Columns("s_Object_ID").Width = 100
    e.Layout.Bands(0).Columns("s_Name").Hidden = False

    e.Layout.Bands(0).Columns("s_Object_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
    e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
  End Sub

#End Region
#End Region
#Region "Combo Customer"

  ''' <summary>
  ''' Shows only the code and name columns. Skipped while unbound.
  ''' </summary>
  Private Sub cboCustomer_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCustomer.InitializeLayout
    If cboCustomer.DataSource Is Nothing Then Exit Sub
    Dim i As Integer

    For i = 0 To e.Layout.Bands(0).Columns.Count - 1
      e.Layout.Bands(0).Columns(i).Hidden = True
    Next

    e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
    e.Layout.Bands(0).Columns("s_Name").Hidden = False

    cboCustomer.DisplayLayout.Bands(0).Columns("s_Object_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
    cboCustomer.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)

  End Sub

  ''' <summary>
  ''' Every change zeroes the amount, discount, next prepay and end total, even when no method is
  ''' selected. Further work happens only for the HH pay term.
  ''' </summary>
  Private Sub cboCustomer_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCustomer.ValueChanged
    txtMoney.Text = "0"
    txtDiscount.Text = "0"
    txtPrePayNext.Text = "0"
    txtEndTotal.Text = "0"

    Dim strCus As String = ""
    Dim strParent As String = ""
    Dim strChildren As String = ""

    'hoa hong bind theo , tim theo idkh
    If Not cboCustomer.Value Is Nothing Then strCus = cboCustomer.Value

    If Not cboMethodParent.Value Is Nothing Then strParent = cboMethodParent.Value

    If Not cboMethod.Value Is Nothing Then strChildren = cboMethod.Value

    If strParent = "" AndAlso strChildren = "" Then Exit Sub


    If m_s_PayTermHH <> "" AndAlso (strParent = m_s_PayTermHH OrElse strChildren = m_s_PayTermHH) Then

      ' Clears discount rows and rebinds the payment grid to an empty list, so old payment lines
      ' are dropped before the commissions for the new customer are loaded.
      If GridDiscount.Rows.Count > 0 Then DirectCast(GridDiscount.DataSource, DataTable).Rows.Clear()

      'Co 1 truong tong tien phai tra trong luoi payment tinh bang cong cac truong tra gia,thue giam gia
      GridPayment.DataSource = New List(Of MPR_OutcomePaymentType)
      GridPayment.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.RefreshDisplay)

      If Not GridCommission.Visible Then GridCommission.Visible = True

      ' With no customer selected, strCus stays "" and commissions are loaded for "".
      GridCommission.DataSource = b.getListOrderCommission(txtSID.Text, strCus)

      GetDebt()

    End If

  End Sub
#End Region
#Region "Combo Pay Reason"

  ''' <summary>
  ''' First hides and resets every reason-dependent control, clearing the method parent, debt mode,
  ''' payer and discount. Then it shows the set for the selected index. Indexes other than 0 and 1
  ''' leave everything hidden.
  ''' </summary>
  Private Sub cboPaymentReason_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentReason.ValueChanged
    LinkCustomer.Visible = False
    cboCustomer.Visible = False

    LinkEmployee.Visible = False
    cboEmployee.Visible = False

    LinkObject.Visible = False
    cboObject.Visible = False

    LabelAddress.Visible = False
    txtAddress.Visible = False
    txtPhone.Visible = False
    LinkMethod.Enabled = False
    cboMethodParent.Enabled = False
    cboMethodParent.Value = Nothing

    cboPaymentDebt.Visible = False
    cboPaymentDebt.Value = Nothing

    LabelPayer.Visible = False
    txtPayer.Visible = False
    txtPayer.Text = ""
    GridCommission.Visible = False

    PanelEndTotal.Visible = False
    TabImportDetail.Visible = False

    LabelDiscount.Visible = False
    txtDiscount.Visible = False
    txtDiscount.Text = Format(0, FormatTotal)
    LabelCurDiscount.Visible = False

    LabelCurDiscount.Visible = False


    Select Case cboPaymentReason.SelectedIndex
      Case 0 'chi tra nha cung cap 
        lbNoConLai.Visible = True

        ' Normalises an empty-string object value to Nothing. A Nothing value also compares equal
        ' to "" here, so it is simply set again.
        If cboObject.Value = "" Then cboObject.Value = Nothing
        LabelBottom.Text = "Click phải trên danh sách để xem chi tiết chứng từ "
        cboPaymentDebt.Visible = True
        ' Supplier payments start in debt mode 0.
        cboPaymentDebt.SelectedIndex = 0
        LinkObject.Visible = True
        cboObject.Visible = True
        LabelAddress.Visible = True
        txtAddress.Visible = True
        txtPhone.Visible = True
        LabelDiscount.Visible = True
        txtDiscount.Visible = True
        txtDiscount.Text = 0
        LabelCurDiscount.Visible = True
        grid.Visible = True
        PanelEndTotal.Visible = True
        TabImportDetail.Visible = True
        'width form
        Me.Height = 650
        cboObject.Focus()
        ' Activating the first row preselects an object when the list is not empty.
        If cboObject.Rows.Count >= 1 Then cboObject.Rows(0).Activate()
      Case 1

        lbNoConLai.Visible = False

        'payment type is Commission
        cboObject.Value = Nothing
        grid.Visible = False

        LabelBottom.Text = ""
        UltraLabel2.Visible = False

        LabelPayer.Visible = True
        txtPayer.Visible = True

        GridCommission.Visible = True

        LinkMethod.Enabled = True
        cboMethodParent.Enabled = True
        ' The parent method was cleared above, so Filter changes the layout only if the child
        ' combo still holds a value. Otherwise it returns False at once.
        Filter()

        ' Activates the second row, index 1, and only when the list has more than one row.
        If cboMethodParent.Rows.Count > 1 Then cboMethodParent.Rows(1).Activate()

    End Select
  End Sub

#End Region
#Region "Combo Pay Debt"

#End Region
#End Region
End Class
