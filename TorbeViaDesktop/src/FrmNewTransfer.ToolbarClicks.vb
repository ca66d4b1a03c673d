' Handles the transfer form's toolbar commands (record navigation, save, print, edit, Excel
' import) and the keyboard behaviour of its entry boxes and product picker. Navigation and edit
' keep a two-state toolbar in which Save and Edit are never enabled together. Typing in the
' barcode or find boxes refilters GridProduct through FilterProduct, and Enter adds the chosen
' products through AddMultiProduct. fTextChange is set before filtering on typed text and reset
' when the barcode box is left or a product is added.
Imports Infragistics.Win
Imports TorbeVia.BLL
Imports TorbeVia.TransHQ
Imports TorbeVia.Model

Partial Public Class FrmNewTransfer
    Inherits System.Windows.Forms.Form

#Region "Toolbar"

    ''' <summary>
    ''' Dispatches on the clicked tool's Key string, so each Case label must match a tool key
    ''' defined on tbManager exactly; an unmatched key does nothing.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Dim m_key As String = e.Tool.Key
        Select Case m_key
            Case "btnFirst"
                ' The Text is converted implicitly to Double, so non-numeric text in txtIDSort
                ' raises an InvalidCastException before any lookup.
                Dim i_Sort As Double = txtIDSort.Text
                ' b.getIDItem is called with the current sort value and a second argument that is
                ' 0 here and 3 in the btnLast case; an empty result leaves the loaded record as it
                ' is.
                Dim id As String = b.getIDItem(i_Sort, 0)
                If id <> "" Then
                    ClearInfo()
                    LoadInfo(id, False)
                End If

                ' If Save was enabled when the user navigated away, the toolbar returns to its
                ' viewing state: Edit is shown and enabled again, and Save is disabled.
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                End If

            Case "btnPre"
                MovePre()
            Case "btnNext"
                MoveNext()
            Case "btnLast"
                Dim i_Sort As Double = txtIDSort.Text
                Dim id As String = b.getIDItem(i_Sort, 3)
                If id <> "" Then
                    ClearInfo()
                    LoadInfo(id, False)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnSaveClose"
                ' The form clears and closes only when SAVE returns True, so a failed save keeps
                ' the user's input. The message is shown after Close.
                If SAVE() Then
                    ClearInfo()
                    Close()
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                End If
            Case "btnSave"
                If SAVE() Then
                    ' When txtIDSort reads "0", the form stays open and cleared after the save.
                    ' Any other value closes the form once the message has been shown.
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Else
                        ClearInfo()
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                        Close()
                    End If
                End If
            Case "btnExit"
                Close()
            Case "In_an"
                ' Printing needs at least one of sNumberIDOld or sIDOld to be non-empty. Both
                ' values go to frmPrint_New, and ShowDialog receives "ChuyenKho" as its argument.
                If sNumberIDOld = "" And sIDOld = "" Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Exit Sub
                End If
                Dim frmshow As New frmPrint_New(sNumberIDOld, sIDOld)
                frmshow.ShowDialog("ChuyenKho")
            Case "btnEdit"
                If True Then
                    ' Entering edit mode enables Save, disables Edit and checks ChecChange. This
                    ' is the reverse of the reset done by the navigation cases.
                    tbManager.Tools("btnSave").SharedProps.Enabled = True
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                    ChecChange.Checked = True
                Else
                    ShowMsgMultiLang("Có phát sinh xuất hàng tại kho chuyển đến ! Thận trọng trong việc hiệu chỉnh phiếu này.", 1308)
                    tbManager.Tools("btnSave").SharedProps.Enabled = True
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                    ChecChange.Checked = True
                End If
            Case "ImportExcel"
                ' The expected six-column layout is shown before the file is chosen. The import
                ' stops when ImportExcel returns Nothing or a table with no rows.
                ShowMsgInfo("File import phải có cấu trúc:" & vbNewLine & _
                            "Cột 1: mã hàng" & vbNewLine & _
                            "Cột 2: tên hàng" & vbNewLine & _
                            "Cột 3: đơn vị" & vbNewLine & _
                            "Cột 4: qui đổi" & vbNewLine & _
                            "Cột 5: số lượng" & vbNewLine & _
                            "Cột 6: ghi chú", m_MsgCaption)
                Dim dtImport As DataTable = ImportExcel()
                If dtImport Is Nothing OrElse dtImport.Rows.Count = 0 Then Exit Sub
                Me.ImportToFileExcel(dtImport)
        End Select
    End Sub
#End Region

    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim KeyAscii As Short = CType(Asc(e.KeyChar), Short)
        Select Case KeyAscii
            ' ASCII 46 '.' and 44 ',' are always rejected. Enter (13) passes through unfiltered,
            ' and every other key goes to clsu.UltraTextBox_KeyPress.
            Case 46, 44
                e.Handled = True
            Case 13
            Case Else
                clsu.UltraTextBox_KeyPress(KeyAscii, txtNumID)
                ' A KeyAscii of 0 after that call means the keystroke is swallowed.
                If KeyAscii = 0 Then e.Handled = True
        End Select
    End Sub

    Private Sub txtQuantity_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantity.KeyUp
        ' This handler runs on KeyUp, so the Enter has already passed through
        ' txtQuantity_KeyPress, which leaves 13 unfiltered.
        If e.KeyCode <> Keys.Enter Then Return
        ' An empty or zero quantity does not trigger Add on Enter.
        If txtQuantity.Text = "" OrElse txtQuantity.Text = 0 Then Return
        btnAdd.PerformClick()
    End Sub

    Private Sub txtQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuantity.KeyPress
        Dim KeyAscii As Short = CType(Asc(e.KeyChar), Short)
        If KeyAscii <> 13 Then
            ' Enter is excluded here so that it reaches the KeyUp handler, which performs the Add
            ' click.
            clsu.UltraTextBox_KeyPress(KeyAscii, txtQuantity)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtQuantity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.ValueChanged
        ' Reformats the box with m_strFormatNum on every value change.
        clsu.UltraTextBox_Change(m_strFormatNum, txtQuantity)
    End Sub

#Region "Quản lý chọn hàng"

    Private Sub txtBarcode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles txtBarcode.KeyUp
        ' Tab is deliberately ignored, so focus moves on without adding or filtering.
        If e.KeyCode = Keys.Tab Then

        ElseIf e.KeyCode = Keys.Enter Then
            ' True marks the call as coming from the barcode box; the find boxes pass False.
            Dim bResult As Boolean = AddMultiProduct(True)
            If bResult Then
                Me.fTextChange = False
                ' i_keyEnter picks where focus goes after a successful add. With 0, the barcode
                ' box is cleared and refocused only when m_bIsBarcode is set. With 1, focus moves
                ' to the quantity grid.
                Select Case i_keyEnter
                    Case 0
                        If m_bIsBarcode Then
                            txtBarcode.Text = "" : txtBarcode.Focus()
                        End If
                    Case 1
                        FocusQuantityGrid()
                End Select

                Dim dt2 As DataTable = CType(GridProduct.DataSource, DataTable)
                If dt2 Is Nothing Then Exit Sub
                ' Clearing the DataTable's default-view RowFilter brings back the full product
                ' list for the next search.
                dt2.DefaultView.RowFilter = Nothing

            End If

        ElseIf Not (m_bIsBarcode OrElse GridProduct.DataSource Is Nothing) AndAlso chkNoFilterProduct.Checked = False Then
            Select Case e.KeyCode
                Case Keys.Left, Keys.Right
                    Exit Sub
                Case Keys.Back
                    ' Back and Delete refilter on the text left; an emptied box brings the full
                    ' list back.
                    If txtBarcode.Text = "" Then
                        Me.FilterProduct()
                        txtBarcode.Text = ""
                    Else
                        fTextChange = True
                        Me.FilterProduct()
                    End If
                Case Keys.Delete
                    If txtBarcode.Text = "" Then
                        Me.FilterProduct()
                        txtBarcode.Text = ""
                    Else
                        fTextChange = True
                        Me.FilterProduct()
                    End If
                Case Keys.Down
                    Dim row As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
                    ' Down moves the selection one row only when the active row is not the last
                    ' one. For example, with 5 rows and row 4 active, nothing changes.
                    If Not (row Is Nothing) AndAlso row.Index <> -1 AndAlso (GridProduct.Rows.Count - 1) > row.Index Then
                        Dim i As Integer = row.Index + 1
                        GridProduct.Selected.Rows.Clear()
                        GridProduct.Rows(i).Selected = True
                        GridProduct.Rows(i).Activated = True
                        ' Selecting a grid row leaves the caret at the end of the typed text, so
                        ' the user can keep typing.
                        If txtBarcode.Text <> "" Then txtBarcode.SelectionStart = txtBarcode.Text.Length
                    End If
                Case Keys.Up
                    Dim row As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
                    ' Up stops at row 0, so moving from the first row does nothing.
                    If Not (row Is Nothing) AndAlso row.Index <> -1 AndAlso GridProduct.Rows.Count > 0 AndAlso row.Index <> 0 Then
                        GridProduct.Selected.Rows.Clear()
                        Dim i As Integer = row.Index - 1
                        GridProduct.Rows(i).Selected = True
                        GridProduct.Rows(i).Activated = True
                        If txtBarcode.Text <> "" Then txtBarcode.SelectionStart = txtBarcode.Text.Length
                    End If
                Case Else
                    ' Any other key counts as a text change and refilters the grid.
                    Me.fTextChange = True
                    Me.FilterProduct()
            End Select
        End If
    End Sub

    Private Sub txtBarcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.Leave
        ' Leaving the box resets fTextChange, so a later filter started from the find boxes does
        ' not carry the barcode edit state.
        fTextChange = False
    End Sub

#Region "Lọc hàng"
    ''' <summary>
    ''' Shared by both find boxes; selecting all existing text lets new typing replace the previous
    ''' search.
    ''' </summary>
    Private Sub txtFind_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtFind1.Enter, txtFind2.Enter
        Dim _txt As UltraWinEditors.UltraTextEditor = CType(sender, UltraWinEditors.UltraTextEditor)
        If _txt.Text <> "" Then _txt.SelectAll()
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtFind1.KeyDown, txtFind2.KeyDown
        Dim _txt As UltraWinEditors.UltraTextEditor = CType(sender, UltraWinEditors.UltraTextEditor)
        Select Case e.KeyCode
            Case Keys.Down, Keys.Up
                ' Up and Down hand focus to the grid so the filtered rows can be browsed with the
                ' arrows.
                GridProduct.Focus()

            Case Keys.Enter
                ' Enter adds products only when the box has text and the filtered grid has at
                ' least one row.
                If _txt.Text = "" Then Exit Sub
                If Me.GridProduct.Rows.Count <= 0 Then Exit Sub
                Me.AddMultiProduct(False)
        End Select
    End Sub

    Private Sub txtFind_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtFind1.ValueChanged, txtFind2.ValueChanged
        ' Either find box changing refilters immediately, using the current text of both boxes.
        Me.FilterProduct()
    End Sub

    Private Sub ShowColumnChoose()
    End Sub

    Private Sub Ch2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ch2.CheckedChanged
        Me.ChangeLayOutFilter()
    End Sub
    Private Sub ChangeLayOutFilter()
        ' When the second box is hidden, txtFind1 fills the row. When both are shown, txtFind1
        ' docks left beside txtFind2.
        txtFind2.Visible = Ch2.Checked
        If Not Ch2.Checked Then
            txtFind1.Dock = DockStyle.Fill
        Else
            txtFind1.Dock = DockStyle.Left
        End If
    End Sub
    Private Sub FilterProduct()
        ' Passes the barcode box, both find boxes, fTextChange and whether the second box is in
        ' use to ModMain.FilterProductNew.
        ModMain.FilterProductNew(GridProduct, Me.txtBarcode, Me.txtFind1, Me.txtFind2, Me.fTextChange, Ch2.Checked)
    End Sub
#End Region
    Private Sub T_ViewImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ViewImage.Click
        Dim row As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        ' Both image actions work on the active grid row and read its "s_ID" cell. Nothing happens
        ' when no row is active.
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim _s_ID As String = row.Cells("s_ID").Value.ToString()
        Dim frm As New frmProductPhoto
        frm.ShowForm(_s_ID)
    End Sub

    Private Sub T_AddImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddImage.Click
        Dim row As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim _s_ID As String = row.Cells("s_ID").Value.ToString()
        ' The confirmation is shown only when ModMain.AddImageProduct returns True.
        If ModMain.AddImageProduct(_s_ID) Then
            ModMain.ShowMsgInfo("Done", "Thông báo")
        End If
    End Sub
#End Region
End Class
