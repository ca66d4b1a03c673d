' Handles the combo boxes on the other-order form and imports order lines from a spreadsheet
' table. The import method turns each table row into an order detail, appends it to the list bound
' to the main grid, then recalculates totals. The combo handlers hide all but a few dropdown
' columns and refilter the lists as the user types. They offer a "-1" entry that opens a create
' dialog after a permission check, and they reject text that matches no row. Enter keys chain
' focus from employee to object, to store, to product group, to the product grid. Choosing an
' order mode resets and enables the customer fields, a group change reloads objects, and the two
' store combos mirror each other.
Imports TorbeVia.BLL
Imports Infragistics
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports TorbeVia.Ulti
Imports System.Contrib
Imports TorbeVia.DataBaseExcel
Imports TorbeVia.Model

Partial Public Class FrmNewOtherOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads columns by position: 0 is the product code, 1 the name shown in the error message, 2
    ''' and 3 the fallback unit and conversion factor, 4 the quantity (default 1) and 5 the note.
    ''' Rows with a blank code are skipped silently. Rows whose code gives a product with an empty
    ''' s_ID are collected for one message and not added.
    ''' </summary>
    Private Sub ImportToFileExcel(ByVal tb As DataTable)
        If tb Is Nothing Then Exit Sub
        Dim strErr As String = ""
        Dim it As MPR_OrderDetail
        ' Rows are added straight into the grid's bound list, so lines already in the order are
        ' kept and new ones are appended after them.
        Dim lst As IList(Of MPR_OrderDetail) = grid.DataSource
        Dim s_Product_ID As String
        Dim d_No As Integer = 0
        Dim drUnit() As DataRow
        Dim s_Store_ID As String = ""
        ' Every imported line gets the store selected when the import starts, or an empty store ID
        ' if none is selected.
        If Not cboStore.Value Is Nothing Then s_Store_ID = cboStore.Value
        For i As Integer = 0 To tb.Rows.Count - 1
            Dim drDetail As DataRow = tb.Rows(i)
            If IsNull(drDetail(0), "") = "" Then Continue For
            Dim mP As MProduct = bPro.getInfo(drDetail(0), False)
            ' An empty s_ID from the lookup means the code matched no product; the row's column 1
            ' is added to the error text, followed by a semicolon.
            If mP.s_ID = "" Then
                strErr = strErr + (drDetail(1) & ";")
                Continue For
            Else
                it = New MPR_OrderDetail
                d_No = lst.Count + 1
                it.s_Product_ID = mP.s_ID
                it.Product_IDchar = mP.s_Product_ID
                it.Product_Name = mP.s_Name
                it.f_Quantity = IsNull(drDetail(4), 1)
                it.s_Store_ID = s_Store_ID

                ' The unit configured for the product in GridUnit takes precedence over the unit
                ' and factor in the spreadsheet; the file's columns are used only when GridUnit
                ' has no row for the product.
                Dim dtUnit As DataTable = GridUnit.DataSource
                ' Apostrophes are doubled so that an ID containing a quote still forms a valid
                ' DataTable.Select string literal.
                drUnit = dtUnit.Select("s_Product_ID='" & it.s_Product_ID.Replace("'", "''") & "'")
                If drUnit.Length > 0 Then
                    it.s_Unit = IsNull(drUnit(0)("s_Unit"), "")
                    it.f_Convert = IsNull(drUnit(0)("f_ConvertedQuantity"), 1)
                Else
                    it.s_Unit = IsNull(drDetail(2), "")
                    it.f_Convert = IsNull(drDetail(3), 1)
                End If
                ' The price is the unit purchase price scaled to the chosen unit, and the original
                ' price divides that back down. For example, a purchase price of 10000 with factor
                ' 12 gives m_Price 120000 and m_OriPrice 10000, and a quantity of 3 gives m_Total
                ' 360000.
                it.m_Price = mP.m_UnitPurchase * it.f_Convert
                it.m_OriPrice = it.m_Price / it.f_Convert
                it.m_Total = it.f_Quantity * it.m_Price
                it.s_Note = IsNull(drDetail(5), "")
                ' The count is read before Add, so ordinals continue from the existing lines: with
                ' 4 lines already present, the new line becomes number 5.
                it.i_Ordinal = lst.Count + 1
                lst.Add(it)
                ' The grid is reloaded after each added row so that it shows the list's current
                ' contents.
                grid.Rows.Refresh(RefreshRow.ReloadData)
            End If

        Next
        If strErr <> "" Then
            ' Substring removes the trailing semicolon, so "A;B;" is shown as "A;B".
            Dim strMsg As String = ("Các mặt hàng không tồn tại: ") + strErr.Substring(0, Len(strErr) - 1).ToString
            ShowMsg(strMsg, m_MsgCaption)
        End If
        ' Totals are recalculated once, after every row has been processed.
        SubTotal()
        FocusQuantityGrid()
    End Sub

    ''' <summary>
    ''' The filter is reset when the list closes. The "-1" value is the entry for creating a new
    ''' object. It needs right A on function 11, and then the list is reloaded from b.getListObject
    ''' so the new record can be selected.
    ''' </summary>
    Private Sub cboObject_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        ModMain.FilterOwnerCombo_CloseUp(cboObject, "")
        Dim frm As FrmNewObject
        Dim mRight As MFuncRight
        Dim strID As String
        Dim drSelect() As DataRow
        Dim dt As DataTable
        If cboObject.DataSource Is Nothing Then Exit Sub
        If cboObject.Value = "" Then Exit Sub
        If cboObject.Value = "-1" Then
            mRight = getPermitFunc(m_UIDLogin, 11)
            If Not mRight.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            frm = New FrmNewObject
            strID = frm.ShowDialog(True)
            ' An empty ID from the dialog means nothing was created, so the selection is cleared
            ' rather than left on the "-1" entry.
            If strID <> "" Then
                dt = b.getListObject("", False)
                cboObject.DataSource = dt
                drSelect = dt.Select("s_ID='" & strID.Trim.Replace("'", "''") & "'")
                ' The new ID is assigned only if the reloaded table contains it.
                If drSelect.Length > 0 Then cboObject.Value = strID
            Else
                cboObject.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every column is hidden, and then only the name and code are shown. The first row is tinted
    ''' LightCyan to set it apart from the others.
    ''' </summary>
    Private Sub cboObject_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If cboObject.DataSource Is Nothing Then Exit Sub
        'ẩn các cột
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 80

        If cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Return moves focus to the store combo. Any other key opens the dropdown and refilters it to
    ''' rows where b_valid is true. Arrow keys are excluded from refiltering so they can move
    ''' through the list without it being rebuilt.
    ''' </summary>
    Private Sub cboObject_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        If e.KeyCode = Keys.Return Then
            cboStore.Focus()
            Exit Sub
        Else
            If cboObject.IsDroppedDown = False Then
                cboObject.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Delete, Keys.Back
                    ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
                Case Keys.Escape
                    cboObject.Text = ""
                    ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Text that matches no list row is treated as an unknown customer or supplier. The value is
    ''' cleared and focus returns to the combo, so the user cannot leave it with free text.
    ''' </summary>
    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        If cboObject.SelectedRow Is Nothing Then
            If cboObject.Text <> Nothing Then
                ShowMsgMultiLang("Khách hàng hoặc nhà cung cấp này không tồn tại", 313)
                cboObject.Value = ""
                cboObject.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Address and phone are cleared for an empty value, for the "-1" create entry, and for no
    ''' value. Otherwise they are copied from the active row, with null cells shown as empty text.
    ''' </summary>
    Private Sub cboObject_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        If cboObject.DataSource Is Nothing Then Exit Sub
        If cboObject.Value = "" Then
            txtAddress.Text = ""
            txtPhone.Text = ""
            Exit Sub
        End If
        If cboObject.Value = "-1" Then
            txtAddress.Text = ""
            txtPhone.Text = ""
            Exit Sub
        End If

        If cboObject.Value Is Nothing Then
            txtAddress.Text = ""
            txtPhone.Text = ""
            Exit Sub
        End If
        Dim drSelect As UltraGridRow = cboObject.ActiveRow
        If drSelect Is Nothing Then Exit Sub
        txtAddress.Text = IsNull(drSelect.Cells("s_Address").Value, "")
        txtPhone.Text = IsNull(drSelect.Cells("s_Phone1").Value, "")
    End Sub

    ''' <summary>
    ''' Works like the object close-up handler, but only lists employees whose dt_Holidays is null.
    ''' Creating a new employee needs right A on function 27.
    ''' </summary>
    Private Sub cboEmployee_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        ModMain.FilterOwnerCombo_CloseUp(cboEmployee, "dt_Holidays is null")
        Dim frm As FrmNewEmployee
        Dim mRight As MFuncRight
        Dim strID As String
        Dim drSelect() As DataRow
        Dim dt As DataTable
        ' This combo checks for Nothing before comparing with "", while the object handler checks
        ' that a data source exists.
        If cboEmployee.Value Is Nothing Then Exit Sub
        If cboEmployee.Value = "" Then Exit Sub
        If cboEmployee.Value = "-1" Then
            mRight = getPermitFunc(m_UIDLogin, 27)
            If Not mRight.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            frm = New FrmNewEmployee
            strID = frm.ShowDialog(True)
            If strID <> "" Then
                dt = b.getListEmploye2e()
                cboEmployee.DataSource = dt
                drSelect = dt.Select("s_ID='" & strID.Trim.Replace("'", "''") & "'")
                If drSelect.Length > 0 Then cboEmployee.Value = strID
            Else
                cboEmployee.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboEmployee_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        If cboEmployee.DataSource Is Nothing Then Exit Sub
        'ẩn các cột
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False

        If cboEmployee.Rows.Count > 0 Then
            cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
    End Sub

    Private Sub cboEmployee_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.Validated
        If cboEmployee.SelectedRow Is Nothing Then
            If cboEmployee.Text <> Nothing Then
                ShowMsgMultiLang("Nhân viên này không tồn tại", 139)
                cboEmployee.Value = ""
                cboEmployee.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the name and the IDKH_s code column are shown, and the code column is kept narrow.
    ''' </summary>
    Private Sub cboModeOrder_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboModeOrder.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Width = 70
    End Sub

    ''' <summary>
    ''' Changing the mode clears the group, object, address and phone, so no counterpart from the
    ''' previous mode remains. The pay-order mode disables all counterpart fields. Other modes
    ''' enable them according to the row's b_Customer flag.
    ''' </summary>
    Private Sub cboModeOrder_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboModeOrder.ValueChanged
        Dim drSelect As UltraGridRow = cboModeOrder.ActiveRow
        If drSelect Is Nothing Then Exit Sub
        cboObjectGroup.Value = Nothing
        cboObject.Value = Nothing
        txtAddress.Text = ""
        txtPhone.Text = ""
        If cboModeOrder.Value = m_s_PayOrder Then

            cboObject.Enabled = False
            LinkObject.Enabled = False
            lblDC_SDT.Enabled = False
            txtAddress.Enabled = False
            txtPhone.Enabled = False
            cboObjectGroup.Enabled = False
            LinkGroupObject.Enabled = False
        Else
            cboObject.Enabled = drSelect.Cells("b_Customer").Value
            LinkObject.Enabled = drSelect.Cells("b_Customer").Value
            lblDC_SDT.Enabled = drSelect.Cells("b_Customer").Value
            txtAddress.Enabled = drSelect.Cells("b_Customer").Value
            txtPhone.Enabled = drSelect.Cells("b_Customer").Value
            cboObjectGroup.Enabled = drSelect.Cells("b_Customer").Value
            LinkGroupObject.Enabled = drSelect.Cells("b_Customer").Value
            If drSelect.Cells("b_Customer").Value Then
                'load ObjectGroup
                If CboObjectGroup.DataSource Is Nothing Then LoadGroupObject()
            End If
        End If

    End Sub

    Private Sub cboGroup_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub

    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            GridProduct.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The product list is rebuilt on each group change.
    ''' </summary>
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        LoadProduct()
    End Sub

    Private Sub cboPrice_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPrice.InitializeLayout
        If cboPrice.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("Price").Hidden = False
        ' Prices are right-aligned and formatted with the application's currency format.
        e.Layout.Bands(0).Columns("Price").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Price").Format = m_strFormatCur
    End Sub

    ''' <summary>
    ''' This one handler is shared by both store combos, so it works through the sender and not a
    ''' fixed control.
    ''' </summary>
    Private Sub cboStore_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStore.InitializeLayout, cboStore1.InitializeLayout
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        If cbo.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboStore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStore.KeyDown
        If e.KeyCode = Keys.Enter Then cboGroup.Focus()
    End Sub

    ''' <summary>
    ''' The two store combos copy each other's value. Whether a change reloads products depends on
    ''' which combo changed and on chkNoFilterProduct. The main combo reloads when the box is
    ''' unchecked, and the second combo reloads when it is checked.
    ''' </summary>
    Private Sub cboStore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStore.ValueChanged, cboStore1.ValueChanged
        Dim ubs As UltraCombo = CType(sender, UltraCombo)
        Dim strOld As String = ""

        If ubs.Name = "cboStore" Then
            If chkNoFilterProduct.Checked = False Then LoadProduct()
            cboStore1.Value = ubs.Value
        Else
            cboStore.Value = ubs.Value
            If chkNoFilterProduct.Checked = True Then LoadProduct()
        End If
    End Sub

    Private Sub CboObjectGroup_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CboObjectGroup.InitializeLayout
        If CboObjectGroup.DataSource Is Nothing Then Exit Sub
        'ẩn các cột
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

    Private Sub CboObjectGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboObjectGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboObject.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The group filter is reset to show every row when the dropdown closes.
    ''' </summary>
    Private Sub CboObjectGroup_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboObjectGroup.AfterCloseUp
        Dim uCbo As UltraCombo = CType(sender, UltraCombo)
        ModMain.FilterOwnerCombo_CloseUp(uCbo, "")
    End Sub

    ''' <summary>
    ''' Escape closes the list, clears the text and removes the filter. Tab is ignored, so normal
    ''' focus movement is unaffected. Enter closes the list and sends a Tab to move to the next
    ''' control. Other keys open the list and refilter it.
    ''' </summary>
    Private Sub CboObjectGroup_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboObjectGroup.KeyUp
        Dim uCbo As UltraCombo = CType(sender, UltraCombo)
        If e.KeyCode = Keys.Escape Then
            If CboObjectGroup.IsDroppedDown = True Then
                CboObjectGroup.ToggleDropdown()
            End If
            CboObjectGroup.Text = ""
            ModMain.FilterOwnerCombo(uCbo, "")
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
                Case Keys.Delete, Keys.Back
                    ModMain.FilterOwnerCombo(uCbo, "")
                Case Keys.Escape
                    CboObjectGroup.Text = ""
                    ModMain.FilterOwnerCombo(uCbo, "")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down

                Case Else
                    ModMain.FilterOwnerCombo(uCbo, "")
                    ' If typing leaves no group selected, the object is cleared too, so it cannot
                    ' stay on a customer from another group.
                    If CboObjectGroup.Value Is Nothing Then
                        cboObject.Value = Nothing
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only non-blank text with no matching row is rejected. A blank combo is accepted, so the
    ''' group remains optional.
    ''' </summary>
    Private Sub CboObjectGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.Validated
        Dim ubs As UltraCombo = CType(sender, UltraCombo)
        Dim iCheck As Integer
        If Not ubs.SelectedRow Is Nothing OrElse ubs.Text.Trim = "" Then
            iCheck = 0
        Else
            iCheck = 1
        End If
        If iCheck = 1 Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            ubs.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each group change, including the clearing done by the mode handler, passes through
    ''' LoadObject.
    ''' </summary>
    Private Sub CboObjectGroup_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboObjectGroup.ValueChanged
        LoadObject()
    End Sub

    ''' <summary>
    ''' Enter moves on to the object combo. Other keys refilter the list to employees with no
    ''' dt_Holidays value, and arrow keys are again excluded.
    ''' </summary>
    Private Sub cboEmployee_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployee.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboObject.Focus()
            Exit Sub
        Else
            If cboEmployee.IsDroppedDown = False Then
                cboEmployee.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Delete, Keys.Back
                    ModMain.FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                Case Keys.Escape
                    cboEmployee.Text = ""
                    ModMain.FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    ModMain.FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' SelectProductChange runs every time a different product row becomes active in the product
    ''' grid.
    ''' </summary>
    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate
        SelectProductChange()
    End Sub

End Class
