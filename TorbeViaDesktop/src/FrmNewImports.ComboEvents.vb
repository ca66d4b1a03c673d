' Event handlers and helpers for the import form's combo boxes, plus routines that detect unsaved
' edits and fill the form from a downloaded order. Choosing the value "-1" in the employee,
' supplier or payment-term combo checks the user's right, opens a creation dialog and selects the
' new record when the dialog returns a non-empty ID. Changing the supplier fills address and
' phone, picks a default employee and payment term, then calls GetDebt. LoadInfoFromHQ sets the
' supplier first and then the employee and term, so the downloaded values replace the defaults
' that the supplier change chose.
Imports TorbeVia.BLL
Imports TorbeVia.ULti
Imports TorbeVia.Model
Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

#Region "khai bao bien BL"
#End Region



#Region "Kiem tra thong tin sua"
    'Hàm này kiểm tra thông tin thay đổi
    Private Function compareObjectEdit(ByVal m1 As MLs_Imports, ByVal m2 As MLs_Imports) As Boolean
        If Not m2 Is Nothing Then
            If m1.b_is_Cash <> m2.b_is_Cash Then Return True

            If m1.s_ID <> m2.s_ID Then Return True
            If m1.s_Import_ID <> m2.s_Import_ID Then Return True
            If m1.i_Item_ID <> m2.i_Item_ID Then Return True
            If m1.dt_ImportDate <> m2.dt_ImportDate Then Return True
            If m1.s_Object_ID <> m2.s_Object_ID Then Return True
            If m1.s_EmployeeID <> m2.s_EmployeeID Then Return True
            If m1.f_VAT <> m2.f_VAT Then Return True
            If m1.f_Discount <> m2.f_Discount Then Return True
            If m1.m_Discount <> m2.m_Discount Then Return True
            If m1.m_ImportTotal <> m2.m_ImportTotal Then Return True
            If m1.s_InfoProduct <> m2.s_InfoProduct Then Return True
            If m1.s_Invoice <> m2.s_Invoice Then Return True
            If m1.s_SymbolInvoice <> m2.s_SymbolInvoice Then Return True
            If m1.s_Word <> m2.s_Word Then Return True
            If m1.m_Cost <> m2.m_Cost Then Return True
            If m1.m_Exchange <> m2.m_Exchange Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            If m1.s_Name <> m2.s_Name Then Return True
            If m1.s_Purchase_ID <> m2.s_Purchase_ID Then Return True
            ' Only the product count is checked, and it is compared with the grid's rows rather
            ' than with m2. If a product is swapped for another, the count stays the same and this
            ' returns False.
            If m1.ArrProduct.Count <> grid.Rows.Count Then Return True

            'Nếu là giá thay đổi thì mặc nhiên ta phải cho phép sửa
            'Vì vậy lờ sản phẩm đi => tức là không kiểm tra
            Return False
        Else
            ' New-record branch: VAT defaults to -1, and the other amounts default to 0 or "".
            ' IDs, dates, the cash flag, the object and the employee are not checked here, so a
            ' new record with only those filled in returns False.
            If m1.f_VAT <> -1 Then Return True
            If m1.f_Discount <> 0 Then Return True
            If m1.m_Discount <> 0 Then Return True
            If m1.m_ImportTotal <> 0 Then Return True
            If m1.s_InfoProduct <> "" Then Return True
            If m1.s_Invoice <> "" Then Return True
            If m1.s_SymbolInvoice <> "" Then Return True
            If m1.m_Cost <> 0 Then Return True
            If m1.m_Exchange <> 0 Then Return True
            If m1.s_Note <> "" Then Return True
            If m1.s_Name <> "" Then Return True
            If m1.s_Purchase_ID <> "" Then Return True
            If m1.ArrProduct.Count > 0 Then Return True
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns True when arr holds a row equal to m in product, quantity, both discounts, price,
    ''' unit and note. That means the detail is unchanged from some existing row. An empty arr
    ''' returns False.
    ''' </summary>
    Private Function CheckChangeDetail(ByVal m As MPR_ImportDetail, ByVal arr As IList(Of MPR_ImportDetail)) As Boolean
        For Each r As MPR_ImportDetail In arr
            ' And does not short-circuit, so all seven comparisons run for each row, even after
            ' one has failed.
            If r.s_Product_ID = m.s_Product_ID And r.f_Quantity = m.f_Quantity And _
                r.f_Discount = m.f_Discount And r.m_Discount = m.m_Discount And _
                r.m_Price = m.m_Price And r.s_Unit = m.s_Unit And r.s_Note = m.s_Note Then
                Return True
            End If
        Next
        Return False
    End Function
#End Region

    Private Sub SetVersion()
        ' The version flag is compared in lower case, so both "S" and "s" hide tab "002".
        If m_sVesion.ToLower = "s" Then
            TabProduct.Tabs.Item("002").Visible = False
        End If
    End Sub

    Public Sub LoadInfoFromHQ(ByVal ds As DataSet, Optional ByVal f As Boolean = False)
        ' Combos are reloaded before the empty check, so f = True refreshes them even when no data
        ' arrives.
        If f = True Then LoadCombo()
        ' Table 0 is the header and must have at least one row. Only row 0 is read.
        If ds Is Nothing OrElse ds.Tables(0).Rows.Count = 0 Then Exit Sub
        s_NumberDownload = ds.Tables(0).Rows(0).Item("ID").ToString 'Chỗ này thêm vào để lấy số đơn hàng từ hệ thống trung tâm
        ' The group is reset to "-1", the same value cboObject_AfterCloseUp treats as no group.
        CboObjectGroup.Value = "-1"
        ' Setting the object raises cboObject_ValueChanged, which may choose an employee and a
        ' payment term. The next two lines then overwrite those choices with the downloaded
        ' values.
        cboObject.Value = ds.Tables(0).Rows(0).Item("s_Object_ID").ToString
        cboEmployee.Value = ds.Tables(0).Rows(0).Item("EmpID").ToString
        cboPaymentTerm.Value = ds.Tables(0).Rows(0).Item("KiHanTT").ToString
        txtS_IDFromHQ.Text = s_NumberDownload
        ' A DBNull in fVAT, fDiscount, Qty or Price makes CDbl throw, which stops the load part
        ' way through.
        cboTax.Text = CDbl(ds.Tables(0).Rows(0).Item("fVAT"))
        txtPercent.Text = Format(CDbl(ds.Tables(0).Rows(0).Item("fDiscount")), m_strFormatNum)
        ' Each row of table 1 becomes one product line, built from its ID, quantity, price and
        ' unit. The other AddProduct arguments are fixed at zero, "" or False.
        For Each r As DataRow In ds.Tables(1).Rows
             AddProduct(r.Item("Product_ID"), CDbl(r.Item("Qty")), CDbl(r.Item("Price")), False, False, _
                    (r.Item("Unit")), 0, 0, "", False, 0)
        Next
        ' Totals are recalculated once, after every line is added.
        SubTotal()
    End Sub

    ''' <summary>
    ''' KeyAscii is ByRef: setting it to 0 swallows the key. Digits (48–57), backspace (8) and "."
    ''' (46) pass through unchanged.
    ''' </summary>
    Public Sub UltraCombo_KeyPress(ByRef KeyAscii As Short, ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Select Case KeyAscii
            Case 48 To 57, 8, 46
            Case 13
                ' Enter is turned into a Tab key press through keybd_event, which moves focus to
                ' the next control.
                keybd_event(&H9, 0, 0, 0)
            Case Else
                If KeyAscii <> 46 Then
                    KeyAscii = 0
                    Beep()
                End If
        End Select

        ' Only one decimal point is allowed. For example, typing "." into "12.5" is swallowed, but
        ' typing it into "125" is accepted.
        If KeyAscii = 46 Then
            If InStr(cbo.Text, ".") <> 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub

#Region "Nhan vien"
    Private Sub cboEmployee_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' The filter "dt_Holidays is null" is passed to the shared close-up routine before the
        ' selection is read.
        FilterOwnerCombo_CloseUp(cbo, "dt_Holidays is null")
        If cboEmployee.Value Is Nothing Then Exit Sub
        If cboEmployee.Value = "" Then Exit Sub
        ' "-1" is the add-new entry. The user needs right A on the new-employee function before
        ' the dialog opens.
        If cboEmployee.Value = "-1" Then
            Dim m As MFuncRight = getPermitFunc(m_UIDLogin, CInt(enumFunc.FmNewEmployee))
            If m.A = False Then
                ModMain.ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim tmp As New FrmNewEmployee
            ' This ShowDialog overload returns the new employee's ID. An empty string means no
            ' employee was created, and the combo is then cleared.
            Dim s_ID As String = tmp.ShowDialog(True)
            If s_ID <> "" Then
                FillEmployee(cboEmployee, s_ID)
            Else
                cboEmployee.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        If cboEmployee.DataSource Is Nothing Then Exit Sub
        ' All columns are hidden first, so only the name and employee code show, whatever columns
        ' the data source brings.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        If cboEmployee.Rows.Count > 0 Then
            ' Row 0 is tinted so it stands apart from the real entries.
            cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboEmployee.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        cboEmployee.DisplayLayout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub
#End Region

#Region "Object"
    Private Sub cboObject_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        FilterOwnerCombo_CloseUp(cbo, "")
        If cboObject.Value Is Nothing Then Exit Sub
        Dim s_ID As String
        If cboObject.Value = "" Then Exit Sub
        ' Add-new path for a supplier. The dialog is preset to supplier, not customer.
        If cboObject.Value = "-1" Then
            Dim m As MFuncRight = getPermitFunc(m_UIDLogin, CInt(enumFunc.FmNewObject))
            If m.A = False Then
                ModMain.ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            Dim tmp As New FrmNewObject
            tmp.PageLoad()
            tmp.chCustomer.Checked = False
            tmp.chSupplier.Checked = True

            ' The new object inherits the current group only when a real group is chosen, that is,
            ' not Nothing, "-1" or "".
            If CboObjectGroup.Value Is Nothing = False AndAlso CboObjectGroup.Value <> "-1" AndAlso CboObjectGroup.Value <> "" Then
                tmp.cboGroup.Value = CboObjectGroup.Value
            End If
            s_ID = tmp.ShowDialog(True)

            If s_ID <> "" Then
                ' The list is reloaded so that it contains the new object. Single quotes in the ID
                ' are doubled for the Select filter, so O'Hara becomes 'O''Hara'.
                Dim dtObject As DataTable = LoadObject()
                cbo.DataSource = dtObject
                Dim rs() As DataRow = dtObject.Select("s_ID='" & s_ID.Trim.Replace("'", "''") & "'")
                ' If the reloaded table holds the ID, it is assigned directly. Otherwise
                ' SelectObject is given the ID to handle.
                If rs.Length > 0 Then
                    cbo.Value = s_ID
                Else
                    SelectObject(s_ID)
                End If
            Else
                cboObject.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If cboObject.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 60
        If cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboObject.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        cboObject.DisplayLayout.Bands(0).Columns("s_Object_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub

    Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        ' With no data source, no value, or the "-1" add-new entry, the address and phone are
        ' cleared and nothing else changes.
        If cboObject.DataSource Is Nothing Then
            txtAddress.Text = ""
            txtPhone.Text = ""
            Exit Sub
        End If
        If cboObject.Value Is Nothing Then
            txtAddress.Text = ""
            txtPhone.Text = ""
            Exit Sub
        End If
        If cboObject.Value = "-1" Then
            txtAddress.Text = ""
            txtPhone.Text = ""
            Exit Sub
        End If
        ' Details are read from the active row, not looked up by value. If no row is active, the
        ' fields keep their old text.
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = cboObject.ActiveRow
        If r Is Nothing Then Exit Sub
        Dim dtEmp As DataTable = cboEmployee.DataSource
        ' The employee is chosen only for a single import. row1 holds the logged-in employee and
        ' row2 the supplier's own employee; each is kept only when dt_Holidays is NULL.
        If dtEmp IsNot Nothing AndAlso Not isMultiImport Then
            Dim row1() As DataRow = dtEmp.Select("s_ID='" & IsNull(m_EmpLogin, "").ToString.Replace("'", "''") & "' and dt_Holidays is NULL") 'Neu la nhan vien dang login thi hien nhan vien dang login
            Dim row2() As DataRow = dtEmp.Select("s_ID='" & IsNull(r.Cells("s_Employee_ID").Value, "").ToString.Replace("'", "''") & "' and dt_Holidays is NULL")
            ' mbc.b_EmployLogin sets the order of preference. When it is True, the logged-in
            ' employee wins if active, then the supplier's employee. When it is False, the order
            ' is reversed. For example, if the flag is True but the logged-in employee has
            ' dt_Holidays set, the supplier's employee is used.
            If mbc.b_EmployLogin Then
                If row1.Length > 0 Then
                    cboEmployee.Value = m_EmpLogin
                ElseIf row2.Length > 0 Then
                    cboEmployee.Value = IsNull(r.Cells("s_Employee_ID").Value, "")
                ElseIf cboEmployee.Rows.Count > 1 Then
                    ' The final fallback activates row 1, skipping row 0, which is the row
                    ' InitializeLayout tints.
                    cboEmployee.Rows(1).Activated = True
                End If
            Else
                If row2.Length > 0 Then
                    cboEmployee.Value = IsNull(r.Cells("s_Employee_ID").Value, "")
                ElseIf row1.Length > 0 Then
                    cboEmployee.Value = m_EmpLogin
                ElseIf cboEmployee.Rows.Count > 1 Then
                    cboEmployee.Rows(1).Activated = True
                End If
            End If

        End If
        ' A supplier with no term, or with "-1", gets the second row of the term list, and only if
        ' the list has more than one row. Otherwise its own term is used.
        If IsNull(r.Cells("s_PaymentTerm").Value, "") = "" OrElse IsNull(r.Cells("s_PaymentTerm").Value, "") = "-1" Then
            If cboPaymentTerm.DataSource Is Nothing = False Then
                If cboPaymentTerm.Rows.Count > 1 Then
                    cboPaymentTerm.Rows(1).Selected = True
                End If
            End If
        Else
            cboPaymentTerm.Value = IsNull(r.Cells("s_PaymentTerm").Value, "")
        End If
        txtAddress.Text = IsNull(r.Cells("s_Address").Value, "")
        txtPhone.Text = IsNull(r.Cells("s_Phone1").Value, "")
        ' The debt display is refreshed after the supplier's details are filled in.
        GetDebt()

    End Sub

#End Region

#Region "Store"
    ''' <summary>
    ''' One handler serves both store combos, so it works on the sender rather than a named control.
    ''' </summary>
    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStore.InitializeLayout, cboStore1.InitializeLayout
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        If cbo.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        cbo.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub
#End Region

#Region "Nhom hang va thanh toan"
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        cboGroup.DisplayLayout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub
    Private Sub cboGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyUp
        If e.KeyCode = Keys.Enter Then
            GridProduct.Focus()
        End If
    End Sub
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        ' Each group change reloads the product list.
        LoadProduct()
    End Sub

    Private Sub cboPaymentTerm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Enter is sent on as Tab to move to the next field.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cboPaymentTerm_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPaymentTerm.AfterCloseUp
        If cboPaymentTerm.Value Is Nothing Then Exit Sub
        If cboPaymentTerm.Value = "" Then Exit Sub
        If cboPaymentTerm.Value = "-1" Then
            Dim m As MFuncRight = getPermitFunc(m_UIDLogin, CInt(enumFunc.FmNewPaymentTerm))
            If m.A = False Then
                ModMain.ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim tmp As New FrmNewPaymentTerm
            ' The payment-term dialog returns the IDKH_s code, not s_ID. The list is reloaded, the
            ' row is found by that code, and its s_ID becomes the value.
            Dim idkh As String = tmp.ShowDialog(True)
            If idkh <> "" Then
                Dim dtPayment As DataTable = b.getListPaymentTerm
                cboPaymentTerm.DataSource = dtPayment
                Dim rs() As DataRow = dtPayment.Select("IDKH_s='" & idkh.Trim.Replace("'", "''") & "'")
                ' If no row matches the returned code, the value is left unchanged.
                If rs.Length > 0 Then
                    cboPaymentTerm.Value = rs(0).Item("s_ID")
                End If
            Else
                cboPaymentTerm.Value = Nothing
            End If
        End If
    End Sub
    Private Sub cboPaymentTerm_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPaymentTerm.InitializeLayout
        If cboPaymentTerm.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' Only the term code and name stay visible; the s_ID used as the value remains hidden.
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboPaymentTerm.Rows.Count > 0 Then
            cboPaymentTerm.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboPaymentTerm.DisplayLayout.Bands(0).Columns("IDKH_s").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        cboPaymentTerm.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub

    Private Sub CboObjectGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CboObjectGroup.InitializeLayout
        If CboObjectGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Width = 60
        If CboObjectGroup.Rows.Count > 0 Then
            CboObjectGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub
    Private Sub CboObjectGroup_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboObjectGroup.AfterCloseUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' The group combo calls the shared close-up routine with an empty filter.
        FilterOwnerCombo_CloseUp(cbo, "")
    End Sub
#End Region

End Class
