' Event handlers for a document-entry form's drop-down grids, check boxes and Enter-key
' navigation. Picking a row in cboObject drives most of the flow: it refreshes the order list,
' fills address, phone and card, picks a default employee, rebinds contacts and finally calls
' GetDebt. Picking an order in cboOrder rebinds the item grid, copies date, percentages, tax and
' employee from the order and then recomputes totals. The store and group combos, together with
' chkNoFilterProduct, decide when LoadProduct runs. Shared form fields coordinate the handlers:
' iKeyTax gates tax recalculation, fEdit suppresses order loading and fcboObjet limits cboObject's
' layout setup to its first pass.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Model
Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form
#Region "Function TabItems"
    Private Sub cboObject_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        With CType(sender, UltraCombo)
            ' The order list is refreshed before the empty-value exits below, so clearing the
            ' object also clears cboOrder.
            LoadNumberOrder()

            'Kiểm tra và đưa ra hạn mức nợ vay
            If (.Value Is Nothing) Then Exit Sub
            ' A cleared or blank object stops here, leaving address, phone, card and contact as
            ' they were.
            If .Value = "" Then Exit Sub
            ShowPriceLevel("")
            Dim row As UltraGridRow = cboObject.ActiveRow
            ' ActiveRow can be Nothing even with a value set, for example after text that matches
            ' no row; the dependent text boxes are then blanked.
            If (row Is Nothing) Then
                Me.txtAddress.Text = ""
                Me.txtPhone.Text = ""
                txtCardNo.Text = ""
            Else
                ' A DBNull cell gives an empty string from ToString, so an object with no card
                ' leaves txtCardNo blank and LoadInfoCard is skipped.
                txtCardNo.Text = row.Cells("MaThe").Value.ToString()
                If (txtCardNo.Text <> "") Then LoadInfoCard(txtCardNo.Text)
                Me.txtAddress.Text = row.Cells("s_Address").Value.ToString()
                Me.txtPhone.Text = row.Cells("s_Phone1").Value.ToString()
                'Load nhan vien theo nha cung cap 
                Dim dtView As DataTable = CType(cboEmployee.DataSource, DataTable)
                ' Both lookups below run against cboEmployee's own table and keep only employees
                ' whose dt_Holidays is NULL. Single quotes are doubled for the DataTable.Select
                ' filter syntax, so an ID such as A'B is searched as 'A''B' and does not break the
                ' expression.
                If (Not dtView Is Nothing) Then
                    '-----------BEGIN #4691----------------
                    ' Sửa phần chọn nhân viên mặc định, Nếu thiết lập nhân viên mặc định = bán hàng nếu  không có lấy nhân viên mặc định là login
                    Dim smemployeeSelectDF() As DataRow = dtView.Select("s_ID='" + IsNull(m_EmpLogin, "").ToString.Replace("'", "''") + "' and dt_Holidays is NULL")
                    'Thiết lập nhân viên mặc định = Đại lý /Dựa theo NCC, order
                    Dim smemployeeSelect() As DataRow = dtView.Select("s_ID='" + IsNull(row.Cells("s_Employee_ID").Value, "").ToString.Replace("'", "''") + "' and dt_Holidays is NULL")

                    ' mbc.b_EmployLogin sets the priority. When it is true, the logged-in employee
                    ' wins, then the object's employee. When it is false the order is reversed. If
                    ' neither matches an available row, the second combo row is activated,
                    ' skipping the first row, which cboEmployee_InitializeLayout tints LightCyan.
                    ' With one row or none, the selection is left unchanged.
                    If mbc.b_EmployLogin Then
                        If (smemployeeSelectDF.Length > 0) Then
                            cboEmployee.Value = m_EmpLogin
                        ElseIf (smemployeeSelect.Length > 0) Then
                            cboEmployee.Value = IsNull(row.Cells("s_Employee_ID").Value, "")
                        Else
                            If cboEmployee.Rows.Count > 1 Then
                                cboEmployee.Rows(1).Activated = True
                            End If
                        End If
                    Else
                        If (smemployeeSelect.Length > 0) Then
                            cboEmployee.Value = IsNull(row.Cells("s_Employee_ID").Value, "")
                        ElseIf (smemployeeSelectDF.Length > 0) Then
                            cboEmployee.Value = m_EmpLogin
                        Else
                            If cboEmployee.Rows.Count > 1 Then
                                cboEmployee.Rows(1).Activated = True
                            End If
                        End If
                    End If
                    '-----------END #4691-------
                End If

                'Load contact
                Me.cboContact.Text = ""
                ' DisplayMember and ValueMember are set before DataSource so the new binding uses
                ' them. The contact list is rebuilt for each object, and its first row, if any, is
                ' pre-selected.
                cboContact.DisplayMember = "s_Name"
                cboContact.ValueMember = "s_ID"
                cboContact.DataSource = bObject.getListContact_Custom(CStr(cboObject.Value))
                If cboContact.Rows.Count > 0 Then
                    cboContact.Rows(0).Selected = True
                End If
                ' GetDebt runs last, after the employee and contact for the chosen row are in
                ' place, and only when a row was found.
                GetDebt()
            End If
        End With
    End Sub

    ''' <summary>
    ''' The fcboObjet flag is raised before the data-source test, so only the first InitializeLayout
    ''' call can apply this layout. Later rebinds keep the columns as first set.
    ''' </summary>
    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If fcboObjet Then Exit Sub
        fcboObjet = True
        If (cboObject.DataSource Is Nothing) Then Exit Sub
        ' Every column is hidden first, then only the name and ID columns are shown and sized to
        ' their content across all rows. The InitializeLayout handlers below follow the same
        ' pattern for their own columns.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        Me.cboObject.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        Me.cboObject.DisplayLayout.Bands(0).Columns("s_Object_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    Private Sub cboContact_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboContact.InitializeLayout
        If (cboContact.DataSource Is Nothing) Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    'Them moi nhan vien
    Private Sub cboEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        ' Uses the same "dt_Holidays is null" filter as the employee KeyUp handler.
        FilterOwnerCombo_CloseUp(cboEmployee, "dt_Holidays is null")
        If (cboEmployee.Value Is Nothing) Then Exit Sub
        If cboEmployee.Value() = "" Then Exit Sub
        ' The value "-1" opens the new-employee dialog instead of choosing an employee. It is
        ' allowed only when the A flag of permission entry 27 is set for the logged-in user.
        If cboEmployee.Value() = "-1" Then
            'Kiem tra quyen them moi nguoi dung
            Dim pRight As MFuncRight = getPermitFunc(m_UIDLogin, 27)
            If Not pRight.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim employee As New FrmNewEmployee()
            ' ShowDialog(True) returns the new ID. An empty ID leaves no employee chosen, so the
            ' value is cleared rather than left at "-1"; otherwise FillEmployee rebinds and
            ' selects the returned ID.
            Dim sID As String = CStr(employee.ShowDialog(True))
            If sID <> "" Then
                FillEmployee(cboEmployee, sID)
            Else
                cboEmployee.Value = Nothing
            End If

        End If
    End Sub

    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        If (cboEmployee.DataSource Is Nothing) Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        ' The first row is tinted LightCyan, and the object-change defaults above skip that row
        ' when they fall back to a row by position.
        If cboEmployee.Rows.Count > 0 Then cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        Me.cboEmployee.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        Me.cboEmployee.DisplayLayout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStore.InitializeLayout, cboStore1.InitializeLayout
        With CType(sender, UltraCombo)
            If (.DataSource Is Nothing) Then Exit Sub
            For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            e.Layout.Bands(0).Columns("s_Name").Hidden = False
            .DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        End With
    End Sub

    Private Sub cboStore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStore.ValueChanged
        With CType(sender, UltraCombo)
            Dim vlue As String = ""
            ' Only cboStore is wired to this handler, so the sender's name picks the branch. The
            ' store feeding LoadProduct depends on chkNoFilterProduct: cboStore reloads when the
            ' box is unchecked, while the Else branch reloads when it is checked. The two store
            ' combos are kept equal by copying the value across.
            If (.Name = "cboStore") Then
                If Not chkNoFilterProduct.Checked Then
                    LoadProduct()
                End If
                cboStore1.Value = .Value
            Else
                cboStore.Value = .Value
                If chkNoFilterProduct.Checked Then
                    LoadProduct()
                End If
            End If
        End With
    End Sub

    Private Sub cboOrder_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboOrder.InitializeLayout
        With CType(sender, UltraCombo)
            If (.DataSource Is Nothing) Then Exit Sub
            For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            e.Layout.Bands(0).Columns("s_Order_ID").Hidden = False
            .DisplayLayout.Bands(0).Columns("s_Order_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        End With
    End Sub

    Private Sub cboOrder_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOrder.ValueChanged
        ' When cboOrder is cleared, for example by LoadNumberOrder, the Is Nothing test below
        ' makes this handler do nothing.
        If fEdit Then Exit Sub 'Dang edit phieu nhap thi bo qua
        If cboOrder.Value Is Nothing = False Then
            ' The item grid is rebound to the result for this order, replacing any rows shown
            ' before.
            grid.DataSource = b.DanhSachMatHangConLaiPhaiThu(IsNull(cboOrder.Value, ""))
            Dim obsOrder As MLS_Order = bOrd.getInfo(CStr(cboOrder.Value), False, False)
            dtDate.Value = obsOrder.dt_OrderDate
            ' iLock takes a different value while each percentage box is filled (1, then 2, then
            ' back to 1). Keep this order if either assignment moves.
            iLock = 1
            txtMPercent.Text = Format(obsOrder.m_Per, FormatTotal)
            iLock = 2
            txtPercent.Text = CStr(obsOrder.f_Per)
            iLock = 1
            ' iKeyTax is set to 1 before cboTax.Text changes so that cboTax_ValueChanged
            ' recomputes via SubTotalVAT_Dis. An f_VAT of -1 is shown as "-".
            iKeyTax = 1
            If obsOrder.f_VAT <> -1 Then
                Me.cboTax.Text = CStr(obsOrder.f_VAT)
            Else
                Me.cboTax.Text = "-"
            End If
            cboEmployee.Value = obsOrder.s_EmployeeID
            If Not obsOrder.MaThe = "" Then
                txtCardNo.Text = obsOrder.MaThe
            End If
            ' Totals and the quantity count are recomputed only after every field copied from the
            ' order is in place.
            SubTotal()
            CountQuatityProduct()
        End If
    End Sub

    Private Sub cboTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTax.KeyDown
        ' Any key pressed in cboTax sets iKeyTax to 1, so a typed tax rate triggers the VAT and
        ' discount recalculation in cboTax_ValueChanged.
        iKeyTax = 1
        If e.KeyCode = Keys.Enter Then
            txtTotalTax.Focus()
        End If
    End Sub

    Private Sub cboTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTax.KeyPress
        Dim KeyAsc As Short
        KeyAsc = Asc(e.KeyChar)
        ' Enter (code 13) is passed through for the KeyDown focus move. Other keys go to
        ' UltraCombo_KeyPress, and if KeyAsc comes back as 0 the key is swallowed.
        If Not KeyAsc = 13 Then
            UltraCombo_KeyPress(KeyAsc, cboTax)
            If KeyAsc = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub cboTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTax.Leave
        If cboTax.Text <> "" Then
            ' Text that is not numeric falls back to the first list item when focus leaves. Empty
            ' text is kept.
            If IsNumeric(cboTax.Text) = False Then
                cboTax.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub cboTax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTax.ValueChanged
        ' Non-numeric text such as "-" zeroes the tax total and forces a recalculation. A numeric
        ' change recomputes only while iKeyTax is 1.
        If Not IsNumeric(cboTax.Text) Then
            iKeyTax = 1
            txtTotalTax.Text = CStr(0)
        End If

        If iKeyTax = 1 Then
            SubTotalVAT_Dis()
        End If
    End Sub

#End Region
#Region "Function Search Product"
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        With CType(sender, UltraCombo)
            If (.DataSource Is Nothing) Then Exit Sub
            For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            e.Layout.Bands(0).Columns("s_Name").Hidden = False
            e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
            .DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
            .DisplayLayout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        End With
    End Sub
    ''' <summary>
    ''' Changing the product group reloads products regardless of chkNoFilterProduct.
    ''' </summary>
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        LoadProduct()
    End Sub
    Private Sub cboStore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStore.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboGroup.Focus()
        End If
    End Sub
    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            GridProduct.Focus()
        End If
    End Sub
#End Region
#Region "Object Group"
    Private Sub CboObjectGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CboObjectGroup.InitializeLayout
        If CboObjectGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        ' The fixed width of 60 is applied before the auto-resize of the same column below.
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Width = 60
        If CboObjectGroup.Rows.Count > 0 Then
            CboObjectGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub
    Private Sub CboObjectGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.AfterCloseUp
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        FilterOwnerCombo_CloseUp(cbo, "")
    End Sub
    Private Sub CboObjectGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboObjectGroup.KeyUp
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        ' Escape closes the drop-down, clears the text and refilters with no extra condition. Tab
        ' is ignored. Enter closes the drop-down and sends a Tab keystroke so focus moves to the
        ' next control.
        If e.KeyCode = Keys.Escape Then
            If CboObjectGroup.IsDroppedDown Then CboObjectGroup.ToggleDropdown()
            CboObjectGroup.Text = ""
            FilterOwnerCombo(cbo, "")
        ElseIf e.KeyCode = Keys.Tab Then
            Exit Sub
        ElseIf e.KeyCode = Keys.Enter Then
            If CboObjectGroup.IsDroppedDown Then CboObjectGroup.ToggleDropdown()
            SendKeys.Send(Chr(Keys.Tab))
        Else
            ' Other keys open the drop-down so the filtered list stays visible while typing. Arrow
            ' keys only navigate.
            If Not CboObjectGroup.IsDroppedDown Then CboObjectGroup.ToggleDropdown()
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cbo, "")
                Case Keys.Escape
                    CboObjectGroup.Text = ""
                    FilterOwnerCombo(cbo, "")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down

                Case Else
                    FilterOwnerCombo(cbo, "")
                    ' When typing leaves no group value, cboObject is cleared too, so an object
                    ' from a previous group does not stay selected.
                    If CboObjectGroup.Value Is Nothing Then
                        cboObject.Value = Nothing
                    End If
            End Select
        End If
    End Sub

    Private Sub CboObjectGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.Validated
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        ' Typed text that matches no row is rejected with a message and focus returns to the
        ' combo. Empty text is accepted.
        If cbo.SelectedRow Is Nothing AndAlso cbo.Text.Trim <> "" Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cbo.Focus()
        End If
    End Sub

    Private Sub CboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.ValueChanged
        ' A new object group reloads the object list, which can in turn change cboObject and run
        ' its value-changed handler.
        LoadObject()
    End Sub
    Private Sub LoadNumberOrder()
        ' Orders are listed only when chSelectOrder is checked and an object is chosen. The result
        ' of b.getListOrder for that object and txtSID.Text becomes the data source; otherwise the
        ' list is unbound.
        If chSelectOrder.Checked AndAlso Not cboObject.Value Is Nothing Then
            cboOrder.DisplayMember = "s_Order_ID"
            cboOrder.ValueMember = "s_ID"
            cboOrder.DataSource = b.getListOrder(CStr(cboObject.Value), CType(txtSID.Text, String))
        Else
            cboOrder.DataSource = Nothing
        End If
        ' The value is always reset, so an order from a previous object or setting never stays
        ' selected.
        cboOrder.Value = Nothing
    End Sub

    Private Sub chSelectImport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSelectOrder.CheckedChanged
        ' Toggling order selection enables or disables cboOrder and rebuilds its list at once.
        cboOrder.Enabled = chSelectOrder.Checked
        LoadNumberOrder()
    End Sub
    Private Sub chkNoFilterProduct_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoFilterProduct.CheckedChanged
        ' Checking the box collapses and locks CollapsibleSplitter1 and shows the second store
        ' combo. Unchecking expands the splitter before re-enabling it and hides that combo.
        ' ToggleState is called only when the current state differs, so repeated events do not
        ' flip the splitter back.
        If chkNoFilterProduct.Checked Then
            CollapsibleSplitter1.Enabled = False
            If (Not CollapsibleSplitter1.IsCollapsed) Then
                CollapsibleSplitter1.ToggleState()
            End If
            lblStore1.Visible = True
            cboStore1.Visible = True
        Else
            If CollapsibleSplitter1.IsCollapsed Then
                CollapsibleSplitter1.ToggleState()
            End If
            CollapsibleSplitter1.Enabled = True
            lblStore1.Visible = False
            cboStore1.Visible = False
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Enter moves focus along a fixed chain. The invoice fields lead to cboObject, and contact or
    ''' phone lead to cboEmployee, then chSelectOrder. From there focus goes to cboOrder when it is
    ''' checked, otherwise to cboStore, then cboGroup and finally GridProduct.
    ''' </summary>
    Private Sub txtNumID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtDateID.Focus()
        End If
    End Sub

    Private Sub txtDateID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateID.KeyUp
        If e.KeyCode = Keys.Enter Then
            dtImportDate.Focus()
        End If
    End Sub

    Private Sub txtInvoice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvoice.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtSymbolInvoice.Focus()
        End If
    End Sub

    Private Sub txtSymbolInvoice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSymbolInvoice.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboObject.Focus()
        End If
    End Sub

    Private Sub cboContact_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboContact.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboEmployee.Focus()
        End If
    End Sub

    Private Sub txtPhone_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboEmployee.Focus()
        End If
    End Sub

    Private Sub cboEmployee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployee.KeyUp
        If e.KeyCode = Keys.Enter Then
            chSelectOrder.Focus()
        Else
            ' Any key other than Enter opens the employee drop-down and refilters it with the same
            ' holiday condition used when the object sets a default employee.
            If Not cboEmployee.IsDroppedDown Then cboEmployee.ToggleDropdown()
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                Case Keys.Escape
                    cboEmployee.Text = ""
                    FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down

                Case Else
                    FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
            End Select
        End If
    End Sub

    Private Sub chSelectImport_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chSelectOrder.KeyUp
        If e.KeyCode = Keys.Enter Then
            If chSelectOrder.Checked Then
                cboOrder.Focus()
            Else
                cboStore.Focus()
            End If
        End If
    End Sub

    Private Sub cboImport_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboOrder.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboStore.Focus()
        End If
    End Sub

    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        Dim actRow As UltraGridRow = GridProduct.ActiveRow
        ' A click needs a real active product row; an Index of -1 is treated like no row.
        If actRow Is Nothing OrElse actRow.Index = -1 Then Exit Sub
        'Kiem tra quyen xem hang hoa
        Dim pRight As MFuncRight
        ' The R flag of permission entry 10 is required to open the product form.
        pRight = getPermitFunc(m_UIDLogin, 10)
        If Not pRight.R Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Exit Sub
        End If
        Dim newPro As New FrmNewProduct
        newPro.LoadInfo(CType(actRow.Cells("s_ID").Value, String))
        ' The product form opens with Save-and-close hidden and Save disabled, while Edit stays
        ' visible, so changes are made only after switching to edit.
        newPro.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        newPro.tbManager.Tools("btnSave").SharedProps.Enabled = False
        newPro.tbManager.Tools("btnEdit").SharedProps.Visible = True
        Dim sID As String = newPro.ShowDialog(True)
        ' A returned ID reloads the product list and reselects the row whose s_ID matches,
        ' stopping at the first match. If no row matches, nothing is selected.
        If sID <> "" Then
            LoadProduct()
            For i As Integer = 0 To GridProduct.Rows.Count - 1
                If GridProduct.Rows(i).Cells("s_ID").Value = sID Then
                    GridProduct.Rows(i).Selected = True
                    GridProduct.Rows(i).Activated = True
                    Exit For
                End If
            Next
        End If
    End Sub
    Private Sub cboContact_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboContact.Validated
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        ' Empty text is accepted. Text without a selected row shows the message and keeps focus in
        ' the combo.
        If Not cbo.SelectedRow Is Nothing OrElse cboContact.Text.Trim = "" Then
        Else
            ShowMsgMultiLang("Người liên hệ không tồn tại", 1192)
            cbo.Focus()
        End If
    End Sub

    Private Sub cboEmployee_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.Validated
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        ' Same check as for contacts: an employee must match a row unless the text is blank.
        If Not cbo.SelectedRow Is Nothing OrElse cboEmployee.Text.Trim = "" Then
        Else
            ShowMsgMultiLang("Nhân viên không tồn tại.", 463)
            cbo.Focus()
        End If
    End Sub

End Class
