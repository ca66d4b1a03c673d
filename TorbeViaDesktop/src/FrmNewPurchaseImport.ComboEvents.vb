' Handles the lookup combos and the product grid on the purchase-import form, keeping the header
' fields in step with what the user picks. Choosing a supplier in cboObject drives most of the
' rest: it fills address and phone, picks a default employee and payment term, rebinds the contact
' list and then calls GetDebt. Picking the "-1" row in cboObject or cboPaymentTerm opens a
' creation dialog after a permission check, then rebinds the combo so the new record can be
' selected. The Validated handlers share one rule: typed text that matches no row is rejected and
' focus is sent back. The grid handlers show stock, barcode and price for the active product and
' lay out the grid once, guarded by fGridProduct.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Math
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Desktop.ModMain
Imports Infragistics.Win.UltraWinToolbars
Imports System.Linq

Partial Public Class FrmNewPurchaseImport
    Inherits System.Windows.Forms.Form


#Region "Combo"
    ''' <summary>
    ''' Hides every column first and then re-shows only name and employee code, so any other column
    ''' in the data source stays hidden; the first row is tinted LightCyan.
    ''' </summary>
    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        For Each column As UltraGridColumn In _
           Me.cboEmployee.DisplayLayout.Bands(0).Columns
            column.Hidden = True
        Next

        Dim band As UltraGridBand = cboEmployee.DisplayLayout.Bands(0)

        band.Columns("s_Name").Hidden = False
        band.Columns("s_Employee_ID").Hidden = False

        ' The row count is checked because Rows(0) would throw on an empty list.
        If cboEmployee.Rows.Count > 0 Then
            cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        End If

        With e.Layout.Bands(0)
            .Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
            .Columns("s_Employee_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        End With
    End Sub
    ''' <summary>
    ''' The filter is passed "b_valid='true'" on every close-up, before any value check, so it is
    ''' applied even when nothing was picked; only the "-1" row leads to further work here.
    ''' </summary>
    Private Sub cboObject_AfterCloseUp(sender As Object, e As EventArgs) Handles cboObject.AfterCloseUp
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        Call FilterOwnerCombo_CloseUp(cbo, "b_valid='true'")
        If cbo.Value Is Nothing Then Exit Sub
        If cbo.Value = "" Then Exit Sub
        If cbo.Value = "-1" Then
            ' The right with code 11 must grant A; without it a message is shown and the handler
            ' stops, leaving the "-1" value in the combo.
            Dim mFunc As MFuncRight = getPermitFunc(m_UIDLogin, 11)
            If mFunc.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim msg As String
            Dim o As New FrmNewObject
            ' The dialog is prepared and then set to supplier only; the current group is passed on
            ' unless it is empty or "-1".
            o.PageLoad()
            o.chCustomer.Checked = False
            o.chSupplier.Checked = True
            If CboObjectGroup.Value IsNot Nothing AndAlso CboObjectGroup.Value <> "-1" AndAlso CboObjectGroup.Value <> "" Then
                o.cboGroup.Value = CboObjectGroup.Value
            End If
            ' The returned string is used as the new record's s_ID, and an empty string is treated
            ' as no record, which clears the combo.
            msg = o.ShowDialog(True)
            If msg <> "" Then
                Dim dt As DataTable = LoadObject()
                cbo.DataSource = dt
                ' Apostrophes are doubled so the ID cannot break the Select filter, e.g. O'K
                ' becomes s_ID='O''K'; when the reloaded table has no such row, SelectObject is
                ' called with the ID instead of setting Value.
                Dim dr() As DataRow = dt.Select("s_ID='" & msg.Trim.Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    cbo.Value = msg
                Else
                    SelectObject(msg)
                End If
            Else
                cbo.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same layout pattern as the employee combo: all columns hidden, then name and object code
    ''' shown and auto-sized, first row tinted.
    ''' </summary>
    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        For Each column As UltraGridColumn In _
           Me.cboObject.DisplayLayout.Bands(0).Columns
            column.Hidden = True
        Next

        Dim band As UltraGridBand = Me.cboObject.DisplayLayout.Bands(0)

        band.Columns("s_Name").Hidden = False
        band.Columns("s_Object_ID").Hidden = False

        If cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Appearance.BackColor = Color.LightCyan
        End If

        With e.Layout.Bands(0)
            .Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
            .Columns("s_Object_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        End With

    End Sub

    ''' <summary>
    ''' Same create-on-"-1" flow as the supplier combo, checked against right code 24; on denial the
    ''' value is cleared so the "-1" row does not stay selected.
    ''' </summary>
    Private Sub cboPaymentTerm_AfterCloseUp(sender As Object, e As EventArgs) Handles cboPaymentTerm.AfterCloseUp
        If cboPaymentTerm.Value Is Nothing Then Exit Sub
        If cboPaymentTerm.Value = "-1" Then
            Dim mFunc As MFuncRight = getPermitFunc(m_UIDLogin, 24)
            If mFunc.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                cboPaymentTerm.Value = Nothing
                Exit Sub
            End If
            Dim msg As String
            Dim o As New FrmNewPaymentTerm
            msg = o.ShowDialog(True)
            If msg <> "" Then
                Dim dt As DataTable = b.getListPaymentTerm()
                cboPaymentTerm.DataSource = dt
                ' The dialog's return is matched against IDKH_s, but the combo value is set from
                ' that row's s_ID, so the two columns differ; if no row matches, the value is left
                ' as it was.
                Dim dr() As DataRow = dt.Select("IDKH_s='" & msg.Trim.Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    cboPaymentTerm.Value = dr(0)("s_ID")
                End If
            Else
                cboPaymentTerm.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns when unbound, since the named columns would not exist yet.
    ''' </summary>
    Private Sub cboPaymentTerm_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPaymentTerm.InitializeLayout
        If DirectCast(cboPaymentTerm.DataSource, Object) Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next


        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboPaymentTerm.Rows.Count > 0 Then cboPaymentTerm.Rows(0).Appearance.BackColor = Color.LightCyan
        cboPaymentTerm.DisplayLayout.Bands(0).Columns("IDKH_s").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        cboPaymentTerm.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    ''' <summary>
    ''' Address and phone are cleared when the combo is unbound or empty; the "-1" row also resets
    ''' the two-line debt label to zero in the system currency.
    ''' </summary>
    Private Sub cboObject_ValueChanged(sender As Object, e As EventArgs) Handles cboObject.ValueChanged
        If DirectCast(cboObject.DataSource, Object) Is Nothing Then
            txtAddress.Text = ""
            txtPhone.Text = ""
        Else
            If cboObject.Value Is Nothing Then
                txtAddress.Text = ""
                txtPhone.Text = ""

            ElseIf cboObject.Value = "-1" Then
                txtAddress.Text = ""
                txtPhone.Text = ""

                UltraLabel2.Text = TextMultiLang(m_Lang, "Phải thu", 349) & ": 0" & m_SysCur
                UltraLabel2.Text &= vbCrLf & TextMultiLang(m_Lang, "Phải trả", 350) & ": 0" & m_SysCur
            Else
                ' ActiveRow is read because the handler needs several cells of the chosen
                ' supplier, not only its value.
                Dim dataActiveRow As UltraGridRow = cboObject.ActiveRow
                If dataActiveRow Is Nothing Then Exit Sub
                Dim dt As DataTable = DirectCast(cboEmployee.DataSource, DataTable)
                If dt IsNot Nothing Then
                    ' Two lookups in the employee table, each limited to rows with dt_Holidays
                    ' NULL: the logged-in employee and the supplier's assigned employee.
                    ' mbc.b_EmployLogin decides which wins. Example: flag True, the login employee
                    ' has a holiday date and the supplier's employee has none, so the supplier's
                    ' employee is chosen; if neither matches, row 1 is activated when at least two
                    ' rows exist.
                    Dim drReturn() As DataRow = dt.Select("s_ID='" & IsNull(m_EmpLogin, "").ToString.Replace("'", "''") & "' and dt_Holidays is NULL")
                    Dim drReturn2() As DataRow = dt.Select("s_ID='" & IsNull(dataActiveRow.Cells("s_Employee_ID").Value, "").ToString.Replace("'", "''") & "' and dt_Holidays is NULL")
                    If mbc.b_EmployLogin Then
                        If drReturn.Length > 0 Then
                            cboEmployee.Value = m_EmpLogin
                        Else
                            If drReturn2.Length > 0 Then
                                cboEmployee.Value = IsNull(dataActiveRow.Cells("s_Employee_ID").Value, "")
                            Else
                                If cboEmployee.Rows.Count > 1 Then cboEmployee.Rows(1).Activated = True
                            End If
                        End If
                    Else
                        If drReturn2.Length > 0 Then
                            cboEmployee.Value = IsNull(dataActiveRow.Cells("s_Employee_ID").Value, "")
                        Else
                            If drReturn.Length > 0 Then
                                cboEmployee.Value = m_EmpLogin
                            Else
                                If cboEmployee.Rows.Count > 1 Then cboEmployee.Rows(1).Activated = True
                            End If
                        End If
                    End If
                End If

                ' An empty or "-1" stored term falls back to selecting row 1, only when the combo
                ' is bound and has two or more rows; otherwise the supplier's own term is set.
                If IsNull(dataActiveRow.Cells("s_PaymentTerm").Value, "") = "" OrElse IsNull(dataActiveRow.Cells("s_PaymentTerm").Value, "") = "-1" Then
                    If cboPaymentTerm.DataSource IsNot Nothing Then
                        If cboPaymentTerm.Rows.Count > 1 Then cboPaymentTerm.Rows(1).Selected = True
                    End If
                Else
                    cboPaymentTerm.Value = IsNull(dataActiveRow.Cells("s_PaymentTerm").Value, "")
                End If

                ' Display and value members are set before DataSource, so the new binding uses
                ' s_Name and s_ID; the list depends on the supplier's s_ID and its first contact
                ' is selected.
                cboContact.DisplayMember = "s_Name"
                cboContact.ValueMember = "s_ID"
                cboContact.DataSource = bObject.getListContact_Custom(dataActiveRow.Cells("s_ID").Value)
                If cboContact.Rows.Count > 0 Then cboContact.Rows(0).Selected = True

                txtAddress.Text = IsNull(dataActiveRow.Cells("s_Address").Value, "")
                txtPhone.Text = IsNull(dataActiveRow.Cells("s_Phone1").Value, "")

                ' GetDebt runs last, after employee, term, contact and address have been set.
                GetDebt()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns when unbound; only the contact name column is left visible.
    ''' </summary>
    Private Sub cboContact_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboContact.InitializeLayout
        If DirectCast(cboContact.DataSource, Object) Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next


        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    ''' <summary>
    ''' Enter is turned into Tab so focus moves on to the next control.
    ''' </summary>
    Private Sub cboContact_KeyDown(sender As Object, e As KeyEventArgs) Handles cboContact.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send(vbTab.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Empty text is allowed; text with no selected row shows a message and takes focus back, which
    ''' keeps the user on the field until it is fixed or cleared.
    ''' </summary>
    Private Sub cboContact_Validated(ByVal sender As Object, e As System.EventArgs) Handles cboContact.Validated
        If Not cboContact.SelectedRow Is Nothing OrElse cboContact.Text.Trim = "" Then Exit Sub
        ShowMsgMultiLang("Nguời liên hệ không hợp lệ!", 1468)
        cboContact.Focus()
    End Sub
    ''' <summary>
    ''' Enter jumps to the payment term. Other keys open the dropdown and refilter with "dt_Holidays
    ''' is null"; arrow keys only move within the list, and Escape clears the text before
    ''' refiltering.
    ''' </summary>
    Private Sub cboEmployee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployee.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboPaymentTerm.Focus()
        Else
            If cboEmployee.IsDroppedDown = False Then
                cboEmployee.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                Case Keys.Escape
                    cboEmployee.Text = ""
                    FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                Case Else
                    FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
            End Select
        End If
    End Sub

    Private Sub cboEmployee_Validated(ByVal sender As Object, e As System.EventArgs) Handles cboEmployee.Validated
        If Not cboEmployee.SelectedRow Is Nothing OrElse cboEmployee.Text.Trim = "" Then Exit Sub
        ShowMsgMultiLang("Nhân viên không tồn tại.", 463)
        cboEmployee.Focus()
    End Sub

    Private Sub cboObject_Validated(ByVal sender As Object, e As System.EventArgs) Handles cboObject.Validated
        If Not cboObject.SelectedRow Is Nothing OrElse cboObject.Text.Trim = "" Then Exit Sub
        ShowMsgMultiLang("Đối tượng không hợp lệ!", 1469)
        cboObject.Focus()

    End Sub

    Private Sub cboPaymentTerm_Validated(ByVal sender As Object, e As EventArgs) Handles cboPaymentTerm.Validated
        If Not cboPaymentTerm.SelectedRow Is Nothing OrElse cboPaymentTerm.Text.Trim = "" Then Exit Sub
        ShowMsgMultiLang("Kỳ hạn thanh toán không hợp lệ!", 582)
        cboPaymentTerm.Focus()
    End Sub
    ''' <summary>
    ''' cbo VAT change
    ''' </summary>
    Private Sub cboTax_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTax.KeyDown
        ' Any key sets iKeyTax to 1, so the next ValueChanged runs SubTotalVAT_Dis; a value change
        ' without a key press skips the recalculation unless the text is not numeric.
        iKeyTax = 1
        If e.KeyCode = Keys.Enter Then
            txtTotalTax.Focus()
        End If

    End Sub
    Private Sub cboTax_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cboTax.KeyPress
        ' Enter (13) is not passed on; other characters go to UltraCombo_KeyPress, and when iAsc
        ' comes back as 0 the key is swallowed.
        Dim iAsc As Int16 = Asc(e.KeyChar)
        If iAsc <> 13 Then
            UltraCombo_KeyPress(iAsc, cboTax)
            If iAsc = 0 Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Non-numeric text is reset to the first item on leave; empty text is kept as it is.
    ''' </summary>
    Private Sub cboTax_Leave(sender As Object, e As EventArgs) Handles cboTax.Leave
        If cboTax.Text <> "" Then
            If Not IsNumeric(cboTax.Text) Then
                cboTax.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Non-numeric text zeroes the tax total and forces the recalculation whatever key state came
    ''' before.
    ''' </summary>
    Private Sub cboTax_ValueChanged(sender As Object, e As EventArgs) Handles cboTax.ValueChanged
        If Not IsNumeric(cboTax.Text) Then
            iKeyTax = 1
            txtTotalTax.Text = 0
        End If
        If iKeyTax = 1 Then
            SubTotalVAT_Dis()
        End If
    End Sub
    ''' <summary>
    ''' Returns when unbound; the group code width is set to 60 and then auto-sized, so the
    ''' auto-size decides the final width.
    ''' </summary>
    Private Sub CboObjectGroup_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles CboObjectGroup.InitializeLayout
        If DirectCast(CboObjectGroup.DataSource, Object) Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next


        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Width = 60
        If CboObjectGroup.Rows.Count > 0 Then CboObjectGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    Private Sub CboObjectGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles CboObjectGroup.KeyDown
        If e.KeyCode = Keys.Enter Then cboObject.Focus()
    End Sub

    ''' <summary>
    ''' Passes an empty condition, so close-up applies no extra filter here.
    ''' </summary>
    Private Sub CboObjectGroup_AfterCloseUp(sender As Object, e As EventArgs) Handles CboObjectGroup.AfterCloseUp
        Dim cboCombo As UltraCombo = CType(sender, UltraCombo)
        Call FilterOwnerCombo_CloseUp(cboCombo, "")
    End Sub

    ''' <summary>
    ''' Escape closes the dropdown, clears the text and refilters; Tab is ignored; Enter closes the
    ''' dropdown and sends Tab. Other keys open the dropdown and refilter, and when the group then
    ''' has no value the supplier is cleared as well.
    ''' </summary>
    Private Sub CboObjectGroup_KeyUp(sender As Object, e As KeyEventArgs) Handles CboObjectGroup.KeyUp
        Dim cboCombo As UltraCombo = CType(sender, UltraCombo)
        If e.KeyCode = Keys.Escape Then
            If CboObjectGroup.IsDroppedDown = True Then
                CboObjectGroup.ToggleDropdown()
            End If
            CboObjectGroup.Text = ""
            Call FilterOwnerCombo(cboCombo, "")
        ElseIf e.KeyCode = Keys.Tab Then
            Exit Sub
        ElseIf e.KeyCode = Keys.Enter Then
            If CboObjectGroup.IsDroppedDown = True Then
                CboObjectGroup.ToggleDropdown()
            End If
            SendKeys.Send(vbTab)
        Else
            If CboObjectGroup.IsDroppedDown = False Then
                CboObjectGroup.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    Call FilterOwnerCombo(cboCombo, "")
                Case Keys.Escape
                    CboObjectGroup.Text = ""
                    Call FilterOwnerCombo(cboCombo, "")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    Call FilterOwnerCombo(cboCombo, "")
                    If CboObjectGroup.Value Is Nothing Then
                        cboObject.Value = Nothing
                    End If
            End Select
        End If
    End Sub

    Private Sub CboObjectGroup_Validated(sender As Object, e As EventArgs) Handles CboObjectGroup.Validated
        Dim cboCombo As UltraCombo = CType(sender, UltraCombo)
        If Not cboCombo.SelectedRow Is Nothing OrElse cboCombo.Text.Trim = "" Then Exit Sub
        ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
        cboCombo.Focus()
    End Sub

    ''' <summary>
    ''' A new group reloads the supplier list through LoadObject.
    ''' </summary>
    Private Sub CboObjectGroup_ValueChanged(sender As Object, e As EventArgs) Handles CboObjectGroup.ValueChanged
        LoadObject()
    End Sub
#End Region

#Region "Grid"
    ''' <summary>
    ''' Returns when no row is active or the active row has index -1.
    ''' </summary>
    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate
        Dim iRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If iRow Is Nothing OrElse iRow.Index = -1 Then Exit Sub

        Dim msgStore As String = ""
        ' Stock is shown only when m_b_ShowInstock is set; CheckStore returns the label text and
        ' fills msgStore for the tooltip.
        If m_b_ShowInstock = True Then
            lblton.Text = CheckStore("", iRow.Cells("s_ID").Value, txtSID.Text, iRow.Cells("s_Unit").Value, msgStore)
            ToolTip1.SetToolTip(lblton, msgStore)
        Else
            lblton.Text = ""
        End If

        txtBarcode.Text = IsNull(iRow.Cells("s_Product_ID").Value, "")

        ' A null purchase price shows as 0 in the FormatTotal format.
        txtPrice.Text = Format(IsNull(iRow.Cells("m_UnitPurchase").Value, 0), FormatTotal)
    End Sub
    Private Sub GridProduct_DoubleClick(sender As Object, e As EventArgs) Handles GridProduct.DoubleClick
        ' When m_isSendHQ is set and txtSIDFromHQ is filled, products cannot be added, so a
        ' message is shown instead of AddMultiProduct.
        If m_isSendHQ And txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Phiếu đặt hàng nhập được download từ HQ về, không được thay đổi thông tin hàng hóa", 1312)
            Exit Sub
        End If
        Call AddMultiProduct(False)
    End Sub
    Private Sub GridProduct_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        ' fGridProduct lets the layout run once; it is set before formatting, so any later
        ' InitializeLayout returns at once and keeps the first layout.
        If fGridProduct Then Exit Sub
        fGridProduct = True
        e.Layout.Bands(0).Columns.Item("IsSelect").Hidden = True
        e.Layout.Bands(0).Columns.Item("FullNameEn").Hidden = True
        e.Layout.Bands(0).Columns.Item("FullName").Hidden = True
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)

        ' f_ShowIDPro2 is set only when itemCode is still visible after FormatGridFromDB, and it
        ' is never reset here.
        If Not e.Layout.Bands(0).Columns.Item("itemCode").Hidden Then f_ShowIDPro2 = True
    End Sub
#End Region

End Class
