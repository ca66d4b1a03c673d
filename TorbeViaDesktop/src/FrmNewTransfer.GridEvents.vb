' Event handlers for a form that moves goods from a source store (cboStoreSource) to a destination
' store (cboStoreDes), built around three Infragistics grids. The line-item grid (grid)
' recalculates quantities, totals and discounts as cells change, and has its own keyboard
' navigation. The product grid (GridProduct) shows stock for the active product and adds products
' to the lines on double-click or Enter. GridUnit is the dropdown list for the line grid's s_Unit
' column, and picking a unit rescales the line price. The layout handlers for grid and GridProduct
' set themselves up only once, guarded by the fGrid and fGridProduct flags.
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports TorbeVia.Model
Imports Excel = Microsoft.Office.Interop.Excel
Imports TorbeVia.BLL

Partial Public Class FrmNewTransfer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exits when no data source is bound, because the named columns below would not exist yet.
    ''' Otherwise it hides every column, shows only the name and employee ID, shades the first row
    ''' and auto-sizes the two visible columns.
    ''' </summary>
    Private Sub cboEmpDes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmpDes.InitializeLayout
        If cboEmpDes.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        If cboEmpDes.Rows.Count > 0 Then
            cboEmpDes.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Rejects typed text that matches no row in the list, then returns focus to the box. Blank
    ''' text is accepted, so leaving the receiving employee empty is allowed.
    ''' </summary>
    Private Sub cboEmpDes_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmpDes.Validated
        If cboEmpDes.SelectedRow Is Nothing AndAlso Not cboEmpDes.Text.Trim = "" Then
            ShowMsgMultiLang("Nhân viên nhận hàng không tồn tại.", 405)
            cboEmpDes.Focus()
        End If
    End Sub

    Private Sub chkNoFilterProduct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoFilterProduct.CheckedChanged
        ' Hides the product group filter panel while the no-filter option is checked.
        GroupListProduct.Visible = Not chkNoFilterProduct.Checked
    End Sub


    ''' <summary>
    ''' Recomputes the total quantity label by summing f_Quantity over the rows that remain. With no
    ''' rows left the sum stays 0, and no row is selected. Otherwise the first row is selected so
    ''' the selection is not left empty.
    ''' </summary>
    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        Dim sQuantity As Double = 0
        If grid.Rows.Count > 0 Then
            For i As Integer = 0 To grid.Rows.Count - 1
                sQuantity += grid.Rows(i).Cells("f_Quantity").Value
            Next
            grid.Rows(0).Selected = True
        End If
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng: ", 1497) & sQuantity
    End Sub
    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Turns off the grid's built-in delete confirmation prompt.
        e.DisplayPromptMsg = False
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grid.DoubleClick
    End Sub
    ''' <summary>
    ''' Any cell update ends with CalTotalDiscount. Edits to an f_QD column also rebuild f_Quantity,
    ''' but only while mbc.b_Method is True.
    ''' </summary>
    Private Sub Grid_AfterCellUpdate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        If grid.ActiveRow Is Nothing OrElse grid.ActiveRow.Index = -1 Then Exit Sub

        Select Case e.Cell.Column.Key
            Case "f_QD1", "f_QD2", "f_QD3", "f_QD4", "f_QD5"
                If mbc.b_Method Then
                    ' Only the first m_i_NumColExchange conversion columns are read. For example,
                    ' with 3 the array holds f_QD1..f_QD3 and f_QD4/f_QD5 are ignored. With 0 the
                    ' array is empty.
                    Dim iQD(m_i_NumColExchange - 1) As Double
                    For i As Integer = 1 To m_i_NumColExchange
                        ' A negative entry is reported and reset to 0 before it is stored. This
                        ' means CongThucQD only ever receives non-negative values.
                        If CDbl(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0)) < 0 Then
                            ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                            e.Cell.Row.Cells("f_QD" & i.ToString).Value = 0
                        End If
                        iQD(i - 1) = IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0)
                    Next
                    e.Cell.Row.Cells("f_Quantity").Value = CongThucQD(iQD)
                End If
        End Select
        CalTotalDiscount()
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the grid layout dialog and Ctrl+E exports to Excel. The arrow keys move by cell
    ''' or row and leave edit mode. Enter moves down within the same column.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        If grid.DataSource Is Nothing Then Exit Sub
        If e.Control And e.KeyCode = Keys.Z Then
            Dim nfrm As New FrmFormatUltraGrid(Me.Name, grid, m_Lang)
            nfrm.ShowDialog()
        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        Else
            If e.KeyCode = Keys.Left Then
                grid.PerformAction(UltraGridAction.PrevCell)
            End If
            If e.KeyCode = Keys.Right Then
                grid.PerformAction(UltraGridAction.NextCell)
            End If
            If e.KeyCode = Keys.Up Then
                grid.PerformAction(UltraGridAction.PrevRow)
            End If
            If e.KeyCode = Keys.Down Then
                grid.PerformAction(UltraGridAction.NextRow)
            End If

            ' Marking the arrow keys as handled stops the grid from applying its own navigation on
            ' top of the PerformAction already done.
            If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then
                grid.PerformAction(UltraGridAction.ExitEditMode)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then


                Dim row As UltraGridRow = grid.ActiveRow
                If row Is Nothing OrElse row.Index = -1 Then Exit Sub


                If grid.ActiveCell Is Nothing Then Exit Sub


                Dim col As String = grid.ActiveCell.Column.Key


                ' BelowCell returns False when there is no row below. In that case focus jumps to
                ' the find box instead of staying on the last line.
                Dim succ As Boolean = grid.PerformAction(UltraGridAction.BelowCell)


                If Not succ Then
                    txtFind1.Focus()
                    Exit Sub
                End If


                'WORKAROUND фикса бага в UltraWinGrid
                col = grid.ActiveCell.Column.Key


                ' Puts the cell in the same column of the new row back into edit mode. This lets
                ' the user keep typing down a column with Enter.
                If grid.ActiveCell.CanEnterEditMode Then
                    grid.PerformAction(UltraGridAction.ExitEditMode)
                    grid.ActiveRow.Cells(col).IsInEditMode = True
                End If

            Else

                ' For any other key except Delete, an s_Unit cell opens its dropdown and any other
                ' cell leaves edit mode.
                If Not e.KeyCode = Keys.Left And Not e.KeyCode = Keys.Up And Not e.KeyCode = Keys.Right And Not e.KeyCode = Keys.Down And Not e.KeyCode = Keys.Delete Then
                    If Not grid.ActiveCell Is Nothing Then
                        If grid.ActiveCell Is Nothing Then Exit Sub
                        If grid.ActiveCell.Column.Key = "s_Unit" Then
                            grid.PerformAction(UltraGridAction.EnterEditModeAndDropdown)
                        Else
                            grid.PerformAction(UltraGridAction.ExitEditMode)
                        End If
                    End If

                End If
            End If
        End If
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        UltraCellChange(e)
    End Sub
    ''' <summary>
    ''' Suppresses the grid's own error dialog. For non-string columns it shows a message and
    ''' restores the previous value. For string columns it clears the cell instead.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        If grid.ActiveRow Is Nothing OrElse grid.ActiveRow.Index = -1 Then Exit Sub
        Dim sKey As String = grid.ActiveCell.Column.Key
        Dim mType As String = grid.DisplayLayout.Bands(0).Columns(sKey).DataType.ToString
        e.RaiseErrorEvent = False
        If Not mType = "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If
    End Sub
    ''' <summary>
    ''' Before an s_Unit cell activates, it loads the units for the row's product with LoadUnit. It
    ''' then filters GridUnit's table to that product, so the dropdown offers only matching units.
    ''' Single quotes are doubled for the filter expression; for example, an ID of A'B becomes
    ''' 'A''B'.
    ''' </summary>
    Private Sub Grid_BeforeCellActivate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grid.BeforeCellActivate
        If e.Cell.Column.Key = "s_Unit" Then
            Dim row As UltraGridRow = grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then Exit Sub
            LoadUnit(row.Cells("s_Product_ID").Value)
            Dim d As DataTable = CType(GridUnit.DataSource, DataTable)
            If d Is Nothing Then Exit Sub
            Dim r() As DataRow = d.Select("s_Product_ID='" & row.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'")
            If r.Length > 0 Then
                d.DefaultView.RowFilter = "s_Product_ID='" & row.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'"
            Else
                LoadUnit(row.Cells("s_Product_ID").Value)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs only once: fGrid stays True after the first pass, so later rebinding keeps the layout.
    ''' It applies the saved column format, allows row deletion and makes ID or name clicks select
    ''' the whole row. It also binds s_Unit to GridUnit as a dropdown-only list and formats
    ''' f_Quantity with m_strFormatNum.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        If grid.DataSource Is Nothing Then Exit Sub
        If fGrid Then Exit Sub
        fGrid = True
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        grid.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)
        HideColumInGrid()

        grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        e.Layout.Bands(0).Columns("ProductIDchar").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_Product_Name").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_Unit").ValueList = GridUnit
        e.Layout.Bands(0).Columns("s_Unit").Style = ColumnStyle.DropDownList

        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatNum
    End Sub
    Private Sub HideColumInGrid()
    End Sub
#Region "Danh sách mặt hàng theo lô"
    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate
        SelectProductChange()
    End Sub
    ''' <summary>
    ''' Shows the stock figure for the active product in lblTon. Service items, or any product when
    ''' m_b_ShowInstock is False, get an empty label.
    ''' </summary>
    Private Sub SelectProductChange()
        Dim rRoot As UltraGridRow = GridProduct.ActiveRow
        If rRoot Is Nothing Then Exit Sub
        If rRoot.Index = -1 Then Exit Sub
        Dim sStoreID As String = ""
        ' With no source store chosen, an empty store ID is passed on to CheckStore.
        If Not cboStoreSource.Value Is Nothing Then
            sStoreID = cboStoreSource.Value
        End If
        Dim sError As String = ""
        If rRoot.Cells("b_IsService").Value = False Then
            If m_b_ShowInstock Then
                ' CheckStore receives the source store, the product's s_ID, the current document
                ' ID text and the product's unit. Its result is the label text, and sError is
                ' shown afterwards as the label's tooltip.
                lblTon.Text = CheckStore(sStoreID, rRoot.Cells("s_ID").Value, txtSID.Text, rRoot.Cells("s_Unit").Value, sError)
                ToolTip1.SetToolTip(lblTon, sError)
            Else
                lblTon.Text = ""

            End If
        Else
            lblTon.Text = ""
            ToolTip1.SetToolTip(lblTon, sError)
        End If
    End Sub
    ''' <summary>
    ''' Runs the MouseDown handler first. That handler only acts on the right button, so a left
    ''' double-click falls through to AddMultiProduct(False) unless bCancel comes back True.
    ''' </summary>
    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        Dim bCancel As Boolean = False
        GridProduct_MouseDown(sender, e, bCancel)
        If bCancel Then Exit Sub
        AddMultiProduct(False)
    End Sub
    ''' <summary>
    ''' On a right-click it hit-tests the click point to find the row underneath. The view-detail
    ''' item is enabled and the row activated and selected only when the click lands on a data row.
    ''' The context menu is shown in every case.
    ''' </summary>
    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef bCancel As Boolean = False) Handles GridProduct.MouseDown
        If Not (e.Button = Windows.Forms.MouseButtons.Right) Then Exit Sub
        Dim mElement As Infragistics.Win.UIElement = Me.GridProduct.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim rClick As UltraGridRow = CType(mElement.GetContext(GetType(UltraGridRow)), UltraGridRow)
        T_VIEW.Enabled = True
        If rClick Is Nothing OrElse rClick.Index = -1 OrElse Not rClick.IsDataRow Then
            T_VIEW.Enabled = False
        Else
            rClick.Activated = True
            rClick.Selected = True
        End If
        ctMenuProduct.Show(GridProduct, New Point(e.X, e.Y))
    End Sub
    ''' <summary>
    ''' Like the line grid, this runs once, guarded by fGridProduct. The itemCode check comes after
    ''' FormatGridFromDB, so f_ShowIDPro2 reflects the saved column format.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If GridProduct.DataSource Is Nothing Then Exit Sub
        If fGridProduct Then Exit Sub
        fGridProduct = True
        e.Layout.Bands(0).Columns("IsSelect").Hidden = True
        e.Layout.Bands(0).Columns("FullNameEn").Hidden = True
        e.Layout.Bands(0).Columns("FullName").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        If Not e.Layout.Bands(0).Columns("itemCode").Hidden Then f_ShowIDPro2 = True

        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
#End Region
    ''' <summary>
    ''' Shows only the unit and its conversion quantity, in positions 0 and 1, with captions taken
    ''' from the language strings. The conversion quantity is right-aligned.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Dim iPosistion As Int32 = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = iPosistion
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        iPosistion += 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = iPosistion
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Rescales the active line's price when a unit is chosen: new price = old price × new
    ''' conversion ÷ old f_Exchange. For example, a price of 10 at f_Exchange 1 becomes 120 for a
    ''' unit with f_ConvertedQuantity 12, and f_Exchange becomes 12. Lines with f_Exchange 0 are
    ''' left unchanged, which avoids dividing by zero.
    ''' </summary>
    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim row As UltraGridRow = grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub
        If row.Cells("f_Exchange").Value <> 0 Then
            row.Cells("m_Price").Value = row.Cells("m_Price").Value * e.Row.Cells("f_ConvertedQuantity").Value / row.Cells("f_Exchange").Value
            row.Cells("f_Exchange").Value = e.Row.Cells("f_ConvertedQuantity").Value
        End If
    End Sub
    ''' <summary>
    ''' Enter adds the selected products to the lines, and Ctrl+Z opens the layout dialog for the
    ''' product grid.
    ''' </summary>
    Private Sub GridProductDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.KeyCode = Keys.Enter Then
            AddMultiProduct(False)
        End If
        If e.Control And e.KeyCode = Keys.Z Then
            'Setting
            Dim nfrm As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            nfrm.ShowDialog()
        End If
    End Sub
    Private Sub XemChiTiếtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_VIEW.Click
        Dim row As UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        ' Requires the R flag from getPermitFunc for the logged-in user before the product form is
        ' opened.
        Dim rt As TorbeVia.Model.MFuncRight = getPermitFunc(m_UIDLogin, 10)
        If rt.R = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Exit Sub
        End If
        Dim frm As New FrmNewProduct
        frm.LoadInfo(row.Cells("s_ID").Value)
        ' A non-empty result from the product dialog triggers LoadProduct, so the list shows any
        ' edits.
        Dim sMaHang As String = frm.ShowDialog(True)
        If Not sMaHang = "" Then
            LoadProduct()
        End If

    End Sub
    Private Sub ThôngTinĐơnĐặtHàngGầnĐâyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThôngTinĐơnĐặtHàngGầnĐâyToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' Regenerates the document number only for a new document (empty txtSID), and only when the
    ''' calendar day changes. Time-only changes compare equal under the dd/MM/yyyy format.
    ''' dtValueOLD is updated first, so the same day does not trigger getNumberID again.
    ''' </summary>
    Private Sub dtOrderDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtOrderDate.ValueChanged
        If Not txtSID.Text = "" OrElse Format(dtValueOLD, "dd/MM/yyyy") = Format(dtOrderDate.Value, "dd/MM/yyyy") Then Exit Sub
        dtValueOLD = dtOrderDate.Value
        getNumberID()
    End Sub
    ''' <summary>
    ''' The first time tab "003" is selected while ff is True, selection is sent back to tab "001"
    ''' and ff is cleared. Later selections of "003" are left alone.
    ''' </summary>
    Private Sub UltraTabControl2_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl2.SelectedTabChanged
        Dim sKey As String = e.Tab.Key
        If sKey = "003" And ff Then
            UltraTabControl2.Tabs("001").Selected = True
            ff = False
        End If
    End Sub
    ''' <summary>
    ''' The Enter handlers below move focus through the header fields in a fixed order.
    ''' </summary>
    Private Sub cboStoreSource_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStoreSource.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboStoreDes.Focus()
        End If
    End Sub
    Private Sub cboStoreDes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStoreDes.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' i_keyEnter chooses the next field: 0 goes to the source employee and 1 goes to the
            ' barcode box. Any other value leaves focus where it is.
            Select Case i_keyEnter
                Case 0
                    cboEmpSource.Focus()
                Case 1
                    txtBarcode.Focus()
            End Select
        End If
    End Sub
    Private Sub cboGroup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            GridProduct.Focus()
        End If
    End Sub
    Private Sub txtNumID_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtOrderDate.Focus()
        End If
    End Sub
    Private Sub txtDateID_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateID.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtOrderDate.Focus()
        End If
    End Sub
    Private Sub dtOrderDate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtOrderDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboStoreSource.Focus()
        End If
    End Sub
End Class
