' Handles the purchase order form's combo box events. The layout handlers hide every column and
' then show a few. A value of "-1" opens a creation dialog after a permission check, then rebinds
' and selects the new record. Choosing an object (cboObject) fills the address, phone, debt
' summary, employee, payment term and contacts, then reprices the grid lines. These handlers share
' form state: sObjectID, f_DiscountProduct, phaitra, phaithu, fChangeObject and sLevelPriceSelect.
' The grid recalculation runs only when the object dropdown is closed.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.TransHQ
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

#Region "Members"

#End Region

#Region "Method"

    ''' <summary>
    ''' A value of "-1" opens FrmNewPaymentTerm, gated by function right 24. If permission is denied
    ''' or the dialog returns an empty ID, the selection is cleared so the "-1" row does not stay
    ''' selected.
    ''' </summary>
    Private Sub cboPaymentTerm_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentTerm.AfterCloseUp
        If cboPaymentTerm.Value Is Nothing Then Exit Sub

        If cboPaymentTerm.Value = "-1" Then
            Dim funcR As MFuncRight = getPermitFunc(m_UIDLogin, 24)
            If Not funcR.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                cboPaymentTerm.Value = Nothing
                Exit Sub
            End If

            Dim fCustomer As New FrmNewPaymentTerm()
            Dim sID As String = fCustomer.ShowDialog(True)
            If sID <> "" Then
                ' The list is reloaded before Value is assigned, so the new ID is already one of
                ' the rows when it is selected.
                cboPaymentTerm.DataSource = b.getListPaymentTerm()
                cboPaymentTerm.Value = sID
            Else
                cboPaymentTerm.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every column is hidden first and then only IDKH_s and s_Name are shown, so columns added to
    ''' the data source stay hidden by default. Row 0 is tinted LightCyan.
    ''' </summary>
    Private Sub cboPaymentTerm_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPaymentTerm.InitializeLayout
        If cboPaymentTerm.DataSource Is Nothing Then Return

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        If cboPaymentTerm.Rows.Count > 0 Then
            cboPaymentTerm.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("IDKH_s").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' FilterOwnerCombo_CloseUp runs before the early exits, so the "dt_Holidays is null" filter is
    ''' applied on every close-up, even with an empty value.
    ''' </summary>
    Private Sub cboEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboEmployee, "dt_Holidays is null")
        If cboEmployee.Value Is Nothing Then Exit Sub
        If cboEmployee.Value = "" Then Exit Sub

        ' Unlike the payment term handler, a permission denial here leaves the value in place. A
        ' new employee ID is passed to FillEmployee rather than assigned directly.
        If cboEmployee.Value = "-1" Then
            Dim funcR As MFuncRight = getPermitFunc(m_UIDLogin, 27)
            If Not funcR.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            Dim fCustomer As New FrmNewEmployee()
            Dim sID As String = fCustomer.ShowDialog(True)
            If sID <> "" Then
                FillEmployee(cboEmployee, sID)
            Else
                cboEmployee.Value = Nothing
            End If
        End If
    End Sub
    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        If cboEmployee.DataSource Is Nothing Then Return

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Width = 50
        If cboEmployee.Rows.Count > 0 Then
            cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
    End Sub

    Private Sub cboContact_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboContact.InitializeLayout
        If cboContact.DataSource Is Nothing Then Return

        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Shared by cboObject and cboObjectID. The sender decides which combo is filtered to
    ''' "b_valid='true'" and which one receives the new ID.
    ''' </summary>
    Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp, cboObjectID.AfterCloseUp
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        FilterOwnerCombo_CloseUp(cbo, "b_valid='true'")
        If cbo.Value Is Nothing Then Exit Sub
        If cbo.Value = "" Then Exit Sub

        If cbo.Value = "-1" Then
            Dim funcR As MFuncRight = getPermitFunc(m_UIDLogin, 11)
            If Not funcR.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            Dim fCustomer As New FrmNewObject()
            ' The new object is pre-assigned a group only when a real group is chosen, that is,
            ' not Nothing, "", "-1" or "0".
            If CboObjectGroup.Value IsNot Nothing AndAlso CboObjectGroup.Value <> "" AndAlso CboObjectGroup.Value <> "-1" AndAlso CboObjectGroup.Value <> "0" Then fCustomer.m_ObjectGroupID = CboObjectGroup.Value
            Dim sID As String = fCustomer.ShowDialog(False)
            If sID <> "" Then
                ' One DataTable is bound to both combos so that the name and ID lists hold the
                ' same rows.
                Dim dtb As DataTable = LoadObject()
                cboObject.DataSource = dtb
                cboObjectID.DataSource = dtb

                ' Single quotes are doubled for the DataTable.Select expression, so O'Hara becomes
                ' s_ID='O''Hara'. If the reloaded table lacks the ID, SelectObject(sID) is used
                ' instead of setting Value.
                Dim dts() As DataRow = dtb.Select("s_ID='" & sID.Trim.Replace("'", "''") & "'")
                If dts.Length > 0 Then
                    cbo.Value = sID
                Else
                    SelectObject(sID)
                End If
            Else
                cboObjectID.Value = Nothing
                cboObject.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the balance label for the current object. The first column of GetDebt's row 0 goes to
    ''' phaitra and of row 1 to phaithu. When GetDebt returns nothing or no rows, both fields keep
    ''' the values from the previous call. The deposit from clsIncome.getTienGoiDau is appended only
    ''' when it is nonzero.
    ''' </summary>
    Private Sub Thutra()
        If cboObject.Value Is Nothing Then Exit Sub

        Dim tiendatcoc As Double = clsIncome.getTienGoiDau("", cboObject.Value)

        Dim dt As DataTable = GetDebt(cboObject.Value)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            phaitra = IsNull(dt.Rows(0)(0), 0)
            phaithu = IsNull(dt.Rows(1)(0), 0)
        End If
        UltraLabel2.Text = TextMultiLang(m_Lang, "Phải thu", 349) & ": " & Format(phaithu, m_strFormatCur) & m_SysCur
        UltraLabel2.Text &= vbCrLf & TextMultiLang(m_Lang, "Phải trả", 350) & ": " & Format(phaitra, m_strFormatCur) & m_SysCur

        If tiendatcoc <> 0 Then
            UltraLabel2.Text &= vbCrLf & TextMultiLang(m_Lang, "đặt cọc", 1492) & ": " & Format(tiendatcoc, m_strFormatCur) & " " & m_SysCur
        End If
    End Sub

    ''' <summary>
    ''' Copies the value to cboObjectID through sObjectID so both combos show the same object.
    ''' GiaGanNhat("") runs before any of the checks below.
    ''' </summary>
    Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        If cboObject.Value Is Nothing Then Exit Sub

        GiaGanNhat("")
        sObjectID = cboObject.Value
        cboObjectID.Value = sObjectID

        If cboObject.Value Is Nothing Then
            txtAddress.Text = ""
            txtPhone.Text = ""
        ElseIf cboObject.Value = "-1" Then
            txtAddress.Text = ""
            txtPhone.Text = ""
        Else
            If cboObject.DataSource Is Nothing Then
                txtAddress.Text = ""
                txtPhone.Text = ""
                Exit Sub
            End If

            Dim row As UltraGridRow = cboObject.ActiveRow
            ' Everything below reads the combo's ActiveRow. Without one, the address, phone and
            ' the other fields keep their previous values.
            If row Is Nothing Then Exit Sub

            Thutra()

            f_DiscountProduct = IsNull(row.Cells("f_DiscountProduct").Value, 0)

            txtAddress.Text = row.Cells("s_Address").Value.ToString
            txtPhone.Text = row.Cells("s_Phone1").Value.ToString

            ' mbc.b_EmployLogin sets the order of preference between the logged-in employee and
            ' the object's s_Employee_ID. Either one counts only if it exists in the employee
            ' table with a null dt_Holidays. For example, with the flag set, a logged-in employee
            ' who has dt_Holidays filled and an object employee who has it empty yields the
            ' object's employee. If neither qualifies, row 1 is activated when the list has more
            ' than one row.
            Dim dt As DataTable = cboEmployee.DataSource
            If dt IsNot Nothing Then
                Dim row1() As DataRow = dt.Select("s_ID='" & IsNull(m_EmpLogin, "").ToString.Replace("'", "''") & "' and dt_Holidays is NULL")
                Dim row2() As DataRow = dt.Select("s_ID='" & IsNull(row.Cells("s_Employee_ID").Value, "").ToString.Replace("'", "''") & "' and dt_Holidays is NULL")
                If mbc.b_EmployLogin Then
                    If row1.Length > 0 Then
                        cboEmployee.Value = m_EmpLogin
                    ElseIf row2.Length > 0 Then
                        cboEmployee.Value = IsNull(row.Cells("s_Employee_ID").Value, "")
                    Else
                        If cboEmployee.Rows.Count > 1 Then
                            cboEmployee.Rows(1).Activated = True
                        End If
                    End If
                Else
                    If row2.Length > 0 Then
                        cboEmployee.Value = IsNull(row.Cells("s_Employee_ID").Value, "")
                    ElseIf row1.Length > 0 Then
                        cboEmployee.Value = m_EmpLogin
                    Else
                        If cboEmployee.Rows.Count > 1 Then
                            cboEmployee.Rows(1).Activated = True
                        End If
                    End If
                End If
            End If

            ' A blank or "-1" payment term on the object selects row 1 of cboPaymentTerm when
            ' there is more than one row. Otherwise the object's term is assigned.
            If IsNull(row.Cells("s_PaymentTerm").Value, "") = "" OrElse IsNull(row.Cells("s_PaymentTerm").Value, "") = "-1" Then
                If cboPaymentTerm.DataSource IsNot Nothing Then
                    If cboPaymentTerm.Rows.Count > 1 Then
                        cboPaymentTerm.Rows(1).Selected = True
                    End If
                End If
            Else
                cboPaymentTerm.Value = IsNull(row.Cells("s_PaymentTerm").Value, "")
            End If

            cboContact.DisplayMember = "s_Name"
            cboContact.ValueMember = "s_ID"
            ' Contacts are reloaded for the selected object's s_ID, and the first contact is
            ' selected.
            cboContact.DataSource = bObject.getListContact_Custom(cboObject.SelectedRow().Cells("s_ID").Value)
            If cboContact.Rows.Count > 0 Then cboContact.Rows(0).Selected = True

            ' While the list is still dropped down (for example, while arrowing through it),
            ' repricing is skipped and fChangeObject is set to true. Once closed, it reprices,
            ' applies the object discount, totals, and clears the flag.
            If Not cboObject.IsDroppedDown Then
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
    ''' Runs only when prices are applied, the price level is not chosen per order, and the grid has
    ''' lines. Each line's price and both discounts are replaced by GetPriceLevel's result for its
    ''' product, the object's group and the object. The local sObjectID hides the same-named value
    ''' assigned in cboObject_ValueChanged.
    ''' </summary>
    Private Sub ChangeObject()
        If mbc.b_ApplyPrice And Not mbc.b_PriceLevel_Order And grid.Rows.Count > 0 Then
            Dim sObjectGroupID As String = ""
            Dim sObjectID As String = ""
            Dim sLevelPrice As String = ""
            Dim row As UltraGridRow = cboObject.ActiveRow
            ' With no active object row, empty group and object IDs are passed to GetPriceLevel.
            If Not row Is Nothing AndAlso row.Index <> -1 Then
                sObjectGroupID = row.Cells("s_ObjectGroup_ID").Value.ToString
                sObjectID = row.Cells("s_ID").Value.ToString
            End If
            Dim aryRecord As IList(Of MPR_PurchaseOrderDetail) = grid.DataSource
            For Each m In aryRecord
                Dim objProduct As MProduct = GetPriceLevel(m.s_Product_ID, "", sObjectGroupID, sObjectID)
                m.m_OriPrice = objProduct.m_UnitPrice
                ' The unit price is scaled by the line's conversion factor. For example, a unit
                ' price of 10000 with f_Convert 12 gives m_OriPrice 10000 and m_Price 120000.
                m.m_Price = Convert.ToDouble(objProduct.m_UnitPrice) * m.f_Convert
                m.f_Discount = objProduct.f_Discount
                m.f_Discount2 = objProduct.f_Discount2
            Next

            ' ReloadData makes the grid show the values changed in the bound list before SubTotal
            ' recalculates.
            grid.Rows.Refresh(RefreshRow.ReloadData)
            SubTotal()
        End If
    End Sub

    ''' <summary>
    ''' Runs after ChangeObject, so a Yes answer overrides the f_Discount that ChangeObject just
    ''' set, while leaving f_Discount2 untouched. An object discount of 0, an empty grid, or any
    ''' answer other than Yes changes nothing.
    ''' </summary>
    Private Sub ChangeDiscountProduct()
        If f_DiscountProduct = 0 Then Exit Sub
        If grid.DataSource Is Nothing OrElse grid.Rows.Count = 0 Then Exit Sub

        If ShowMsgMultiLangYesNoCancel("Bạn có thay đổi chiết khấu hàng hóa của các mặt hàng đã chọn không ?", 1190) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub

        Dim aryPR_PurchaseOrderDetail As IList(Of MPR_PurchaseOrderDetail) = grid.DataSource
        For Each m In aryPR_PurchaseOrderDetail
            m.f_Discount = f_DiscountProduct
        Next

        grid.Rows.Refresh(RefreshRow.ReloadData)
    End Sub

    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If cboObject.DataSource Is Nothing Then Return

        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        If cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Only the product group's name and ID are shown.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Return

        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False

        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
    End Sub

    Private Sub cboGroup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            GridProduct.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every value change reloads the product list, including a change to Nothing.
    ''' </summary>
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        LoadProduct()
    End Sub

    Private Sub cboQuote_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus on KeyUp, so the key press that selects a contact completes before
    ''' cboEmployee gets focus.
    ''' </summary>
    Private Sub cboContact_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboContact.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboEmployee.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter adds the current product through btnAdd's click handler.
    ''' </summary>
    Private Sub cboPrice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPrice.KeyUp
        If e.KeyCode = Keys.Enter Then
            btnAdd.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' When mbc.b_ApplyPrice is set, every column stays hidden. Otherwise the Price column is shown
    ''' right-aligned and formatted with m_strFormatCur.
    ''' </summary>
    Private Sub cboPrice_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        If cboPrice.DataSource Is Nothing Then Return

        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        If mbc.b_ApplyPrice Then
        Else
            e.Layout.Bands(0).Columns("Price").Hidden = False
            e.Layout.Bands(0).Columns("Price").CellAppearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns("Price").Format = m_strFormatCur
        End If
    End Sub

    ''' <summary>
    ''' Both branches assign the same value, so sLevelPriceSelect always mirrors the current price
    ''' value when both a value and an active row exist.
    ''' </summary>
    Private Sub cboPrice_ValueChanged(sender As Object, e As EventArgs) Handles cboPrice.ValueChanged
        If cboPrice.Value Is Nothing OrElse cboPrice.ActiveRow Is Nothing Then Exit Sub

        If cboPrice.Value.ToString <> sLevelPriceSelect AndAlso sLevelPriceSelect <> "" Then
            sLevelPriceSelect = cboPrice.Value.ToString
        Else
            sLevelPriceSelect = cboPrice.Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' The group ID column is set to width 60 and then auto-resized along with s_Name.
    ''' </summary>
    Private Sub CboObjectGroup_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles CboObjectGroup.InitializeLayout
        If CboObjectGroup.DataSource Is Nothing Then Return

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Width = 60

        If CboObjectGroup.Rows.Count > 0 Then
            CboObjectGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(4)
    End Sub

    Private Sub CboObjectGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles CboObjectGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboObject.Focus()
        End If
    End Sub

    ''' <summary>
    ''' An empty filter string is passed here, unlike the "dt_Holidays is null" and "b_valid='true'"
    ''' filters used for the employee and object combos.
    ''' </summary>
    Private Sub CboObjectGroup_AfterCloseUp(sender As Object, e As EventArgs) Handles CboObjectGroup.AfterCloseUp
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        FilterOwnerCombo_CloseUp(cbo, "")
    End Sub

#End Region

End Class
