' Event handlers for the order-detail grid. After each cell edit they recalculate the row and then
' the totals. Other handlers check delete and edit permissions, map keyboard shortcuts and arrow
' navigation, and move rows by reordering the bound MPR_OrderDetail list. The one-time layout
' setup also records sColFirst, the first column that Tab reaches. MoveRowUp and MoveRowDown pass
' the two row keys to MoveRow through the sKeyCut and sKeyInsert fields, and the keys are cleared
' only after a successful move. SubTotal(True) is called after every change that affects amounts.
#Region "Imports"
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Drawing
Imports Infragistics.Win
#End Region

Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region "Khai bao bien"
    '************************************************

#End Region

#Region "Grid"
    ''' <summary>
    ''' Runs after any committed cell edit. When f_CellUpdate is False it does nothing, so the form
    ''' can fill the grid without triggering recalculation.
    ''' </summary>
    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        If f_CellUpdate = False Then Exit Sub
        Select Case e.Cell.Column.Key
            ' f_Discount and m_Discount exclude each other. For example, entering 5 in f_Discount
            ' while m_Discount holds 20000 resets m_Discount to 0. If that reset raises this event
            ' again, the value 0 fails the nonzero check, so the two columns never clear each
            ' other in a loop.
            Case "f_Discount"
                If CDbl(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                    If CDec(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then e.Cell.Row.Cells("m_Discount").Value = 0
                End If
            Case "m_Discount"
                If CDbl(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                    If CDec(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then e.Cell.Row.Cells("f_Discount").Value = 0
                End If
            ' Editing any f_QD column rebuilds the quantity only when mbc.b_Method is True.
            Case "f_QD1", "f_QD2", "f_QD3", "f_QD4", "f_QD5"

                If mbc.b_Method = True Then
                    ' The array holds one slot for each of the first m_i_NumColExchange QD
                    ' columns. With a count of 3, f_QD1 to f_QD3 fill dblQD(0) to dblQD(2), and
                    ' f_QD4 and f_QD5 are ignored.
                    Dim dblQD(0 To m_i_NumColExchange - 1) As Double
                    Dim i%

                    For i = 1 To m_i_NumColExchange
                        ' A negative entry triggers a message and is reset to 0 before it is read.
                        ' An f_QD2 of -2 therefore contributes 0 to dblQD(1).
                        If CDbl(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0)) < 0 Then
                            ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                            e.Cell.Row.Cells("f_QD" & i.ToString).Value = 0
                        End If
                        dblQD(i - 1) = CDbl(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0))
                    Next
                    ' CongThucQD turns the array into the row quantity. Writing f_Quantity commits
                    ' a new cell value, and the totals below then use that quantity.
                    e.Cell.Row.Cells("f_Quantity").Value = CongThucQD(dblQD)
                End If

        End Select


        Dim dblQty, dblDiscount, dblPrice As Double
        dblQty = CDbl(IsNull(e.Cell.Row.Cells("f_Quantity").Value, 0))
        dblDiscount = CDbl(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0))
        dblPrice = CDbl(IsNull(e.Cell.Row.Cells("m_Price").Value, 0))
        ' Totals are recomputed after every update, including edits to columns not listed above.
        SubTotal(True)
    End Sub

    ''' <summary>
    ''' Deleting rows changes the order total, so it is recomputed once the rows are gone.
    ''' </summary>
    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        SubTotal(True)
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' The grid's built-in delete confirmation is turned off for every deletion, not only for
        ' cancelled ones.
        e.DisplayPromptMsg = False
        ' A non-empty _FromHQ_ID marks a document that came from HQ, and any deletion of its rows
        ' is cancelled.
        If _FromHQ_ID <> "" Then
            ShowMsgInfoMultiLang("Phiếu xuất được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1117)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Moves the active row one place up. Nothing happens when no row is active or the row is
    ''' already first. Exceptions are discarded, so a failed move leaves the grid as it was.
    ''' </summary>
    Private Sub MoveRowUp()
        Dim RowIndex As Integer
        Dim row As UltraGridRow
        Try
            row = grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then Exit Sub
            RowIndex = row.Index
            If RowIndex = 0 Then Exit Sub
            sKeyCut = row.Cells("s_ID").Value.ToString
            sKeyInsert = grid.Rows(RowIndex - 1).Cells("s_ID").Value.ToString
            ' After a move, the row now sits at RowIndex - 1. Activating that index keeps the
            ' cursor on the moved item, which allows repeated Alt+Up presses.
            If MoveRow() = True Then
                grid.Selected.Rows.Clear()
                grid.Rows(RowIndex - 1).Activated = True
                sKeyCut = ""
                sKeyInsert = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of MoveRowUp. The last row cannot move down, and after the move the moved item is at
    ''' RowIndex + 1.
    ''' </summary>
    Private Sub MoveRowDown()
        Dim RowIndex As Integer
        Dim row As UltraGridRow
        Try
            row = grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then Exit Sub
            If row.Index = grid.Rows.Count - 1 Then Exit Sub
            RowIndex = row.Index
            If RowIndex = (grid.Rows.Count - 1) Then Exit Sub

            sKeyCut = row.Cells("s_ID").Value.ToString
            sKeyInsert = grid.Rows(RowIndex + 1).Cells("s_ID").Value.ToString
            If MoveRow() = True Then
                grid.Selected.Rows.Clear()
                grid.Rows(RowIndex + 1).Activated = True
                sKeyCut = ""
                sKeyInsert = ""
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reorders the bound list itself, which requires grid.DataSource to be an IList(Of
    ''' MPR_OrderDetail). Rows are matched by s_ID through sKeyCut and sKeyInsert. Empty keys return
    ''' False, and identical keys return True without changing anything.
    ''' </summary>
    Private Function MoveRow() As Boolean
        Try
            If sKeyCut = "" OrElse sKeyInsert = "" Then Return False
            If sKeyCut = sKeyInsert Then Return True
            Dim lstD As IList(Of MPR_OrderDetail) = grid.DataSource
            Dim dCut As MPR_OrderDetail = Nothing
            Dim icut As Integer = -1, iinsert As Integer = -1, i As Integer = 0
            ' A single pass over the list records the position of the item to move and the
            ' position of its neighbour.
            For Each d As MPR_OrderDetail In lstD
                If d.s_ID = sKeyCut Then
                    icut = i
                    dCut = d
                ElseIf d.s_ID = sKeyInsert Then
                    iinsert = i
                End If
                i = i + 1
            Next
            ' Removing first and then inserting at the neighbour's old index works in both
            ' directions. With [A,B,C], moving C before B gives [A,B] and then [A,C,B]. Moving A
            ' after B gives [B,C] and then [B,A,C]. If either key is missing, the list is left
            ' unchanged but the method still reports success.
            If icut <> -1 AndAlso iinsert <> -1 Then
                lstD.Remove(dCut)
                lstD.Insert(iinsert, dCut)
            End If
            ' The list changed outside the grid, so a data reload is required for the rows to show
            ' the new order.
            grid.Rows.Refresh(RefreshRow.ReloadData)
            Return True
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Function

    ''' <summary>
    ''' Applies discounts to every selected row through the frmInputDiscount dialog. The active
    ''' row's f_Discount and f_Discount2 become the dialog's starting values.
    ''' </summary>
    Private Sub InputDiscount()
        Try
            Dim row As UltraGridRow = grid.ActiveRow
            Dim f_Discount, f_Discount2 As Double
            f_Discount = 0 : f_Discount2 = 0
            If Not (row Is Nothing OrElse row.Index = -1) Then
                f_Discount = row.Cells("f_Discount").Value
                f_Discount2 = row.Cells("f_Discount2").Value
                ' Selecting the active row ensures that the row with the cursor is included even
                ' when nothing was highlighted.
                row.Selected = True
            End If
            If grid.Selected.Rows.Count = 0 Then
                ShowMsg("Chưa dòng nào được chọn", "Thông báo")
                Exit Sub
            End If
            Dim objInput As New frmInputDiscount
            ' A Nothing result means nothing is applied. Otherwise the flags b_IsEndProduct and
            ' b_IsMaterial decide which of the two discount columns are overwritten on each
            ' selected row.
            Dim pModel As MProduct = objInput.ShowForm(f_Discount, f_Discount2)
            If pModel IsNot Nothing Then
                For Each row In grid.Selected.Rows
                    If pModel.b_IsEndProduct = True Then row.Cells("f_Discount").Value = pModel.f_Discount
                    If pModel.b_IsMaterial = True Then row.Cells("f_Discount2").Value = pModel.f_Discount2
                Next
                ' Pending edits are committed to the data source before the totals are recomputed.
                grid.UpdateData()
                SubTotal(True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The modified shortcuts are checked first. Ctrl+D opens the discount dialog, Ctrl+A selects
    ''' everything, Ctrl+Z opens the grid format dialog and then reapplies prices, Alt+Up and
    ''' Alt+Down move rows, F5 refreshes prices, Ctrl+E exports to Excel and Alt+F toggles row
    ''' filtering. Every other key falls through to cell navigation.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        Dim colKey As String

        If e.Control AndAlso e.KeyCode = Keys.D Then
            InputDiscount()
            Exit Sub

        ElseIf e.Control AndAlso e.KeyCode = Keys.A Then
            SelectAll(CType(sender, UltraGrid))

        ElseIf e.Control And e.KeyCode = Keys.Z Then
            Dim frmFormat As New FrmFormatUltraGrid(Me.Name, grid, m_Lang)
            frmFormat.ShowDialog()
            FuncChangePrice()

        ElseIf e.Alt AndAlso e.KeyCode = Keys.Up Then
            MoveRowUp()
        ElseIf e.Alt AndAlso e.KeyCode = Keys.Down Then
            MoveRowDown()
        ElseIf e.KeyCode = Keys.F5 Then
            RefreshPrice()
        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(CType(sender, UltraGrid), "")
        ElseIf e.Alt And e.KeyCode = Keys.F Then
            If grid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True Then
                Me.grid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.False
            Else
                Me.grid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            End If

        Else
            ' Left and Right move between cells instead of moving the text caret inside the
            ' editor.
            If e.KeyCode = Keys.Left Then grid.PerformAction(UltraGridAction.PrevCell)
            If e.KeyCode = Keys.Right Then grid.PerformAction(UltraGridAction.NextCell)

            colKey = ""
            If Not grid.ActiveCell Is Nothing Then colKey = grid.ActiveCell.Column.Key.ToLower
            If e.KeyCode = Keys.Up Then
                Dim fUnit As Boolean = False
                ' When the s_unit dropdown is open and can still move up, the key is left for the
                ' dropdown and the grid does not change rows.
                If colKey = "s_unit" Then
                    If GridUnit.Rows.Count > 1 AndAlso Not GridUnit.ActiveRow Is Nothing AndAlso GridUnit.ActiveRow.Index > 0 Then fUnit = True
                End If
                If fUnit = True Then Exit Sub
                grid.PerformAction(UltraGridAction.AboveCell)
            End If
            If e.KeyCode = Keys.Down Then
                Dim fUnit As Boolean = False
                ' The same rule applies going down, but only while the GridUnit active row is not
                ' the last one.
                If colKey = "s_unit" Then
                    If GridUnit.Rows.Count > 1 AndAlso Not GridUnit.ActiveRow Is Nothing AndAlso GridUnit.ActiveRow.Index < GridUnit.Rows.Count - 1 Then fUnit = True
                End If
                If fUnit = True Then Exit Sub
                grid.PerformAction(UltraGridAction.BelowCell)
            End If

            ' Arrow keys always leave edit mode and are marked handled, so the grid does not
            ' process them a second time.
            If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then

                grid.PerformAction(UltraGridAction.ExitEditMode)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Return Then
                Dim row As UltraGridRow = grid.ActiveRow

                If row Is Nothing Then Exit Sub
                If row.Index = -1 Then Exit Sub
                If grid.ActiveCell Is Nothing Then Exit Sub
                Dim key As String = grid.ActiveCell.Column.Key
                ' Enter works like Tab. If there is no next cell, focus moves to txtFind1 so the
                ' next product can be searched.
                Dim f As Boolean = grid.PerformAction(UltraGridAction.NextCell)
                If f = False Then
                    txtFind1.Focus()
                    Exit Sub
                End If

                key = grid.ActiveCell.Column.Key
                Dim f1 As Boolean = grid.ActiveCell.CanEnterEditMode
                ' Leaving and then re-entering edit mode opens the editor on the newly active
                ' cell, but only when that cell accepts editing.
                If f1 = True Then
                    grid.PerformAction(UltraGridAction.ExitEditMode)
                    grid.ActiveCell.IsInEditMode = True
                End If

            ElseIf Not e.KeyCode = Keys.Left And Not e.KeyCode = Keys.Up And Not e.KeyCode = Keys.Right And Not e.KeyCode = Keys.Down And Not e.KeyCode = Keys.Delete And Not e.KeyCode = Keys.F2 And Not e.KeyCode = Keys.Escape And Not e.KeyCode = Keys.Tab And Not e.KeyCode = Keys.F9 Then

                If grid.ActiveCell Is Nothing Then Exit Sub
                ' Any other key opens the editor on s_Unit so its dropdown can be used. In every
                ' other column the key makes the cell leave edit mode.
                If grid.ActiveCell.Column.Key = "s_Unit" Then
                    grid.PerformAction(UltraGridAction.EnterEditMode)
                Else
                    grid.PerformAction(UltraGridAction.ExitEditMode)
                End If


            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs on each keystroke before the value is committed. Column keys are lowercased, so the
    ''' cases below must stay in lower case.
    ''' </summary>
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        Dim row As UltraGridRow = e.Cell.Row
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim col As String
        col = e.Cell.Column.Key.ToLower

        Select Case col
            Case "f_discount", "m_discount"

                ' Without edit-discount rights, CancelUpdate reverts the keystroke immediately.
                If f_EditDiscount = False Then
                    ShowMsg("Người dùng không được cấp quyền thay đổi giá bán", "Thông báo")
                    e.Cell.CancelUpdate()
                    Exit Sub
                End If
            Case "m_price"
                If Me.f_EditPrice = False Then
                    ShowMsg("Người dùng không được cấp quyền thay đổi giá bán", "Thông báo")
                    e.Cell.CancelUpdate()
                    Exit Sub
                End If
                ' Price edits reach UltraCellChange only after the f_EditPrice check passes.
                UltraCellChange(e)
            Case "s_note"
                ' Cleared or null note text is stored as an empty string rather than DBNull.
                If IsDBNull(e.Cell.Value) OrElse IsDBNull(e.Cell.Text) OrElse e.Cell.Text = "" Then e.Cell.Value = ""
        End Select
    End Sub

    ''' <summary>
    ''' Handles input that cannot be converted to the column type. The grid's own error event is
    ''' suppressed, and the response depends on the active column's DataType.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim row As UltraGridRow = grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim key As String = grid.ActiveCell.Column.Key
        Dim strKieu As String = grid.DisplayLayout.Bands(0).Columns(key).DataType.ToString
        e.RaiseErrorEvent = False
        ' For non-string columns the user sees a message and the previous value is restored.
        ' String columns are simply set to empty.
        If strKieu <> "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If
    End Sub

    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grid.BeforeCellActivate
        ' Before the unit cell activates, the active row's s_Product_ID is passed to LoadUnit. The
        ' row comes from grid.ActiveRow, not from e.Cell.Row.
        If e.Cell.Column.Key = "s_Unit" Then
            Dim row As UltraGridRow = grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then Exit Sub
            LoadUnit(CStr(row.Cells("s_Product_ID").Value))
        End If
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        ' fGrid limits this setup to the first layout initialization. Later rebinds keep any
        ' layout changes made by the user.
        If fGrid = False Then Exit Sub
        fGrid = False
        e.Layout.Override.WrapHeaderText = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("f_Discount2").Hidden = True
        e.Layout.Bands(0).Columns("s_Col3").Hidden = True
        e.Layout.Bands(0).Columns("s_Col4").Hidden = True
        e.Layout.Bands(0).Columns("NoteImport").Hidden = True
        e.Layout.Bands(0).Columns("NoteImport").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("NoteImport").TabStop = False
        e.Layout.Bands(0).Columns("NoteOrder").Hidden = True
        e.Layout.Bands(0).Columns("NoteOrder").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("NoteOrder").TabStop = False
        'Giá gần nhất
        e.Layout.Bands(0).Columns("dtNear").Hidden = True
        e.Layout.Bands(0).Columns("dtNear").TabStop = False
        e.Layout.Bands(0).Columns("dtNear").CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("PriceNear").Hidden = True
        e.Layout.Bands(0).Columns("PriceNear").TabStop = False
        e.Layout.Bands(0).Columns("PriceNear").CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("DisNear").Hidden = True
        e.Layout.Bands(0).Columns("DisNear").TabStop = False
        e.Layout.Bands(0).Columns("DisNear").CellClickAction = CellClickAction.CellSelect

        ' Số lượng cũ
        e.Layout.Bands(0).Columns("QOld").Hidden = True

        e.Layout.Bands(0).Columns("OUnit").Hidden = True  'Unit cũ

        e.Layout.Bands(0).Columns("GiasauCK").Hidden = True

        'GIá sau chiếu khẩu
        e.Layout.Bands(0).Columns("GiasauCK").TabStop = False

        ' The per-form layout from the database is applied after the hiding above. The settings
        ' below come after it, so they take precedence over that formatting.
        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)

        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        grid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True
        grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        e.Layout.Bands(0).Columns("Product_IDchar").TabStop = False
        e.Layout.Bands(0).Columns("Product_Name").TabStop = False
        ' Store and unit cells accept only items from the GridStore and GridUnit lists.
        e.Layout.Bands(0).Columns("StoreName").Style = ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("StoreName").ValueList = GridStore
        e.Layout.Bands(0).Columns("StoreName").CellClickAction = CellClickAction.CellSelect

        e.Layout.Bands(0).Columns("s_Unit").Style = ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("s_Unit").ValueList = GridUnit
        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatNum


        e.Layout.Bands(0).Columns("m_Total").CellClickAction = CellClickAction.CellSelect

        ' The serial number column is shown and reachable by Tab only when m_NXSerial is set.
        If m_NXSerial Then
            e.Layout.Bands(0).Columns("SerialNo").Hidden = False
            e.Layout.Bands(0).Columns("SerialNo").TabStop = True
            e.Layout.Bands(0).Columns("SerialNo").Hidden = False
            e.Layout.Bands(0).Columns("SerialNo").CellClickAction = CellClickAction.CellSelect

        End If

        Dim Count As Integer = e.Layout.Bands(0).Columns.Count - 1
        Dim dt As New DataTable
        dt.Columns.Add("Col")
        dt.Columns.Add("i", GetType(Integer))

        'tinh sl col hien thi
        For i As Integer = 0 To Count
            ' A column counts as a Tab stop when it is visible, has TabStop set and does not
            ' select the whole row on click.
            If e.Layout.Bands(0).Columns(i).Hidden = False AndAlso e.Layout.Bands(0).Columns(i).TabStop = True AndAlso e.Layout.Bands(0).Columns(i).CellClickAction <> CellClickAction.RowSelect Then
                dt.Rows.Add(e.Layout.Bands(0).Columns(i).Key, e.Layout.Bands(0).Columns(i).Header.VisiblePosition)
            End If
        Next

        'sort Col theo Header.VisiblePosition
        If dt.Rows.Count > 0 Then
            ' The filter 1=1 returns every row, sorted by visible position. For example, with
            ' f_Quantity at position 3 and m_Price at 5, sColFirst becomes f_Quantity. When no
            ' column qualifies, sColFirst keeps its previous value.
            Dim r() As DataRow = dt.Select("1=1", "i")
            sColFirst = r(0)("Col")
        End If
    End Sub
#End Region

End Class
