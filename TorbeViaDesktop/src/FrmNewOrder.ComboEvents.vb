' Handles the order form's combo boxes for customer, employee, store, product group, price level,
' payment term and tax. Choosing a customer in cboObject, or its twin cboObjectID, runs
' ObjectChange, which fills the header fields from the chosen row and reprices grid lines through
' ChangeObject, ChangeDiscountProduct and SubTotal. While the dropdown is still open that
' repricing is put off by setting fChangeObject, and cboObject_Leave finishes it when focus moves
' on. Typed text filters a combo only after cboControl_KeyDown has set the combo's Tag to Nothing.
' A value of "-1" in the customer or payment-term combo opens a dialog to create a new entry,
' after a permission check.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Excel = Microsoft.Office.Interop.Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports TorbeVia.Barcode
Imports System.Windows.Forms.ToolStripItem
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form
        ''' <summary>
        ''' Copies cboObject's value into cboObjectID first so both combos agree before any lookup.
        ''' It is reached from cboObject_ValueChanged and from typing in cboObject via
        ''' cbo_TextChanged.
        ''' </summary>
        Private Sub ObjectChange()
            cboObjectID.Value = cboObject.Value
            Thutra()

            Call ShowPriceLevel("")
            ' No list, no value, blank text or the "-1" entry all count as no customer. The
            ' address is cleared only when f_keytxtAddress is False, so an address typed by hand
            ' survives a customer change.
            If cboObject.DataSource Is Nothing OrElse cboObject.Value Is Nothing OrElse cboObject.Text = "" OrElse cboObject.Value = "-1" Then
                If Not f_keytxtAddress Then
                    txtAddress.Text = ""
                End If
                txtPhone.Text = ""
                txtCardNo.Text = ""
            Else
                Dim row As UltraGridRow = cboObject.ActiveRow
                ' With no active row the method stops here, so sObjectID, the card and the other
                ' fields keep their previous values.
                If row Is Nothing Then Exit Sub
                sObjectID = CStr(cboObject.Value)

                txtCardNo.Text = row.Cells("Mathe").Value.ToString
                If Not txtCardNo.Text = "" Then LoadInfoCard(txtCardNo.Text)
                ' A null discount becomes 0, and ChangeDiscountProduct does nothing while
                ' f_DiscountProduct is 0.
                f_DiscountProduct = CDbl(IsNull(row.Cells("f_DiscountProduct").Value, 0))

                Dim dt As DataTable = cboEmployee.DataSource
                If Not dt Is Nothing Then
                    ' When mbc.b_EmployLogin is set, the logged-in employee is chosen if listed.
                    ' Otherwise the customer's own s_Employee_ID is chosen, but only if that row's
                    ' dt_Holidays is NULL. Single quotes are doubled for the DataTable.Select
                    ' literal, so ab'c becomes ab''c.
                    If mbc.b_EmployLogin Then
                        Dim rowArray() As DataRow = dt.Select("s_ID='" & m_EmpLogin.ToString.Replace("'", "''") & "'")
                        If rowArray.Length > 0 Then
                            cboEmployee.Value = m_EmpLogin
                        Else
                            cboEmployee.Value = Nothing
                        End If
                    Else
                        Dim rowArray() As DataRow = dt.Select("s_ID='" & IsNull(row.Cells("s_Employee_ID").Value, "").ToString.Replace("'", "''") & "' and dt_Holidays is NULL")
                        If rowArray.Length > 0 Then
                            cboEmployee.Value = IsNull(row.Cells("s_Employee_ID").Value, "")
                        Else
                            cboEmployee.Value = Nothing
                        End If
                    End If
                End If

                ' A missing or "-1" payment term selects the row at index 1 when there are at
                ' least two rows. Otherwise the customer's stored term is set directly.
                If IsNull(row.Cells("s_PaymentTerm").Value, "-1") = "-1" Or IsNull(row.Cells("s_PaymentTerm").Value, "") = "" Then
                    If Not cboPaymentTerm.DataSource Is Nothing Then
                        If cboPaymentTerm.Rows.Count > 1 Then
                            cboPaymentTerm.Rows(1).Selected = True
                        End If
                    End If
                Else
                    cboPaymentTerm.Value = IsNull(row.Cells("s_PaymentTerm").Value, "")

                End If

                ' The contact list is reloaded for the new customer and its first contact is
                ' preselected.
                cboContact.DataSource = clsOb.getListContact_Custom(sObjectID)
                If cboContact.Rows.Count > 0 Then cboContact.Rows(0).Selected = True


                ' An open dropdown means the user may still be moving through rows, so repricing
                ' waits for cboObject_Leave.
                If Not cboObject.IsDroppedDown Then
                    Call ChangeObject()
                    Call ChangeDiscountProduct()
                    Call SubTotal(True)

                    fChangeObject = False
                Else
                    fChangeObject = True
                End If

                If Not f_keytxtAddress Then
                    txtAddress.Text = IsNull(row.Cells("s_Address").Value, "")
                End If
                txtPhone.Text = IsNull(row.Cells("s_Phone1").Value, "")
                txtCommission.Text = IsNull(row.Cells("f_Discount").Value, 0)
                Call GiaGanNhat("", True)
            End If
        End Sub
        Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
            Call ObjectChange()

        End Sub
        ''' <summary>
        ''' Shared by both customer combos, so cbo is whichever one closed. The filter is reset
        ''' before the value checks.
        ''' </summary>
        Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As EventArgs) Handles cboObject.AfterCloseUp, cboObjectID.AfterCloseUp
            Dim cbo As UltraCombo = CType(sender, UltraCombo)
            FilterOwnerCombo_CloseUp(cbo, "")
            If cbo.Value Is Nothing Then Exit Sub
            If cbo.Value = "" Then Exit Sub
            If cbo.Value = "-1" Then
                ' Function 11 must grant the A right before the new-customer dialog opens.
                Dim m As MFuncRight = getPermitFunc(m_UIDLogin, 11)
                If Not m.A Then
                    Call ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmNewObject
                ' The dialog is preset with a group only when CboObjectGroup holds a real group,
                ' not blank, "-1" or "0".
                If Not CboObjectGroup.Value Is Nothing AndAlso CboObjectGroup.Value <> "" AndAlso CboObjectGroup.Value <> "-1" AndAlso CboObjectGroup.Value <> "0" Then frm.m_ObjectGroupID = CStr(CboObjectGroup.Value)
                ' An empty result means the dialog was cancelled. Otherwise the customer list is
                ' reloaded into one DataTable shared by both combos. The new ID is set on the
                ' combo that closed when it is found in that table, and passed to SelectObject
                ' when it is not.
                Dim sValue As String = frm.ShowDialog(False)
                If Not sValue = "" Then
                    Dim dstmp As DataTable = LoadObject("")
                    cboObject.DataSource = dstmp
                    cboObjectID.DataSource = dstmp

                    Dim rowArray() As DataRow = dstmp.Select("s_ID='" & sValue.Trim.Replace("'", "''") & "'")
                    If rowArray.Length > 0 Then
                        cbo.Value = sValue
                    Else
                        Call SelectObject(sValue)
                    End If
                Else
                    ' Cancelling clears both combos so the "-1" entry does not stay selected.
                    cboObjectID.Value = Nothing
                    cboObject.Value = Nothing
                End If
            End If
        End Sub
        ''' <summary>
        ''' fcboObjet makes this layout run only once, since it is reset here. After that only phone
        ''' (70 wide) and name are shown.
        ''' </summary>
        Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
            If Not fcboObjet Then Exit Sub
            fcboObjet = False
            For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            e.Layout.Bands(0).Columns("s_Phone1").Hidden = False
            e.Layout.Bands(0).Columns("s_Phone1").Width = 70
            e.Layout.Bands(0).Columns("s_Name").Hidden = False
            e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        End Sub
        ''' <summary>
        ''' Finishes the repricing that ObjectChange put off. Here ShowPriceLevel runs after
        ''' ChangeObject, while ObjectChange calls it before.
        ''' </summary>
        Private Sub cboObject_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cboObject.Leave, cboObjectID.Leave
            If fChangeObject Then
                fChangeObject = False
                Call ChangeObject()
                Call ShowPriceLevel("")
                Call ChangeDiscountProduct()
                Call SubTotal(True)
            End If
        End Sub

        ''' <summary>
        ''' Filters only when the combo has focus and Tag is Nothing, which cboControl_KeyDown sets
        ''' for ordinary typing keys. Arrow, Enter, Tab and paging keys therefore do not refilter.
        ''' Any exception is caught and ignored.
        ''' </summary>
        Private Sub cbo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboObject.TextChanged, cboNVGiao.TextChanged, cboEmployee.TextChanged, CboObjectGroup.TextChanged, cboGroup.TextChanged, cboObjectID.TextChanged
            Try
                Dim cbo As UltraCombo = CType(sender, UltraCombo)
                If Not (cbo.Focused AndAlso cbo.Tag Is Nothing) Then Exit Sub
                Dim dt As DataTable = cbo.DataSource
                If dt Is Nothing Then Exit Sub
                If Not cbo.IsDroppedDown Then cbo.ToggleDropdown()
                FilterOwnerCombo(cbo, "")
                ' The two customer combos keep each other's value in step. Only the cboObject
                ' branch calls ObjectChange itself, while the cboObjectID branch depends on
                ' setting cboObject.Value.
                If cbo.Name = "cboObjectID" Then
                    If Not cbo.ActiveRow Is Nothing Then
                        cbo.Value = (cbo.ActiveRow.Cells(cbo.ValueMember).Value).ToString
                        cboObject.Value = cbo.Value
                    Else
                        cboObject.Value = Nothing
                    End If
                ElseIf cbo.Name = "cboObject" Then
                    If Not cbo.ActiveRow Is Nothing Then
                        cbo.Value = (cbo.ActiveRow.Cells(cbo.ValueMember).Value).ToString
                        cboObjectID.Value = cbo.Value
                        Call ObjectChange()
                    Else
                        cboObjectID.Value = Nothing
                    End If
                End If
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' Tag acts as a flag for cbo_TextChanged: "1" after navigation keys and Nothing after any
        ''' other key.
        ''' </summary>
        Private Sub cboControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboObjectGroup.KeyDown, cboGroup.KeyDown, cboObject.KeyDown, cboObjectID.KeyDown, cboEmployee.KeyDown, cboNVGiao.KeyDown
            Dim cbo As UltraCombo = CType(sender, UltraCombo)
            Select Case e.KeyCode
                Case Keys.Down, Keys.Up
                    If Not cbo.IsDroppedDown Then cbo.ToggleDropdown()
                    cbo.Tag = "1"
                ' Enter closes the dropdown and swallows the key. It warns when the list has no
                ' rows, and otherwise moves focus along the chain group, customer, employee,
                ' delivery combo (cboNVGiao), barcode. From cboGroup it goes to txtFind1.
                Case Keys.Enter
                    cbo.Tag = "1"
                    e.SuppressKeyPress = True
                    If cbo.IsDroppedDown Then cbo.ToggleDropdown()
                    If cbo.Rows.Count = 0 Then
                        Call ShowMsg("Chưa chọn nội dung", "Thông báo")
                        Exit Sub
                    End If
                    Select Case cbo.Name
                        Case "CboObjectGroup"
                            cboObject.Focus()
                        Case "cboObject", "cboObjectID"
                            cboEmployee.Focus()
                        Case "cboEmployee"
                            cboNVGiao.Focus()
                        Case "cboNVGiao"
                            txtBarcode.Focus()
                        Case "cboGroup"
                            txtFind1.Focus()
                    End Select
                Case Keys.Tab, Keys.PageUp, Keys.PageDown, Keys.Left, Keys.Right
                    cbo.Tag = "1"
                Case Else
                    cbo.Tag = Nothing
            End Select
        End Sub
        ''' <summary>
        ''' Reprices every order line for the current customer and group. A row index of -1 is
        ''' ignored, leaving both keys blank.
        ''' </summary>
        Private Sub ChangeObject()
            Dim objectGroupID As String = ""
            Dim ObjectID As String = ""
            Dim TinhtrangXe As String = ""

            Dim rowObject As UltraGridRow = cboObject.ActiveRow
            If Not rowObject Is Nothing AndAlso rowObject.Index <> -1 Then
                objectGroupID = IsNull(rowObject.Cells("s_ObjectGroup_ID").Value, "")
                ObjectID = rowObject.Cells("s_ID").Value
            End If

            Dim dt1 As IList(Of MPR_OrderDetail) = grid.DataSource
            If Not dt1 Is Nothing Then
                ' Used only when prices apply per customer (b_ApplyPrice) and not per price level
                ' (b_PriceLevel_Order). Only a unit price above 0 replaces a line's price. m_Price
                ' is m_OriPrice times f_Convert, so a unit price of 10000 with f_Convert 12 gives
                ' 120000.
                If mbc.b_ApplyPrice And Not mbc.b_PriceLevel_Order And grid.Rows.Count > 0 Then
                    For Each r As MPR_OrderDetail In dt1
                        Dim Price As MProduct = GetPriceLevel(r.s_Product_ID, "", objectGroupID, ObjectID)
                        Dim uPrice As Double = CDbl(Price.m_UnitPrice)
                        If uPrice > 0 Then
                            r.m_OriPrice = uPrice
                            r.m_Price = r.m_OriPrice * r.f_Convert
                            r.f_Discount = Price.f_Discount
                            r.f_Discount2 = Price.f_Discount2
                        End If
                    Next
                    grid.Rows.Refresh(RefreshRow.RefreshDisplay)
                    Call SubTotal(True)
                End If
                ' This pass runs after the price-level pass, so a positive _PriceNear overrides
                ' it. GiaGanNhat leaves its result in _PriceNear and _DisNear, which are read
                ' after each call.
                If ObjectID <> "" AndAlso mbc.PriceNear Then
                    For Each r As MPR_OrderDetail In dt1
                        GiaGanNhat(r.s_Product_ID, False)
                        If _PriceNear > 0 Then
                            r.m_Price = _PriceNear
                            r.f_Discount = _DisNear
                        End If
                    Next
                    Call SubTotal(True)
                End If
            End If
        End Sub
        ''' <summary>
        ''' Marks the active grid row as selected so it is included. Unlike ChangeObject, it works
        ''' on the selected rows through grid cells after a confirmation.
        ''' </summary>
        Private Sub RefreshPrice()
            Dim row As UltraGridRow = grid.ActiveRow
            If Not row Is Nothing AndAlso row.Index <> -1 Then row.Selected = True

            Dim objectGroupID, ObjectID, TinhtrangXe As String
            objectGroupID = ""
            ObjectID = ""
            TinhtrangXe = ""

            row = cboObject.ActiveRow
            If Not row Is Nothing AndAlso row.Index <> -1 Then
                objectGroupID = IsNull(row.Cells("s_ObjectGroup_ID").Value, "")
                ObjectID = row.Cells("s_ID").Value
            End If


            If grid.Selected.Rows.Count > 0 Then
                If ShowMsgYesNo("Bạn muốn cập nhật lại giá cho những dòng đang chọn?", "Thông báo") <> Windows.Forms.DialogResult.Yes Then Exit Sub

                ' f_CellUpdate is set to False before the cell writes below.
                f_CellUpdate = False
                Dim m As Infragistics.Win.UltraWinGrid.RowEnumerator = grid.Selected.Rows.GetEnumerator
                While (m.MoveNext)
                    row = m.Current
                    Dim Price As MProduct = GetPriceLevel(row.Cells("s_Product_ID").Value.ToString, "", objectGroupID, ObjectID)
                    Dim uPrice As Double = CDbl(Price.m_UnitPrice)
                    ' Any price other than -1, including 0, is written. The discounts are
                    ' overwritten even when the price is -1.
                    If uPrice <> -1 Then
                        row.Cells("m_OriPrice").Value = uPrice
                        row.Cells("m_Price").Value = row.Cells("m_OriPrice").Value * row.Cells("f_Convert").Value
                    End If
                    row.Cells("f_Discount").Value = Price.f_Discount
                    row.Cells("f_Discount2").Value = Price.f_Discount2
                End While
                grid.Rows.Refresh(RefreshRow.RefreshDisplay)
                Call SubTotal(True)
            End If
        End Sub
        ''' <summary>
        ''' Stops when the customer has no product discount, the grid is empty, or the answer is No.
        ''' It then sets every line's f_Discount to f_DiscountProduct, replacing any discount set
        ''' per line.
        ''' </summary>
        Private Sub ChangeDiscountProduct()
            If f_DiscountProduct = 0 Then Exit Sub
            If grid.DataSource Is Nothing OrElse grid.Rows.Count = 0 Then Exit Sub
            If ShowMsgMultiLangYesNo("Bạn có thay đổi chiết khấu hàng hóa của các mặt hàng đã chọn không ?", 1190) = Windows.Forms.DialogResult.No Then Exit Sub

            Dim dt1 As IList(Of MPR_OrderDetail) = grid.DataSource

            For Each r As MPR_OrderDetail In dt1
                r.f_Discount = f_DiscountProduct
            Next
            grid.Rows.Refresh(RefreshRow.RefreshDisplay)
        End Sub
        ''' <summary>
        ''' Both store combos show only s_Name, with no headers.
        ''' </summary>
        Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStore.InitializeLayout, cboStore1.InitializeLayout
            For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            e.Layout.Bands(0).HeaderVisible = False
            e.Layout.Bands(0).ColHeadersVisible = False
            e.Layout.Bands(0).Columns("s_Name").Hidden = False
        End Sub
        ''' <summary>
        ''' The two store combos mirror each other. chkNoFilterProduct decides which one reloads
        ''' products: cboStore when it is unchecked, cboStore1 when it is checked.
        ''' </summary>
        Private Sub cboStore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStore.ValueChanged, cboStore1.ValueChanged
            Dim cbo As UltraCombo = CType(sender, UltraCombo)
            Dim s_Group_Project As String = ""
            If cbo.Name = "cboStore" Then
                If Not chkNoFilterProduct.Checked Then LoadProduct()
                cboStore1.Value = cbo.Value
            Else
                cboStore.Value = cbo.Value
                If chkNoFilterProduct.Checked Then LoadProduct()
            End If
        End Sub
        Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
            For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            ' Row 0 is highlighted in LightCyan.
            If cboGroup.Rows.Count > 0 Then cboGroup.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan

            e.Layout.Bands(0).Columns("s_Name").Hidden = False
            e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
            e.Layout.Bands(0).Columns("s_ProductGroup_ID").Width = 80
        End Sub
        Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboGroup.ValueChanged
            Call LoadProduct()
        End Sub

        ''' <summary>
        ''' sLevelPriceSelect remembers the last level. The first choice, or choosing the same level
        ''' again, only records it. A real change reprices the grid through ChangePriceLevel with
        ''' the row's Level_ID, but only when b_ApplyPrice and b_PriceLevel_Order are both set, the
        ''' grid has rows, there are at least two levels, and no HanViet.txt file exists in the
        ''' working directory.
        ''' </summary>
        Private Sub cboPrice_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrice.ValueChanged
            If cboPrice.Value Is Nothing OrElse cboPrice.ActiveRow Is Nothing Then Exit Sub

            If cboPrice.Value.ToString = sLevelPriceSelect OrElse sLevelPriceSelect = "" Then
                sLevelPriceSelect = cboPrice.Value.ToString
            Else
                sLevelPriceSelect = cboPrice.Value.ToString
                If grid.Rows.Count = 0 Then Exit Sub
                If mbc.b_ApplyPrice And mbc.b_PriceLevel_Order And cboPrice.Rows.Count > 1 Then
                    Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = cboPrice.ActiveRow
                    Dim Level As String = CStr(row.Cells("Level_ID").Value)
                    If Not IO.File.Exists("HanViet.txt") Then Call ChangePriceLevel(Level)
                End If
            End If
        End Sub

        Private Sub cboPaymentTerm_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentTerm.AfterCloseUp
            If cboPaymentTerm.DataSource Is Nothing Then Exit Sub
            ' "-1" opens the new payment-term dialog, which requires the A right of function 11 in
            ' getPermitFunc... function 24.
            If cboPaymentTerm.Value = "-1" Then
                Dim m As MFuncRight = getPermitFunc(m_UIDLogin, 24)
                If Not m.A Then
                    Call ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmNewPaymentTerm
                Dim sValue As String = frm.ShowDialog(True)
                ' The dialog returns a code that is matched against IDKH_s, and the combo is then
                ' set to that row's s_ID. Cancelling clears the combo.
                If Not sValue = "" Then
                    Dim dstmp As DataTable = b.getListPaymentTerm
                    cboPaymentTerm.DataSource = dstmp

                    Dim rowArray() As DataRow = dstmp.Select("IDKH_s='" & sValue.Trim.Replace("'", "''") & "'")
                    If rowArray.Length > 0 Then
                        cboPaymentTerm.Value = rowArray(0).Item("s_ID")
                    End If
                Else
                    cboPaymentTerm.Value = Nothing
                End If
            End If
        End Sub

        Private Sub cboPaymentTerm_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPaymentTerm.InitializeLayout
            For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
            e.Layout.Bands(0).Columns("s_Name").Hidden = False

            ' Row 0 is highlighted in LightCyan, and both visible columns are auto-sized.
            If cboPaymentTerm.Rows.Count > 0 Then cboPaymentTerm.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan
            e.Layout.Bands(0).Columns("IDKH_s").PerformAutoResize(4)
            e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        End Sub

        Private Sub cboTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTax.KeyDown
            ' iKeyTax is set to 1 on any key in cboTax. Enter also moves focus to txtTotalTax.
            iKeyTax = 1
            If e.KeyCode = Keys.Enter Then txtTotalTax.Focus()
        End Sub

        Private Sub cboTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTax.KeyPress
            Dim iAsc As Short = Asc(e.KeyChar)
            ' Enter (13) is left to cboTax_KeyDown. Every other character is passed to
            ' UltraCombo_KeyPress, and the key is marked handled when iAsc is 0 after that call.
            If iAsc <> 13 Then
                Call UltraCombo_KeyPress(iAsc, cboTax)
                If iAsc = 0 Then e.Handled = True
            End If
        End Sub
    End Class
