' Validates and saves the form's document header and the detail rows bound to Grid, writes an
' event-log text, and handles the combo and grid events used while editing. A save runs in this
' order: SAVE commits the grid row being edited, then CheckOK runs; if that passes, SAVE builds an
' MLs_Export_EndProduct from the controls, CompareChange builds the log text, and b.UpdateDB
' writes the header and the grid's DataSet. An empty txtSID marks a new record and a filled one
' marks an edit; this decides which rights flag, date checks and log text apply. After a
' successful save, sNumberIDOld, sIDOld and sSelect keep the saved number and ID. Grid and combo
' handlers reset bad cell values and filter lists as the user types.
Imports TorbeVia.Ulti.ModMain
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmNewUnInstall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which returns False; most
    ''' failures show a coded message and focus the control at fault.
    ''' </summary>
    Private Function CheckOK() As Boolean
        ' Starts from f_SecA, but when txtSID has a value (an edit) the result is replaced by
        ' f_SecE, so only that flag decides. This check shows no message of its own.
        Dim Da As Boolean = f_SecA
        If txtSID.Text <> "" Then Da = f_SecE
        If Da = False Then
            Return False
        End If
        ' The save is refused when KiemTraChotHangton returns True for the new date. For an edit,
        ' the stored date dtOLDDate is also checked, so the record can't be moved away from a
        ' blocked date either.
        If KiemTraChotHangton("", dt_DayMonth.Value) Then Return False

        If txtSID.Text <> "" Then
            If KiemTraChotHangton("", dtOLDDate) Then Return False
        End If

        ' The document number has two parts joined by "-"; for example txtNumID "12" and txtDateID
        ' "0524" give "12-0524". Both parts must be non-empty, and both failures use message 304.
        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtNumID.Focus()
            Return False
        End If
        If txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtDateID.Focus()
            Return False
        End If
        Dim strNumberID As String
        strNumberID = txtNumID.Text & "-" & txtDateID.Text
        ' Any answer other than Yes, including Cancel, stops the save. On Yes, getNumberID is
        ' called and checking goes on without testing the new number again.
        If b.CheckDulicate(strNumberID, txtSID.Text) Then
            If ShowMsgMultiLangYesNoCancel("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không?", 305) <> DialogResult.Yes Then
                txtNumID.Focus()
                Return False
            Else
                getNumberID()
            End If
        End If
        ' Nothing, "", "0" and "-1" all count as no employee chosen. "-1" is also the value
        ' cboEmployee_AfterCloseUp treats as a request to create an employee.
        If cboEmployee.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If
        If cboEmployee.Value = "" OrElse cboEmployee.Value = "0" OrElse cboEmployee.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If

        ' Quantities are read from the second table of the grid's DataSet. Rows marked Deleted are
        ' skipped because their values can't be read. A zero Qty fails here, since
        ' Grid_AfterCellUpdate already resets negative or non-numeric entries.
        If Grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng", 309)
            Return False
        End If
        Dim Ds As DataSet = Grid.DataSource
        Dim row As DataRow
        For Each row In Ds.Tables(1).Rows
            If Not row.RowState = DataRowState.Deleted Then
                If CDbl(row("Qty")) = 0 Then
                    ' The Vietnamese text is built inline with the material name and ID. Other
                    ' languages use text 1089 from clsLang with the name only.
                    If m_Lang = TorbeVia.Ulti.ModMain.Language.TiengViet Then
                        ShowMsg("Nguyên liệu (" & row("MaterialName") & ") có mã là (" & row("MaterialID") & ") chưa nhập số lượng.", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 1089) & "(" & row("MaterialName") & ")", m_MsgCaption)
                    End If
                    Return False
                End If
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Calling Update on the active row first pushes any cell still being edited into the DataSet,
    ''' so CheckOK and b.UpdateDB see the value just typed. The header is filled the same way as in
    ''' setInfo.
    ''' </summary>
    Private Function SAVE() As Boolean
        If Not Grid.ActiveRow Is Nothing Then Grid.ActiveRow.Update()
        If Not CheckOK() Then
            Return False
        Else
            Dim _Where As New MLs_Export_EndProduct
            _Where.s_ID = txtSID.Text
            _Where.i_IDSort = CInt(txtIDSort.Text)
            _Where.s_Number_ID = txtNumID.Text & "-" & txtDateID.Text
            _Where.dt_DayMonth = dt_DayMonth.Value
            _Where.s_Employee_ID = cboEmployee.Value
            _Where.s_Note = txtMemo.Text
            _Where.s_Creator = m_UIDLogin
            _Where.s_Editor = m_UIDLogin
            Dim _Ds As DataSet = Grid.DataSource
            ' The log text is built before b.UpdateDB runs, so the b.getInfo call inside
            ' CompareChange happens before this save is written.
            strEvent = CompareChange(_Where)
            If b.UpdateDB(_Where, _Ds) Then
                ' These remember what was just saved, and sSelect is set to the saved ID. The
                ' event is logged with Event_Save_OK before SAVE returns True.
                sNumberIDOld = _Where.s_Number_ID
                sIDOld = _Where.s_ID
                'Ɲҩ nhӟ chӑn ngay bҧn ghi vӯa edit/thêm mӟi
                sSelect = _Where.s_ID
                UpdateEvent(m_UIDLogin, strEvent, TorbeVia.Ulti.ModMain.TypeEvents.Event_Save_OK, , "")
                Return True
            Else
                ShowMsgInfoMultiLang("Quá trình lưu dữ liệu có lỗi. Kiểm tra và thực hiện lại !", 310)
            End If
        End If
    End Function

    ''' <summary>
    ''' There are three cases. A new record (empty s_ID) gives an "add" text with the number, which
    ''' is inline Vietnamese or otherwise event text 108. An edit in another language gives only
    ''' event text 109 and the number. An edit in Vietnamese loads the stored record through
    ''' b.getInfo and adds one clause for each of number, employee, note and total that differs. For
    ''' example, a stored note "a" changed to "b" adds a clause "(a) =&gt; (b)".
    ''' </summary>
    Private Function CompareChange(ByVal m As MLs_Export_EndProduct) As String
        Dim rtn As String = ""
        If (m.s_ID <> "") Then
            If m_Lang = TorbeVia.Ulti.ModMain.Language.TiengViet Then
                Dim old As MLs_Export_EndProduct = b.getInfo(m.s_ID)
                rtn = "Hiệu chỉnh phiếu tháo dỡ số (" & old.s_Number_ID & ")."

                If (m.s_Number_ID <> old.s_Number_ID) Then
                    rtn = rtn & "Hiệu chỉnh chứng từ (" & old.s_Number_ID & ") => (" & m.s_Number_ID & ")."

                End If

                ' The old employee ID is looked up in the combo's DataTable, with single quotes
                ' doubled for the Select filter. If no row matches, no employee clause is added.
                ' The new name is taken from the combo's display text.
                If (m.s_Employee_ID <> old.s_Employee_ID) Then
                    Dim tbb As DataTable = cboEmployee.DataSource
                    Dim foundrow As DataRow() = tbb.Select("s_ID='" + old.s_Employee_ID.Replace("'", "''") + "'")
                    If foundrow.Length > 0 Then
                        rtn = rtn & "Hiệu chỉnh nhân viên (" & foundrow(0).Item("s_Name").ToString() & ")=>(" & cboEmployee.Text.ToString() & ")."
                    End If
                End If
                If (m.s_Note <> old.s_Note) Then
                    rtn = rtn & "Hiệu chỉnh ghi chú (" & old.s_Note & ") => (" & m.s_Note & ")."
                End If

                ' Both totals are formatted with m_strFormatCur before they are written into the
                ' text.
                If (m.m_Total <> old.m_Total) Then
                    rtn = rtn & " Hiệu chỉnh tổng tiền (" & Format(old.m_Total, m_strFormatCur) & ") => (" & Format(m.m_Total, m_strFormatCur) & ")."

                End If
            Else
                rtn = clsLang.getLangEvent(m_Lang, 109) & "(" & m.s_Number_ID & ")"
            End If
        Else
            If m_Lang = TorbeVia.Ulti.ModMain.Language.TiengViet Then
                rtn = "Thêm mới phiếu tháo dỡ số (" & m.s_Number_ID & ")"
            Else
                rtn = clsLang.getLangEvent(m_Lang, 108) & "(" & m.s_Number_ID & ")"
            End If
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' Returns True at the first field that differs among ID, number, employee, note and total.
    ''' When m2 is Nothing, m1 is compared with blank values instead, and s_Number_ID is not checked
    ''' in that branch.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLs_Export_EndProduct, ByVal m2 As MLs_Export_EndProduct) As Boolean
        If Not m2 Is Nothing Then
            If (m1.s_ID <> m2.s_ID) Then Return True
            If (m1.s_Number_ID <> m2.s_Number_ID) Then Return True
            If (m1.s_Employee_ID <> m2.s_Employee_ID) Then Return True
            If (m1.s_Note <> m2.s_Note) Then Return True
            If (m1.m_Total <> m2.m_Total) Then Return True
        Else
            If (m1.s_ID <> "") Then Return True
            If (m1.s_Employee_ID <> "") Then Return True
            If (m1.s_Note <> "") Then Return True
            If (m1.m_Total <> 0) Then Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Builds the same header object as SAVE from the current controls. It does not assign m_Total.
    ''' </summary>
    Private Function setInfo() As MLs_Export_EndProduct
        Dim rtn As New MLs_Export_EndProduct
        rtn.s_ID = txtSID.Text
        rtn.i_IDSort = CInt(txtIDSort.Text)
        rtn.s_Number_ID = txtNumID.Text & "-" & txtDateID.Text
        rtn.dt_DayMonth = dt_DayMonth.Value
        rtn.s_Employee_ID = cboEmployee.Value
        rtn.s_Note = txtMemo.Text
        rtn.s_Creator = m_UIDLogin
        rtn.s_Editor = m_UIDLogin
        Return rtn
    End Function


    ''' <summary>
    ''' The "dt_Holidays is null" filter is applied again when the list closes. Choosing "-1" opens
    ''' the new-employee form, but only if the A flag from getPermitFunc is set. If the form returns
    ''' an ID, the combo is refilled through FillEmployee with that ID; if it returns an empty
    ''' result, the selection is cleared.
    ''' </summary>
    Private Sub cboEmployee_AfterCloseUp(sender As Object, e As EventArgs) Handles cboEmployee.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboEmployee, "dt_Holidays is null")
        If cboEmployee.Value Is Nothing Then
        Else
            If cboEmployee.Value = "" Then
                Exit Sub
            End If
            If cboEmployee.Value = "-1" Then
                Dim p As MFuncRight = getPermitFunc(m_UIDLogin, ModuleID.Mod_NewEmployeeInfor)
                If Not p.A Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim Frm As New FrmNewEmployee
                Dim strResult As String = Frm.ShowDialog(True)
                If strResult <> "" Then
                    FillEmployee(cboEmployee, strResult)
                Else
                    cboEmployee.Value = Nothing
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' With no data source there is nothing to lay out. Otherwise every column is hidden, then name
    ''' and employee code are shown, the first row is tinted, and both shown columns are sized to
    ''' fit all rows.
    ''' </summary>
    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        If cboEmployee.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns.Item("s_Name").Hidden = False
        e.Layout.Bands(0).Columns.Item("s_Employee_ID").Hidden = False
        If cboEmployee.Rows.Count > 0 Then
            cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub
    ''' <summary>
    ''' The same hide-all pattern is used here, showing only s_Name.
    ''' </summary>
    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStore.InitializeLayout
        If cboStore.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns.Item("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Every change of store reloads the product list through LoadProduct.
    ''' </summary>
    Private Sub cboStore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStore.ValueChanged
        LoadProduct()
    End Sub


    ''' <summary>
    ''' Shows only s_Name, using the same pattern as cboStore.
    ''' </summary>
    Private Sub cboStoreMaterial_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStoreMaterial.InitializeLayout
        If cboStoreMaterial.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns.Item("s_Name").Hidden = False
    End Sub
    ''' <summary>
    ''' Shows name and product code, and fixes the code column at 50 pixels wide.
    ''' </summary>
    Private Sub cboEndPro_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEndPro.InitializeLayout
        If cboEndPro.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns.Item("s_Name").Hidden = False
        e.Layout.Bands(0).Columns.Item("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 50
    End Sub

    ''' <summary>
    ''' Enter moves focus to cboStore. Any other key opens the list. Editing keys and typed
    ''' characters apply the holiday filter again, and Escape clears the text first. Arrow keys
    ''' leave the filter as it is, so the user can move through the current list.
    ''' </summary>
    Private Sub cboEmployee_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboEmployee.KeyUp
        Dim cb As Infragistics.Win.UltraWinGrid.UltraCombo
        cb = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        If e.KeyCode = Keys.Enter Then
            cboStore.Focus()
            Exit Sub
        End If

        If Not cboEmployee.IsDroppedDown Then cboEmployee.ToggleDropdown()

        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back
                FilterOwnerCombo(cb, "dt_Holidays is null")
            Case Keys.Escape
                cboEmployee.Text = ""
                FilterOwnerCombo(cb, "dt_Holidays is null")
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
            Case Else
                FilterOwnerCombo(cb, "dt_Holidays is null")
        End Select
    End Sub
    ''' <summary>
    ''' The check fails when the user typed text that matches no list row; ibh set to 1 is read as
    ''' True. The user sees message 463 and focus goes back to the combo.
    ''' </summary>
    Private Sub cboEmployee_Validated(sender As Object, e As EventArgs) Handles cboEmployee.Validated
        Dim ibh As Integer
        If cboEmployee.SelectedRow Is Nothing AndAlso cboEmployee.Text.Trim <> "" Then
            ibh = 1
        Else
            ibh = 0
        End If
        If ibh Then
            ShowMsgMultiLang("Nhân viên không tồn tại.", 463)
            cboEmployee.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same rule as for the employee combo: store text that matches no row shows message 1267.
    ''' </summary>
    Private Sub cboStore_Validated(sender As Object, e As EventArgs) Handles cboStore.Validated
        Dim ibh As Integer
        If cboStore.SelectedRow Is Nothing AndAlso cboStore.Text.Trim <> "" Then
            ibh = 1
        Else
            ibh = 0
        End If
        If ibh Then
            ShowMsgMultiLang("Kho hàng không tồn tại!", 1267)
            cboStore.Focus()
        End If
    End Sub
    ''' <summary>
    ''' This list is filtered with no extra condition. Enter closes the list and sends a Tab to move
    ''' to the next control. Tab only closes the list, since it already moves focus. Other keys open
    ''' the list and put the caret at the end of the text, so typed characters are added at the end.
    ''' </summary>
    Private Sub cboEndPro_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboEndPro.KeyUp
        Dim cb As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        If e.KeyCode = Keys.Escape Then
            cb.Text = ""
            FilterOwnerCombo(cb, "")
            If cb.IsDroppedDown Then
                cb.ToggleDropdown()
            End If
        ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If cb.IsDroppedDown Then
                cb.ToggleDropdown()
            End If
            If e.KeyCode <> Keys.Tab Then SendKeys.Send(vbTab)
        Else
            If Not cb.IsDroppedDown Then
                cb.ToggleDropdown()
                Dim tb As TextBox = cb.Textbox
                tb.SelectionStart = tb.Text.Length
            End If
            Select Case e.KeyCode
                Case Keys.Delete, Keys.Back
                    FilterOwnerCombo(cb, "")
                Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    FilterOwnerCombo(cb, "")
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Product text that matches no row shows message 1093 and keeps focus on the combo.
    ''' </summary>
    Private Sub cboEndPro_Validated(sender As Object, e As EventArgs) Handles cboEndPro.Validated
        Dim ibh As Integer
        If cboEndPro.SelectedRow Is Nothing AndAlso cboEndPro.Text.Trim <> "" Then
            ibh = 1
        Else
            ibh = 0
        End If
        If ibh Then
            ShowMsgMultiLang("Thành phẩm không tồn tại!", 1093)
            cboEndPro.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A non-numeric, empty or negative Qty or f_Quantity is reset to 1, and such an m_Price is
    ''' reset to 0. Setting the value raises this event again, and the new value passes. A zero
    ''' quantity passes here but is rejected for Qty by CheckOK.
    ''' </summary>
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        Select Case e.Cell.Column.Key
            Case "Qty"
                If Not IsNumeric(e.Cell.Row.Cells("Qty").Value) OrElse CDbl(IsNull(e.Cell.Row.Cells("Qty").Value, 0)) < 0 Then
                    ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                    e.Cell.Row.Cells("Qty").Value = 1
                End If
            Case "f_Quantity"
                If Not IsNumeric(e.Cell.Row.Cells("f_Quantity").Value) OrElse CDbl(IsNull(e.Cell.Row.Cells("f_Quantity").Value, 0)) < 0 Then
                    ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                    e.Cell.Row.Cells("f_Quantity").Value = 1
                End If
            Case "m_Price"
                If Not IsNumeric(e.Cell.Row.Cells("m_Price").Value) OrElse CDbl(IsNull(e.Cell.Row.Cells("m_Price").Value, 0)) < 0 Then
                    ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                    e.Cell.Row.Cells("m_Price").Value = 0
                End If
        End Select

    End Sub

    ''' <summary>
    ''' All cell edits are passed to UltraCellChange.
    ''' </summary>
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        UltraCellChange(e)
    End Sub
    ''' <summary>
    ''' Before a cell is activated, GridUnit's default view is filtered to the units of the active
    ''' row's product, with quotes doubled. The filter is skipped when GridUnit has no table or
    ''' there is no real active row.
    ''' </summary>
    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles Grid.BeforeCellActivate
        Dim dv As DataTable = GridUnit.DataSource
        If dv Is Nothing Then Exit Sub
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        dv.DefaultView.RowFilter = "s_Product_ID='" & row.Cells("s_Product_ID").Value.ToString().Replace("'", "''") & "'"
    End Sub
    ''' <summary>
    ''' Turns off the grid's built-in delete confirmation prompt.
    ''' </summary>
    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles Grid.BeforeRowsDeleted
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the layout form for this grid. Enter leaves edit mode in every column except
    ''' s_Note (compared without case), so Enter can be used inside the note. Any key other than
    ''' navigation, Delete, F2, Escape, Tab or F9 opens the dropdown in s_Unit and enters edit mode
    ''' in other columns, so typing begins an edit.
    ''' </summary>
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            frm.ShowDialog()
            Exit Sub

        End If

        If e.KeyCode = Keys.Return Then
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            If Grid.ActiveCell Is Nothing Then Exit Sub
            Dim c_key As String = Grid.ActiveCell.Column.Key
            If c_key.ToLower = "s_Note".ToLower Then Exit Sub
            Grid.PerformAction(UltraGridAction.ExitEditMode)
        ElseIf (e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Up And e.KeyCode <> Keys.Right And e.KeyCode <> Keys.Down And e.KeyCode <> Keys.Delete And e.KeyCode <> Keys.F2 And e.KeyCode <> Keys.Escape And e.KeyCode <> Keys.Tab And e.KeyCode <> Keys.F9) Then
            If Grid.ActiveCell Is Nothing Then Exit Sub
            If Grid.ActiveCell.Column.Key = "s_Unit" Then
                Grid.PerformAction(UltraGridAction.DropDown)
            Else
                Grid.PerformAction(UltraGridAction.EnterEditMode)
            End If

        End If
    End Sub

End Class
