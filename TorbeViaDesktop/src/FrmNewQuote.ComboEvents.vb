' Handles the quote form's combo boxes: loading product, unit, payment-term and VAT lists, and
' reacting when the user picks a product group, customer, employee or tax rate. Choosing a
' customer fills in the address, phone, contacts, salesperson, payment term and debt label, then
' reprices the order grid through ChangeObject and SubTotal. While the customer list is still
' dropped down, that repricing is put off by setting fChangeObject, and cboObject_Leave runs it
' later. In the customer and employee lists the value "-1" opens a creation dialog after a
' permission check, then reloads the list and selects the new entry. A change in cboGroup reloads
' the products, and iKeyTax decides whether a tax-rate change recalculates the totals.
Imports System.Data.SqlClient


Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model


Partial Public Class FrmNewQuote
    Inherits System.Windows.Forms.Form

#Region "Products"

    ''' <summary>
    ''' When no group is selected, "-2" is passed to DanhSachHangHoa as the group. When the bound
    ''' product list comes back with no rows, the price-level combo is disabled, and SetLabelStatus
    ''' runs after either outcome.
    ''' </summary>
    Private Sub LoadProduct()
        Dim iGroupID As String = "-2"
        If Not cboGroup.Value Is Nothing Then
            iGroupID = cboGroup.Value
        End If
        gridProduct.DataSource = DanhSachHangHoa(iGroupID, OptionAddOrNew.None, "", False, False, "", False, False, mbc.ShowPriceLevel)

        'Kiểm tra có sản phẩm nào đang áp dụng cho đối tượng này không. Nếu không có thì disable nút cboUnitPrice
        If Not gridProduct.DataSource Is Nothing And gridProduct.Rows.Count = 0 Then
            cboPrice.Enabled = False
        Else
            cboPrice.Enabled = True
        End If
        SetLabelStatus()
    End Sub

    ''' <summary>
    ''' Binds GridUnit to the sale units of a product or group. When applied pricing is on and a
    ''' price level is found, it overwrites each unit's selling price with that level's price.
    ''' </summary>
    Private Sub LoadUnit(Optional ByVal ProID As String = "")
        Dim iGroupID As String = "-2"
        If Not cboGroup.Value Is Nothing Then
            iGroupID = cboGroup.Value
        End If

        'For Unit Sale
        GridUnit.ValueMember = "s_Unit"
        GridUnit.DisplayMember = "s_Unit"
        ' When ProID is "" and no group is selected, no query runs and GridUnit keeps whatever
        ' DataSource it had before.
        If Not ProID = "" Or Not iGroupID = "-2" Then
            Dim dt As DataTable = bPro.getListUnitSale("", iGroupID, ProID)
            If dt IsNot Nothing Then
                Dim sObjectGoupID As String = ""
                Dim sObjectID As String = ""
                Dim Row As UltraGridRow = cboObject.ActiveRow
                ' With no active customer row, or with DBNull cells, the group and customer IDs
                ' stay "", and the price lookup then runs without customer context.
                If Not Row Is Nothing AndAlso Row.Index <> -1 Then
                    If Not IsDBNull(Row.Cells("s_ObjectGroup_ID").Value) Then
                        sObjectGoupID = Row.Cells("s_ObjectGroup_ID").Value
                    End If
                    If Not IsDBNull(Row.Cells("s_ID").Value) Then
                        sObjectID = Row.Cells("s_ID").Value
                    End If
                End If
                If mbc.b_ApplyPrice = True Then
                    Dim UnitPrice As Double = -1
                    Dim sPriceID As String = ""
                    ' If no price-level row is active, sPriceID stays "" when passed to
                    ' GetPriceLevel.
                    If (mbc.b_ApplyPrice = True AndAlso cboPrice.ActiveRow Is Nothing = False) Then
                        sPriceID = cboPrice.ActiveRow.Cells("Level_ID").Value
                    End If
                    Dim obj As MProduct = GetPriceLevel(ProID, sPriceID, sObjectGoupID, sObjectID)
                    bExistsPriceLevel = obj.b_Visible
                    UnitPrice = Convert.ToDouble(obj.m_UnitPrice)
                    ' A price of 0 or -1 counts as no price, so the list keeps its own Giaban.
                    ' Otherwise each unit gets the price times its conversion factor: a price of
                    ' 100 and f_ConvertedQuantity of 12 give a Giaban of 1200.
                    If bExistsPriceLevel = True AndAlso UnitPrice <> 0 AndAlso UnitPrice <> -1 Then
                        For Each rowData As DataRow In dt.Rows
                            rowData("Giaban") = UnitPrice * rowData("f_ConvertedQuantity")
                        Next
                    End If
                End If
            End If
            GridUnit.DataSource = dt
        End If
    End Sub

#End Region

#Region "For Term Payment"

    ''' <summary>
    ''' Once the list is bound, an empty selection becomes "". A selection of "-1" is cleared, and
    ''' the second row (index 1) is activated when more than one row exists, so row 0 is skipped.
    ''' </summary>
    Public Sub LoadPaymentTerm()
        cboPaymentTerm.DisplayMember = "s_Name"
        cboPaymentTerm.ValueMember = "s_ID"
        cboPaymentTerm.DataSource = bo.getListPaymentTerm
        If cboPaymentTerm.Value Is Nothing Then
            cboPaymentTerm.Value = ""
        ElseIf cboPaymentTerm.Value = "-1" Then
            cboPaymentTerm.Value = ""
            If cboPaymentTerm.Rows.Count > 1 Then
                cboPaymentTerm.Rows(1).Activate()
            End If
        End If
    End Sub

#End Region

    'Add events of cboTax

#Region "Event"

    ''' <summary>
    ''' "-" is added first and selected by default. Because it is not numeric, cboVAT_ValueChanged
    ''' sets the tax total to 0 for it.
    ''' </summary>
    Private Sub LoadVATPer()
        cboTax.Items.Clear()
        cboTax.Items.Add("-")
        cboTax.Items.Add("0")
        cboTax.Items.Add("5")
        cboTax.Items.Add("8")
        cboTax.Items.Add("10")
        cboTax.Items.Add("15")
        cboTax.Items.Add("20")
        cboTax.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Enter moves focus to the employee combo.
    ''' </summary>
    Private Sub cboContact_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboContact.KeyDown
        If e.KeyCode = Keys.Enter Then cboEmployee.Focus()
    End Sub

    ''' <summary>
    ''' Escape clears the typed text, restores the filter and closes the list. Enter and Tab close
    ''' the list. Any other key opens the list and refilters it as the user types.
    ''' </summary>
    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        Dim drop As UltraCombo = CType(sender, UltraCombo)
        If (e.KeyCode = Keys.Escape) Then
            drop.Text = ""
            FilterOwnerCombo(drop, "b_valid='true'")
            If drop.IsDroppedDown = True Then
                drop.ToggleDropdown()
            End If
        Else
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If drop.IsDroppedDown = True Then
                    drop.ToggleDropdown()
                End If
                If Not e.KeyCode = Keys.Tab Then
                    ' Only Enter needs a simulated Tab, because a real Tab already moves focus to
                    ' the next control.
                    System.Windows.Forms.SendKeys.Send(vbTab)
                End If
            Else
                If drop.IsDroppedDown = False Then
                    drop.ToggleDropdown()
                    Dim txt As TextBox = drop.Textbox
                    ' Putting the caret at the end lets typing continue after the list opens,
                    ' instead of overwriting the selected text.
                    txt.SelectionStart = txt.Text.Length
                End If
                If drop.Name = "cboObjectID" Then
                    If drop.Value Is Nothing Then
                        cboObject.Text = ""
                    End If
                End If
                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete
                        FilterOwnerCombo(drop, "b_valid='true'")
                    Case Keys.Escape
                    ' Navigation keys skip refiltering, so moving through the list does not
                    ' rebuild its rows.
                    Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                    Case Else : FilterOwnerCombo(drop, "b_valid='true'")
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' The method returns early when the combo is unbound, because the s_Name column lookup further
    ''' down needs a bound schema. Every other column is hidden.
    ''' </summary>
    Private Sub cboContact_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboContact.InitializeLayout
        If cboContact.DataSource Is Nothing Then Return
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Any key press sets iKeyTax to 1, so the next value change recalculates the tax.
    ''' </summary>
    Private Sub cboTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTax.KeyDown
        iKeyTax = 1
        If e.KeyCode = Keys.Enter Then txtTotalTax.Focus()
    End Sub

    ''' <summary>
    ''' Enter is not passed to UltraCombo_KeyPress. If KeyAscii is 0 after that call, the key is
    ''' marked handled and never reaches the combo.
    ''' </summary>
    Private Sub cboTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTax.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' This compares the character code with Keys.Enter, which has the value 13, the same as
        ' the carriage-return character.
        If KeyAscii <> Keys.Enter Then
            UltraCombo_KeyPress(KeyAscii, cboTax)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Text that is not numeric, such as typed letters, resets the combo to index 0 ("-"). Empty
    ''' text is left alone.
    ''' </summary>
    Private Sub cboTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTax.Leave
        If Not cboTax.Text = "" Then
            If Not IsNumeric(cboTax.Text) Then
                cboTax.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' A rate that is not numeric forces the tax total to 0 and sets iKeyTax, so totals are always
    ''' recalculated. A numeric rate recalculates only if a key press set iKeyTax beforehand.
    ''' </summary>
    Private Sub cboVAT_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTax.ValueChanged
        If IsNumeric(cboTax.Text) = False Then
            iKeyTax = 1
            txtTotalTax.Text = 0
        End If
        If iKeyTax = 1 Then SubTotalVAT_Dis()
    End Sub
#End Region

#Region "cboGroup"

    ''' <summary>
    ''' When fAddProduct is set, the grid is left as it is. Otherwise the grid is rebound to the
    ''' stored detail lines of OrderID.
    ''' </summary>
    Private Sub LoadGrid()
        If fAddProduct Then
        Else
            Dim dt As DataTable = b.getDetail(OrderID)

            grid.DataSource = dt
        End If

    End Sub


    ''' <summary>
    ''' Enter moves focus to the product grid.
    ''' </summary>
    Private Sub cboProductGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then gridProduct.Focus()
    End Sub

    Private Sub cboProductGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.Validated
    End Sub

    ''' <summary>
    ''' Each change of group reloads the product list for that group through LoadProduct.
    ''' </summary>
    Private Sub cboProductGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        LoadProduct()
    End Sub

    ''' <summary>
    ''' All columns are hidden, then only s_Name is shown, with its own caption.
    ''' </summary>
    Private Sub cboProductGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        Dim enumerator As ColumnEnumerator = cboGroup.DisplayLayout.Bands(0).Columns.GetEnumerator
        Dim col As UltraGridColumn
        While enumerator.MoveNext
            col = enumerator.Current
            col.Hidden = True
        End While
        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").Hidden = False
        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").Header.Caption = "Sản phẩm"
    End Sub

#End Region

#Region "cboObject"

    ''' <summary>
    ''' The filter is reapplied after the list closes. "-1" opens FrmNewObject when the user has
    ''' right A for this function. The current customer group is passed in unless it is "", "-1" or
    ''' "0". A returned ID reloads the list and selects it, and an empty return clears the
    ''' selection.
    ''' </summary>
    Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        Dim drop As UltraCombo = CType(sender, UltraCombo)
        FilterOwnerCombo_CloseUp(drop, "b_valid='true'")

        If (drop.Value Is Nothing) Then Return
        If (drop.Value = "") Then Return
        If (drop.Value = "-1") Then
            Dim objPermit As MFuncRight = getPermitFunc(m_UIDLogin, 11)
            If objPermit.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            Else
                Dim frm As New FrmNewObject
                If Not CboObjectGroup.Value Is Nothing Then
                    If CboObjectGroup.Value <> "" AndAlso CboObjectGroup.Value <> "-1" AndAlso CboObjectGroup.Value <> "0" Then
                        frm.m_ObjectGroupID = CStr(CboObjectGroup.Value)
                    End If
                End If
                ' An empty string back from the dialog means nothing was created.
                Dim str As String = frm.ShowDialog(False)
                If str <> "" Then
                    'update data after insert new Data
                    Dim dt As DataTable = LoadObject()
                    cboObject.DataSource = dt
                    Dim draw() As Data.DataRow
                    ' Single quotes are doubled so that an ID containing an apostrophe does not
                    ' break the DataTable.Select filter expression.
                    draw = dt.Select("s_ID='" & str.Trim.Replace("'", "''") & "'")
                    If draw.Length > 0 Then
                        drop.Value = str
                    Else
                        ' If the new ID is missing from the reloaded table, SelectObject is left
                        ' to locate it.
                        SelectObject(str)
                    End If
                Else
                    cboObject.Value = Nothing
                End If
            End If
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Builds the debt label for the selected customer. Row 0 of GetDebt supplies the payable
    ''' amount and row 1 the receivable amount, with DBNull treated as 0. The deposit line is added
    ''' only when getTienGoiDau returns a non-zero value.
    ''' </summary>
    Private Sub Thutra()
        If (cboObject.Value Is Nothing) Then
        Else
            Dim bincome As BIncome = New BIncome()
            Dim tiendat As Double = bincome.getTienGoiDau("", CStr(cboObject.Value))
            Dim dt As DataTable = ModMain.GetDebt(CStr(cboObject.Value))
            If dt Is Nothing Then
                Return
            Else
                If Not dt Is Nothing And dt.Rows.Count > 0 Then
                    phaitra = IsNull(dt.Rows(0).Item(0), 0)
                    phaithu = IsNull(dt.Rows(1).Item(0), 0)
                End If
            End If
            UltraLabel1.Text = TextMultiLang(m_Lang, "Phải thu", 349) & ": " & Format(phaithu, m_strFormatCur) & m_SysCur
            UltraLabel1.Text += vbCrLf & TextMultiLang(m_Lang, "Phải trả", 350) & ": " & Format(phaitra, m_strFormatCur) & m_SysCur
            If Not tiendat = 0 Then
                UltraLabel1.Text += vbCrLf & TextMultiLang(m_Lang, "Đặt cọc", 1492) & ": " & Format(tiendat, m_strFormatCur) & " " & m_SysCur
            End If
        End If
    End Sub

    ''' <summary>
    ''' A value that is empty, "-1", or set while the combo is unbound clears the address and phone.
    ''' A real customer fills in contacts, address, phone, employee and payment term from the active
    ''' row, and then reprices or marks the repricing as pending.
    ''' </summary>
    Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        If (cboObject.Value Is Nothing) Then
            txtAddress.Text = ""
            txtPhone.Text = ""
        ElseIf cboObject.Value = "-1" Then
            txtAddress.Text = ""
            txtPhone.Text = ""
        ElseIf cboObject.DataSource Is Nothing Then
            txtAddress.Text = ""
            txtPhone.Text = ""
        Else
            Dim row As UltraGridRow = cboObject.ActiveRow
            If row Is Nothing Then Return

            Thutra()

            cboContact.DisplayMember = "s_Name"
            cboContact.ValueMember = "s_ID"
            cboContact.DataSource = bObject.getListContact_Custom(CStr(cboObject.SelectedRow.Cells("s_ID").Value))
            ' The first contact is preselected whenever the customer has any contacts.
            If cboContact.Rows.Count > 0 Then cboContact.Rows(0).Selected = True
            txtAddress.Text = row.Cells("s_Address").Value.ToString()
            txtPhone.Text = row.Cells("s_Phone1").Value.ToString()

            Dim dt As DataTable = CType(cboEmployee.DataSource, DataTable)
            If dt IsNot Nothing Then
                ' dr2 finds the logged-in employee and dr finds the customer's assigned employee,
                ' each only when present and with no holiday date. b_EmployLogin chooses which of
                ' the two is tried first, and if neither matches, the second employee row (index
                ' 1) is activated.
                Dim dr2() As DataRow = dt.Select("s_ID='" & IsNull(m_EmpLogin, "").ToString.Replace("'", "''") & "' and dt_Holidays is NULL")
                Dim dr As DataRow() = dt.Select("s_ID='" & IsNull(row.Cells("s_Employee_ID").Value, "").ToString.Replace("'", "''") & "' and dt_Holidays is NULL")
                If mbc.b_EmployLogin = True Then
                    If dr2.Length > 0 Then
                        cboEmployee.Value = m_EmpLogin
                    ElseIf dr.Length > 0 Then
                        cboEmployee.Value = IsNull(row.Cells("s_Employee_ID").Value, "")
                    Else
                        If cboEmployee.Rows.Count > 1 Then cboEmployee.Rows(1).Activated = True
                    End If
                Else
                    If dr.Length > 0 Then
                        cboEmployee.Value = IsNull(row.Cells("s_Employee_ID").Value, "")
                    ElseIf dr2.Length > 0 Then
                        cboEmployee.Value = m_EmpLogin
                    Else
                        If cboEmployee.Rows.Count > 1 Then cboEmployee.Rows(1).Activated = True
                    End If
                End If
            End If

            ' If the customer has no payment term or "-1", the second term row (index 1) is
            ' selected. Otherwise the customer's own term is used.
            If IsNull(row.Cells("s_PaymentTerm").Value, "") = "" OrElse IsNull(row.Cells("s_PaymentTerm").Value, "") = "-1" Then
                If Not cboPaymentTerm.DataSource Is Nothing Then
                    If (cboPaymentTerm.Rows.Count > 1) Then
                        cboPaymentTerm.Rows(1).Selected = True
                    End If
                End If
            Else
                cboPaymentTerm.Value = IsNull(row.Cells("s_PaymentTerm").Value, "")
            End If
            ' While the list is still open the user may only be scrolling, so repricing is put off
            ' until Leave by setting fChangeObject.
            Dim flag As Boolean = cboObject.IsDroppedDown
            If flag = False Then
                ChangeObject()
                ChangeDiscountProduct()
                SubTotal()
                fChangeObject = False
            Else
                fChangeObject = True
            End If


        End If
    End Sub

    ''' <summary>
    ''' Runs the repricing put off by cboObject_ValueChanged and also refreshes the price level. It
    ''' then clears the flag so the work is not repeated.
    ''' </summary>
    Private Sub cboObject_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Leave
        If fChangeObject = True Then
            ChangeObject()
            ShowPriceLevel("")
            ChangeDiscountProduct()
            SubTotal()
            fChangeObject = False
        End If
    End Sub

    ''' <summary>
    ''' Runs only when applied pricing is on, price levels are not set per order and the grid has
    ''' lines. Each line gets the customer-specific price and discounts, with m_Price equal to unit
    ''' price times f_Exchange: a price of 50 and an exchange of 6 give an m_Price of 300.
    ''' </summary>
    Private Sub ChangeObject()
        If mbc.b_ApplyPrice = True And mbc.b_PriceLevel_Order = False And grid.Rows.Count > 0 Then
            Dim sObjectGoupID As String = ""
            Dim sObjectID As String = ""
            Dim Row As UltraGridRow = cboObject.ActiveRow
            If Not Row Is Nothing AndAlso Row.Index <> -1 Then
                ' Calling ToString on a DBNull cell gives "", so missing IDs pass through as empty
                ' strings.
                sObjectGoupID = Row.Cells("s_ObjectGroup_ID").Value.ToString
                sObjectID = Row.Cells("s_ID").Value.ToString
            End If
            Dim dt As DataTable = grid.DataSource
            Dim obj As MProduct
            For Each rowData As DataRow In dt.Rows
                obj = GetPriceLevel(rowData("s_Product_ID"), "", sObjectGoupID, sObjectID)
                rowData("OriginalPrice") = obj.m_UnitPrice
                rowData("m_Price") = obj.m_UnitPrice * rowData("f_Exchange")
                rowData("f_Discount") = obj.f_Discount
                rowData("f_Discount2") = obj.f_Discount2
            Next
            SubTotal()
        End If
    End Sub

    Private Sub ChangeDiscountProduct()
    End Sub

    ''' <summary>
    ''' Only the name and code columns stay visible, the first row is tinted light cyan, and both
    ''' visible columns are auto-sized.
    ''' </summary>
    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout

        Dim enumerator As ColumnEnumerator = cboObject.DisplayLayout.Bands(0).Columns.GetEnumerator
        Dim col As UltraGridColumn
        While enumerator.MoveNext
            col = enumerator.Current
            col.Hidden = True
        End While
        Dim band As UltraGridBand = cboObject.DisplayLayout.Bands(0)
        band.Columns("s_Name").Hidden = False
        band.Columns("s_Object_ID").Hidden = False

        If cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
    End Sub

#End Region

    ''' <summary>
    ''' Follows the same pattern as the customer combo, but filters on employees with no holiday
    ''' date. "-1" opens FrmNewEmployee after a check of right A, and FillEmployee reloads the list
    ''' and selects the returned ID.
    ''' </summary>
    Private Sub cboEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboEmployee, "dt_Holidays is null")

        If (cboEmployee.Value Is Nothing) Then Return
        If (cboEmployee.Value = "") Then Return
        If (cboEmployee.Value = "-1") Then
            Dim objPermit As MFuncRight = getPermitFunc(m_UIDLogin, 27)
            If objPermit.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            Else
                Dim frm As New FrmNewEmployee
                Dim str As String = frm.ShowDialog(True)
                If Not str = "" Then
                    FillEmployee(cboEmployee, str)
                Else
                    cboEmployee.Value = Nothing
                End If
            End If
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Hides every column except the name and code columns, gives those two captions, tints the
    ''' first row light cyan and auto-sizes both visible columns.
    ''' </summary>
    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout

        Dim enumerator As ColumnEnumerator = cboEmployee.DisplayLayout.Bands(0).Columns.GetEnumerator
        Dim col As UltraGridColumn
        While enumerator.MoveNext
            col = enumerator.Current
            col.Hidden = True
        End While
        Dim band As UltraGridBand = cboEmployee.DisplayLayout.Bands(0)
        band.Columns("s_Name").Hidden = False
        band.Columns("s_Name").Header.Caption = "Nhân viên"
        band.Columns("s_Employee_ID").Hidden = False
        band.Columns("s_Employee_ID").Header.Caption = "Mã"

        If cboEmployee.Rows.Count > 0 Then
            cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)

    End Sub

    Private Sub cboUnitPrice_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        If cboPrice.DataSource Is Nothing Then Return


    End Sub
End Class
