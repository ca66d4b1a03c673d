' Reconfigures the form whenever the payment/debt choice in cboPaymentDebt changes, and wires the
' layout and edit events of its grids. Each index sets the cash/transfer radios, the deposit
' label, the discount fields, the totals panel and the import-detail tab, and resizes the form.
' Indexes 0 and 1 can fill grid from b.getListImport. Index 3 swaps cboObject to the list from
' bIn.getListObject and sets f, so that leaving index 3 restores the list from b.getListObject.
' Edits in grid or GridCommission go through UltraCellChange and set f_CellUpdate, and
' AfterCellUpdate checks that flag before it reacts to a PayMoney change.
Imports TorbeVia.BLL
Partial Public Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

#Region " Business "
#End Region
#Region "Event control"
    ''' <summary>
    ''' The Select decides which controls each index shows. The block after it runs for every index,
    ''' so the object list is restored on any move away from index 3 while f is set.
    ''' </summary>
    Private Sub cboPaymentDebt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentDebt.ValueChanged
        Select Case cboPaymentDebt.SelectedIndex
            Case 0
                ' Index 0 shows both payment radios with cash preselected, shows the discount
                ' inputs and the totals, and resets the discount to 0. The full form height of 650
                ' makes room for the import-detail tab.
                RCash.Visible = True
                RCash.Checked = True
                RTransfer.Visible = True
                RTransfer.Checked = False
                LabelPrepay.Visible = False
                chCalMultiCur.Visible = True
                chCalMultiCur.Checked = False
                LabelDiscount.Visible = True
                txtDiscount.Visible = True
                txtDiscount.Text = 0
                LabelCurDiscount.Visible = True
                PanelEndTotal.Visible = True
                TabImportDetail.Visible = True
                Me.Height = 650
                ' The import list is loaded only when an object is picked (not empty and not "-1")
                ' and the grid is still empty. Rows already in the grid, and any edits to them,
                ' are kept across index changes.
                If Not cboObject.Value = Nothing And cboObject.Value <> "" And cboObject.Value <> "-1" Then
                    If grid.Rows.Count = 0 Then
                        grid.DataSource = b.getListImport(txtSID.Text, cboObject.Value)
                    End If
                End If
            ' Index 1 hides both radios but still leaves cash checked, so code that reads RCash
            ' treats this mode as cash. The deposit label replaces the payment-method choice.
            Case 1
                RCash.Visible = False
                RCash.Checked = True
                RTransfer.Visible = False
                RTransfer.Checked = False
                LabelPrepay.Visible = True
                chCalMultiCur.Visible = False
                chCalMultiCur.Checked = False
                ' With no object picked, the label shows a deposit of 0 without any lookup.
                ' Otherwise the current deposit comes from b.getTienGoiDau and is formatted with
                ' m_strFormatCur.
                If cboObject.Value Is Nothing Or cboObject.Value = "" Or cboObject.Value = "-1" Then
                    LabelPrepay.Text = "Tiền đặt cọc hiện tại: " & 0 & m_SysCur
                Else
                    If grid.Rows.Count = 0 Then
                        grid.DataSource = b.getListImport(txtSID.Text, cboObject.Value)
                    End If
                    Dim tienDatCoc As Double = 0
                    If cboObject.Value IsNot Nothing Then
                        tienDatCoc = b.getTienGoiDau(txtSID.Text, cboObject.Value)
                    End If
                    LabelPrepay.Text = "Tiền đặt cọc hiện tại: " & Format(tienDatCoc, m_strFormatCur) & m_SysCur
                End If

                LabelDiscount.Visible = True
                txtDiscount.Visible = True
                txtDiscount.Text = 0
                LabelCurDiscount.Visible = True
                PanelEndTotal.Visible = True
                TabImportDetail.Visible = True
                Me.Height = 650
            ' Indexes 2 and 3 share one compact layout. Only index 3 also swaps the object list.
            Case 2, 3
                If cboPaymentDebt.SelectedIndex = 3 Then
                    ' f records that cboObject now holds the list loaded here. The block after the
                    ' Select uses it to restore the other list once, and then clears it.
                    f = True
                    LinkObject.Text = "Khách hàng(*)"
                    cboObject.DataSource = bIn.getListObject("", 1)
                    ' The value is cleared before the first row is highlighted, so no object from
                    ' the previous list stays selected. The row is highlighted only when the new
                    ' list has rows.
                    cboObject.Value = Nothing
                    If Not (cboObject.DataSource Is Nothing OrElse cboObject.Rows.Count <= 0) Then cboObject.Rows(0).Selected = True
                End If

                RCash.Visible = True
                RTransfer.Visible = True
                ' Transfer is preselected only when a bank is already chosen. Cash is always set
                ' to the opposite, so exactly one radio is checked.
                If cboBank.Value Is Nothing Then
                    RTransfer.Checked = False
                Else
                    RTransfer.Checked = True
                End If
                RCash.Checked = Not RTransfer.Checked

                LabelPrepay.Visible = False
                chCalMultiCur.Visible = True
                chCalMultiCur.Checked = False
                LabelDiscount.Visible = False
                txtDiscount.Visible = False
                txtDiscount.Text = 0
                LabelCurDiscount.Visible = False
                PanelEndTotal.Visible = False
                TabImportDetail.Visible = False
                ' Discount, totals and import detail are hidden, and the form shrinks to 330 to
                ' match.
                Me.Height = 330
                ' The rows of the table bound to grid are removed, so no import lines from modes 0
                ' or 1 carry into this mode. When a later switch back to 0 or 1 finds the grid
                ' empty, it reloads the list.
                If grid.Rows.Count > 0 Then CType(grid.DataSource, DataTable).Rows.Clear()
        End Select
        ' This runs only when the list was swapped for index 3 and the new index is a different
        ' one. It restores the list from b.getListObject, the caption and an empty selection, then
        ' clears f so the reload is not repeated.
        If f = True And cboPaymentDebt.SelectedIndex <> 3 Then
            cboObject.DataSource = b.getListObject()
            LinkObject.Text = "Nhà cung cấp(*)"
            cboObject.Value = Nothing
            If Not (cboObject.DataSource Is Nothing OrElse cboObject.Rows.Count <= 0) Then cboObject.Rows(0).Selected = True
            f = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' When the note text equals this fixed literal on leaving the box, the same literal is shown
    ''' in a message box. Any other text does nothing.
    ''' </summary>
    Private Sub txtNote_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNote.Leave
        If txtNote.Text = "2F9780A9-1B71-4CC8-ADE0-EC1061FFBE22" Then
            MsgBox("2F9780A9-1B71-4CC8-ADE0-EC1061FFBE22")
        End If
    End Sub
    Private Sub GridDiscount_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridDiscount.InitializeLayout
        ' fGridDiscount makes the layout below run only the first time, so later rebinds keep
        ' these settings and do not add the summary again.
        If fGridDiscount = True Then Exit Sub
        fGridDiscount = True
        ' Every column starts hidden. Only the seven keyed columns below are revealed, so any
        ' other field in the data source stays out of view, and each of these keys must exist in
        ' the bound data.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        GridDiscount.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        GridDiscount.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        ' i_position grows by one after each column, so the order of the statements below sets the
        ' order of the columns on screen: date, document, amount, payment term in days, discount
        ' %, discount amount, note.
        Dim i_position As Integer = 0
        e.Layout.Bands(0).Columns("dayMonth").Header.VisiblePosition = i_position : e.Layout.Bands(0).Columns("dayMonth").Hidden = False : e.Layout.Bands(0).Columns("dayMonth").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left : e.Layout.Bands(0).Columns("dayMonth").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center : e.Layout.Bands(0).Columns("dayMonth").Header.Caption = "Ngày xuất" : e.Layout.Bands(0).Columns("dayMonth").Format = "dd/MM/yyyy" : e.Layout.Bands(0).Columns("dayMonth").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Date : e.Layout.Bands(0).Columns("dayMonth").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect : e.Layout.Bands(0).Columns("dayMonth").Width = 70
        i_position += 1
        e.Layout.Bands(0).Columns("s_Import_ID").Header.VisiblePosition = i_position : e.Layout.Bands(0).Columns("s_Import_ID").Hidden = False : e.Layout.Bands(0).Columns("s_Import_ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left : e.Layout.Bands(0).Columns("s_Import_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center : e.Layout.Bands(0).Columns("s_Import_ID").Header.Caption = "Chứng từ xuất" : e.Layout.Bands(0).Columns("s_Import_ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect : e.Layout.Bands(0).Columns("s_Import_ID").Width = 100
        i_position += 1
        e.Layout.Bands(0).Columns("m_Total").Header.VisiblePosition = i_position : e.Layout.Bands(0).Columns("m_Total").Hidden = False : e.Layout.Bands(0).Columns("m_Total").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right : e.Layout.Bands(0).Columns("m_Total").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center : e.Layout.Bands(0).Columns("m_Total").Header.Caption = "Tiền trả" : e.Layout.Bands(0).Columns("m_Total").Format = m_strFormatCur : e.Layout.Bands(0).Columns("m_Total").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect : e.Layout.Bands(0).Columns("m_Total").Width = 120
        i_position += 1
        e.Layout.Bands(0).Columns("i_PrepaidDay").Header.VisiblePosition = i_position : e.Layout.Bands(0).Columns("i_PrepaidDay").Hidden = False : e.Layout.Bands(0).Columns("i_PrepaidDay").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right : e.Layout.Bands(0).Columns("i_PrepaidDay").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center : e.Layout.Bands(0).Columns("i_PrepaidDay").Header.Caption = "ĐK thanh toán(ngày)" : e.Layout.Bands(0).Columns("i_PrepaidDay").Format = m_strFormatNum : e.Layout.Bands(0).Columns("i_PrepaidDay").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect : e.Layout.Bands(0).Columns("i_PrepaidDay").Width = 120
        i_position += 1
        ' The discount percentage uses the currency format m_strFormatCur, not m_strFormatNum, so
        ' it shows with the same decimals as the amounts.
        e.Layout.Bands(0).Columns("f_discount").Header.VisiblePosition = i_position : e.Layout.Bands(0).Columns("f_discount").Hidden = False : e.Layout.Bands(0).Columns("f_discount").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right : e.Layout.Bands(0).Columns("f_discount").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center : e.Layout.Bands(0).Columns("f_discount").Header.Caption = "%CK" : e.Layout.Bands(0).Columns("f_discount").Format = m_strFormatCur : e.Layout.Bands(0).Columns("f_discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect : e.Layout.Bands(0).Columns("f_discount").Width = 50
        i_position += 1
        e.Layout.Bands(0).Columns("m_discount").Header.VisiblePosition = i_position : e.Layout.Bands(0).Columns("m_discount").Hidden = False : e.Layout.Bands(0).Columns("m_discount").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right : e.Layout.Bands(0).Columns("m_discount").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center : e.Layout.Bands(0).Columns("m_discount").Header.Caption = "Tiền CK" : e.Layout.Bands(0).Columns("m_discount").Format = m_strFormatCur : e.Layout.Bands(0).Columns("m_discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect : e.Layout.Bands(0).Columns("m_discount").Width = 90
        i_position += 1
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = i_position : e.Layout.Bands(0).Columns("s_Note").Hidden = False : e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left : e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center : e.Layout.Bands(0).Columns("s_Note").Header.Caption = "Ghi chú" : e.Layout.Bands(0).Columns("s_Note").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        ' Existing summaries are cleared before the single sum is added, so the band never holds
        ' more than one "ZTotal" summary.
        e.Layout.Bands(0).Summaries.Clear()
        With e.Layout.Bands(0)
            .SummaryFooterCaption = ""
            .Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.None
            .Override.SummaryFooterAppearance.BorderColor = Color.Navy

            Dim summary As Infragistics.Win.UltraWinGrid.SummarySettings
            ' The footer total sums m_discount and appears under that column because of
            ' UseSummaryPositionColumn. For example, rows with discounts of 10,000 and 5,000 show
            ' 15,000 in red bold.
            summary = .Summaries.Add("ZTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Columns("m_discount"))
            summary.Formula = "Sum([m_discount])"
            summary.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn
            summary.DisplayFormat = "{0:" & m_strFormatCur & "}"
            summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            summary.Appearance.ForeColor = Color.Red : summary.Appearance.BackColor = Color.White : summary.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True : summary.Appearance.FontData.SizeInPoints = 11
        End With
        GridDiscount.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
#Region "GRID"
    ''' <summary>
    ''' One handler serves both grid and GridCommission. It marks the change as a user edit by
    ''' clearing IsAuto and setting f_CellUpdate before UltraCellChange processes the cell.
    ''' </summary>
    Private Sub grid_CellChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange, GridCommission.CellChange
        IsAuto = False
        f_CellUpdate = True
        UltraCellChange(e)
    End Sub

    Private Sub grid_AfterCellUpdate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate, GridCommission.AfterCellUpdate
        ' Without f_CellUpdate set by a CellChange first, updates are ignored here. Only a change
        ' to the PayMoney column calls HoachToanChungTu, and other columns do nothing.
        If Not f_CellUpdate Then Exit Sub
        Dim Key As String = e.Cell.Column.Key
        Select Case Key
            Case "PayMoney"
                HoachToanChungTu()
        End Select
    End Sub

#End Region

End Class
