' Handles the purchase-order form's toolbar clicks and input events. A single toolbar handler
' switches on the tool key to save, print, import order lines, browse records, edit, or pick a
' quote. Link labels open the group, customer, payment-term and employee forms as pickers and then
' reload or set the matching combo. Key and validation handlers keep the customer combo and the
' customer-code combo in step, filter dropdowns as the user types, and refocus a combo whose text
' matches no row.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each branch is chosen only by e.Tool.Key, so a tool whose key is not listed here does
    ''' nothing.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Dim s As String
        Select Case e.Tool.Key
            Case "bntImportMulti"
                ImportMulti()
            Case "bntSavePrint"
                ' The form is cleared and the report opened only after SAVE returns True, so a
                ' failed save leaves the entered data in place.
                If SAVE() = True Then
                    ClearInfo(1)
                    ViewReport()
                End If
            Case "bntImportExcel"
                ' The column-layout message is shown before the file picker, so the user sees it
                ' on every import attempt.
                s = "File import phải có cấu trúc sau:"
                s &= vbCrLf & "Cột 1: Mã hàng"
                s &= vbCrLf & "Cột 2: Tên hàng"
                s &= vbCrLf & "Cột 3: Số lượng"
                s &= vbCrLf & "Cột 4: Đơn giá(Không bắt buộc)"
                s &= vbCrLf & "Cột 5: ĐVT(Không bắt buộc)"
                s &= vbCrLf & "Cột 6: CK%(Không bắt buộc)"
                s &= vbCrLf & "Cột 7: CK Tiền(Không bắt buộc)"
                s &= vbCrLf & "Cột 8: Ghi chú(Không bắt buộc)"
                ShowMsgInfo(s, m_MsgCaption)
                Dim tb As DataTable = ImportExcel()
                ' A Nothing result from ImportExcel ends the import with no message.
                If tb Is Nothing Then Exit Sub
                ' Tables with fewer than three columns are rejected before ImportOrderExcel reads
                ' them.
                If tb.Columns.Count < 3 Then
                    ShowMsg("File không đúng cấu trúc!", m_MsgCaption)
                    Exit Sub
                End If
                ImportOrderExcel(tb)
            Case "btnFirst"
                ' The four browse buttons differ only in the second argument to getIDItem: 0 for
                ' btnFirst, 1 for btnPre, 2 for btnNext and 3 for btnLast. Each one starts from
                ' the current txtIDSort value.
                Dim sID As String = b.getIDItem(txtIDSort.Text, 0)
                ' An empty ID means no record was found, so the current record stays on screen.
                ' The toolbar below still switches to view mode.
                If sID <> "" Then
                    ClearInfo(1)
                    LoadInfo(sID, 0, False, False, False)
                End If
                ' After browsing, the form is read-only: Save is disabled and Save-and-close is
                ' hidden. Edit is shown but enabled only when f_SecE is True.
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If f_SecE = False Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
            Case "btnPre"
                Dim sID As String = b.getIDItem(txtIDSort.Text, 1)
                If sID <> "" Then
                    ClearInfo(1)
                    LoadInfo(sID, 0, False, False, False)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If f_SecE = False Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
            Case "btnNext"
                Dim sID As String = b.getIDItem(txtIDSort.Text, 2)
                If sID <> "" Then
                    ClearInfo(1)
                    LoadInfo(sID, 0, False, False, False)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If f_SecE = False Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
            Case "btnLast"
                Dim sID As String = b.getIDItem(txtIDSort.Text, 3)
                If sID <> "" Then
                    ClearInfo(1)
                    LoadInfo(sID, 0, False, False, False)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If f_SecE = False Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
            Case "btnSaveClose"
                If SAVE() = True Then
                    ClearInfo(1)
                    ' The confirmation is raised after Me.Close, so it appears once the form has
                    ' closed.
                    Me.Close()
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                End If
            Case "btnSave"
                If SAVE() = True Then
                    ' When txtIDSort is "0", ClearInfo(0) runs and the form stays open for another
                    ' entry. Any other value gets ClearInfo(1), the message, and then the form
                    ' closes.
                    If txtIDSort.Text = "0" Then
                        ClearInfo(0)
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Else
                        ClearInfo(1)
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                        Me.Close()
                    End If

                End If

            Case "btnExit"
                Me.Close()
            Case "btnQuote"
                ' The quote form opens as a picker with its toolbar and delete menu item hidden.
                ' ShowDialog returns the chosen quote ID, or "" when none is chosen.
                Dim f As New FrmQuote
                f.tbManager.Visible = False
                f.ctMenu.Items("tMnuDel").Visible = False
                Dim s_IDQU As String = ""
                ' A customer value that is Nothing, "" or "-1" counts as no customer, so "" is
                ' passed and the quote list is not limited to one customer.
                If cboObject.Value Is Nothing _
                    Or cboObject.Value = "" Or cboObject.Value = "-1" Then
                    s_IDQU = f.ShowDialog(True, "", dtOrderDate.Value)
                Else
                    s_IDQU = f.ShowDialog(True, cboObject.Value, dtOrderDate.Value)
                End If
                If s_IDQU <> "" Then
                    ' The first flag to LoadQuoteInfo is True only when txtSID is empty.
                    If txtSID.Text = "" Then
                        LoadQuoteInfo(s_IDQU, True, False, False)
                    Else
                        LoadQuoteInfo(s_IDQU, False, False, False)
                    End If
                End If
            Case "In_an"
                ViewReport()
            Case "btnEdit"
                EDIT()
        End Select
    End Sub
    Private Sub LinkGroupObject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkGroupObject.Click
        Dim f As New FrmObjectGroup
        f.tbManager.Visible = False
        ' An empty result means no group was chosen. The Else branch still reloads the group list,
        ' which brings in changes made inside the dialog.
        Dim rID As String = f.ShowDialog(True)
        If rID <> "" Then
            Dim dt As DataTable = CboObjectGroup.DataSource
            ' Single quotes are doubled so the ID is a valid DataTable.Select string literal. For
            ' example, O'Neil becomes s_ID='O''Neil'.
            Dim r() As DataRow = dt.Select("s_ID='" & rID.Replace("'", "''") & "'")
            ' The list is reloaded only when the returned ID is missing from the current data
            ' source, so that assigning Value finds a row.
            If r.Length = 0 Then
                LoadObjectGroup()
            End If
            CboObjectGroup.Value = rID
        Else
            LoadObjectGroup()
        End If
    End Sub
    Private Sub LinkObject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkObject.LinkClicked
        Dim f As New FrmObject
        Dim rID As String = f.ShowDialog(True, 1)
        If rID <> "" Then
            ' The old data source is kept before LoadObject replaces it. The lookup below runs
            ' against that old table: cboObject.Value is set directly only for an ID that was
            ' already listed, and other IDs go through SelectObject.
            Dim dt As DataTable = cboObject.DataSource
            cboObject.DataSource = LoadObject()
            Dim r() As DataRow = dt.Select("s_ID='" & rID.Trim.Replace("'", "''") & "'")
            If r.Length > 0 Then
                cboObject.Value = rID
            Else
                SelectObject(rID)
            End If
        Else
            cboObject.DataSource = LoadObject()
        End If
    End Sub
    Private Sub LinkPaymentTerm_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkPaymentTerm.LinkClicked
        Dim f As New FrmPaymentTerm
        f.tbManager.Visible = False
        ' The payment-term list is always reloaded after the dialog closes. A value that is no
        ' longer in the list is cleared, and only then is the returned ID applied.
        Dim rID As String = f.ShowDialog(True)
        cboPaymentTerm.DataSource = b.getListPaymentTerm
        If cboPaymentTerm.IsItemInList = False Then cboPaymentTerm.Value = ""
        If rID <> "" Then cboPaymentTerm.Value = rID
    End Sub
    Private Sub LinkEmployee_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmployee.LinkClicked
        Dim f As New FrmEmployee
        Dim rID As String
        rID = f.ShowDialog(True, False)
        ' FillEmployee runs only when the employee dialog returned an ID.
        If rID <> "" Then FillEmployee(cboEmployee, rID)
    End Sub

    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        ' Enter commits the customer through ChangeObject and moves on to the contact combo. Any
        ' other key opens the dropdown and filters it to rows where b_valid is 'true'.
        If e.KeyCode = Keys.Enter Then
            ChangeObject()
            cboContact.Focus()
        Else
            If cboObject.IsDroppedDown = False Then
                cboObject.ToggleDropdown()
            End If
            Select Case e.KeyCode
                ' Arrow keys do not re-filter, so moving through the open list does not reset it.
                Case Keys.Down, Keys.Left, Keys.Up, Keys.Right 'special cases
                    'do nothing
                Case Keys.Escape
                    cboObject.Text = ""
                    FilterOwnerCombo(cboObject, "b_valid='true'")
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cboObject, "b_valid='true'")
                Case Else
                    FilterOwnerCombo(cboObject, "b_valid='true'")
                    ' When typing leaves no matching customer, the customer-code combo is cleared
                    ' as well.
                    If cboObject.Value Is Nothing Then cboObjectID.Value = Nothing
            End Select
        End If
    End Sub

    Private Sub cboObject_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Leave
        ' When fChangeObject is True, the customer change is applied before the price level,
        ' product discounts and subtotal are recalculated in that order.
        If fChangeObject = True Then
            ChangeObject()
            ShowPriceLevel("")
            ChangeDiscountProduct()
            SubTotal()
        End If
    End Sub

    Private Sub cboContact_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboContact.Validated
        Dim id As Integer
        ' Empty text is allowed. Text that matches no row raises a message and keeps focus in the
        ' combo until the user corrects it.
        If cboContact.SelectedRow Is Nothing AndAlso Not cboContact.Text.Trim = "" Then
            id = 1
        Else
            id = 0
        End If
        If id = 1 Then
            ShowMsgMultiLang("Người liên hệ không tồn tại.", 1192)
            cboContact.Focus()
        End If
    End Sub

    Private Sub cboEmployee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployee.KeyUp
        ' Enter jumps to the payment-term combo. Other keys open the list and filter it to rows
        ' where dt_Holidays is null.
        If e.KeyCode = Keys.Enter Then
            cboPaymentTerm.Focus()
        Else
            If cboEmployee.IsDroppedDown = False Then
                cboEmployee.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Down, Keys.Left, Keys.Up, Keys.Right 'special cases
                    'do nothing
                Case Keys.Escape
                    cboEmployee.Text = ""
                    FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                Case Else
                    FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
            End Select
        End If
    End Sub
    Private Sub cboEmployee_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.Validated
        Dim id As Integer
        ' Same rule as the contact check: empty text passes, and text that matches no employee row
        ' keeps focus here.
        If cboEmployee.SelectedRow Is Nothing AndAlso Not cboEmployee.Text.Trim = "" Then
            id = 1
        Else
            id = 0
        End If
        If id = 1 Then
            ShowMsgMultiLang("Nhân viên không tồn tại.", 463)
            cboEmployee.Focus()
        End If
    End Sub
    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        Dim id As Integer
        If cboObject.SelectedRow Is Nothing AndAlso Not cboObject.Text.Trim = "" Then
            id = 1
        Else
            id = 0
        End If
        If id = 1 Then
            ShowMsgMultiLang("Khách hàng không tồn tại.", 459)
            cboObject.Focus()
        End If
    End Sub
    Private Sub cboPaymentTerm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPaymentTerm.KeyDown
        ' Enter moves focus to cboGroup.
        If e.KeyCode = Keys.Enter Then cboGroup.Focus()
    End Sub
    Private Sub cboPaymentTerm_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentTerm.Validated
        Dim id As Integer
        ' Same rule as the other combos: empty text passes, and text that matches no row raises a
        ' message and refocuses.
        If cboPaymentTerm.SelectedRow Is Nothing AndAlso Not cboPaymentTerm.Text.Trim = "" Then
            id = 1
        Else
            id = 0
        End If
        If id = 1 Then
            ShowMsgMultiLang("Người liên hệ không tồn tại.", 1192)
            cboPaymentTerm.Focus()
        End If
    End Sub

    Private Sub cboObjectID_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObjectID.InitializeLayout
        ' fcboOjectID makes this layout run once. The flag is set before the data-source check, so
        ' a first call with no data source still uses up that one run.
        If fcboOjectID = True Then Exit Sub
        fcboOjectID = True
        If cboObjectID.DataSource Is Nothing Then Exit Sub
        ' Every column is hidden, then only s_Object_ID is shown. The first row is tinted
        ' LightCyan.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next i

        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        If cboObjectID.Rows.Count > 0 Then
            cboObjectID.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
    End Sub
    Private Sub cboObjectID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObjectID.KeyUp
        ' The combo comes from sender, and the Name test decides which way values are copied. For
        ' cboObjectID, Enter or Tab copies its value into cboObject and moves focus there.
        Dim c As UltraCombo = sender
        ' Escape clears the text, restores the b_valid filter and closes the dropdown.
        If e.KeyCode = Keys.Escape Then
            c.Text = ""
            FilterOwnerCombo(c, "b_valid='true'")
            If c.IsDroppedDown Then c.ToggleDropdown()
        ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If c.IsDroppedDown Then c.ToggleDropdown()
            If c.Name = "cboObjectID" Then
                cboObject.Value = cboObjectID.Value
                cboObject.Focus()
            Else
                cboObjectID.Value = cboObject.Value
            End If
        Else
            If c.IsDroppedDown = False Then
                c.ToggleDropdown()
                ' Set the text box caret to the end.
                Dim tb As System.Windows.Forms.TextBox = c.Textbox
                tb.SelectionStart = tb.Text.Length
            End If
            ' When the typed text matches no row, the partner combo's text is cleared so the two
            ' combos do not show different customers.
            If c.Name = "cboObjectID" Then
                If c.Value Is Nothing Then cboObject.Text = ""
            Else
                If c.Value Is Nothing Then cboObjectID.Text = ""
            End If
            Select Case e.KeyCode
                Case Keys.Down, Keys.Up, Keys.Left, Keys.Right, Keys.Home, Keys.End
                    'do nothing
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(c, "b_valid='true'")
                Case Keys.Escape
                    'do nothing
                Case Else
                    FilterOwnerCombo(c, "b_valid='true'")
            End Select
        End If
    End Sub
    Private Sub cboObjectID_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectID.Validated
        Dim id As Integer
        If cboObjectID.SelectedRow Is Nothing AndAlso Not cboObjectID.Text.Trim = "" Then
            id = 1
        Else
            id = 0
        End If
        If id = 1 Then
            ShowMsgMultiLang("Khách hàng không tồn tại.", 459)
            cboObjectID.Focus()
        End If
    End Sub

    Private Sub cboObjectID_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectID.ValueChanged
        ' A Nothing value is ignored, so clearing the code combo does not clear the customer
        ' already chosen.
        If cboObjectID.Value Is Nothing Then Exit Sub
        cboObject.Value = cboObjectID.Value
    End Sub

    Private Sub txtdatcoc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdatcoc.KeyPress
        ' The character code is passed to clsu.UltraTextBox_KeyPress. A code of 0 afterwards means
        ' the key is rejected, and e.Handled keeps it out of the box.
        Dim KeyAsc As Integer = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(KeyAsc, sender)
        If KeyAsc = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtdatcoc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdatcoc.ValueChanged
        ' Each change re-formats the box with the m_strFormatCur currency format.
        clsu.UltraTextBox_Change(m_strFormatCur, sender)
    End Sub

    Private Sub Ch2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ch2.CheckedChanged
        ChangeLayOutFilter()
    End Sub
    Private Sub ChangeLayOutFilter()
        ' txtFind2 is visible only while Ch2 is checked. txtFind1 fills the row when it is alone
        ' and docks left when it shares the row.
        txtFind2.Visible = Ch2.Checked
        If Ch2.Checked = False Then
            txtFind1.Dock = DockStyle.Fill
        Else
            txtFind1.Dock = DockStyle.Left
        End If
    End Sub
    Private Sub txtPhone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyDown
        ' The phone lookup runs only on Enter with non-empty text. A customer is selected only
        ' when the returned record has a non-empty s_ID, otherwise nothing changes.
        If e.KeyCode = Keys.Enter AndAlso txtPhone.Text <> "" Then
            Dim oInfo As MLS_Objects = bObject.getInfoByPhone(txtPhone.Text)
            If Not oInfo Is Nothing AndAlso Not oInfo.s_ID = "" Then
                SelectObject(oInfo.s_ID)
            End If
        End If
    End Sub
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        ' Reloads the product list on demand.
        LoadProduct()
    End Sub
    Private Sub T_ViewImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_ViewImage.Click
        Dim r As UltraGridRow = GridProduct.ActiveRow
        ' A missing active row, or one with Index -1, is ignored, so s_ID is only read from a real
        ' data row.
        If r Is Nothing OrElse r.Index = -1 Then
            Exit Sub
        End If
        Dim s_IDProduct As String = r.Cells("s_ID").Value.ToString
        Dim f As New frmProductPhoto
        f.ShowForm(s_IDProduct)
    End Sub
    Private Sub T_AddImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_AddImage.Click
        Dim r As UltraGridRow = GridProduct.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then
            Exit Sub
        End If
        Dim s_IDProduct As String = r.Cells("s_ID").Value.ToString
        ' The "Done" message appears only when AddImageProduct returns True.
        If AddImageProduct(s_IDProduct) = True Then ShowMsgInfo("Done", "Thông báo")
    End Sub
End Class
