' Event handlers for the other-order entry form, covering keyboard navigation, product lookup and
' the toolbar. Products reach the order grid by three routes: barcode or search-box entry through
' AddMultiProduct, an Excel sheet read row by row into AddProduct, and a downloaded HQ dataset.
' Once an HQ dataset is loaded, s_NumberDownload is no longer empty and btnAdd refuses further
' manual additions. fTextChange is shared between the barcode box and FilterProduct: a typed key
' sets it, and a successful add or leaving the box clears it. The toolbar's first, previous, next
' and last buttons reload the form through ClearInfo and LoadInfo.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinStatusBar
Imports System.IO
Imports Infragistics.Excel
Imports TorbeVia.TransHQ
Imports TorbeVia.Barcode
Partial Public Class FrmNewOtherOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the product under the active product-grid row in view mode. It needs an active row and
    ''' the read flag of permission 10 for the logged-in user. Save and Save-Close are hidden or
    ''' disabled, and Edit is shown, so changes have to start from Edit.
    ''' </summary>
    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        Dim ur As UltraGridRow
        ur = GridProduct.ActiveRow
        If (ur Is Nothing) OrElse (ur.Index = -1) Then Exit Sub
        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 10)
        If Not f.R Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Exit Sub
        End If
        Dim pDS As New FrmNewProduct
        pDS.LoadInfo(ur.Cells("s_ID").Value)
        pDS.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        pDS.tbManager.Tools("btnSave").SharedProps.Enabled = False
        pDS.tbManager.Tools("btnEdit").SharedProps.Visible = True
        ' A non-empty return string is treated as a sign that the product changed, so the product
        ' list is reloaded.
        Dim s As String = pDS.ShowDialog(True)
        If Not (s = "") Then
            LoadProduct()
        End If
    End Sub
    ''' <summary>
    ''' Loads a downloaded HQ transfer into the form. Table 0 holds the header and table 1 the
    ''' detail lines, so at least two tables are required. fListHQ reloads the combos first.
    ''' </summary>
    Sub LoadInfoFromHQ(ByVal ds As DataSet, Optional ByVal fListHQ As Boolean = False)
        If fListHQ Then Call Loadcombo()
        If Not IsNothing(ds) AndAlso ds.Tables.Count > 1 Then
            cboModeOrder.Value = m_s_PayOrder
            'Ma phieu xuat trong HQ de sau nay khi in thi dung lai
            If Not IsNothing(ds.Tables(0)) AndAlso ds.Tables(0).Rows.Count > 0 Then
                ' Setting s_NumberDownload here is what makes btnAdd_Click block manual changes
                ' afterwards.
                s_NumberDownload = ds.Tables(0).Rows(0)("ID")
                Dim s() As String
                s = ModMain.SliptSophieu(ds.Tables(0).Rows(0)("NumberID").ToString())
                ' The number and date boxes are filled only when the split gives at least two
                ' parts. Otherwise they keep their earlier values.
                If s.Length > 1 Then
                    txtNumID.Text = s(0)
                    txtDateID.Text = s(1)
                End If

            End If

            If Not IsNothing(ds.Tables(1)) AndAlso ds.Tables(1).Rows.Count > 0 Then
                ' The grid is replaced with an empty list before the HQ lines are added, so
                ' earlier lines do not mix in. If table 1 has no rows, the current grid is left as
                ' it is.
                grid.DataSource = New List(Of MPR_OrderDetail)
                f_CellUpdate = False
                For Each r As DataRow In ds.Tables(1).Rows
                    AddProduct(r("Product_ID"), r("Qty"), r("Price"), False, False, r("Unit"), "")
                Next

                SubTotal()
                ' Disabling the unit grid and making the quantity column row-select only keeps the
                ' downloaded quantities read-only.
                GridUnit.Enabled = False
                grid.DisplayLayout.Bands(0).Columns("f_Quantity").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            End If
        End If
    End Sub
    Private Sub lnkGetHQ_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkGetHQ.LinkClicked
        Dim frmList As New frmListTransHQ(True)
        Dim ds As DataSet
        ' The list dialog returns the chosen dataset, or Nothing when the user picks nothing.
        ' LoadInfoFromHQ ignores Nothing.
        ds = frmList.ShowDialog(frmListTransHQ.Func.xuatkhac)
        LoadInfoFromHQ(ds, False)
    End Sub
    Private Sub chkNoFilterProduct_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoFilterProduct.CheckedChanged
        ' Checking the box shows the store selector and hides Panel3. Unchecking reverses both.
        lblStore1.Visible = chkNoFilterProduct.Checked
        cboStore1.Visible = chkNoFilterProduct.Checked
        Panel3.Visible = Not (chkNoFilterProduct.Checked)

    End Sub
    ''' <summary>
    ''' Enter commits the typed text through AddMultiProduct(True). Any other key may refilter the
    ''' product grid as the user types.
    ''' </summary>
    Private Sub txtBarcode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyUp
        If e.KeyCode = Keys.Tab Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            If AddMultiProduct(True) Then
                ' After a successful add, typing state is reset and the product grid's row filter
                ' is removed so the full list shows again. The barcode box is cleared only in
                ' barcode mode.
                fTextChange = False
                If m_bIsBarcode Then
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                End If
                Dim dtTmp2 As DataTable
                dtTmp2 = GridProduct.DataSource
                If dtTmp2 Is Nothing Then Exit Sub
                dtTmp2.DefaultView.RowFilter = Nothing
            End If
        Else
            ' Live filtering runs only outside barcode mode, with a product list loaded and the
            ' no-filter box unchecked. Every other case returns at once.
            If (m_bIsBarcode = False) AndAlso (Not GridProduct.DataSource Is Nothing) AndAlso (chkNoFilterProduct.Checked = False) Then
            Else
                Exit Sub
            End If

            Select Case e.KeyCode
                Case Keys.Left, Keys.Right
                    Exit Sub
                ' Backspace and Delete refilter only once the box is empty, which restores the
                ' unfiltered list. Deletions that leave text behind do not refilter.
                Case Keys.Back
                    If Me.txtBarcode.Text = "" Then
                        FilterProduct()
                        txtBarcode.Text = ""
                    End If
                Case Keys.Delete
                    If Me.txtBarcode.Text = "" Then
                        FilterProduct()
                        txtBarcode.Text = ""
                    End If
                Case Keys.Down
                    Dim ur As UltraGridRow
                    ur = GridProduct.ActiveRow
                    ' Down is ignored when there is no active row or the last row is already
                    ' active. This keeps idx inside the row collection.
                    If (ur Is Nothing) OrElse (ur.Index = -1) OrElse (GridProduct.Rows.Count - 1 <= ur.Index) Then Exit Sub
                    Dim idx As Integer = ur.Index + 1
                    GridProduct.Selected.Rows.Clear()
                    GridProduct.Rows.Item(idx).Selected = True
                    GridProduct.Rows.Item(idx).Activated = True
                    ' The caret is moved back to the end of the text so the user can keep typing
                    ' after moving the selection.
                    If Not (Me.txtBarcode.Text = "") Then
                        txtBarcode.SelectionStart = txtBarcode.Text.Length
                    End If
                Case Keys.Up
                    Dim ur As UltraGridRow
                    ur = GridProduct.ActiveRow
                    ' Up stops at row 0, mirroring the bottom bound used for Down.
                    If (ur Is Nothing) OrElse (ur.Index = -1) OrElse (GridProduct.Rows.Count <= 0) OrElse (ur.Index = 0) Then Exit Sub
                    GridProduct.Selected.Rows.Clear()
                    Dim idx As Integer = ur.Index - 1
                    GridProduct.Rows.Item(idx).Selected = True
                    GridProduct.Rows.Item(idx).Activated = True
                    If Not (Me.txtBarcode.Text = "") Then
                        txtBarcode.SelectionStart = txtBarcode.Text.Length
                    End If
                Case Else
                    ' Printable keys mark the text as typed before filtering. FilterProductNew
                    ' receives that flag.
                    fTextChange = True
                    FilterProduct()
            End Select

        End If
    End Sub
    Private Sub txtBarcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.Leave
        fTextChange = False
    End Sub
    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then txtPhone.Focus()
    End Sub
    Private Sub txtPhone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyDown
        If e.KeyCode = Keys.Enter Then cboStore.Focus()
    End Sub
    Private Sub txtBarcode_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.ValueChanged
    End Sub
    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        ' The period (46) and comma (44) characters are swallowed. Enter passes through untouched.
        ' Every other key goes to the shared UltraTextBox_KeyPress, which rejects a key by setting
        ' KeyAscii to 0.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 46, 44
                e.Handled = True
                Exit Sub
            Case Keys.Enter
            Case Else
                clsu.UltraTextBox_KeyPress(KeyAscii, txtNumID)
                If KeyAscii = 0 Then e.Handled = True
        End Select
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Orders downloaded from HQ may not have their product lines changed.
        If Not s_NumberDownload = "" Then
            ShowMsgInfoMultiLang("Phiếu xuất được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1117)
            Exit Sub
        End If
        AddMultiProduct(False)
    End Sub
    Private Sub tbmanager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbmanager.ToolClick
        ' Navigation keys pass mode 0 to 3 (first, previous, next, last) to getIDItem, along with
        ' the current sort id. txtIDSort.Text is converted implicitly to Double.
        Select Case e.Tool.Key
            Case "btnFrist"
                Dim i As Double
                Dim s As String
                i = Me.txtIDSort.Text
                s = cls.getIDItem(i, 0)
                ' An empty id means there is no record in that direction, so the form is left as
                ' it is.
                If Not (s = "") Then
                    ClearInfo()
                    LoadInfo(s)
                End If
                ' If the form was editable, navigating returns it to read mode by enabling Edit
                ' and disabling Save.
                If tbmanager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Not tbmanager.Tools("btnEdit").SharedProps.Visible Then
                        tbmanager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbmanager.Tools("btnEdit").SharedProps.Enabled = True
                    tbmanager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnPre"
                Dim i As Double
                Dim s As String
                i = Me.txtIDSort.Text
                s = cls.getIDItem(i, 1)
                If Not (s = "") Then
                    ClearInfo()
                    LoadInfo(s)
                End If
                If tbmanager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Not tbmanager.Tools("btnEdit").SharedProps.Visible Then
                        tbmanager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbmanager.Tools("btnEdit").SharedProps.Enabled = True
                    tbmanager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnNext"
                Dim i As Double
                Dim s As String
                i = Me.txtIDSort.Text
                s = cls.getIDItem(i, 2)
                If Not (s = "") Then
                    ClearInfo()
                    LoadInfo(s)
                End If
                If tbmanager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Not tbmanager.Tools("btnEdit").SharedProps.Visible Then
                        tbmanager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbmanager.Tools("btnEdit").SharedProps.Enabled = True
                    tbmanager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnLast"
                Dim i As Double
                Dim s As String
                i = Me.txtIDSort.Text
                s = cls.getIDItem(i, 3)
                If Not (s = "") Then
                    ClearInfo()
                    LoadInfo(s)
                End If
                If tbmanager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Not tbmanager.Tools("btnEdit").SharedProps.Visible Then
                        tbmanager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbmanager.Tools("btnEdit").SharedProps.Enabled = True
                    tbmanager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnSave"
                ' Saving while editing an existing order closes the form. Saving a new order
                ' clears it and puts focus back on the barcode box, ready for the next order.
                If Save() Then
                    If fEdit Then
                        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                        Me.Close()
                    Else
                        ClearInfo()
                        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                        txtBarcode.Focus()
                    End If
                End If
            Case "btnSaveClose"
                If Save() Then
                    ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                    ' ClearInfo runs before Close in this case as well.
                    ClearInfo()
                    Close()
                End If
            Case "btnInan"
                ' The print form receives sNumberIDOld and sIDOld, together with the report key
                ' passed to ShowDialog.
                Dim frm As New frmPrint_New(sNumberIDOld, sIDOld)
                frm.ShowDialog("PhieuXuatKhac")
            Case "btnClose"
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
                Dim dt As System.Data.DataTable = ModMain.ImportExcel()
                If dt Is Nothing Then Exit Sub
                ' At least four columns are required because column index 3 is always read.
                ' Columns 4 and 5 are read only when present.
                If dt.Columns.Count < 4 Then
                    ShowMsg("Cấu trúc file không hợp lệ!", m_MsgCaption)
                    Exit Sub
                End If
                Dim lst As IList(Of MPR_OrderDetail) = grid.DataSource
                ' The import replaces the whole current order, so the grid list is emptied first.
                If Not lst Is Nothing Then lst.Clear()
                Dim iCount As Integer = 2
                Dim b As Boolean = True
                For Each r As DataRow In dt.Rows
                    Dim ID As String = r(0).ToString
                    ' Rows with an empty product code are skipped without a message.
                    If ID = "" Then
                    Else
                        Dim pro As MProduct
                        pro = bPro.getInfo(ID, False)
                        If pro.s_ID = "" Then
                            ' Only the first unknown code prompts. Yes sets b to False, and later
                            ' unknown codes are skipped silently through Continue For. No empties
                            ' the list, recalculates the totals and stops the import.
                            If b = True Then
                                If ShowMsgYesNo("Mã hàng '" & ID & "' dòng thứ (" & iCount.ToString & ") trong file excel chưa được định nghĩa!" & vbCrLf & "Chọn Yes tiếp tiếp tục thực hiện" & vbCrLf & "Chọn No nếu dừng lại để kiểm tra!", m_MsgCaption) = DialogResult.Yes Then
                                    b = False
                                Else
                                    If Not (lst Is Nothing) Then lst.Clear()
                                    SubTotal()
                                    Exit Sub
                                End If
                            Else
                                Continue For
                            End If
                        Else
                            Dim dbPrice As Double = 0
                            ' The fourth column's value, or 0 when it is blank or not numeric, is
                            ' passed in the argument position that LoadInfoFromHQ fills with Qty.
                            If Not (IsDBNull(r(3))) AndAlso (IsNumeric(r(3))) Then
                                dbPrice = CType(r(3), Double)
                            End If
                            Dim sUnit As String = (r(2).ToString)
                            ' A value of -1 is passed as the price argument when the fifth column
                            ' is missing, blank or not numeric.
                            Dim dbPrice_1 As Double = -1
                            If dt.Columns.Count > 4 AndAlso (Not (IsDBNull(r(4)))) AndAlso (IsNumeric(r(4))) Then
                                dbPrice_1 = CType(r(4), Double)
                            End If

                            Dim sNote As String = ""
                            If (dt.Columns.Count > 5) Then sNote = r(5).ToString

                            AddProduct(pro.s_ID, dbPrice, dbPrice_1, False, False, sUnit, sNote)
                        End If
                    End If
                    iCount += 1
                Next

                SubTotal()

        End Select
    End Sub
    Private Sub txtNumID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumID.Click
        If txtNumID.IsInEditMode = True Then
            ' The substring has as many characters as SelectionStart, so the caret stays where it
            ' is and everything from the caret onward is selected.
            Dim sInvoice As String = txtNumID.Text.Substring(0, txtNumID.SelectionStart)
            txtNumID.SelectionStart = Len(sInvoice)
            txtNumID.SelectionLength = Len(txtNumID.Text)
        End If
    End Sub
    Private Sub txtNumID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyDown
        ' Enter moves through the header fields in this order: number, date code, date, invoice,
        ' char, mode, employee.
        If e.KeyCode = Keys.Enter Then txtDateID.Focus()
    End Sub
    Private Sub txtDateID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateID.KeyDown
        If e.KeyCode = Keys.Enter Then dtDate.Focus()
    End Sub
    Private Sub dtDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtDate.KeyDown
        If e.KeyCode = Keys.Enter Then txtInvoice.Focus()
    End Sub
    Private Sub txtInvoice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvoice.KeyDown
        If e.KeyCode = Keys.Enter Then txtChar.Focus()
    End Sub
    Private Sub txtChar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChar.KeyDown
        If e.KeyCode = Keys.Enter Then cboModeOrder.Focus()
    End Sub
    Private Sub cboModeOrder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboModeOrder.KeyDown
        If e.KeyCode = Keys.Enter Then cboEmployee.Focus()
    End Sub
    Private Sub txtQuantity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantity.KeyDown
        If e.KeyCode = Keys.Enter Then cboPrice.Focus()
    End Sub
    Private Sub txtQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.Leave
        ' An emptied quantity falls back to 1 before the "#,##0" formatting is applied.
        If txtQuantity.Text = "" Then txtQuantity.Text = 1
        clsu.UltraTextBox_LostFocus("#,##0", txtQuantity)
    End Sub
    Private Sub txtQuantity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.ValueChanged
        clsu.UltraTextBox_Change("#,##0", txtQuantity)
    End Sub
    Private Sub cboPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPrice.KeyDown
        If e.KeyCode = Keys.Enter Then btnAdd.Focus()
    End Sub
    Private Sub ShowColumnChoose()

    End Sub
    ''' <summary>
    ''' Shared by both search boxes, so sender tells which box raised the event.
    ''' </summary>
    Private Sub txtFind_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.Enter, txtFind2.Enter
        Dim obj As UltraTextEditor = sender
        If Not obj.Text = "" Then obj.SelectAll()
    End Sub
    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind1.KeyDown, txtFind2.KeyDown
        Dim obj As UltraTextEditor = sender
        Select Case e.KeyCode
            Case Keys.Down
                GridProduct.Focus()
            Case Keys.Up
                GridProduct.Focus()
            Case Keys.Enter
                ' Enter adds products only when the search box has text and the filter left at
                ' least one row.
                If Not obj.Text = "" Then
                    If GridProduct.Rows.Count > 0 Then
                        AddMultiProduct(False)
                    End If
                End If

        End Select
    End Sub
    Private Sub txtFind_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.ValueChanged, txtFind2.ValueChanged
        FilterProduct()
    End Sub
    Private Sub FilterProduct()
        ' Combines the barcode box, both search boxes, the typed-text flag and the Ch2 option into
        ' a single filter call.
        FilterProductNew(GridProduct, txtBarcode, txtFind1, txtFind2, fTextChange, Ch2.Checked)
    End Sub
    Private Sub dtDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDate.ValueChanged
        ' The order number is regenerated only for new orders (txtSID is empty) and only when the
        ' calendar day changes. For example, moving the time on the same day to 15:00 leaves both
        ' dates formatting to the same dd/MM/yyyy text, so nothing happens.
        If (txtSID.Text <> "") OrElse (Format(dtValueOLD, "dd/MM/yyyy") = Format(dtDate.Value, "dd/MM/yyyy")) Then Exit Sub
        ' The new date is stored before getNumberID is called, so repeated events for the same day
        ' return early.
        dtValueOLD = dtDate.Value
        getNumberID()
    End Sub

End Class
