' Handles the events of a form with a two-band grid, where parent rows in band 0 hold child
' (component) rows in band 1, plus a unit grid, a toolbar and header entry controls. Numeric cell
' edits are checked and reset, and any edit in a child row recomputes its parent's m_Price from
' the children. Activating a grid row filters GridUnit to that product's units, and picking a unit
' rescales the active row's price by the conversion ratio before SubTotal runs. Layout setup runs
' once per form, guarded by fGrid, and f_SecXemgiamua decides whether prices are shown and whether
' the layout dialog opens.
Imports System.Resources
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TorbeVia.TransHQ
Partial Public Class FrmNewInstall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rejects non-numeric or negative input in the four numeric columns. Qty and f_Quantity fall
    ''' back to 1 and m_Price and m_Cost to 0. An empty cell (Nothing or DBNull) fails IsNumeric, so
    ''' it is reset too. Edits to any other column skip the checks but still reach the parent
    ''' recompute below.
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
            Case "m_Cost"
                If Not IsNumeric(e.Cell.Row.Cells("m_Cost").Value) OrElse CDbl(IsNull(e.Cell.Row.Cells("m_Cost").Value, 0)) < 0 Then
                    ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                    e.Cell.Row.Cells("m_Cost").Value = 0
                End If
        End Select
        ' Only child rows have a ParentRow, so an edit in a top-level row never triggers the
        ' recompute. Any column edit in a child row, not just the four checked above, refreshes
        ' the parent's price.
        If Not e.Cell.Row.ParentRow Is Nothing Then
            Dim rp As Infragistics.Win.UltraWinGrid.UltraGridRow = e.Cell.Row.ParentRow
            TinhLaigiaLapRap(rp)
        End If
    End Sub

    ''' <summary>
    ''' Sets the parent's m_Price to the sum of Qty × m_Price over its first child band, divided by
    ''' the parent's f_Quantity. Example: children 2 × 10 and 3 × 5 give 35, and a parent f_Quantity
    ''' of 5 makes the price 7. When f_Quantity is 0 or empty, the undivided total is stored.
    ''' </summary>
    Private Sub TinhLaigiaLapRap(ByVal rp As Infragistics.Win.UltraWinGrid.UltraGridRow)
        If Not rp.ChildBands Is Nothing AndAlso rp.ChildBands.Count > 0 Then
            Dim giatrieTong As Double = 0
            Dim f_Quantity As Double = IsNull(rp.Cells("f_Quantity").Value, 0)
            ' Only ChildBands(0) is summed; rows in any further child band do not contribute.
            For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In rp.ChildBands(0).Rows
                giatrieTong += IsNull(r.Cells("Qty").Value, 0) * IsNull(r.Cells("m_Price").Value, 0)
            Next
            If f_Quantity <> 0 Then
                ' The quotient goes through Format with m_strFormatCur and is converted back to
                ' Double, so the stored price is rounded the way that currency format rounds.
                giatrieTong = Format(giatrieTong / f_Quantity, m_strFormatCur)
            End If
            rp.Cells("m_Price").Value = giatrieTong
        End If
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
    End Sub

    ''' <summary>
    ''' Narrows the unit list (GridUnit's DataTable) to the units of the grid's active row, so the
    ''' s_Unit dropdown shows only that product's units. It does nothing until GridUnit has a
    ''' DataTable bound and a real data row is active.
    ''' </summary>
    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles Grid.BeforeCellActivate
        Dim dt As DataTable = DirectCast(GridUnit.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        row = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        ' Single quotes are doubled for the RowFilter expression, so an ID of A'1 becomes the
        ' literal 'A''1' instead of breaking the filter.
        dt.DefaultView.RowFilter = "s_Product_ID='" & row.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'"
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles Grid.BeforeRowsDeleted
        ' Turns off the grid's built-in confirmation, so selected rows are deleted without a
        ' prompt.
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the grid layout dialog, but only when f_SecXemgiamua is set. Enter toggles edit
    ''' mode on the active cell. Other non-navigation keys start editing right away, so typing on a
    ''' cell goes straight into it.
    ''' </summary>
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If f_SecXemgiamua Then
            If e.Control And e.KeyCode = Keys.Z Then
                Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
                f.ShowDialog()
                Exit Sub
            End If
        End If
        If e.KeyCode = Keys.Return Then
            ' Nếu phím Enter thì chỉnh sửa tức là ấn F2
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim strName As String 'column name
            row = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 OrElse Grid.ActiveCell Is Nothing Then Exit Sub
            strName = Grid.ActiveCell.Column.Key
            ' The s_Note column is compared case-insensitively and excluded, so Enter there keeps
            ' its default behaviour instead of toggling edit mode.
            If strName.ToLower = "s_Note".ToLower Then Exit Sub
            Grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ToggleEditMode)

        ElseIf e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Up And e.KeyCode <> Keys.Right And e.KeyCode <> Keys.Down And e.KeyCode <> Keys.Delete And e.KeyCode <> Keys.F2 And e.KeyCode <> Keys.Escape And e.KeyCode <> Keys.Tab And e.KeyCode <> Keys.F9 Then
            If Grid.ActiveCell Is Nothing Then Exit Sub
            ' s_Unit is a dropdown list, so it is opened as well as entered, letting the user pick
            ' a unit at once.
            If Grid.ActiveCell.Column.Key = "s_Unit" Then
                Grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditModeAndDropdown)
            Else
                Grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
            End If
        End If
    End Sub
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = (Grid.ActiveRow)
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim key As String = Grid.ActiveCell.Column.Key
        Dim strDataType As String
        ' The column type is looked up by key in the band of the active row, so a component row's
        ' cell is read from the component band.
        strDataType = row.Band.Columns(key).DataType.ToString
        ' Suppresses the grid's own error dialog. Non-string columns show a message and get their
        ' original value back, while string columns are simply cleared.
        e.RaiseErrorEvent = False
        If strDataType <> "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            Grid.ActiveCell.Value = ""
        End If
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The fGrid flag makes the setup run only on the first InitializeLayout for this form, so
        ' a later rebind keeps the formatting already applied.
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        Next
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        Grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        Dim f32 As Integer = 0
        ' The two product columns select the whole row on click instead of entering edit mode.
        e.Layout.Bands(0).Columns("EndProID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("EndProName").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("s_Unit").ValueList = Me.GridUnit
        e.Layout.Bands(0).Columns("StoreName").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("StoreName").ValueList = Me.GridStore

        If e.Layout.Bands.Count > 1 Then
            'Grid chi tiet
            e.Layout.Bands(1).Override.RowSelectorWidth = 20
            e.Layout.Bands(1).Columns("InitQty").CellAppearance.BackColor = Color.MistyRose
            e.Layout.Bands(1).Columns("StoreName").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
            e.Layout.Bands(1).Columns("StoreName").ValueList = Me.GridStoreMetarial
        End If

        ' The child-band Qty and InitQty columns become editable, and are highlighted, only when
        ' both A and U are set on the permission record for function 43. Otherwise a click just
        ' selects the row.
        Dim m As MFuncRight = getPermitFunc(m_UIDLogin, 43)
        If Not m.A OrElse Not m.U Then
            e.Layout.Bands(1).Columns("Qty").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Bands(1).Columns("InitQty").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Else
            e.Layout.Bands(1).Columns("Qty").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            e.Layout.Bands(1).Columns("Qty").CellAppearance.BackColor = Color.MistyRose
            e.Layout.Bands(1).Columns("InitQty").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            e.Layout.Bands(1).Columns("InitQty").CellAppearance.BackColor = Color.MistyRose
        End If

        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        ' When f_SecXemgiamua is off, m_Price is hidden in both bands; the same flag gates the
        ' Ctrl+Z layout dialog.
        If Not f_SecXemgiamua Then
            e.Layout.Bands(0).Columns("m_Price").Hidden = True
            e.Layout.Bands(1).Columns("m_Price").Hidden = True
        End If

    End Sub
    ''' <summary>
    ''' Double-clicking a row that has child bands expands or collapses it together with all its
    ''' descendants.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Not Grid.ActiveRow.ChildBands Is Nothing Then
            If Grid.ActiveRow.IsExpanded Then
                Grid.ActiveRow.CollapseAll()
            Else
                Grid.ActiveRow.ExpandAll()
            End If
        End If
    End Sub

    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        ' Hit-tests the pointer against the grid layout and reads the row context from the element
        ' under it. Header, summary and non-data elements give no usable row and end the handler.
        Dim uiElement As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If uiElement Is Nothing Then
            Return
        Else
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = CType(uiElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)

            If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then
                Return
            End If
        End If


    End Sub
    ''' <summary>
    ''' Hides every column first, then shows only s_Unit and f_ConvertedQuantity in positions 0 and
    ''' 1, with captions taken from the current language strings.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        If GridUnit.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True 'An toan nhat
        Next
        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Dim f32 As Integer = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = f32
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        f32 += 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = f32
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        GridUnit.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        row = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub
        ' Rescales the price from the old conversion factor to the new one: price × new
        ' f_ConvertedQuantity / old Exchange. Example: a price of 120 with Exchange 12, changed to
        ' a unit converting at 1, gives 120 × 1 / 12 = 10, and Exchange becomes 1. When Exchange
        ' is 0, both values stay unchanged.
        If row.Cells("Exchange").Value <> 0 Then
            row.Cells("m_Price").Value = row.Cells("m_Price").Value * e.Row.Cells("f_ConvertedQuantity").Value / row.Cells("Exchange").Value
            row.Cells("Exchange").Value = e.Row.Cells("f_ConvertedQuantity").Value
        End If
        ' SubTotal runs on every selection, even when the price was not rescaled.
        SubTotal()
    End Sub

    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnSaveClose"
                ' The form is cleared and closed only when SAVE returns True; a failed save leaves
                ' everything as it was.
                If SAVE() = True Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ClearInfo()
                    Me.Close()
                End If
            Case "btnSave"
                If SAVE() = True Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ' A txtIDSort of "0" keeps the form open and cleared for another entry; any
                    ' other value clears it and closes the form.
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                    Else
                        ClearInfo()
                        Me.Close()
                    End If
                End If
            Case "btnExit"
                Me.Close()
            Case "In_an"
                ' Printing needs at least one of sNumberIDOld or sIDOld to be non-empty; otherwise
                ' a message is shown and nothing is printed.
                If sNumberIDOld = "" And sIDOld = "" Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Exit Sub
                End If
                ShowDialogPrint()
            Case "btnEdit"
                ' Editing disables its own button and enables Save.
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
                tbManager.Tools("btnSave").SharedProps.Enabled = True
        End Select
    End Sub

    Private Sub LinkEmployee_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmployee.LinkClicked
        Dim f As New FrmEmployee()
        Dim strValue As String
        ' The picker returns the chosen value as a string; an empty string means nothing was
        ' picked, and the combo is left unchanged.
        strValue = f.ShowDialog(True, False)
        If strValue <> "" Then
            FillEmployee(Me.cboEmployee, strValue)
        End If
    End Sub

    Private Sub txtNumID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyDown
        ' Enter moves through the header fields in a fixed chain: txtNumID, txtDateID,
        ' dt_DayMonth, cboEmployee, then cboStore (from cboEmployee_KeyUp), cboStoreMaterial and
        ' txtMemo.
        If e.KeyCode = Keys.Enter Then
            txtDateID.Focus()
        End If
    End Sub

    Private Sub txtDateID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateID.KeyDown
        If e.KeyCode = Keys.Enter Then
            dt_DayMonth.Focus()
        End If
    End Sub

    Private Sub dt_DayMonth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dt_DayMonth.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboEmployee.Focus()
        End If
    End Sub

    Private Sub cboStore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStore.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboStoreMaterial.Focus()
        End If
    End Sub

    Private Sub cboStoreMaterial_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStoreMaterial.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMemo.Focus()
        End If
    End Sub
    Private Sub cboEndPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEndPro.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A separate chain runs from cboEndPro to txtQty and then to the add button.
            txtQty.Focus()
        End If
    End Sub

    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnAdd.Select()
        End If
    End Sub

    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            ' The key codes 46 and 44 (period and comma) are always swallowed, so txtNumID cannot
            ' take decimal or group separators.
            Case 46, 44
                e.Handled = True
            Case 13
                ' do nothing
            Case Else
                ' The shared key filter decides whether other keys are allowed; when KeyAscii
                ' comes back as 0, the key is marked handled and discarded.
                clsu.UltraTextBox_KeyPress(KeyAscii, txtNumID)
                If KeyAscii = 0 Then
                    e.Handled = True
                End If
        End Select
    End Sub

    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            Case 13
                'do nothing
            Case Else
                ' Unlike txtNumID, txtQty does not block periods and commas up front; every key
                ' except Enter goes through the shared filter.
                clsu.UltraTextBox_KeyPress(KeyAscii, txtQty)
                If KeyAscii = 0 Then
                    e.Handled = True
                End If
        End Select
    End Sub

    Private Sub txtQty_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.Leave
        ' Reformats the quantity with m_strFormatNum when focus leaves the box.
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtQty)
    End Sub


    Private Sub txtQty_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQty.ValueChanged
        ' Applies the same numeric format on every value change.
        clsu.UltraTextBox_Change(m_strFormatNum, Me.txtQty)
    End Sub


    Private Sub cboEmployee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployee.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)

        ' Enter advances to cboStore. Any other key opens the dropdown and reapplies the
        ' dt_Holidays filter to the owner list, except the arrow keys, which only move through the
        ' list.
        If e.KeyCode = Keys.Enter Then
            cboStore.Focus()
        Else
            If Not cboEmployee.IsDroppedDown Then cboEmployee.ToggleDropdown()
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cbo, "dt_Holidays is null")
                    Exit Select
                Case Keys.Escape
                    ' Escape empties the text before refiltering, so the full filtered list comes
                    ' back.
                    cboEmployee.Text = ""
                    FilterOwnerCombo(cbo, "dt_Holidays is null")
                    Exit Select
                Case Keys.Right, Keys.Left, Keys.Up, Keys.Down
                    Exit Select
                Case Else
                    FilterOwnerCombo(cbo, "dt_Holidays is null")
            End Select
        End If
    End Sub
    Private Sub cboEmployee_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.Validated
        ' Text that matches no row is rejected with a message and focus returns to the combo;
        ' empty text is accepted.
        If cboEmployee.SelectedRow Is Nothing AndAlso cboEmployee.Text.Trim <> "" Then
            ShowMsgMultiLang("Nhân viên không tồn tại.", 139)
            cboEmployee.Focus()
        Else

        End If
    End Sub

    Private Sub cboEndPro_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEndPro.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' Escape clears the text, removes the filter and closes the dropdown.
        If e.KeyCode = Keys.Escape Then
            cbo.Text = ""
            FilterOwnerCombo(cbo, "")
            If cbo.IsDroppedDown Then cbo.ToggleDropdown()
        ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If cbo.IsDroppedDown Then cbo.ToggleDropdown()
            If e.KeyCode <> Keys.Tab Then
                SendKeys.Send(vbTab)
            End If
        Else
            ' On the first typed key the dropdown opens and the caret moves to the end of the
            ' text, so further typing appends rather than replacing the selection.
            If Not cbo.IsDroppedDown Then

                cbo.ToggleDropdown()
                Dim _textBox As TextBox = cbo.Textbox
                _textBox.SelectionStart = _textBox.Text.Length
            End If
            Select Case e.KeyCode
            ' Navigation keys skip the refilter so they move through the list without changing it.
            Case Keys.Right, Keys.Left, Keys.Up, Keys.Down, Keys.End, Keys.Home
            Case Else
                FilterOwnerCombo(cbo, "")
            End Select
        End If
    End Sub
    Private Sub cboEndPro_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEndPro.Validated
        ' Same rule as for the employee combo: unmatched non-empty text shows a message and focus
        ' is sent back.
        If cboEndPro.SelectedRow Is Nothing AndAlso cboEndPro.Text.Trim <> "" Then
            ShowMsgMultiLang("Thành phẩm không tồn tại.", 1093)
            cboEndPro.Focus()
        Else
        End If
    End Sub

End Class
