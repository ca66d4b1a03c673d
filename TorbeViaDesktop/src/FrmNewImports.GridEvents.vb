' Handles keyboard, validation and value changes for the lookup combos and the line-item grid of
' FrmNewImports. Typing in CboObjectGroup filters it through FilterOwnerCombo, and each value
' change reloads the object list. The two store combos mirror each other once fPageLoad is set.
' Grid edits, deletions and unit changes all end in SubTotal, which rewrites each line's
' discounted price and total and then the form totals. While SubTotal writes cells, f_CellUpdate
' is False so Grid_AfterCellUpdate ignores those writes. Row reordering passes s_ID keys through
' the shared fields sKeyCut and sKeyInsert, which MoveRowUp or MoveRowDown must set before MoveRow
' reads them.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti

Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Escape closes the dropdown and clears both the text and the filter. Tab is ignored so that
    ''' arriving by Tab does not reopen the list. Return closes the list and sends a Tab to move
    ''' focus on. Any other key opens the list and refilters it.
    ''' </summary>
    Private Sub CboObjectGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboObjectGroup.KeyUp
        Dim cbo As UltraCombo = CType(sender, UltraCombo)

        If e.KeyCode = Keys.Escape Then
            If CboObjectGroup.IsDroppedDown Then
                CboObjectGroup.ToggleDropdown()
            End If
            CboObjectGroup.Text = ""
            FilterOwnerCombo(cbo, "")
        Else
            If e.KeyCode = Keys.Tab Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Return Then
                If CboObjectGroup.IsDroppedDown Then
                    CboObjectGroup.ToggleDropdown()
                End If
                SendKeys.Send(vbTab)
            Else
                If Not CboObjectGroup.IsDroppedDown Then
                    CboObjectGroup.ToggleDropdown()
                End If
                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete
                        FilterOwnerCombo(cbo, "")
                    Case Keys.Escape
                        CboObjectGroup.Text = ""
                        FilterOwnerCombo(cbo, "")
                    Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                    Case Else
                        FilterOwnerCombo(cbo, "")
                        ' Text that matches no row leaves Value as Nothing, so the object combo is
                        ' cleared rather than keeping an object picked under an earlier group.
                        If CboObjectGroup.Value Is Nothing Then
                            cboObject.Value = Nothing
                        End If
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Text that matches no row is rejected and focus goes back to the combo. Blank or
    ''' whitespace-only text passes, so the field can be left empty.
    ''' </summary>
    Private Sub CboObjectGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.Validated
        Dim cbo As UltraCombo = CType(sender, UltraCombo)

        If cbo.SelectedRow Is Nothing AndAlso cbo.Text.Trim <> "" Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cbo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fires on every change, clearing included, so the object list always follows the current
    ''' group.
    ''' </summary>
    Private Sub CboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.ValueChanged
        LoadObject()
    End Sub

    ''' <summary>
    ''' Same rule as the group combo: non-blank text must match a row before focus can leave.
    ''' </summary>
    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        If cboObject.SelectedRow Is Nothing AndAlso cboObject.Text.Trim <> "" Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cboObject.Focus()
        End If
    End Sub

    Private Sub cboEmployee_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.Validated
        If cboEmployee.SelectedRow Is Nothing AndAlso cboEmployee.Text.Trim <> "" Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cboEmployee.Focus()
        End If
    End Sub

    Private Sub cboPaymentTerm_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentTerm.Validated
        If cboPaymentTerm.SelectedRow Is Nothing AndAlso cboPaymentTerm.Text.Trim <> "" Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cboPaymentTerm.Focus()
        End If
    End Sub

    Private Sub cboStore_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStore.KeyUp
        If e.KeyCode = Keys.Enter Then cboGroup.Focus()
    End Sub


    ''' <summary>
    ''' Both store combos share this handler, and the one that changed copies its value into the
    ''' other. Before fPageLoad is True, changes neither sync the combos nor call
    ''' SelectProductChange.
    ''' </summary>
    Private Sub cboStore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStore.ValueChanged, cboStore1.ValueChanged
        If fPageLoad = True Then
            Dim cbo As UltraCombo = CType(sender, UltraCombo)
            If cbo.Name = "cboStore" Then
                cboStore1.Value = cbo.Value
            Else
                cboStore.Value = cbo.Value
            End If
            SelectProductChange()
        End If
    End Sub

    ''' <summary>
    ''' Sums f_Quantity over the remaining grid rows and selects the first row. For example, rows of
    ''' 2 and 3 show ": 5". SubTotal then rewrites the same label from the DataTable.
    ''' </summary>
    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        Dim fQty As Double = 0.0
        If grid.Rows.Count > 0 Then
            For i As Integer = 0 To grid.Rows.Count - 1
                fQty = fQty + grid.Rows(i).Cells("f_Quantity").Value
            Next
            grid.Rows(0).Selected = True
        End If
        Me.LabelCount.Visible = True
        Me.LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng", 1497) & ": " & fQty
        SubTotal()
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Turns off the grid's own delete prompt. When txtS_IDFromHQ holds a value, the voucher
        ' came down from HQ, so the deletion is cancelled.
        e.DisplayPromptMsg = False
        If txtS_IDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Phiếu được download từ HQ về, không được thay đổi thông tin hàng hóa!", 1092)
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Stores the s_ID of the active row and of the row above it, then lets MoveRow swap their
    ''' positions. Row 0 cannot move up. Any exception is swallowed, and on failure the keys stay
    ''' set.
    ''' </summary>
    Private Sub MoveRowUp()
        Dim ActiveRow As UltraGridRow
        Try
            ActiveRow = grid.ActiveRow
            If ActiveRow Is Nothing OrElse ActiveRow.Index = -1 Then
                Exit Sub
            End If
            Dim I As Integer = ActiveRow.Index
            If I = 0 Then Exit Sub
            sKeyCut = ActiveRow.Cells("s_ID").Value.ToString
            sKeyInsert = grid.Rows(I - 1).Cells("s_ID").Value.ToString
            ' The keys are cleared only after a successful move. The moved row is then at I - 1
            ' and becomes active.
            If MoveRow() = True Then
                grid.Selected.Rows.Clear()
                grid.Rows(I - 1).Activated = True
                sKeyCut = ""
                sKeyInsert = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of MoveRowUp. The last row cannot move down, and on success the row is activated at I
    ''' + 1.
    ''' </summary>
    Private Sub MoveRowDown()
        Dim ActiveRow As UltraGridRow
        Try
            ActiveRow = grid.ActiveRow
            If ActiveRow Is Nothing OrElse ActiveRow.Index = -1 Then
                Exit Sub
            End If
            If ActiveRow.Index = grid.Rows.Count - 1 Then Exit Sub
            Dim I As Integer = ActiveRow.Index
            If I = grid.Rows.Count - 1 Then Exit Sub
            sKeyCut = ActiveRow.Cells("s_ID").Value.ToString
            sKeyInsert = grid.Rows(I + 1).Cells("s_ID").Value.ToString
            If MoveRow() = True Then
                grid.Selected.Rows.Clear()
                grid.Rows(I + 1).Activated = True
                sKeyCut = ""
                sKeyInsert = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Finds both rows in the bound DataTable by s_ID, doubling single quotes so Select parses the
    ''' key. It copies the source row's values into a new row, removes the source, and inserts the
    ''' copy at the destination's former index. Example with A, B, C: moving C up gives index 1, and
    ''' removing C then inserting at 1 yields A, C, B. Empty keys return False and equal keys return
    ''' True with no change. A missing row or DataTable falls through to the default False.
    ''' </summary>
    Private Function MoveRow() As Boolean
        Try
            If sKeyCut = "" OrElse sKeyInsert = "" Then
                Return False
            End If
            If sKeyCut = sKeyInsert Then Return True
            Dim DT As DataTable
            DT = grid.DataSource
            If DT Is Nothing Then Exit Function
            Dim sourceRows() As DataRow = DT.Select("s_ID='" & sKeyCut.Replace("'", "''") & "'")
            Dim i_desIndex As Integer
            Dim desRows() As DataRow = DT.Select("s_ID='" & sKeyInsert.Replace("'", "''") & "'")
            Dim newRow As DataRow
            If sourceRows.Length > 0 AndAlso desRows.Length > 0 Then
                i_desIndex = DT.Rows.IndexOf(desRows(0))
                newRow = DT.NewRow
                ' The copy is a newly added row, so its RowState is Added whatever state the
                ' source row had.
                newRow.ItemArray = sourceRows(0).ItemArray
                DT.Rows.Remove(sourceRows(0))
                DT.Rows.InsertAt(newRow, i_desIndex)
                grid.Selected.Rows.Clear()
                grid.Rows.Refresh(RefreshRow.ReloadData)
                ' Activation by i_desIndex relies on the grid showing rows in DataTable order.
                grid.Rows(i_desIndex).Activated = True
                Return True
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Ctrl+Z, only when f_SecGiamua is set, opens the grid layout dialog and then reapplies the
    ''' Store_Name visibility. Alt+Up and Alt+Down reorder rows, and Ctrl+E exports. Plain arrow
    ''' keys move cell to cell and enter edit mode. Return goes to the next cell, or to txtFind1
    ''' when there is none.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grid.KeyDown
        If f_SecGiamua Then
            If e.Control = True And e.KeyCode = Keys.Z Then
                Dim myform As New FrmFormatUltraGrid(Me.Name, grid, m_Lang)
                myform.ShowDialog()
                HideColumInGrid()
                Return
            End If
        End If
        If e.Alt AndAlso e.KeyCode = Keys.Up Then
            MoveRowUp()
        ElseIf e.Alt AndAlso e.KeyCode = Keys.Down Then
            MoveRowDown()
        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        Else
            If e.KeyCode = Keys.Left Then
                grid.PerformAction(UltraGridAction.PrevCellByTab)
            End If
            If e.KeyCode = Keys.Right Then
                grid.PerformAction(UltraGridAction.NextCellByTab)
            End If
            If e.KeyCode = Keys.Up Then
                grid.PerformAction(UltraGridAction.AboveCell)
            End If
            If e.KeyCode = Keys.Down Then
                grid.PerformAction(UltraGridAction.BelowCell)
            End If

            If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then
                grid.PerformAction(UltraGridAction.EnterEditMode)
                ' Marking the key handled stops the grid from also applying its own arrow
                ' navigation.
                e.Handled = True
            ElseIf e.KeyCode = Keys.Return Then
                Dim oRow As UltraGridRow = grid.ActiveRow
                If oRow Is Nothing Then Exit Sub
                If oRow.Index = -1 Then Exit Sub
                If grid.ActiveCell Is Nothing Then Exit Sub
                Dim sKeyCell As String = grid.ActiveCell.Column.Key
                Dim B_NextCell As Boolean = grid.PerformAction(UltraGridAction.NextCellByTab)
                If B_NextCell = False Then
                    txtFind1.Focus()
                    Exit Sub
                End If
                sKeyCell = grid.ActiveCell.Column.Key
                If grid.ActiveCell.CanEnterEditMode Then
                    grid.PerformAction(UltraGridAction.EnterEditMode)
                    grid.ActiveCell.Row.Cells(sKeyCell).IsInEditMode = True
                End If

            ElseIf e.KeyCode <> Keys.Escape AndAlso e.KeyCode <> Keys.Tab AndAlso
                e.KeyCode <> Keys.F2 AndAlso e.KeyCode <> Keys.Left AndAlso
                e.KeyCode <> Keys.Up AndAlso e.KeyCode <> Keys.Right AndAlso
                e.KeyCode <> Keys.Down AndAlso e.KeyCode <> Keys.Delete AndAlso e.KeyCode <> Keys.F9 Then
                If grid.ActiveCell Is Nothing Then Exit Sub
                If grid.ActiveCell.Column.Key = "s_Unit" Then
                    grid.PerformAction(UltraGridAction.ExitEditMode)
                Else
                    grid.PerformAction(UltraGridAction.EnterEditMode)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' f_CellUpdate is False while this runs, so its cell writes do not re-enter
    ''' Grid_AfterCellUpdate and recurse. UpdateData first commits any pending cell edit. Deleted
    ''' rows are skipped.
    ''' </summary>
    Sub SubTotal()
        f_CellUpdate = False
        Dim fQty As Double
        Dim dLineTotalRow As Double = 0.0
        Dim fPriceDi, fAmountDi, dDi, dRate, dRate2 As Double
        fQty = 0
        grid.UpdateData()
        Dim DT As DataTable
        DT = grid.DataSource
        If DT IsNot Nothing Then
            Dim r As DataRow

            For Each r In DT.Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                ' Format returns a string, which is converted back to Double. Each value is
                ' therefore rounded to its display format before it is stored and used.
                fPriceDi = Format(IsNull(r.Item("m_Price"), 0), FormatPrice)
                fAmountDi = Format(IsNull(r.Item("f_Quantity"), 0), m_strFormatNum)
                dDi = Format(IsNull(r.Item("m_Discount"), 0), FormatPrice)
                dRate = IsNull(r.Item("f_Discount"), 0)
                dRate2 = IsNull(r.Item("f_Discount2"), 0)
                r.Item("m_Price") = fPriceDi
                r.Item("f_Quantity") = fAmountDi
                r.Item("m_Discount") = dDi
                r.Item("f_Discount") = dRate
                r.Item("f_Discount2") = dRate2

                ' Price after discount is (m_Price - m_Discount) * (1 - f_Discount/100) * (1 -
                ' f_Discount2/100). For example, price 100 with 10% and 5% gives 85.5, and
                ' quantity 2 gives an m_Total of 171, before format rounding.
                r.Item("GiaSauCK") = CDbl(Format((fPriceDi - dDi) * (1 - dRate / 100) * (1 - dRate2 / 100), FormatPrice))
                r.Item("m_Total") = CDbl(Format(fAmountDi * (fPriceDi - dDi) * (1 - dRate / 100) * (1 - dRate2 / 100), FormatTotalRow))
                dLineTotalRow = dLineTotalRow + r.Item("m_Total")
                fQty += fAmountDi
            Next
            grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
        End If
        ' The sum of all line totals goes to txtTotalDiscount, and SubTotalVAT_Dis works from
        ' there.
        txtTotalDiscount.Text = Format(dLineTotalRow, FormatTotal)
        SubTotalVAT_Dis()
        Me.LabelCount.Visible = True
        Me.LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng", 1497) & ": " & fQty

        f_CellUpdate = True
    End Sub

    ''' <summary>
    ''' Rescales the active line's price from its current conversion factor to the one on the chosen
    ''' unit row. For example, price 5 at factor 1 becomes 60 at factor 12. A zero f_Convert skips
    ''' both the rescale and the factor update.
    ''' </summary>
    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim oRow As UltraGridRow
        oRow = grid.ActiveRow
        If oRow Is Nothing Then Exit Sub
        If oRow.Index = -1 Then Exit Sub
        If e.Row Is Nothing OrElse e.Row.Index = -1 Then Exit Sub

        If oRow.Cells("f_Convert").Value <> 0 Then
            oRow.Cells("m_Price").Value = oRow.Cells("m_Price").Value * e.Row.Cells("f_ConvertedQuantity").Value / oRow.Cells("f_Convert").Value
            oRow.Cells("f_Convert").Value = e.Row.Cells("f_ConvertedQuantity").Value
        End If
        SubTotal()
    End Sub

    ''' <summary>
    ''' Writes made inside SubTotal are ignored. Every user edit except to s_note ends in SubTotal.
    ''' </summary>
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        If Not f_CellUpdate Then Exit Sub
        Select Case e.Cell.Column.Key
            Case "s_Unit"
            ' Percent and amount discounts exclude each other, so a nonzero value in one zeroes
            ' the other. That write re-enters this handler, but the zeroed side changes nothing
            ' further.
            Case "f_Discount"
                If CDbl(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                    If CDec(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                        e.Cell.Row.Cells("m_Discount").Value = 0
                    End If
                End If
            Case "m_Discount"
                If CDbl(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                    If CDec(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                        e.Cell.Row.Cells("f_Discount").Value = 0
                    End If
                End If
            ' When mbc.b_Method is True, f_Quantity is computed by CongThucQD from the first
            ' m_i_NumColExchange conversion columns. Any negative value among them is reported and
            ' reset to 0 first.
            Case "f_QD1", "f_QD2", "f_QD3", "f_QD4", "f_QD5"
                If mbc.b_Method = True Then
                    Dim d_QD(0 To m_i_NumColExchange - 1) As Double
                    For i As Integer = 1 To m_i_NumColExchange
                        If CDbl(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0)) < 0 Then
                            ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                            e.Cell.Row.Cells("f_QD" & i.ToString).Value = 0
                        End If
                        d_QD(i - 1) = IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0)
                    Next
                    e.Cell.Row.Cells("f_Quantity").Value = CongThucQD(d_QD)
                End If
        End Select
        If e.Cell.Column.Key.ToLower <> "s_note" Then
            SubTotal()
        End If
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        UltraCellChange(e)
    End Sub

    ''' <summary>
    ''' Suppresses the grid's own error. A bad value in a non-string column is reported and restored
    ''' to its original value, while a string column is simply cleared. The type is read from band
    ''' 0.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim oRow As UltraGridRow = grid.ActiveRow
        If oRow Is Nothing OrElse oRow.Index = -1 Then Exit Sub
        Dim sKeyCell As String = grid.ActiveCell.Column.Key
        Dim s_CellDataType As String = grid.DisplayLayout.Bands(0).Columns(sKeyCell).DataType.ToString
        e.RaiseErrorEvent = False
        If s_CellDataType <> "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If
    End Sub

    ''' <summary>
    ''' Before an s_Unit cell activates, GridUnit must hold the units of that row's product. If the
    ''' product is already loaded, the view is filtered to it; otherwise LoadUnit is called. No
    ''' filter is set here after that reload.
    ''' </summary>
    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grid.BeforeCellActivate
        If e.Cell.Column.Key = "s_Unit" Then
            Dim oRow As UltraGridRow = grid.ActiveRow
            If oRow Is Nothing Then Exit Sub
            If oRow.Index = -1 Then Exit Sub
            Dim DT As DataTable = GridUnit.DataSource
            If DT Is Nothing Then
                LoadUnit(oRow.Cells("s_Product_ID").Value)
                DT = GridUnit.DataSource
            End If

            Dim sourceRows() As DataRow
            sourceRows = DT.Select("s_Product_ID='" & oRow.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'")
            If sourceRows.Length > 0 Then
                DT.DefaultView.RowFilter = "s_Product_ID='" & oRow.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'"
            Else
                LoadUnit(oRow.Cells("s_Product_ID").Value)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Store_Name is shown only when mbc.b_isMultiStore is set. This is also called after the
    ''' layout dialog, so the dialog cannot leave the column in the wrong state.
    ''' </summary>
    Private Sub HideColumInGrid()

        If Not mbc.b_isMultiStore Then
            grid.DisplayLayout.Bands(0).Columns("Store_Name").Hidden = True
            Exit Sub
        Else
            grid.DisplayLayout.Bands(0).Columns("Store_Name").Hidden = False
        End If
    End Sub


End Class
