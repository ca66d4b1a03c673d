' Event handlers for a form that records supplier maintenance intake: a toolbar saves, prints or
' closes, combo boxes are formatted and filtered, and a product picker feeds lines into a detail
' grid. Picking works from the barcode and find boxes or the Add button through AddMultiProduct,
' which calls AddProduct once per chosen row. AddProduct appends a detail object to the grid's
' bound list and calls SubTotal to recompute line totals and the total box. The shared flags
' fTextChange, fPageLoad, fEdit, fcboObjet and iState gate when filtering, reloading, layout
' formatting and the status rollback prompt run.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Barcode

Partial Public Class frmNewInMaintenance_Supplier
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the maintenance report file from the Reports folder under the startup path and fills
    ''' its parameters from Id and the currency and number formats. It then shows the report in a
    ''' new non-modal FrmReport; any error is shown in a message box instead of being raised.
    ''' </summary>
    Private Sub ShowReport(ByVal Id As String)
        Try
            Dim cls As New ClsReport
            Dim rpt As FrmReport
            Dim ReportDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ReportDoc = cls.InitReport(Application.StartupPath + "\Reports\NghiepVu\BHBT\rptInMaintenance_Supplier.rpt", True)
            cls.SetParameter(ReportDoc, Id, mbc.s_SysCur.ToUpper, mbc.i_FormatCur, mbc.i_FormatNum)
            rpt = New TorbeVia.Desktop.FrmReport
            rpt.rpt.ReportSource = ReportDoc
            rpt.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both save buttons act only when SaveData returns True, so a failed save leaves the form open
    ''' with its data intact.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object,
                                ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
                                    Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnSaveClose"
                If SaveData() Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Me.Close()
                End If
            Case "btnSave"
                If SaveData() Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ' When txtSID holds a value the form closes after saving; when it is empty the
                    ' fields are cleared so another entry can be typed.
                    If txtSID.Text <> "" Then
                        Me.Close()
                    Else
                        ClearInfo()
                    End If
                End If
            Case "btnPrint"
                ' Printing needs a value in txtSID, because it is passed to the report as its
                ' parameter.
                If txtSID.Text <> "" Then
                    ShowReport(txtSID.Text)
                End If
            Case "btnExit"
                Me.Close()
        End Select
    End Sub

#Region "Properties form"

#Region "Supplier"
    ''' <summary>
    ''' Selecting all the text on entry lets the first keystroke replace the old search text.
    ''' </summary>
    Private Sub cboObject_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Enter
        cboObject.Textbox.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter is turned into a Tab so focus moves to the next control. Tab closes an open list, and
    ''' any other key opens it. Arrow keys only move within the open list, while Escape first
    ''' empties the text; the remaining keys refilter the combo.
    ''' </summary>
    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        Dim cbb As Infragistics.Win.UltraWinGrid.UltraCombo = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        Select Case e.KeyCode
            Case Keys.Tab
                If cbb.IsDroppedDown Then cbb.ToggleDropdown()
            Case Keys.Enter
                SendKeys.Send(vbTab)
            Case Else
                If cbb.IsDroppedDown = False Then cbb.ToggleDropdown()
                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete
                        FilterOwnerCombo(cbb, "")
                    Case Keys.Escape
                        cbb.Text = ""
                        FilterOwnerCombo(cbb, "")
                    Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                    Case Else
                        FilterOwnerCombo(cbb, "")
                End Select
        End Select
    End Sub

    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        ' The flag is cleared before the DataSource check, so only the first layout pass after
        ' fcboObjet is set does the formatting, even when that pass stops on a null DataSource.
        If fcboObjet = False Then Exit Sub
        fcboObjet = False
        If cboObject.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        ' Every column is hidden first and only the ID and name are shown again, so extra columns
        ' in the data source stay out of the list.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' The first row is tinted light cyan to mark it when the list opens.
        If cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 80
        e.Layout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)

    End Sub
    ''' <summary>
    ''' Reduces the employee list to its ID and name columns, each sized to fit.
    ''' </summary>
    Private Sub cboEmpReceice_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmpReceice.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    Private Sub cboEmpRepair_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

#End Region

    ''' <summary>
    ''' Shows only the store name and hides both band and column headers, so the list reads as a
    ''' plain list of names; nothing is done while no data source is bound.
    ''' </summary>
    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        Dim cboS As UltraCombo = DirectCast(sender, UltraCombo)
        If cboS.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).HeaderVisible = False
        e.Layout.Bands(0).ColHeadersVisible = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' The first group row is tinted light cyan, the same way as the first row of cboObject.
        If cboGroup.Rows.Count > 0 Then
            cboGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub

#End Region

#Region "Function Form"
    ''' <summary>
    ''' Acts only while txtSID is empty. Dates are compared as dd/MM/yyyy text, so a change that
    ''' leaves the calendar day the same does nothing, and dtValueOLD keeps the last day for which
    ''' getNumberID was called.
    ''' </summary>
    Private Sub dtDaymonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDaymonth.ValueChanged
        If txtSID.Text = "" AndAlso Format(dtValueOLD, "dd/MM/yyyy") <> Format(dtDaymonth.Value, "dd/MM/yyyy") Then
            dtValueOLD = dtDaymonth.Value
            getNumberID()
        End If

    End Sub

#End Region

#Region "List Product"

    ''' <summary>
    ''' Copies the selected unit's f_ConvertedQuantity into the Exchange cell of the detail grid's
    ''' active row. Nothing changes when there is no active row, the active row is a non-data row
    ''' (index -1), no unit row is given, or the current Exchange is 0.
    ''' </summary>
    Private Sub GridUnit_RowSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim activeRow As UltraGridRow = grid.ActiveRow
        If activeRow Is Nothing Then Exit Sub
        If activeRow.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub
        'Cap nhat so luong quy doi
        If activeRow.Cells("Exchange").Value <> 0 Then
            activeRow.Cells("Exchange").Value = e.Row.Cells("f_ConvertedQuantity").Value
        End If
    End Sub

    ''' <summary>
    ''' Enter (13) passes through untouched. If KeyAscii is 0 after the shared key-press helper
    ''' runs, the key counts as rejected and e.Handled drops it.
    ''' </summary>
    Private Sub txtQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii = 13 Then Exit Sub
        clsu.UltraTextBox_KeyPress(KeyAscii, CType(sender, Infragistics.Win.UltraWinEditors.UltraTextEditor))
        If KeyAscii = 0 Then e.Handled = True : Exit Sub
    End Sub

    ''' <summary>
    ''' Reformats the text with m_strFormatNum on every change.
    ''' </summary>
    Private Sub txtQuantity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        clsu.UltraTextBox_Change(m_strFormatNum, CType(sender, Infragistics.Win.UltraWinEditors.UltraTextEditor))
    End Sub

    ''' <summary>
    ''' fPageLoad stops the product list from reloading while the form is still setting its initial
    ''' values.
    ''' </summary>
    Private Sub cboStore_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If fPageLoad Then LoadProduct()
    End Sub
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        If fPageLoad Then LoadProduct()
    End Sub

    ''' <summary>
    ''' Moves the cursor to the Qty cell of the last grid row and starts editing with its text
    ''' selected. On an empty grid the index Count - 1 is -1; that error, like any other here, is
    ''' swallowed so focus simply stays where it was.
    ''' </summary>
    Private Sub FocusQuantityGrid()
        Dim strCol As String = "Qty"
        Try
            grid.Rows(grid.Rows.Count - 1).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells(strCol).Activated = True
            If Me.grid.ActiveCell.CanEnterEditMode Then
                Me.grid.PerformAction(UltraGridAction.EnterEditMode)
                grid.Rows(grid.Rows.Count - 1).Cells(strCol).IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells(strCol).SelectAll()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An empty s_ID on the looked-up product ends the call, so no row is added. The new line's
    ''' Ordinal is the list count plus one: with 2 lines already present it gets 3.
    ''' </summary>
    Sub AddProduct(ByVal Product_ID As String, ByVal Qty As Double, ByVal IsFocusQty As Boolean)
        Dim pr As MProduct = bp.getInfo(Product_ID, False)
        If pr.s_ID = "" Then Exit Sub
        Dim oGrid As IList(Of MPr_InMaintenance_Supplier_Detail) = grid.DataSource
        Dim objNew As New MPr_InMaintenance_Supplier_Detail
        objNew.Ordinal = oGrid.Count + 1
        objNew.ProductId = pr.s_ID
        objNew.ProCode = pr.s_Product_ID
        objNew.ProName = pr.s_Name
        objNew.Qty = Qty

        'Lay don vi tính
        Dim dtUnitSale As DataTable = bp.getListUnitSale("", "", pr.s_ID)
        ' Single quotes are doubled for the DataTable filter expression, so an ID such as A'B is
        ' matched as 'A''B'.
        Dim drUnitSale() As DataRow = dtUnitSale.Select("s_Product_Id='" & pr.s_ID.Replace("'", "''") & "'")
        ' The first matching sale unit supplies the unit and its conversion factor, with nulls
        ' read as an empty string and 0. When no unit row matches, the product's own unit is used
        ' with a factor of 1.
        If drUnitSale.Length > 0 Then
            objNew.Unit = IsNull(drUnitSale(0)("s_Unit"), "")
            objNew.Exchange = CDbl(IsNull(drUnitSale(0)("f_ConvertedQuantity"), 0))
        Else
            objNew.Unit = pr.s_Unit
            objNew.Exchange = 1D
        End If

        objNew.Note = ""
        oGrid.Add(objNew)
        ' The new object is added to the bound list directly, so the display is refreshed before
        ' totals are recomputed.
        grid.Rows.Refresh(RefreshRow.RefreshDisplay)
        SubTotal()
        If IsFocusQty Then
            FocusQuantityGrid()
        End If
    End Sub

    ''' <summary>
    ''' UpdateData commits pending cell edits to the bound objects first; otherwise a quantity still
    ''' being typed would be left out of the sum. A line adds Qty * Price only when tinhphi is set
    ''' and 0 otherwise: Qty 3 at Price 2500 gives 7500, or 0 when not charged. The sum is then
    ''' written to txtTotal with the currency format.
    ''' </summary>
    Private Sub SubTotal()
        grid.UpdateData()
        Dim lst As IList(Of MPr_InMaintenance_Supplier_Detail) = grid.DataSource
        If lst Is Nothing Then Exit Sub
        Dim TotalAmt As Double = 0
        For Each obj As MPr_InMaintenance_Supplier_Detail In lst
            If obj.tinhphi Then
                obj.Total = obj.Qty * obj.Price
            Else
                obj.Total = 0
            End If

            TotalAmt += obj.Total
        Next
        txtTotal.Text = Format(TotalAmt, m_strFormatCur)
        grid.Rows.Refresh(RefreshRow.RefreshDisplay)
    End Sub

    ''' <summary>
    ''' Each row gets a quantity of 1. With more than one selected row, every selected row is added
    ''' without moving focus, and focus goes to the last Qty cell once afterwards, only while tab
    ''' "001" is active. Otherwise only the active row is added, and focus moves to its quantity.
    ''' </summary>
    Private Function AddMultiProduct() As Boolean
        Dim Qty As Double = 1
        If GridProduct.Selected.Rows IsNot Nothing AndAlso GridProduct.Selected.Rows.Count > 1 Then
            For Each r As UltraGridRow In GridProduct.Selected.Rows
                AddProduct(CStr(r.Cells("s_ID").Value), Qty, False)
            Next
            If TabProduct.Tabs("001").Active Then
                FocusQuantityGrid()
            End If
        Else
            Dim active As UltraGridRow = GridProduct.ActiveRow
            If Not (active Is Nothing OrElse active.Index = -1) Then
                AddProduct(CStr(active.Cells("s_ID").Value), Qty, True)
            End If
        End If
        ' True is returned on every path, including when nothing was added.
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Code mode shows the product code and item code, name mode shows the name only, and both of
    ''' these hide and empty txtFind2. The combined mode shows all three columns and places txtFind2
    ''' beside the code column.
    ''' </summary>
    Private Sub ShowColumnChoose()
        If GridProduct.DataSource Is Nothing Then Exit Sub
        If RProductID.Checked Then
            txtFind2.Visible = False
            txtFind2.Text = ""
            GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Hidden = False
            GridProduct.DisplayLayout.Bands(0).Columns("iTemCode").Hidden = False
            GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Hidden = True

        ElseIf RProductName.Checked Then
            txtFind2.Visible = False
            txtFind2.Text = ""
            GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Hidden = True
            GridProduct.DisplayLayout.Bands(0).Columns("iTemCode").Hidden = True
            GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Hidden = False

        Else
            GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Hidden = False
            GridProduct.DisplayLayout.Bands(0).Columns("iTemCode").Hidden = False
            GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Hidden = False
            txtFind2.Visible = True
            Dim w1 As Integer = GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Width
            Dim w2 As Integer = GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Width
            Dim Wtotal As Integer
            Wtotal = GridProduct.Width
            ' txtFind2 takes the grid width minus the code column width: a 400-pixel grid with a
            ' 120-pixel code column gives a 280-pixel box.
            txtFind2.Width = Wtotal - w1

        End If
    End Sub

    ''' <summary>
    ''' The shared filter reads the barcode and both find boxes, the name-mode choice and
    ''' fTextChange, so fTextChange must be set before any call that should count as typing.
    ''' </summary>
    Private Sub FilterProduct()
        ModMain.FilterProduct(Me.GridProduct, txtBarcode, txtFind1, txtFind2, RProductName.Checked, fTextChange)
    End Sub

#Region "Barcode"
    Private Sub txtBarcode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyUp

        Select Case e.KeyCode
            Case Keys.Tab
            ' Enter adds the picked products. fTextChange is then reset, and i_keyEnter chooses
            ' the follow-up: 0 empties the barcode box and refocuses it when m_bIsBarcode is set,
            ' and 1 moves to the quantity cell.
            Case Keys.Enter
                If AddMultiProduct() Then
                    fTextChange = False
                    Select Case i_keyEnter
                        Case 0
                            If m_bIsBarcode = True Then
                                txtBarcode.Text = ""
                                txtBarcode.Focus()
                            End If
                        Case 1
                            FocusQuantityGrid()
                    End Select

                    Dim dt As DataTable = GridProduct.DataSource

                    If dt Is Nothing Then Exit Sub

                    ' Dropping the RowFilter on the DataTable's default view brings back the full
                    ' product list for the next search.
                    dt.DefaultView.RowFilter = Nothing
                End If
            Case Keys.Left, Keys.Right
                Exit Sub
            ' Backspace and Delete refilter on the text left; an emptied box restores the
            ' unfiltered list.
            Case Keys.Back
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
            ' Down and Up move the selection one row within the grid's bounds while the caret
            ' stays in the barcode box; the caret goes back to the end of the text so typing
            ' continues there. At the last row Down does nothing, and at row 0 Up does nothing.
            Case Keys.Down
                Dim active As UltraGridRow = GridProduct.ActiveRow
                If Not (active Is Nothing) AndAlso active.Index <> -1 AndAlso GridProduct.Rows.Count - 1 > active.Index Then
                    Dim rowNext As Integer = active.Index + 1
                    GridProduct.Selected.Rows.Clear()
                    GridProduct.Rows(rowNext).Selected = True
                    GridProduct.Rows(rowNext).Activated = True
                    If txtBarcode.Text <> "" Then
                        txtBarcode.SelectionStart = txtBarcode.Text.Length
                    End If
                End If
            Case Keys.Up
                Dim active As UltraGridRow = GridProduct.ActiveRow
                If Not (active Is Nothing) AndAlso active.Index <> -1 AndAlso GridProduct.Rows.Count > 0 AndAlso active.Index <> 0 Then
                    GridProduct.Selected.Rows.Clear()
                    Dim rowPre As Integer = active.Index - 1
                    GridProduct.Rows(rowPre).Selected = True
                    GridProduct.Rows(rowPre).Activated = True
                    If txtBarcode.Text <> "" Then
                        txtBarcode.SelectionStart = txtBarcode.Text.Length
                    End If
                End If
            ' Any other key counts as typing: fTextChange is set before filtering on the new text.
            Case Else
                fTextChange = True
                FilterProduct()
        End Select
    End Sub

    ''' <summary>
    ''' Leaving the box clears fTextChange, so filtering started from elsewhere is not treated as
    ''' barcode typing.
    ''' </summary>
    Private Sub txtBarcode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcode.Leave
        fTextChange = False
    End Sub

    ''' <summary>
    ''' Only this radio button's change is handled, and ShowColumnChoose reads the state of all the
    ''' choices each time.
    ''' </summary>
    Private Sub RProductID_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RProductID.CheckedChanged
        Call ShowColumnChoose()
    End Sub

    ''' <summary>
    ''' Enter in either find box adds the picked products and empties that box.
    ''' </summary>
    Private Sub txtFind1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind1.KeyUp
        If e.KeyCode = Keys.Enter Then
            If AddMultiProduct() Then
                txtFind1.Text = ""
            Else
                txtFind1.SelectAll()
            End If
        End If
    End Sub
    Private Sub txtFind2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind2.KeyUp
        If e.KeyCode = Keys.Enter Then
            If AddMultiProduct() Then
                txtFind2.Text = ""
            Else
                txtFind2.SelectAll()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Both find boxes refilter on every change, unlike the barcode box, which filters from its
    ''' KeyUp handler.
    ''' </summary>
    Private Sub txtFind1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.ValueChanged
        Call FilterProduct()
    End Sub
    Private Sub txtFind2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind2.ValueChanged
        Call FilterProduct()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddMultiProduct()
    End Sub

#End Region

    ''' <summary>
    ''' Ctrl+Z opens the grid format dialog for GridProduct, keyed by this form's name and the
    ''' current language.
    ''' </summary>
    Private Sub GridProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyUp
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same key-press rules as the quantity box: Enter passes through, and a KeyAscii
    ''' of 0 after the helper drops the key.
    ''' </summary>
    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii = 13 Then Exit Sub
        clsu.UltraTextBox_KeyPress(KeyAscii, CType(sender, Infragistics.Win.UltraWinEditors.UltraTextEditor))
        If KeyAscii = 0 Then e.Handled = True : Exit Sub
    End Sub

    ''' <summary>
    ''' The index is recorded just before the list opens, giving the value that a change is compared
    ''' against.
    ''' </summary>
    Private Sub cboState_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboState.BeforeDropDown
        iState = cboState.SelectedIndex
    End Sub
    ''' <summary>
    ''' While fEdit is set, moving the status to a lower index than the recorded one asks for
    ''' confirmation and then needs frmConfirm to pass for "admin"; a refusal at either step puts
    ''' the recorded index back. With iState 2, choosing index 0 prompts, while choosing 3 does not.
    ''' Putting the index back raises this event again, but the index then equals iState, so no
    ''' second prompt appears.
    ''' </summary>
    Private Sub cboState_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboState.ValueChanged
        If fEdit Then
            If cboState.SelectedIndex < iState Then
                If ShowMsgYesNo("Bạn muốn cập nhật lại trạng thái trước đó?", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                    Dim frm As New frmConfirm
                    If frm.ShowForm("admin") = False Then
                        cboState.SelectedIndex = iState
                    End If
                Else
                    cboState.SelectedIndex = iState
                End If
            End If
        End If
    End Sub

End Class
