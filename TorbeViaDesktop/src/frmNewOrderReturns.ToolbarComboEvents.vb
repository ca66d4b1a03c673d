' Handles the toolbar, the totals box and the combo boxes of the return order form, and the import
' of product lines from an Excel table. Toolbar clicks route to record navigation, saving,
' printing and the Excel import, which adds one product line per valid row and then recomputes
' totals through SubTotal. Choosing an object in cboObject cascades into the import-number list,
' address, phone, employee, contact list and debt. The fcboOject flag is shared with
' cboObject_InitializeLayout: it must be set before rebinding cboObject, or that handler skips its
' column setup. Picking the "-1" entry in a combo opens a create dialog after a permission check.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars

Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.TransHQ

Partial Public Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes the barcode box, the two search boxes, the fTextChange flag and the Ch2 check state
    ''' to the shared FilterProductNew routine, which works on GridProduct.
    ''' </summary>
    Private Sub FilterProduct()
        FilterProductNew(GridProduct, txtBarcode, txtFind1, txtFind2, fTextChange, Ch2.Checked)
    End Sub
    ''' <summary>
    ''' iKeyTax is set to 2 while keys are pressed in the tax box and set back to 1 on Leave. Enter
    ''' is turned into Tab so focus moves on, and that triggers the Leave formatting.
    ''' </summary>
    Private Sub txtTotalTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotalTax.KeyDown
        iKeyTax = 2
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Enter (13) is excluded so the KeyDown Tab handling is not disturbed. For any other key,
    ''' clsu.UltraTextBox_KeyPress may change cKeyAscii, and a result of 0 means the key is
    ''' rejected.
    ''' </summary>
    Private Sub txtTotalTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalTax.KeyPress
        Dim cKeyAscii As Short
        cKeyAscii = Asc(e.KeyChar)
        If cKeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(cKeyAscii, txtTotalTax)
            If cKeyAscii = 0 Then e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' An empty box is forced to 0 before formatting, so the formatter always gets a value. It is
    ''' then formatted with FormatTotal.
    ''' </summary>
    Private Sub txtTotalTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalTax.Leave
        If txtTotalTax.Text = "" Then txtTotalTax.Text = 0
        clsu.UltraTextBox_LostFocus(FormatTotal, txtTotalTax)
        iKeyTax = 1
    End Sub
    ''' <summary>
    ''' Left empty, so value changes in the tax box run no code.
    ''' </summary>
    Private Sub txtTotalTax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalTax.ValueChanged
    End Sub
    ''' <summary>
    ''' Product lines cannot be added while txtSIDFromHQ holds an ID. In that case only the message
    ''' is shown.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Phiếu xuất hàng trả được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1240)
            Exit Sub
        End If
        AddMultiProduct(False)
    End Sub
    ''' <summary>
    ''' The group picker returns the chosen ID, or an empty string when nothing was chosen. The
    ''' group list is reloaded only when the returned ID is missing from the bound table, so it can
    ''' be selected. A cancelled dialog also reloads the list to pick up any changes made in the
    ''' picker.
    ''' </summary>
    Private Sub LinkGroupObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkGroupObject.Click
        Dim cls As New FrmObjectGroup
        cls.tbManager.Visible = False

        Dim iID As String
        iID = cls.ShowDialog(True)
        If iID <> "" Then
            Dim tb As DataTable = CboObjectGroup.DataSource
            ' Single quotes are doubled so that an ID containing a quote cannot break the
            ' DataTable.Select filter expression.
            Dim rows As DataRow() = tb.Select("s_ID='" & iID.Replace("'", "''") & "'")
            If rows.Length = 0 Then
                LoadObjectGroup()
            End If
            CboObjectGroup.Value = iID
        Else
            LoadObjectGroup()
        End If
    End Sub
    ''' <summary>
    ''' Works like LinkGroupObject_Click. fcboOject is set before every rebind so that
    ''' cboObject_InitializeLayout hides columns again for the new data source.
    ''' </summary>
    Private Sub LinkObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkObject.Click
        Dim cls As New FrmObject
        Dim iID As String = cls.ShowDialog(True, 2)
        If iID <> "" Then
            Dim tb As DataTable = cboObject.DataSource
            Dim rows As DataRow() = tb.Select("s_ID='" & iID.Replace("'", "''") & "'")
            If rows.Length = 0 Then
                fcboOject = True
                cboObject.DataSource = LoadObject()
            End If
            cboObject.Value = iID
        Else
            fcboOject = True
            cboObject.DataSource = LoadObject()
        End If
    End Sub
    ''' <summary>
    ''' Nothing happens when the dialog returns an empty ID. Otherwise FillEmployee puts the ID into
    ''' cboEmployee.
    ''' </summary>
    Private Sub LinkEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkEmployee.Click
        Dim cls As New FrmEmployee
        Dim strID As String = cls.ShowDialog(True, False)
        If strID <> "" Then
            FillEmployee(cboEmployee, strID)
        End If
    End Sub
    ''' <summary>
    ''' The dataset chosen in the transfer list dialog goes straight to LoadInfoFromHQ, with False
    ''' as its second argument.
    ''' </summary>
    Private Sub lnkDownloadFromHQ_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDownloadFromHQ.LinkClicked
        Dim cls As New frmListTransHQ(True)
        Dim ds As DataSet = cls.ShowDialog(frmListTransHQ.Func.xuattrahang)
        LoadInfoFromHQ(ds, False)
    End Sub
    ''' <summary>
    ''' Each row whose first column is non-empty is looked up through bPro.getCode. A match becomes
    ''' a product line via AddProduct; rows with an empty first cell are ignored. Optional columns
    ''' are read only when the table has them, so a 3-column file gets these defaults: VAT -1, unit
    ''' "", discount % 0, discount cash 0, note "".
    ''' </summary>
    Private Sub ImportOrderExcel(ByVal tb As DataTable)
        Dim bContinue As Boolean = True
        ' Counts rows for the error message, and the first data row is reported as row 2.
        Dim iRow As Integer = 2
        For Each mRow As DataRow In tb.Rows
            Dim So_dh = mRow(0).ToString
            If So_dh <> "" Then
                Dim strProID As String
                Dim dPrice As Double
                Dim dVAT_pur As Double
                Dim dDVT As String
                Dim dDisper, dDisCash As Double
                Dim dNote As String
                strProID = bPro.getCode(So_dh, "")
                ' Only the first unknown code prompts. Yes clears bContinue, so later unknown
                ' codes jump to Ass and are skipped without asking. No ends the loop, but lines
                ' already added stay, and SubTotal still runs.
                If strProID = "" Then
                    If bContinue Then
                        If ShowMsgYesNo("Mã hàng '" & So_dh & "' dòng(" & iRow.ToString & ") trong file excel chưa được định nghĩa" & vbCrLf & "Chọn YES để tiếp tục(Bỏ qua dòng không hợp lệ)" & vbCrLf & "Chọn NO dừng lại để kiểm tra", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                            bContinue = False
                        Else
                            Exit For
                        End If
                    Else
                        GoTo Ass
                    End If
                Else
                    dPrice = 0
                    ' Non-numeric or null cells leave the price at 0 rather than failing the
                    ' conversion.
                    If Not IsDBNull(mRow(2)) AndAlso IsNumeric(mRow(2)) Then dPrice = CType(mRow(2), Double)
                    ' -1 stands for no VAT given in the file, which lets AddProduct tell it apart
                    ' from a real 0% rate.
                    dVAT_pur = -1
                    If tb.Columns.Count > 3 Then
                        If Not IsDBNull(mRow(3)) AndAlso IsNumeric(mRow(3)) Then dVAT_pur = mRow(3)
                    End If
                    dDVT = ""
                    If tb.Columns.Count > 4 Then dDVT = mRow(4).ToString
                    dDisper = 0
                    If tb.Columns.Count > 5 Then
                        If Not IsDBNull(mRow(5)) AndAlso IsNumeric(mRow(5)) Then dDisper = mRow(5)
                    End If
                    dDisCash = 0
                    If tb.Columns.Count > 6 Then
                        If Not IsDBNull(mRow(6)) AndAlso IsNumeric(mRow(6)) Then dDisCash = mRow(6)
                    End If
                    dNote = ""
                    If tb.Columns.Count > 7 Then dNote = mRow(7).ToString
                    AddProduct(strProID, dPrice, dVAT_pur, False, False, dDVT, dDisper, dDisCash, dNote, True)
                End If
            End If

            iRow = iRow + 1
Ass:
        Next
        ' Runs once after all rows, so totals reflect every added line, including when the loop
        ' was stopped early.
        SubTotal()
    End Sub
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "bntImportexcel"
                ' The import requires cboObject to have a value first.
                If cboObject.Value Is Nothing Then
                    ShowMsg("Chưa chọn nhà cung cấp", "Thông báo")
                    cboObject.Focus()
                    Exit Sub
                End If
                Dim strString As String
                strString = "File import phải có cấu trúc sau:"
                strString = strString & vbCrLf & "Cột 1: Mã hàng"
                strString = strString & vbCrLf & "Cột 2: Tên hàng"
                strString = strString & vbCrLf & "Cột 3: Số lượng"
                strString = strString & vbCrLf & "Cột 4: Đơn giá(Không bắt buộc)"
                strString = strString & vbCrLf & "Cột 5: ĐVT(Không bắt buộc)"
                strString = strString & vbCrLf & "Cột 6: CK%(Không bắt buộc)"
                strString = strString & vbCrLf & "Cột 7: CK Tiền(Không bắt buộc)"
                strString = strString & vbCrLf & "Cột 8: Ghi chú(Không bắt buộc)"
                ' The expected column layout is shown before the file dialog. A null table
                ' (ImportExcel returned nothing) ends quietly, and fewer than 3 columns is
                ' rejected before any row is read.
                ShowMsgInfo(strString, m_MsgCaption)
                Dim tb As DataTable = ImportExcel()
                If tb Is Nothing Then Exit Sub
                If tb.Columns.Count < 3 Then
                    ShowMsg("File không đúng cấu trúc!", m_MsgCaption)
                    Exit Sub
                End If
                ImportOrderExcel(tb)
            ' The four navigation buttons differ only in the direction code passed to b.getIDItem
            ' (0 first, 1 previous, 2 next, 3 last) with the current txtIDSort. txtIDSort.Text is
            ' converted implicitly to Double, so it must hold a number. The form is cleared and
            ' reloaded only when an ID comes back.
            Case "btnFirst"
                Dim iIDSort As Double = txtIDSort.Text
                Dim strID As String = b.getIDItem(iIDSort, 0)
                If strID <> "" Then
                    ClearInfo()
                    LoadInfo(strID)
                End If
                ' After navigating, the record is shown read-only: Save is disabled,
                ' Save-and-close is hidden and Edit is shown. Edit can be clicked only when f_SecE
                ' is true.
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If Not f_SecE Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
            Case "btnPre"
                Dim iIDSort As Double = txtIDSort.Text
                Dim strID As String = b.getIDItem(iIDSort, 1)
                If strID <> "" Then
                    ClearInfo()
                    LoadInfo(strID)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If Not f_SecE Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
            Case "btnNext"
                Dim iIDSort As Double = txtIDSort.Text
                Dim strID As String = b.getIDItem(iIDSort, 2)
                If strID <> "" Then
                    ClearInfo()
                    LoadInfo(strID)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If Not f_SecE Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True

                End If
            Case "btnLast"
                Dim iIDSort As Double = txtIDSort.Text
                Dim strID As String = b.getIDItem(iIDSort, 3)
                If strID <> "" Then
                    ClearInfo()
                    LoadInfo(strID)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If Not f_SecE Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
            Case "btnSaveClose"
                SaveAndClose()
            ' On a successful SAVE the form is cleared. It stays open only when txtIDSort reads
            ' "0", and for any other value it closes.
            Case "btnSave"
                Dim bCheck As Boolean = SAVE()
                If bCheck Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                    Else
                        ClearInfo()
                        Me.Close()
                    End If
                End If
            ' Edit just switches the toolbar state: Save becomes clickable and Edit is greyed out
            ' until the next navigation.
            Case "btnEdit"
                tbManager.Tools("btnSave").SharedProps.Enabled = True
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
            Case "btnPrint"
                ' Printing needs at least one of sNumberIDOld or sIDOld to be set.
                If sNumberIDOld = "" And sIDOld = "" Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Exit Sub
                End If
                ShowPrintDialog()
            Case "btnExit"
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Passes the closed combo to FilterOwnerCombo_CloseUp with an empty filter.
    ''' cboEmployee_AfterCloseUp uses the same routine with a holiday filter.
    ''' </summary>
    Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        Dim cbx As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        FilterOwnerCombo_CloseUp(cbx, "")
    End Sub
    ''' <summary>
    ''' When chSelectImport is ticked, cboImport is bound to b.getListImport for the current object
    ''' value and txtSID. Otherwise it is unbound. Either way its selection is cleared, so an import
    ''' number never survives a change of object.
    ''' </summary>
    Private Sub LoadNumberImport()
        If Not cboObject Is Nothing AndAlso chSelectImport.Checked Then
            cboImport.DisplayMember = "s_Import_ID"
            cboImport.ValueMember = "s_ID"
            cboImport.DataSource = b.getListImport(cboObject.Value, txtSID.Text)
        Else
            cboImport.DataSource = Nothing
        End If
        cboImport.Value = Nothing
    End Sub
    ''' <summary>
    ''' The import list is refreshed before any checks, so it also resets when the value becomes
    ''' empty. The "-1" entry opens the create dialog. Setting cbx.Value or cboObject.Value here
    ''' raises this handler again for the new value.
    ''' </summary>
    Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        Dim cbx As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        LoadNumberImport()
        If cbx.Value Is Nothing Then

            Exit Sub
        ElseIf cbx.Value = "" Then
            Exit Sub
        ElseIf cbx.Value = "-1" Then '"Thêm mới"
            ' Function right 11 must grant its A flag before a new object may be created.
            Dim mFuncR As MFuncRight = getPermitFunc(m_UIDLogin, 11)
            If Not mFuncR.A Then
                ShowMsgMultiLang("Người dùng không được cấp quyền thêm mới!", 8)
                Exit Sub
            End If

            Dim cls1 As New FrmNewObject
            ' The new-object dialog is preset with the current group only for a real group value
            ' (not empty, "-1" or "0").
            If Not CboObjectGroup.Value Is Nothing AndAlso CboObjectGroup.Value <> "" AndAlso CboObjectGroup.Value <> "-1" AndAlso CboObjectGroup.Value <> "0" Then
                cls1.m_ObjectGroupID = CboObjectGroup.Value
            End If
            Dim strID As String = cls1.ShowDialog(False)
            If strID <> "" Then
                Dim tb As DataTable = LoadObject()
                cboObject.DataSource = tb
                ' After the list is reloaded, the new ID is selected directly when it is present.
                ' Otherwise SelectObject handles it.
                Dim rows As DataRow() = tb.Select("s_ID='" & strID.Trim.Replace("'", "''") & "'")
                If rows.Length > 0 Then
                    cbx.Value = strID
                Else
                    SelectObject(strID)
                End If
            Else
                cboObject.Value = Nothing
            End If
        End If
        ' Address and phone are cleared when there is no list, or when both the value and the
        ' typed text are empty. A typed text without a value falls through to GetDebt without
        ' filling details.
        If cboObject.DataSource Is Nothing Then
            txtAddress.Text = ""
            txtPhone.Text = ""
        ElseIf cboObject.Value Is Nothing AndAlso cboObject.Text = "" Then
            txtAddress.Text = ""
            txtPhone.Text = ""
        Else
            If Not cboObject.Value Is Nothing Then
                If cboObject.ActiveRow Is Nothing Then Exit Sub
                txtAddress.Text = IsNull(cboObject.ActiveRow.Cells("s_Address").Value, "")
                txtPhone.Text = IsNull(cboObject.ActiveRow.Cells("s_Phone1").Value, "")
                Dim tbEmp As DataTable = cboEmployee.DataSource
                If Not tbEmp Is Nothing Then
                    ' Both candidates must exist in the employee table with a null dt_Holidays.
                    ' mRowE1 checks the logged-in employee and mRowE checks the object's own
                    ' employee.
                    Dim mRowE1 As DataRow() = tbEmp.Select("s_ID='" & IsNull(m_EmpLogin, "").ToString.Replace("'", "''") & "' and dt_Holidays is NULL")
                    Dim mRowE As DataRow() = tbEmp.Select("s_ID='" & IsNull(cboObject.ActiveRow.Cells("s_Employee_ID").Value, "").ToString.Replace("'", "''") & "' and dt_Holidays is NULL")
                    ' mbc.b_EmployLogin decides which candidate wins. When true, the login
                    ' employee is tried first; when false, the object's employee is tried first.
                    ' If neither qualifies, row 1 is activated, skipping row 0, which
                    ' cboEmployee_InitializeLayout highlights.
                    If mbc.b_EmployLogin Then
                        If mRowE1.Length > 0 Then
                            cboEmployee.Value = m_EmpLogin
                        ElseIf mRowE.Length > 0 Then
                            cboEmployee.Value = IsNull(cboObject.ActiveRow.Cells("s_Employee_ID").Value, "")
                        Else
                            If cboEmployee.Rows.Count > 1 Then
                                cboEmployee.Rows(1).Activated = True
                            End If
                        End If
                    Else
                        If mRowE.Length > 0 Then
                            cboEmployee.Value = IsNull(cboObject.ActiveRow.Cells("s_Employee_ID").Value, "")
                        ElseIf mRowE1.Length > 0 Then
                            cboEmployee.Value = m_EmpLogin
                        Else
                            If cboEmployee.Rows.Count > 1 Then
                                cboEmployee.Rows(1).Activated = True
                            End If
                        End If
                    End If
                End If
                ' Contacts are reloaded for the selected object, and the first contact is
                ' preselected when any exist.
                cboContact.Text = ""
                cboContact.DisplayMember = "s_Name"
                cboContact.ValueMember = "s_ID"
                cboContact.DataSource = bObject.getListContact_Custom(cboObject.ActiveRow.Cells("s_ID").Value)
                If cboContact.Rows.Count > 0 Then
                    cboContact.Rows(0).Selected = True
                End If
            End If
            ' Runs whenever the list is bound and a value or text is present.
            GetDebt()
        End If
    End Sub
    ''' <summary>
    ''' Acts only once per rebind: fcboOject is reset at once, so later layout events keep the
    ''' user's column changes. Every column is hidden, then only s_Name and s_Object_ID are shown
    ''' and sized to the widest row.
    ''' </summary>
    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If Not fcboOject Then Exit Sub
        fcboOject = False
        If cboObject.DataSource Is Nothing Then Exit Sub
        Dim j As Integer
        For j = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        cboObject.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        cboObject.DisplayLayout.Bands(0).Columns("s_Object_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub
    ''' <summary>
    ''' Only s_Name is left visible, and the contact columns keep their default widths.
    ''' </summary>
    Private Sub cboContact_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboContact.InitializeLayout
        If cboContact.DataSource Is Nothing Then Exit Sub
        Dim j As Integer
        For j = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    ''' <summary>
    ''' The holiday filter is applied on close-up. The "-1" entry creates an employee only when
    ''' function right 27 grants A. A cancelled dialog clears the selection so "-1" does not stay
    ''' chosen.
    ''' </summary>
    Private Sub cboEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboEmployee, "dt_Holidays is null")
        If cboEmployee.Value Is Nothing Then
            Exit Sub
        ElseIf cboEmployee.Value = "" Then
            Exit Sub
        ElseIf cboEmployee.Value = "-1" Then '"Thêm mới"
            Dim mFuncR As MFuncRight = getPermitFunc(m_UIDLogin, 27)
            If Not mFuncR.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim cls1 As New FrmNewEmployee
            Dim strID As String = cls1.ShowDialog(True)
            If strID <> "" Then
                FillEmployee(cboEmployee, strID)
            Else
                cboEmployee.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows only s_Name and s_Employee_ID. Row 0 is tinted LightCyan to set it apart from the real
    ''' employee rows.
    ''' </summary>
    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        If cboEmployee.DataSource Is Nothing Then Exit Sub
        Dim j As Integer
        For j = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        If cboEmployee.Rows.Count > 0 Then
            cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboEmployee.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        cboEmployee.DisplayLayout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub
End Class
