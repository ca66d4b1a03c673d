' Lets the user build the service grid either by importing rows from a spreadsheet or by picking
' items from a product group, and keeps prices and totals in step as grid cells are edited. Both
' import and picking add lines through AddRow and then call SubTotal. The fKeyUP flag is shared by
' the product combo's key handler and the two row-activation handlers, so rows activated while the
' user types a filter are not echoed between cboProduct and GridProduct. grid_AfterCellUpdate
' recalculates only while fUpdate is set, and fGridProduct stops GridProduct's layout from being
' set up more than once.
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.TransHQ
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Partial Public Class frmServicesPS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads a DataTable from ModMain.ImportExcel and matches its headers to column indexes. Each
    ''' data row is then validated and added to the grid; skipped rows are reported together at the
    ''' end.
    ''' </summary>
    Private Sub ImportFromExcel()
        Dim dt As DataTable = ModMain.ImportExcel
        ' A Nothing result returns with no message, so the check below only reports a table with
        ' no rows.
        If dt Is Nothing Then Exit Sub
        If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
            ModMain.ShowMsgMultiLang("Không đọc được nội dung File Excel", 928)
            Exit Sub
        End If

        ' Each variable holds the index of one recognised header, and -1 means the header was not
        ' found.
        Dim c1, c2, c3, c4, c5, c7 As Integer

        c1 = -1 : c2 = -1 : c3 = -1 : c4 = -1 : c5 = -1 : c7 = -1

        'Duyet Columns
        For i As Integer = 0 To dt.Columns.Count - 1
            ' Headers are trimmed and lower-cased before comparing, so " Mã Hàng " also matches. A
            ' later header that matches the same field overwrites the earlier index, so with
            ' several price headers the last one seen usually wins.
            If dt.Columns(i).ColumnName.Trim.ToLower = "mã hàng" Then
                c1 = i
            ElseIf dt.Columns(i).ColumnName.Trim.ToLower = "tên hàng" Then
                c2 = i
            ElseIf dt.Columns(i).ColumnName.Trim.ToLower = "đvt" Then
                c3 = i
            ElseIf dt.Columns(i).ColumnName.Trim.ToLower = "số lượng" OrElse dt.Columns(i).ColumnName.Trim.ToLower = "sl" Then
                c4 = i
            ElseIf (dt.Columns(i).ColumnName.Trim.ToLower = "đơn giá" OrElse dt.Columns(i).ColumnName.Trim.ToLower = "giá chưa thuế" OrElse dt.Columns(i).ColumnName.Trim.ToLower = "giá có thuế") Then
                c5 = i
            ElseIf dt.Columns(i).ColumnName.Trim.ToLower = "Ghi chú".ToLower Then
                c7 = i
            Else
                ' The scan stops early only on an unrecognised header met after all six fields
                ' have been found.
                If (c1 <> -1 And c2 <> -1 And c3 <> -1 And c4 <> -1 And c5 <> -1 And c7 <> -1) Then Exit For
            End If
        Next

        ' Needs the code or the name column (or both), plus unit, quantity and price. The note
        ' column (c7) is optional.
        If ((c1 = -1 And c2 = -1) Or c3 = -1 Or c4 = -1 Or c5 = -1) Then
            ModMain.ShowMsgMultiLang("Trong file Excel phải tồn tại những cột sau : " & vbCrLf & "Mã hàng (hoặc Tên hàng,hoặc cả 2), ĐVT, SL, Đơn giá (hoặc là : Giá chưa thuế,Giá có thuế)!", 1248)
            Exit Sub
        End If

        ' _rInk is the 1-based number of the current data row; _str collects "n-" for each row
        ' that is skipped.
        Dim _rInk As Integer = 1
        Dim _str As String = ""
        Dim _val1, SL As Double
        Dim _cpy, _des, dvt, _prdx As String


        SL = 0#
        _val1 = 0#

        For Each row As DataRow In dt.Rows
            ' Reset on every row so that a value from the previous row cannot carry into an
            ' unmapped field.
            _cpy = "" : _des = "" : dvt = "" : _prdx = ""
            SL = 0#
            _val1 = 0#
            ' Only mapped columns are read. If only the name column exists, the code stays "" and
            ' the reverse also holds.
            If c1 <> -1 Then
                If IsDBNull(row(c1)) Then
                    ' A null in any required mapped column skips the whole row and records its
                    ' number as "n-".
                    _str += _rInk.ToString + "-" : _rInk += 1
                    Continue For
                Else
                    _cpy = ModMain.IsNull(row(c1), "")
                End If
            End If
            If c2 <> -1 Then
                If IsDBNull(row(c2)) Then
                    _str += _rInk.ToString + "-" : _rInk += 1
                    Continue For
                Else
                    _des = ModMain.IsNull(row(c2), "")
                End If
            End If
            If (c3 <> -1) Then     'Đơn vị tính
                If IsDBNull(row(c3)) Then
                    _str += _rInk.ToString + "-" : _rInk += 1
                    Continue For
                Else
                    dvt = ModMain.IsNull(row(c3), "")
                End If
            End If
            ' Quantity must be present and IsNumeric, otherwise the row is skipped. Whether text
            ' such as "2,5" passes depends on the current culture.
            If (c4 <> -1) Then     'Số lượng
                If IsDBNull(row(c4)) Then
                    _str += _rInk.ToString + "-" : _rInk += 1
                    Continue For
                ElseIf Not IsNumeric(row(c4)) Then
                    _str += _rInk.ToString + "-" : _rInk += 1
                    Continue For
                Else
                    ' DBNull has already been ruled out here, so the fallback of 1 is not what
                    ' sets SL.
                    SL = ModMain.IsNull(row(c4), 1)
                End If
            End If
            ' Price follows the same rules as quantity. It is read from whichever price header set
            ' c5.
            If (c5 <> -1) Then  'Đơn giá
                If IsDBNull(row(c5)) Then
                    _str += _rInk.ToString + "-" : _rInk += 1
                    Continue For
                ElseIf Not IsNumeric(row(c5)) Then
                    _str += _rInk.ToString + "-" : _rInk += 1
                    Continue For
                Else
                    _val1 = ModMain.IsNull(row(c5), 0)
                End If
            End If
            ' A missing or null note gives an empty string and never causes a row to be skipped.
            If c7 <> -1 Then
                If IsDBNull(row(c7)) Then
                    _prdx = ""
                Else
                    _prdx = ModMain.IsNull(row(c7), "")
                End If
            End If
            ' The last two arguments are left empty for imported rows. The counter advances only
            ' after this point or after a skip, so every data row gets exactly one number.
            AddRow(_cpy, _des, dvt, SL, _val1, _prdx, "", "")
            _rInk += 1
        Next
        ' Commits pending grid edits before SubTotal reads the rows.
        grid.UpdateData()
        SubTotal()
        If _str.Trim.Length > 0 Then
            ' Drops the trailing "-". Example: if rows 2 and 5 are skipped, "2-5-" becomes "2-5".
            _str = _str.Substring(0, _str.Trim.Length - 1)
            Dim kq As String = " Những dòng không Import được : " + _str.ToString
            ' When the language is not 1, the prefix comes from clsLang instead of the built-in
            ' text.
            If ModMain.m_Lang <> 1 Then kq = ModMain.clsLang.getLang(ModMain.m_Lang, 1249) & ": " & _str.ToString
            ModMain.ShowMsg(kq, ModMain.m_MsgCaption)
        End If
    End Sub


    ''' <summary>
    ''' Hides every column and then shows two. Returns first when nothing is bound, because the
    ''' named columns would not exist.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        LoadProduct()
    End Sub

    ''' <summary>
    ''' Loads the products of the selected group and binds the same DataTable to both cboProduct and
    ''' GridProduct. The index-based syncing between the two controls relies on their rows lining
    ''' up.
    ''' </summary>
    Private Sub LoadProduct()
        If cboGroup.Value Is Nothing Then Exit Sub
        Dim _gID As String = CStr(cboGroup.Value)
        Dim tbl As DataTable = ModMain.DanhSachHangHoa(_gID, ModMain.OptionAddOrNew.None, "", False, False, "", False, False, False)
        cboProduct.DisplayMember = "s_Name"
        cboProduct.Value = "s_Name"
        cboProduct.DataSource = tbl
        GridProduct.DataSource = tbl
        ' Activates the first product so that Enter or a double-click has a row to add.
        If Not GridProduct.DataSource Is Nothing And GridProduct.Rows.Count > 0 Then GridProduct.Rows(0).Activated = True
    End Sub

    Private Sub cboProduct_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct.Enter
        ' Opens the dropdown as soon as the combo gets focus.
        If Not cboProduct.IsDroppedDown Then cboProduct.ToggleDropdown()
    End Sub

    Private Sub cboProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboProduct.InitializeLayout
        If cboProduct.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 80
    End Sub

    ''' <summary>
    ''' Clears fKeyUP and any RowFilter on the bound table's DefaultView, so the full list shows on
    ''' the next drop-down.
    ''' </summary>
    Private Sub cboProduct_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct.AfterCloseUp
        fKeyUP = False
        Dim tbl As DataTable = cboProduct.DataSource
        If tbl Is Nothing Then Exit Sub
        tbl.DefaultView.RowFilter = Nothing
    End Sub

    ''' <summary>
    ''' Enter syncs the combo from GridProduct and adds the selection. Escape clears the text and
    ''' filter. Back, Delete and most other keys set fKeyUP and refilter. Navigation keys leave
    ''' fKeyUP False, so moving through the list still syncs the grid.
    ''' </summary>
    Private Sub cboProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProduct.KeyUp
        fKeyUP = False
        Dim uBase As Infragistics.Win.UltraWinGrid.UltraCombo = sender
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' fKeyUP was just cleared, so this direct call does move cboProduct to GridProduct's
            ' active row.
            GridProduct_AfterRowActivate(GridProduct, New System.EventArgs)
            AddMultiRow()
        ElseIf e.KeyCode = Keys.Escape Then
            uBase.Text = ""
            ModMain.FilterOwnerCombo(uBase, "")
        ElseIf e.KeyCode = Keys.Tab Then
            SendKeys.Send("" & Chr(9) & "")
        Else
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    fKeyUP = True  ' Nếu bắt sự kiện B-A-C-K-S-P-A-C-E
                    ModMain.FilterOwnerCombo(uBase, "")
                    Exit Sub
                Case Keys.Escape
                    uBase.Text = ""
                Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    ' Marks the change as typing, so ValueChanged and AfterRowActivate do not move
                    ' the active rows while the filter is applied.
                    fKeyUP = True
                    ModMain.FilterOwnerCombo(uBase, "")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the combo's active row index onto GridProduct unless the change came from typing.
    ''' </summary>
    Private Sub cboProduct_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct.ValueChanged
        If fKeyUP Then Exit Sub
        If cboProduct.ActiveRow Is Nothing OrElse cboProduct.ActiveRow.Index = -1 Then Exit Sub
        GridProduct.Rows(cboProduct.ActiveRow.Index).Activated = True
    End Sub

    ''' <summary>
    ''' Shows only s_Name in the store combo's dropdown. It has no Handles clause here.
    ''' </summary>
    Private Sub cmbStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Reloads the object's information when the box is toggled, but only once an object ID is set.
    ''' </summary>
    Private Sub ChObj_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChObj.CheckedChanged
        If m_ObjectID <> "" Then LoadInfoObj(m_ObjectID)
    End Sub

    ''' <summary>
    ''' Mirror of cboProduct_ValueChanged in the other direction, with the same fKeyUP guard.
    ''' </summary>
    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate
        If fKeyUP Then Exit Sub
        If GridProduct.ActiveRow Is Nothing OrElse GridProduct.ActiveRow.Index = -1 Then Exit Sub
        cboProduct.Rows(GridProduct.ActiveRow.Index).Activated = True
    End Sub

    ''' <summary>
    ''' With more than one selected row, adds each one at quantity 1 and its m_UnitPrice, then runs
    ''' SubTotal once after the loop. Otherwise adds only the active row.
    ''' </summary>
    Private Sub AddMultiRow()
        If GridProduct.Selected.Rows.Count > 1 Then
            For Each row As UltraGridRow In GridProduct.Selected.Rows
                AddRow(row.Cells("s_Product_ID").Value, row.Cells("s_Name").Value, row.Cells("s_Unit").Value, 1, CDbl(row.Cells("m_UnitPrice").Value), "", row.Cells("s_SName").Value.ToString, "")
            Next
            SubTotal()
        Else
            Dim uRow As UltraGridRow = GridProduct.ActiveRow
            If uRow Is Nothing OrElse uRow.Index = -1 Then Exit Sub
            AddRow(uRow.Cells("s_Product_ID").Value, uRow.Cells("s_Name").Value, uRow.Cells("s_Unit").Value, 1, CDbl(uRow.Cells("m_UnitPrice").Value), "", uRow.Cells("s_SName").Value.ToString, "")
            SubTotal()
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handles a double-click on GridProduct and adds the selection.
    ''' </summary>
    Private Sub GridServices_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        AddMultiRow()
    End Sub

    ''' <summary>
    ''' fGridProduct makes the setup run once, so later rebinds in LoadProduct do not repeat it.
    ''' Only s_Name stays visible, with a caption chosen by language.
    ''' </summary>
    Private Sub GridServices_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If ModMain.m_Lang = 1 Then e.Layout.Bands(0).Columns("s_Name").Header.Caption = "DANH SÁCH DỊCH VỤ" Else e.Layout.Bands(0).Columns("s_Name").Header.Caption = ModMain.clsLang.getLang(ModMain.m_Lang, 1614).ToUpper
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = ModMain.m_sysColor
        ModMain.clsuf.FormatGridFromDB(Me.Name, GridProduct, ModMain.m_Lang)
    End Sub

    ''' <summary>
    ''' Cancels typing into total and totaltax, so those columns can only change through code. The
    ''' key is compared in lower case.
    ''' </summary>
    Private Sub grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        Dim _acRow As UltraGridRow = grid.ActiveRow
        If _acRow Is Nothing OrElse _acRow.Index = -1 Then Exit Sub
        Dim k As String = e.Cell.Column.Key.ToLower
        If k = "total" OrElse k = "totaltax" Then
            e.Cell.CancelUpdate()
        End If
    End Sub


    ''' <summary>
    ''' After a price or VAT edit, recomputes the other price on the bound DataRow and refreshes
    ''' totals. Exceptions are swallowed, so a failed recalculation leaves the row as it was.
    ''' </summary>
    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate

        Try
            If Not fUpdate Then Exit Sub
            Dim _acRow As UltraGridRow = grid.ActiveRow
            If _acRow Is Nothing OrElse _acRow.Index = -1 Then Exit Sub
            Dim k As String = e.Cell.Column.Key.ToLower
            Dim _ID As String = _acRow.Cells("s_ID").Value.ToString
            ' A row without s_ID gets a new Guid, and the row is committed so that tbl.Select can
            ' find it.
            If _ID = "" Then
                Dim mg As Guid = System.Guid.NewGuid
                _ID = mg.ToString
                _acRow.Cells("s_ID").Value = _ID
                _acRow.Update()
            End If
            Dim tbl As DataTable = grid.DataSource
            Dim oRow As DataRow() = tbl.Select("s_ID='" & _ID & "'")
            If oRow.Length = 0 Then Exit Sub
            Dim _qty As Double = CDbl(ModMain.IsNull(_acRow.Cells("Qty").Value, 0))
            Dim _price As Double = CDbl(ModMain.IsNull(_acRow.Cells("price").Value, 0))
            Dim _priceTax As Double = CDbl(ModMain.IsNull(_acRow.Cells("pricetax").Value, 0))
            Dim _total As Double = CDbl(ModMain.IsNull(_acRow.Cells("total").Value, 0))
            Dim _vat As Double = 0#
            ' VAT comes from txtVAT, or from the row's f_VAT when TaxPro is on. A non-numeric
            ' value gives 0, and a negative value is clamped to 0.
            If IsNumeric(txtVAT.Text) Then _vat = CDbl(txtVAT.Text)
            If ModMain.mbc.TaxPro Then _vat = CDbl(ModMain.IsNull(_acRow.Cells("f_VAT").Value, 0))
            If _vat < 0 Then _vat = 0

            Select Case k
                Case "f_vat"
                    ' IsPriceVAT chooses which price stays fixed when VAT changes. Example:
                    ' PriceTax 110 with VAT 10 gives Price 110/1.1 = 100.
                    If ModMain.mbc.IsPriceVAT Then
                        _price = Format(_priceTax / (1 + _vat / 100), FormatPrice)
                        oRow(0).Item("Price") = _price
                    Else
                        _priceTax = Format(_price * (1 + _vat / 100), FormatPrice)
                        oRow(0).Item("PriceTax") = _priceTax
                    End If
                ' A quantity edit changes no price but still falls through to SubTotal.
                Case "qty"
                    'Thay đổi Qty tại đây
                Case "price"
                    'Thay đổi Đơn giá chưa thuế tại đây
                    _priceTax = Format(_price * (1 + _vat / 100), FormatPrice)
                    oRow(0).Item("PriceTax") = _priceTax
                Case "pricetax"
                    _price = Format(_priceTax / (1 + _vat / 100), FormatPrice)
                    oRow(0).Item("Price") = _price
                ' Edits to any other column skip SubTotal.
                Case Else
                    Exit Sub
            End Select
            SubTotal()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        SubTotal()
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Turns off the grid's own confirmation prompt, so rows are deleted at once and totals
        ' refresh in AfterRowsDeleted.
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Replaces the grid's error dialog. A bad entry in a non-string column shows a message and
    ''' restores the old value, while a string column is simply cleared.
    ''' </summary>
    Private Sub grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim _acRow As UltraGridRow = grid.ActiveRow
        If _acRow Is Nothing OrElse _acRow.Index = -1 Then Exit Sub
        Dim k As String = grid.ActiveCell.Column.Key
        Dim _DataType As String = grid.DisplayLayout.Bands(0).Columns(k).DataType.ToString
        e.RaiseErrorEvent = False
        If _DataType <> "System.String" Then
            ModMain.ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If
    End Sub

End Class
