' Event handlers for a stock-import entry form. They drive the line-item grid, the unit picker
' grid, the barcode/search box and the toolbar. A product's rows in GridUnit feed back into the
' active line's price and conversion factor. Typing in txtBarcode filters GridProduct, and Enter
' adds the picked products through AddMultiProduct. Toolbar tools move between records, save,
' print, switch to edit mode and import lines from Excel, and every path that changes lines ends
' with SubTotal to refresh totals.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmNewOtherImport
    Inherits System.Windows.Forms.Form

#Region "GridUnit"
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        ' The fGridUnit flag makes this layout setup run only on the first InitializeLayout. Later
        ' rebinds of GridUnit keep the columns as they were first set.
        If fGridUnit Then Exit Sub
        fGridUnit = True
        Dim i, n As Integer
        ' Every column is hidden first, so only the two columns switched on below are shown,
        ' whatever the data source contains.
        n = e.Layout.Bands(0).Columns.Count - 1
        For i = 0 To n
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        ' i tracks the visible position, so s_Unit comes first and f_ConvertedQuantity second.
        i = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        i += 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' The row being changed is the active row of the main grid, not GridUnit; e.Row supplies
        ' the chosen unit.
        row = grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub
        ' The old factor is the divisor, so a zero f_Convert skips the rescale and leaves the
        ' factor unchanged. SubTotal still runs.
        If row.Cells("f_Convert").Value <> 0 Then
            ' The price is rescaled from the old factor to the new one. For example, price 100 at
            ' factor 1, then picking a unit with f_ConvertedQuantity 12, gives 100 * 12 / 1 =
            ' 1200, and f_Convert becomes 12.
            row.Cells("m_Price").Value = (row.Cells("m_Price").Value * e.Row.Cells("f_ConvertedQuantity").Value) / row.Cells("f_Convert").Value
            row.Cells("f_Convert").Value = e.Row.Cells("f_ConvertedQuantity").Value
        End If
        SubTotal()
    End Sub
#End Region

#Region "Grid"
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        ' Ctrl+Z opens the grid-format dialog only when f_SecGiamua is set; otherwise the key
        ' falls through to the checks below.
        If f_SecGiamua Then
            If e.Control And e.KeyCode = Keys.Z Then
                Dim FC As New Ulti.FrmFormatUltraGrid(Me.Name, grid, ModMain.m_Lang)
                FC.ShowDialog()
                Exit Sub
            End If
        End If
        If e.Control AndAlso e.KeyCode = Keys.E Then
            ModMain.ExportExcel(sender, "")
            Exit Sub
        End If
        ' Arrow keys move between cells explicitly. The block below then leaves edit mode and
        ' marks the key handled, so the grid's own arrow handling does not also run.
        If e.KeyCode = Keys.Left Then grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevCell)
        If e.KeyCode = Keys.Right Then grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)
        If e.KeyCode = Keys.Up Then grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)
        If e.KeyCode = Keys.Down Then grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
        If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Then
            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
            e.Handled = True
        ElseIf e.KeyCode = Keys.Enter Then
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            row = grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            If grid.ActiveCell Is Nothing Then Exit Sub
            Dim sName As String = grid.ActiveCell.Column.Key
            Dim blnTest As Boolean = grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)
            If blnTest = False Then
                txtFind1.Focus()
                Exit Sub
            End If
            ' sName is read again after the move, so it names the newly active column.
            sName = grid.ActiveCell.Column.Key
            ' Leaving edit mode first and then setting IsInEditMode on the new cell puts that cell
            ' straight into editing.
            If grid.ActiveCell.CanEnterEditMode Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                grid.ActiveRow.Cells(sName).IsInEditMode = True
            End If
        ElseIf e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Up And e.KeyCode <> Keys.Right And e.KeyCode <> Keys.Down And e.KeyCode <> Keys.Delete And e.KeyCode <> Keys.F2 And e.KeyCode <> Keys.Escape And e.KeyCode <> Keys.Tab And e.KeyCode <> Keys.F9 Then
            If grid.ActiveCell Is Nothing Then Exit Sub
            If grid.ActiveCell.Column.Key = "s_Unit" Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
            Else
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)

            End If
        End If
    End Sub
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        ModMain.UltraCellChange(e)
    End Sub
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        row = grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim sName As String
        sName = grid.ActiveCell.Column.Key
        Dim dataType As String = grid.DisplayLayout.Bands(0).Columns(sName).DataType.ToString
        ' The grid's own error dialog is suppressed; the handling below replaces it.
        e.RaiseErrorEvent = False
        ' For a non-text column, a bad value is rejected with a message and the previous value
        ' comes back. A text column is simply cleared.
        If dataType <> "System.String" Then
            ModMain.ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If

    End Sub

    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grid.BeforeCellActivate
        ' Before the unit cell activates, GridUnit is prepared to list only the units of the
        ' active line's product.
        If e.Cell.Column.Key = "s_Unit" Then
            Dim rowF As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
            If rowF Is Nothing Then Exit Sub
            If rowF.Index = -1 Then Exit Sub
            Dim dt As DataTable
            dt = GridUnit.DataSource
            ' With no unit table yet, LoadUnit fills GridUnit for this product and the table is
            ' fetched again.
            If dt Is Nothing Then
                LoadUnit(rowF.Cells("s_Product_ID").Value)
                dt = GridUnit.DataSource
            End If
            Dim rFilter As DataRow()
            ' Single quotes in the product ID are doubled so the value is valid inside the
            ' DataTable filter expression.
            rFilter = dt.Select("s_Product_ID='" & rowF.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'")
            ' If the loaded table already holds this product's units, only the view filter
            ' changes. Otherwise LoadUnit is called to fetch them.
            If rFilter.Length > 0 Then
                dt.DefaultView.RowFilter = "s_Product_ID='" & rowF.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'"
            Else
                LoadUnit(rowF.Cells("s_Product_ID").Value)
            End If
        End If
    End Sub
#End Region

#Region "PanelInfo"
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' A non-empty s_NumberDownload blocks adding products to this receipt.
        If s_NumberDownload <> "" Then
            ModMain.ShowMsgInfoMultiLang("Phiếu nhập được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1108)
            Exit Sub
        End If
        AddMultiProduct(False)
    End Sub

    Private Sub txtBarcode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyUp
        ' Tab is ignored so moving focus out of the box does not trigger filtering.
        If e.KeyCode = Windows.Forms.Keys.Tab Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            ' Enter adds products with the True argument, the barcode-entry path. Only on success
            ' is the box cleared (in barcode mode) and GridProduct's filter removed, so a failed
            ' add keeps the typed text and filter.
            If AddMultiProduct(True) Then
                fTextChange = False
                If m_bIsBarcode Then
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                End If

                Dim dt As DataTable = GridProduct.DataSource
                If dt Is Nothing Then Exit Sub
                dt.DefaultView.RowFilter = Nothing
            End If
            Exit Sub
        End If
        ' Live filtering happens only outside barcode mode, when GridProduct has data and
        ' chkNoFilterProduct is checked.
        If m_bIsBarcode OrElse (GridProduct.DataSource Is Nothing OrElse chkNoFilterProduct.Checked = False) Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                Exit Sub
            Case Keys.Back
                ' With an empty box, FilterProduct runs without setting fTextChange. Otherwise
                ' fTextChange is raised first so FilterProduct treats the text as a change.
                If txtBarcode.Text = "" Then
                    FilterProduct()
                    txtBarcode.Text = ""
                Else
                    fTextChange = True
                    FilterProduct()
                End If
            Case Keys.Delete
                If txtBarcode.Text = "" Then
                    FilterProduct()
                    txtBarcode.Text = ""
                Else
                    fTextChange = True
                    FilterProduct()
                End If
            Case Keys.Down
                Dim rowF As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
                If rowF Is Nothing Then Exit Sub
                If rowF.Index = -1 Then Exit Sub
                ' Stops at the last row: with 5 rows and the active index 4, 5 - 1 <= 4 exits.
                If GridProduct.Rows.Count - 1 <= rowF.Index Then Exit Sub
                Dim index As Integer
                index = rowF.Index + 1
                GridProduct.Selected.Rows.Clear()
                GridProduct.Rows(index).Selected = True
                GridProduct.Rows(index).Activated = True
                If txtBarcode.Text <> "" Then
                    ' The caret goes back to the end of the text so typing continues after the row
                    ' selection changed.
                    txtBarcode.SelectionStart = txtBarcode.Text.Length
                End If
            Case Keys.Up
                Dim rowF As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
                If rowF Is Nothing Then Exit Sub
                If rowF.Index = -1 Then Exit Sub
                If GridProduct.Rows.Count <= 0 Then Exit Sub
                ' The first row has nothing above it, so Up does nothing there.
                If rowF.Index = 0 Then Exit Sub
                GridProduct.Selected.Rows.Clear()
                Dim index As Integer
                index = rowF.Index - 1
                GridProduct.Rows(index).Selected = True
                GridProduct.Rows(index).Activated = True
                If txtBarcode.Text <> "" Then
                    txtBarcode.SelectionStart = txtBarcode.Text.Length
                End If
            Case Else
                fTextChange = True
                FilterProduct()
        End Select
    End Sub

    Private Sub txtBarcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.Leave
        ' Leaving the box clears the pending text-change state set during filtering.
        fTextChange = False
    End Sub

    Private Sub txtQuantity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.ValueChanged
        ' The same "#,##0" pattern is used while typing and on leaving, so the quantity keeps one
        ' display format.
        clsu.UltraTextBox_Change("#,##0", txtQuantity)
    End Sub
    Private Sub txtQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.Leave
        clsu.UltraTextBox_LostFocus("#,##0", txtQuantity)
    End Sub
#End Region

#Region "Toolbar"
    Private Sub tbmanager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbmanager.ToolClick
        Select Case e.Tool.Key
            Case "btnFirst"
                ' CDbl throws if txtIDSort does not hold a number. Each navigation button passes a
                ' different second argument to cls.getIDItem.
                Dim iID As Double = CDbl(txtIDSort.Text)
                Dim sID As String = cls.getIDItem(iID, 0)
                ' An empty result leaves the current record shown; the toolbar is still reset
                ' below.
                If sID <> "" Then
                    Clearinfo()
                    Loadinfo(sID)

                End If
                ' After navigating, a form still in save mode switches to view mode: Edit is shown
                ' and enabled and Save is disabled.
                If tbmanager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbmanager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbmanager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbmanager.Tools("btnEdit").SharedProps.Enabled = True
                    tbmanager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnPre"
                Dim iID As Double = CDbl(txtIDSort.Text)
                Dim sID As String = cls.getIDItem(iID, 1)
                If sID <> "" Then
                    Clearinfo()
                    Loadinfo(sID)
                End If
                If tbmanager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbmanager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbmanager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbmanager.Tools("btnEdit").SharedProps.Enabled = True
                    tbmanager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnNext"
                Dim iID As Double = CDbl(txtIDSort.Text)
                Dim sID As String = cls.getIDItem(iID, 2)
                If sID <> "" Then
                    Clearinfo()
                    Loadinfo(sID)
                End If
                If tbmanager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbmanager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbmanager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbmanager.Tools("btnEdit").SharedProps.Enabled = True
                    tbmanager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnLast"
                Dim iID As Double = CDbl(txtIDSort.Text)
                Dim sID As String = cls.getIDItem(iID, 3)
                If sID <> "" Then
                    Clearinfo()
                    Loadinfo(sID)
                End If
                If tbmanager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbmanager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbmanager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbmanager.Tools("btnEdit").SharedProps.Enabled = True
                    tbmanager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnSave"
                If Save() Then
                    ' When editing an existing record, the form closes after saving. For a new
                    ' record it is cleared and focus returns to the barcode box for the next
                    ' entry.
                    If fEdit Then
                        ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
                        Close()
                    Else
                        Clearinfo()
                        ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
                        txtBarcode.Focus()
                    End If
                End If
            Case "btnSaveClose"
                If Save() = True Then
                    ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
                    Clearinfo()
                    Close()
                End If
            Case "btnInan"
                ' Printing uses sNumberIDOld and sIDOld, not the values currently typed in the
                ' form.
                Dim FP As New frmPrint_New(sNumberIDOld, sIDOld)
                FP.ShowDialog("PhieuNhapKhac")
            Case "btnClosed"
                Close()
            Case "btnEdit"
                Edit()

            Case "ImportExcel"
                ShowMsgInfo("File import phải có cấu trúc:" & vbCrLf & _
                            "Cột 1: Mã hàng" & vbCrLf & _
                            "Cột 2: Tên hàng" & vbCrLf & _
                            "Cột 3: ĐVT" & vbCrLf & _
                            "Cột 4: Số lượng" & vbCrLf & _
                            "Cột 5: Đơn giá" & vbCrLf & _
                            "Cột 6: Ghi chú", m_MsgCaption)
                Dim dtImport As DataTable = ModMain.ImportExcel
                If dtImport Is Nothing Then Exit Sub
                ' Fewer than four columns is rejected, because the quantity is read from index 3.
                If dtImport.Columns.Count < 4 Then
                    ShowMsg("Cấu trúc file không hợp lệ!", m_MsgCaption)
                    Exit Sub
                End If
                Dim ltDetail As IList(Of MPR_ImportDetail) = grid.DataSource
                ' Existing lines are cleared, so an import replaces the grid contents rather than
                ' appending.
                If Not ltDetail Is Nothing Then ltDetail.Clear()
                ' rowIndex starts at 2 and goes up for every DataRow, blank codes included. The
                ' first data row is therefore reported as row 2 in the prompt.
                Dim rowIndex As Integer = 2
                Dim isSkip As Boolean = True
                For Each dr As DataRow In dtImport.Rows
                    Dim sCode As String = dr(0).ToString
                    If sCode <> "" Then
                        Dim M As MProduct = bPro.getInfo(sCode, False)
                        ' An empty s_ID is treated as an undefined product code.
                        If M.s_ID = "" Then
                            ' Only the first undefined code prompts. Yes turns off later prompts,
                            ' so further unknown codes are skipped silently. No clears any lines
                            ' added so far and stops the import.
                            If isSkip Then
                                If ShowMsgYesNo("Mã hàng '" & sCode & "' dòng thứ (" & rowIndex.ToString & ") trong file excel chưa được định nghĩa!" & vbCrLf & _
                           "Chọn Yes tiếp tiếp tục thực hiện" & vbCrLf & _
                           "Chọn No nếu dừng lại để kiểm tra!", ModMain.m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                                    isSkip = False
                                Else
                                    If Not ltDetail Is Nothing Then ltDetail.Clear()
                                    Exit Sub
                                End If

                            End If
                        Else

                            Dim q As Double = 0
                            ' Quantity defaults to 0 when the cell is empty or not numeric.
                            If Not IsDBNull(dr(3)) AndAlso IsNumeric(dr(3)) Then q = dr(3)
                            Dim sNote As String = dr(2).ToString
                            Dim s_Product_Import_Text As Double = -1
                            ' The fifth column is optional; when missing, empty or not numeric, -1
                            ' is passed.
                            If dtImport.Columns.Count > 4 AndAlso Not IsDBNull(dr(4)) AndAlso IsNumeric(dr(4)) Then s_Product_Import_Text = dr(4)
                            Dim s_Description As String = ""
                            If dtImport.Columns.Count > 5 Then s_Description = dr(5).ToString
                            ' Values passed are the product ID, quantity, the fifth-column number,
                            ' two False flags, the third-column text as note and the sixth-column
                            ' text as description.
                            AddProduct(M.s_ID, q, s_Product_Import_Text, False, False, sNote, s_Description)
                        End If
                    End If
                    rowIndex += 1
                Next
                ' Totals are recomputed once after all rows are added.
                SubTotal()
        End Select

    End Sub
    Private Sub LinkGroupObject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkGroupObject.Click
        Dim FT As New FrmObjectGroup
        FT.tbManager.Visible = False
        ' The group dialog opens with its toolbar hidden and returns the chosen ID, or an empty
        ' string.
        Dim s As String = FT.ShowDialog(True)
        If s <> "" Then
            Dim dt As DataTable = CboObjectGroup.DataSource
            Dim rFind As DataRow()
            rFind = dt.Select("s_ID='" & s.Replace("'", "''") & "'")
            ' The combo list is reloaded only when the returned ID is not already in it, such as a
            ' group just created in the dialog. An empty result also reloads the list.
            If rFind.Length = 0 Then CboObjectGroup.DataSource = bObject.getListGroupAll
            CboObjectGroup.Value = s
        Else
            CboObjectGroup.DataSource = bObject.getListGroupAll
        End If
    End Sub

    Private Sub LinklbModeImport_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinklbModeImport.LinkClicked

        Dim P As New FrmPaymentImport
        Dim s As String = P.ShowDialog(True)
        If s <> "" Then
            Dim dt As DataTable = cboModeImport.DataSource
            Dim rFind As DataRow()
            rFind = dt.Select("i_ID='" & s.Replace("'", "''") & "'")
            ' Same reload-if-missing pattern as the group link, matched on i_ID. An empty result
            ' leaves the combo untouched.
            If rFind.Length = 0 Then cboModeImport.DataSource = pi.getList(False)
            cboModeImport.Value = s
        End If

    End Sub
#End Region
End Class
