' Handles the keys, cell edits and layouts of the POS order form's item grid and its unit
' dropdowns, plus Enter-to-move and number formatting on the header and total text boxes. The item
' grid is laid out once, guarded by fGrid: every column is hidden, then a fixed set is shown, and
' FormatGrid decides from f_EditPrice and f_EditDiscount whether the price and discount columns
' can be edited. A unit change flows from BeforeCellActivate on s_Unit, through LoadUnit, which
' fills GridUnit, to GridUnit_RowSelected, which rewrites the row's m_Price and f_Convert and
' calls SubTotal. The percent and amount discount boxes share iLockDis: a key press in one of them
' sets it, and only that box's ValueChanged recomputes totals through SubTotalVAT_Dis.
Imports TorbeVia.Barcode
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmNewOrderPOS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ctrl+Z opens the grid format dialog and then calls FormatGrid again, so the price and
    ''' discount click actions once more follow f_EditPrice and f_EditDiscount. It returns at once,
    ''' so none of the key handling below runs for Ctrl+Z.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim frmFP As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, grid, m_Lang)
                frmFP.ShowDialog()
                FormatGrid()
                Exit Sub
            End If
        End If
        If e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        ElseIf e.KeyCode = Keys.Enter Then
            e.Handled = True
            txtBarcode.Focus()
        Else
            ' Space on an s_Unit cell enters edit mode and opens its dropdown, GridUnit.
            If e.KeyCode = Keys.Space Then
                Dim xc As UltraGridCell = grid.ActiveCell
                If xc Is Nothing Then Exit Sub
                If xc.Column.Key = "s_Unit" Then
                    Me.grid.PerformAction(UltraGridAction.EnterEditMode)
                    xc.DroppedDown = True
                End If
            ElseIf (Not e.KeyCode = Keys.Left) And (Not e.KeyCode = Keys.Up) And (Not e.KeyCode = Keys.Right) And (Not e.KeyCode = Keys.Down) And (Not e.KeyCode = Keys.Delete) And (Not e.KeyCode = Keys.F2) And (Not e.KeyCode = Keys.Escape) And (Not e.KeyCode = Keys.Tab) And (Not e.KeyCode = Keys.F9) Then
                If grid.ActiveCell Is Nothing Then Exit Sub
                If grid.ActiveCell.Column.Key = "s_Unit" Then
                    Me.grid.PerformAction(UltraGridAction.EnterEditMode)
                Else
                    Me.grid.PerformAction(UltraGridAction.ExitEditMode)
                End If
            End If
            ' This block runs for every key that reaches the final Else branch, Space included. On
            ' s_Unit, it tabs to the next cell only while GridUnit's list is closed.
            If grid.ActiveCell Is Nothing Then Exit Sub
            Dim SS As String = grid.ActiveCell.Column.Key
            If SS = "s_Unit" Then

                If (GridUnit.IsDroppedDown = False) Then
                    Me.grid.PerformAction(UltraGridAction.NextCellByTab)
                End If
            Else
                ' Arrow keys move the active cell here. Edit mode is then ended and e.Handled is
                ' set, so the grid does not also apply its own arrow handling on top of this move.
                If e.KeyCode = Keys.Left Then Me.grid.PerformAction(UltraGridAction.PrevCell)
                If e.KeyCode = Keys.Right Then Me.grid.PerformAction(UltraGridAction.NextCell)

                If e.KeyCode = Keys.Up Then Me.grid.PerformAction(UltraGridAction.AboveCell)
                If e.KeyCode = Keys.Down Then Me.grid.PerformAction(UltraGridAction.BelowCell)
                If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then
                    Me.grid.PerformAction(UltraGridAction.ExitEditMode)
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' All cell-edit logic lives in UltraCellChange.
    ''' </summary>
    Private Sub Grid_CellChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        UltraCellChange(e)
    End Sub

    ''' <summary>
    ''' The error is judged from the active cell's column, not from the event's cell. A bad value in
    ''' a non-string column shows message 318 and restores the old value. A string column is simply
    ''' cleared. RaiseErrorEvent = False suppresses the grid's own error prompt.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim xB As UltraGridRow = grid.ActiveRow
        If xB Is Nothing OrElse xB.Index = -1 Then Exit Sub
        Dim ColKey As String = grid.ActiveCell.Column.Key
        Dim Datatype As String = grid.DisplayLayout.Bands(0).Columns(ColKey).DataType.ToString
        e.RaiseErrorEvent = False
        If Not Datatype = "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If
    End Sub
    ''' <summary>
    ''' Applies the click actions for the price and discount columns. RowSelect makes a click select
    ''' the row only, while EditAndSelectText opens the cell for typing. m_Price is always made
    ''' visible, and f_Discount and m_Discount both follow the single flag f_EditDiscount. This runs
    ''' from InitializeLayout and again after the Ctrl+Z format dialog.
    ''' </summary>
    Private Sub FormatGrid()
        '        Muc giảm giá hóa đơn và mức goá bán
        Dim ColKey As String = ""
        ColKey = "m_Price"
        grid.DisplayLayout.Bands(0).Columns(ColKey).Hidden = False

        If f_EditPrice = False Then
            grid.DisplayLayout.Bands(0).Columns(ColKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Else
            grid.DisplayLayout.Bands(0).Columns(ColKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        End If
        '            chiết khấu 1 món
        ColKey = "f_Discount"
        If (f_EditDiscount) Then
            grid.DisplayLayout.Bands(0).Columns(ColKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Else
            grid.DisplayLayout.Bands(0).Columns(ColKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        End If
        '            mức chiet khấu 1 món
        ColKey = "m_Discount"
        If (f_EditDiscount) Then
            grid.DisplayLayout.Bands(0).Columns(ColKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Else
            grid.DisplayLayout.Bands(0).Columns(ColKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        End If
    End Sub
    ''' <summary>
    ''' The fGrid flag makes the body run only the first time the layout is initialised. Because the
    ''' saved layout from FormatGridFromDB is applied before the columns below are unhidden, those
    ''' columns are always visible whatever Hidden value was saved.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)
        ' Clearing SortedColumns leaves rows in data-source order.
        grid.DisplayLayout.Bands(0).SortedColumns.Clear()
        Dim ColKey As String = ""
        Dim pos As Integer = 0
        'xóa
        ColKey = "Xoa"
        ' The Xoa column is drawn as an always-visible button with the del_32 image and no header
        ' text. What its click does is handled outside this method.
        e.Layout.Bands(0).Columns(ColKey).Hidden = False
        e.Layout.Bands(0).Columns(ColKey).Header.Caption = ""
        e.Layout.Bands(0).Columns(ColKey).Style = ColumnStyle.Button
        e.Layout.Bands(0).Columns(ColKey).ButtonDisplayStyle = ButtonDisplayStyle.Always
        e.Layout.Bands(0).Columns(ColKey).CellButtonAppearance.Cursor = Cursors.Hand
        e.Layout.Bands(0).Columns(ColKey).CellButtonAppearance.ImageHAlign = HAlign.Center
        e.Layout.Bands(0).Columns(ColKey).CellButtonAppearance.Image = My.Resources.del_32
        e.Layout.Bands(0).Columns(ColKey).CellClickAction = CellClickAction.CellSelect
        'Serial
        ColKey = "Product_IDchar"
        e.Layout.Bands(0).Columns(ColKey).Hidden = False
        e.Layout.Bands(0).Columns(ColKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        'Tên gọi
        ColKey = "Product_Name"
        e.Layout.Bands(0).Columns(ColKey).Hidden = False
        e.Layout.Bands(0).Columns(ColKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        'Đơn vị tính
        ColKey = "s_Unit"
        e.Layout.Bands(0).Columns(ColKey).Hidden = False
        ' DropDownValidate ties s_Unit to the GridUnit list, whose contents LoadUnit replaces for
        ' each product.
        e.Layout.Bands(0).Columns(ColKey).Style = ColumnStyle.DropDownValidate
        e.Layout.Bands(0).Columns(ColKey).ValueList = GridUnit
        e.Layout.Bands(0).Columns(ColKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText

        'Số lượng
        ColKey = "f_Quantity"
        e.Layout.Bands(0).Columns(ColKey).Hidden = False
        e.Layout.Bands(0).Columns(ColKey).CellClickAction = CellClickAction.EditAndSelectText

        'Mức giảm giá hóa đơn và mức giá bán
        FormatGrid()
        'Thành tiền
        ColKey = "m_Total"
        e.Layout.Bands(0).Columns(ColKey).Hidden = False
        e.Layout.Bands(0).Columns(ColKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        'Ghi chú
        ColKey = "s_Note"
        e.Layout.Bands(0).Columns(ColKey).Hidden = False
        e.Layout.Bands(0).Columns(ColKey).CellClickAction = CellClickAction.EditAndSelectText

        ' AllowDelete lets rows be removed from the grid.
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        grid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True
        grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
    End Sub
    ''' <summary>
    ''' Runs once per form, guarded by fGridUnit. Only s_Unit and f_ConvertedQuantity are shown, in
    ''' that order. The format "#,##0.####" shows 1500 as 1,500 and 0.125 as 0.125, with at most
    ''' four decimals.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        If fGridUnit Then Exit Sub
        fGridUnit = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = HeaderStyle.WindowsXPCommand
        Dim xI As Integer = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = xI
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        xI += 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = xI
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Format = "#,##0.####"
        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    ''' <summary>
    ''' Switches the active item row to the chosen unit. When the unit row's Giaban is empty or
    ''' zero, the old price is rescaled by new factor / old factor. For example, m_Price 10000 with
    ''' f_Convert 1, changed to a unit with f_ConvertedQuantity 12, gives 120000. The price must be
    ''' computed before f_Convert is overwritten, because the old factor is the divisor. A nonzero
    ''' Giaban replaces the price outright.
    ''' </summary>
    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim xB As UltraGridRow = grid.ActiveRow
        If xB Is Nothing Then Exit Sub
        If xB.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub
        ' Rows whose f_Convert is 0 are left unchanged, but SubTotal still runs.
        If xB.Cells("f_Convert").Value <> 0 Then
            Dim g As Double = IsNull(e.Row.Cells("Giaban").Value, 0)
            Dim s_Qrt As Double = e.Row.Cells("f_ConvertedQuantity").Value
            If g = 0 Then
                g = IsNull(xB.Cells("m_Price").Value, 0)
                xB.Cells("m_Price").Value = (g * s_Qrt) / xB.Cells("f_Convert").Value
            Else
                xB.Cells("m_Price").Value = g
            End If
            xB.Cells("f_Convert").Value = s_Qrt
            xB.Cells("s_Unit_ID").Value = e.Row.Cells("s_ID").Value.ToString
            ' Update commits the edited cells to the row's data source before the totals are
            ' recomputed.
            xB.Update()
        End If
        SubTotal(False)
    End Sub
    ''' <summary>
    ''' Same once-only setup as GridUnit_InitializeLayout, guarded by fgridUnitKM, with a third
    ''' visible column, m_UnitPrice, shown in the currency format.
    ''' </summary>
    Private Sub gridUnitKM_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridUnitKM.InitializeLayout
        If fgridUnitKM Then Exit Sub
        fgridUnitKM = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = HeaderStyle.WindowsXPCommand
        Dim xI As Integer = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = xI
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        xI += 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = xI
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Format = "#,##0.####"
        xI += 1
        e.Layout.Bands(0).Columns("m_UnitPrice").Hidden = False
        e.Layout.Bands(0).Columns("m_UnitPrice").Header.VisiblePosition = xI
        e.Layout.Bands(0).Columns("m_UnitPrice").Header.Caption = "Đơn giá"
        e.Layout.Bands(0).Columns("m_UnitPrice").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("m_UnitPrice").Format = m_strFormatCur

        gridUnitKM.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    ''' <summary>
    ''' Acts on GridService's active row, not the item grid. It copies the unit price and factor as
    ''' they are, with no rescaling, no row Update and no subtotal.
    ''' </summary>
    Private Sub gridUnitKM_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles gridUnitKM.RowSelected
        Dim xB As UltraGridRow = GridService.ActiveRow
        If xB Is Nothing Then Exit Sub
        If xB.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub
        If xB.Cells("f_Convert").Value <> 0 Then
            xB.Cells("m_Price").Value = e.Row.Cells("m_UnitPrice").Value
            xB.Cells("f_Convert").Value = e.Row.Cells("f_ConvertedQuantity").Value
        End If
    End Sub
    ''' <summary>
    ''' Only for an order not yet saved (empty s_ID), a date later than the server's day is pulled
    ''' back to the server date. Earlier dates are kept, and a later time on the same day gives
    ''' DateDiff 0 and is kept. Resetting the value raises this event again, but the difference is
    ''' then 0, so it stops.
    ''' </summary>
    Private Sub dtOrderDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtOrderDate.ValueChanged
        If mTemp.s_ID = "" Then
            Dim x As Date = ngayserver()
            If DateDiff(DateInterval.Day, x, dtOrderDate.Value) > 0 Then
                dtOrderDate.Value = x
            End If
        End If
    End Sub
    Private Sub dtOrderDate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtOrderDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtObject.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Choosing "001" clears ff. Choosing "004" while ff is set sends the user back to "001" once
    ''' and clears ff, so a second attempt at "004" is allowed.
    ''' </summary>
    Private Sub UltraTabControl2_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl2.SelectedTabChanged
        Select Case e.Tab.Key
            Case "001"
                ff = False
            Case "004"
                If ff Then
                    UltraTabControl2.Tabs("001").Selected = True
                    ff = False
                End If
        End Select
    End Sub

    Private Sub LinkObject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkObject.LinkClicked
        loadListObject()
    End Sub
    ''' <summary>
    ''' Enter jumps from the quantity box straight to txtBarcode.
    ''' </summary>
    Private Sub txtQuantity_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantity.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBarcode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter (13) is left alone. Every other key goes through UltraTextBox_KeyPress, and if
    ''' KeyAscii comes back as 0, e.Handled drops the key. The same pattern is repeated for the
    ''' other numeric boxes below.
    ''' </summary>
    Private Sub txtQuantity_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuantity.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtQuantity)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Reformats the quantity with the number format on every change.
    ''' </summary>
    Private Sub txtQuantity_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQuantity.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtQuantity)
    End Sub
    ''' <summary>
    ''' Enter acts as Tab by sending the key to the focused control.
    ''' </summary>
    Private Sub txtTotalDiscount_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotalDiscount.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub txtTotalDiscount_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalDiscount.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtTotalDiscount)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtTotalTax_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotalTax.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub txtTotalTax_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalTax.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtTotalTax)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Setting iLockDis to 1 before the key is processed makes the percent box the input that
    ''' drives the discount calculation.
    ''' </summary>
    Private Sub txtPercent_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress
        iLockDis = 1
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtPercent)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' An emptied percent box becomes a formatted zero when it loses focus.
    ''' </summary>
    Private Sub txtPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.Leave
        If txtPercent.Text = "" Then txtPercent.Text = Format(0, m_strFormatNum)
    End Sub
    ''' <summary>
    ''' Totals are recomputed only while this box holds the lock. A change to it while txtMPercent
    ''' holds the lock does not start another recomputation.
    ''' </summary>
    Private Sub txtPercent_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPercent.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtPercent)
        If iLockDis = 1 Then SubTotalVAT_Dis()
    End Sub
    ''' <summary>
    ''' Discount, tax and final total are worked out by ModMain.SubTotalVAT_Dis from iLockDis and
    ''' the boxes passed in. The result is then read back from txtEndTotal into mTemp.m_Ordertotal.
    ''' The customer display is sent the active row's m_Price, or 0 when no data row is active.
    ''' </summary>
    Private Sub SubTotalVAT_Dis(Optional ByVal Outdisplay As Boolean = True)
        ModMain.SubTotalVAT_Dis(iLockDis, 1, txtTotalDiscount, txtPercent, txtMPercent, cboTax, txtTotalTax, txtEndTotal, "")
        mTemp.m_Ordertotal = CDbl(txtEndTotal.Text)
        If Outdisplay = True Then
            Dim xG As Double = 0
            Dim CR As UltraGridRow = grid.ActiveRow
            If Not CR Is Nothing AndAlso Not CR.Index = -1 Then
                xG = IsNull(CR.Cells("m_Price").Value, 0)
            End If
            OutCustomerDisplayPrice(xG)
        End If
    End Sub

    ''' <summary>
    ''' Setting iLockDis to 0 makes the amount box the input that drives the discount calculation,
    ''' the counterpart of txtPercent_KeyPress.
    ''' </summary>
    Private Sub txtMPercent_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMPercent.KeyPress
        iLockDis = 0
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtMPercent)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Formats the amount box with the currency format when it loses focus.
    ''' </summary>
    Private Sub txtMPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatCur, txtMPercent)
    End Sub
    ''' <summary>
    ''' Recomputes totals only while the amount box holds the lock.
    ''' </summary>
    Private Sub txtMPercent_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMPercent.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtMPercent)
        If iLockDis = 0 Then SubTotalVAT_Dis()
    End Sub
    Private Sub txtEndTotal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEndTotal.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtEndTotal)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The final total is kept in the currency format on every change.
    ''' </summary>
    Private Sub txtEndTotal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEndTotal.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtEndTotal)
    End Sub

    ''' <summary>
    ''' An emptied quantity falls back to 1 before it is formatted, so the next scanned item has a
    ''' quantity.
    ''' </summary>
    Private Sub txtQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.Leave
        If (txtQuantity.Text = "") Then
            txtQuantity.Text = 1
        End If

        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtQuantity)
    End Sub

    ''' <summary>
    ''' Enter moves to the next control in tab order.
    ''' </summary>
    Private Sub txtObject_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObject.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send(vbTab)
        End If
    End Sub


    Private Sub txtCard_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCard.Leave

    End Sub
    Private Function KiemTraTheHopLe(ByVal mathe As String) As Boolean
    End Function
    Private Sub txtCard2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCard2.KeyDown

    End Sub
    Private Sub txtCard2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCard2.Leave
    End Sub
    ''' <summary>
    ''' Emptying txtCard2 also empties txtCard.
    ''' </summary>
    Private Sub txtCard2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCard2.TextChanged
        If txtCard2.Text = "" Then
            txtCard.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Enter with non-blank text looks the customer up by phone. A non-empty s_ID means a match,
    ''' and only then are mObj and the customer fields replaced. Focus returns to txtBarcode whether
    ''' or not a match was found.
    ''' </summary>
    Private Sub txtPhone_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPhone.Text.Trim <> "" Then
                Dim xObj As MLS_Objects = bob.getInfoByPhone(txtPhone.Text)
                If xObj.s_ID <> "" Then
                    mObj = xObj
                    setInfoObject(mObj)
                End If
            End If
            txtBarcode.Focus()
        End If
    End Sub
    Private Sub txtAddress_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBarcode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Clearing the customer text also clears the order's s_ObjectID.
    ''' </summary>
    Private Sub txtObject_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObject.ValueChanged
        If txtObject.Text = "" Then
            mTemp.s_ObjectID = ""
        End If
    End Sub
    ''' <summary>
    ''' Before an s_Unit cell is activated, the unit list is reloaded for that row's product, so the
    ''' dropdown shows that product's units.
    ''' </summary>
    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grid.BeforeCellActivate
        Dim xB As UltraGridRow = grid.ActiveRow
        If xB Is Nothing Then Exit Sub
        If xB.Index = -1 Then Exit Sub
        If e.Cell.Column.Key = "s_Unit" Then LoadUnit(xB.Cells("s_Product_ID").Value)
    End Sub
    ''' <summary>
    ''' Does nothing while no store is chosen. The group falls back to "-2" when none is picked.
    ''' GridUnit is rebound only when a product ID or a real group is given, so with an empty ProID
    ''' and no group the previous list stays. ValueMember and DisplayMember are both s_Unit, so the
    ''' cell stores the unit name.
    ''' </summary>
    Private Sub LoadUnit(Optional ByVal ProID As String = "")
        If cboStore.Value Is Nothing Then Exit Sub
        Dim pro_grID As String = "-2"
        If Not cboGroup.Value Is Nothing Then
            pro_grID = cboGroup.Value
        End If
        GridUnit.ValueMember = "s_Unit"
        GridUnit.DisplayMember = "s_Unit"
        If Not ProID = "" Or Not pro_grID = "-2" Then GridUnit.DataSource = bPro.getListUnitSale("", pro_grID, ProID)
    End Sub

End Class
