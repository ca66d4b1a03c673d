' Switches the input mode for four picture sections (NV, TT, BC, HT) and lets the user pick which
' columns appear on a printed barcode. In each section, three radio buttons choose between a typed
' URL (txt…URL), a list (cbo…List) and a background picture (pic…). CheckedChanged handlers tie
' the picture's visibility and the two inputs' ReadOnly flags to one button's state. Click
' handlers then reapply the whole section from whichever button is checked. For barcodes,
' GridColBar holds the available columns and GridPrintBar holds the chosen ones, capped at three
' live rows. The double-click handlers and the two buttons move rows between the two grids by
' editing the DataTable bound to GridPrintBar.
Imports Infragistics.Win
Imports TorbeVia.TransHQ
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reapplies the NV section from whichever button is checked, so all three modes are handled
    ''' here even though only the background button is wired. Both inputs are left editable in every
    ''' branch. The input in use gets a cleared BackColor (Nothing, the default appearance), and the
    ''' unused one is painted Transparent.
    ''' </summary>
    Private Sub radNVBackground_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNVBackground.Click
        If radNVURL.Checked = True Then
            picNV.Visible = False
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Color.Transparent
            ' Nothing clears the appearance override, so the URL box goes back to the grid's
            ' default back color and stands out from the transparent list.
            txtNVURL.Appearance.BackColor = Nothing
        ElseIf radNVList.Checked = True Then
            picNV.Visible = False
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Nothing
            txtNVURL.Appearance.BackColor = Color.Transparent
            ' Activating row 0 gives the list a current row when list mode is picked; an empty
            ' list is skipped so Rows(0) is never read out of range.
            If cboNVList.Rows.Count > 0 Then
                cboNVList.Rows(0).Activate()
            End If
        ElseIf radNVBackground.Checked = True Then
            ' Only background mode shows the picture, and both inputs are painted transparent.
            picNV.Visible = True
            cboNVList.ReadOnly = False
            txtNVURL.ReadOnly = False
            cboNVList.Appearance.BackColor = Color.Transparent
            txtNVURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Three properties follow this button's own Checked value. The button that loses its check
    ''' also raises CheckedChanged, so when the user switches modes, the final ReadOnly and Visible
    ''' values come from whichever handler runs last.
    ''' </summary>
    Private Sub radTTURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radTTURL.CheckedChanged
        txtTTURL.ReadOnly = Not radTTURL.Checked
        picTT.Visible = Not radTTURL.Checked
        cboTTList.ReadOnly = radTTURL.Checked
    End Sub
    ''' <summary>
    ''' When this button is checked, both the list and the URL box become read-only and the picture
    ''' is hidden. When it is unchecked, all three are reversed.
    ''' </summary>
    Private Sub radTTList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radTTList.CheckedChanged
        cboTTList.ReadOnly = radTTList.Checked
        picTT.Visible = Not radTTList.Checked
        txtTTURL.ReadOnly = radTTList.Checked
    End Sub

    ''' <summary>
    ''' When background mode is checked, the picture is shown and both inputs are locked. When it is
    ''' unchecked, the picture is hidden and both inputs are unlocked.
    ''' </summary>
    Private Sub radTTBackground_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radTTBackground.CheckedChanged
        picTT.Visible = radTTBackground.Checked
        txtTTURL.ReadOnly = radTTBackground.Checked
        cboTTList.ReadOnly = radTTBackground.Checked
    End Sub

    ''' <summary>
    ''' The three TT Click handlers have the same body. Each one checks the buttons in the order
    ''' URL, list, background and takes the first that is checked, so clicking any of them gives the
    ''' same final state for the same checked button.
    ''' </summary>
    Private Sub radTTURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radTTURL.Click
        If radTTURL.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Nothing
        ElseIf radTTList.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Nothing
            txtTTURL.Appearance.BackColor = Color.Transparent
            If cboTTList.Rows.Count > 0 Then
                cboTTList.Rows(0).Activate()
            End If
        ElseIf radTTBackground.Checked = True Then
            picTT.Visible = True
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub radTTList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radTTList.Click
        If radTTURL.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Nothing
        ElseIf radTTList.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Nothing
            txtTTURL.Appearance.BackColor = Color.Transparent
            If cboTTList.Rows.Count > 0 Then
                cboTTList.Rows(0).Activate()
            End If
        ElseIf radTTBackground.Checked = True Then
            picTT.Visible = True
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub radTTBackground_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radTTBackground.Click
        If radTTURL.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Nothing
        ElseIf radTTList.Checked = True Then
            picTT.Visible = False
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Nothing
            txtTTURL.Appearance.BackColor = Color.Transparent
            If cboTTList.Rows.Count > 0 Then
                cboTTList.Rows(0).Activate()
            End If
        ElseIf radTTBackground.Checked = True Then
            picTT.Visible = True
            cboTTList.ReadOnly = False
            txtTTURL.ReadOnly = False
            cboTTList.Appearance.BackColor = Color.Transparent
            txtTTURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' The BC section follows the same pattern as TT: CheckedChanged links the ReadOnly and Visible
    ''' values to one button, and the Click handlers below restore a full state.
    ''' </summary>
    Private Sub radBCURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBCURL.CheckedChanged
        txtBCURL.ReadOnly = Not radBCURL.Checked
        picBC.Visible = Not radBCURL.Checked
        cboBCList.ReadOnly = radBCURL.Checked
    End Sub
    Private Sub radBCListDisplay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBCList.CheckedChanged
        cboBCList.ReadOnly = radBCList.Checked
        picBC.Visible = Not radBCList.Checked
        txtBCURL.ReadOnly = radBCList.Checked
    End Sub

    Private Sub radBCBackgroundDisplay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBCBackground.CheckedChanged
        picBC.Visible = radBCBackground.Checked
        txtBCURL.ReadOnly = radBCBackground.Checked
        cboBCList.ReadOnly = radBCBackground.Checked
    End Sub

    ''' <summary>
    ''' Both inputs end up editable whatever the CheckedChanged handlers set. The back colors mark
    ''' which input is in use.
    ''' </summary>
    Private Sub radBCURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBCURL.Click
        If radBCURL.Checked = True Then
            picBC.Visible = False
            cboBCList.ReadOnly = False
            txtBCURL.ReadOnly = False
            cboBCList.Appearance.BackColor = Color.Transparent
            txtBCURL.Appearance.BackColor = Nothing
        ElseIf radBCList.Checked = True Then
            picBC.Visible = False
            cboBCList.ReadOnly = False
            txtBCURL.ReadOnly = False
            cboBCList.Appearance.BackColor = Nothing
            txtBCURL.Appearance.BackColor = Color.Transparent
            If cboBCList.Rows.Count > 0 Then
                cboBCList.Rows(0).Activate()
            End If
        ElseIf radBCBackground.Checked = True Then
            picBC.Visible = True
            cboBCList.ReadOnly = False
            txtBCURL.ReadOnly = False
            cboBCList.Appearance.BackColor = Color.Transparent
            txtBCURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub radBCList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBCList.Click
        If radBCURL.Checked = True Then
            picBC.Visible = False
            cboBCList.ReadOnly = False
            txtBCURL.ReadOnly = False
            cboBCList.Appearance.BackColor = Color.Transparent
            txtBCURL.Appearance.BackColor = Nothing
        ElseIf radBCList.Checked = True Then
            picBC.Visible = False
            cboBCList.ReadOnly = False
            txtBCURL.ReadOnly = False
            cboBCList.Appearance.BackColor = Nothing
            txtBCURL.Appearance.BackColor = Color.Transparent
            If cboBCList.Rows.Count > 0 Then
                cboBCList.Rows(0).Activate()
            End If
        ElseIf radBCBackground.Checked = True Then
            picBC.Visible = True
            cboBCList.ReadOnly = False
            txtBCURL.ReadOnly = False
            cboBCList.Appearance.BackColor = Color.Transparent
            txtBCURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub radBCBackgroundDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBCBackground.Click
        If radBCURL.Checked = True Then
            picBC.Visible = False
            cboBCList.ReadOnly = False
            txtBCURL.ReadOnly = False
            cboBCList.Appearance.BackColor = Color.Transparent
            txtBCURL.Appearance.BackColor = Nothing
        ElseIf radBCList.Checked = True Then
            picBC.Visible = False
            cboBCList.ReadOnly = False
            txtBCURL.ReadOnly = False
            cboBCList.Appearance.BackColor = Nothing
            txtBCURL.Appearance.BackColor = Color.Transparent
            If cboBCList.Rows.Count > 0 Then
                cboBCList.Rows(0).Activate()
            End If
        ElseIf radBCBackground.Checked = True Then
            picBC.Visible = True
            cboBCList.ReadOnly = False
            txtBCURL.ReadOnly = False
            cboBCList.Appearance.BackColor = Color.Transparent
            txtBCURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' The HT section follows the same three-handler CheckedChanged pattern as TT and BC.
    ''' </summary>
    Private Sub radHTURL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radHTURL.CheckedChanged
        txtHTURL.ReadOnly = Not radHTURL.Checked
        picHT.Visible = Not radHTURL.Checked
        cboHTList.ReadOnly = radHTURL.Checked
    End Sub

    Private Sub radHTList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radHTList.CheckedChanged
        cboHTList.ReadOnly = radHTList.Checked
        picHT.Visible = Not radHTList.Checked
        txtHTURL.ReadOnly = radHTList.Checked
    End Sub

    Private Sub radHTBackground_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radHTBackground.CheckedChanged
        picHT.Visible = radHTBackground.Checked
        txtHTURL.ReadOnly = radHTBackground.Checked
        cboHTList.ReadOnly = radHTBackground.Checked
    End Sub

    ''' <summary>
    ''' The three HT Click handlers share this body and branch on the checked button, not on the
    ''' sender.
    ''' </summary>
    Private Sub radHTURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radHTURL.Click
        If radHTURL.Checked = True Then
            picHT.Visible = False
            cboHTList.ReadOnly = False
            txtHTURL.ReadOnly = False
            cboHTList.Appearance.BackColor = Color.Transparent
            txtHTURL.Appearance.BackColor = Nothing
        ElseIf radHTList.Checked = True Then
            picHT.Visible = False
            cboHTList.ReadOnly = False
            txtHTURL.ReadOnly = False
            cboHTList.Appearance.BackColor = Nothing
            txtHTURL.Appearance.BackColor = Color.Transparent
            If cboHTList.Rows.Count > 0 Then
                cboHTList.Rows(0).Activate()
            End If
        ElseIf radHTBackground.Checked = True Then
            picHT.Visible = True
            cboHTList.ReadOnly = False
            txtHTURL.ReadOnly = False
            cboHTList.Appearance.BackColor = Color.Transparent
            txtHTURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub radHTList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radHTList.Click
        If radHTURL.Checked = True Then
            picHT.Visible = False
            cboHTList.ReadOnly = False
            txtHTURL.ReadOnly = False
            cboHTList.Appearance.BackColor = Color.Transparent
            txtHTURL.Appearance.BackColor = Nothing
        ElseIf radHTList.Checked = True Then
            picHT.Visible = False
            cboHTList.ReadOnly = False
            txtHTURL.ReadOnly = False
            cboHTList.Appearance.BackColor = Nothing
            txtHTURL.Appearance.BackColor = Color.Transparent
            If cboHTList.Rows.Count > 0 Then
                cboHTList.Rows(0).Activate()
            End If
        ElseIf radHTBackground.Checked = True Then
            picHT.Visible = True
            cboHTList.ReadOnly = False
            txtHTURL.ReadOnly = False
            cboHTList.Appearance.BackColor = Color.Transparent
            txtHTURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub radHTBackground_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radHTBackground.Click
        If radHTURL.Checked = True Then
            picHT.Visible = False
            cboHTList.ReadOnly = False
            txtHTURL.ReadOnly = False
            cboHTList.Appearance.BackColor = Color.Transparent
            txtHTURL.Appearance.BackColor = Nothing
        ElseIf radHTList.Checked = True Then
            picHT.Visible = False
            cboHTList.ReadOnly = False
            txtHTURL.ReadOnly = False
            cboHTList.Appearance.BackColor = Nothing
            txtHTURL.Appearance.BackColor = Color.Transparent
            If cboHTList.Rows.Count > 0 Then
                cboHTList.Rows(0).Activate()
            End If
        ElseIf radHTBackground.Checked = True Then
            picHT.Visible = True
            cboHTList.ReadOnly = False
            txtHTURL.ReadOnly = False
            cboHTList.Appearance.BackColor = Color.Transparent
            txtHTURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Binds both barcode grids. The left grid lists the columns that can be picked, and the right
    ''' grid lists those already chosen. The handlers below assume the right grid's DataSource is a
    ''' DataTable with ID and s_Name columns.
    ''' </summary>
    Private Sub LoadCol_Barcode()
        Dim d As New BProduct
        Me.GridColBar.DataSource = d.getListCol_InBarcode
        Me.GridPrintBar.DataSource = bCfg.getCol_Bar
    End Sub

    ''' <summary>
    ''' Turns off the grid's confirmation prompt, so rows removed by the left grid are deleted
    ''' without asking.
    ''' </summary>
    Private Sub GridColBar_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridColBar.BeforeRowsDeleted
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Copies the double-clicked column into the chosen list, unless three live rows are already
    ''' there.
    ''' </summary>
    Private Sub GridColBar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridColBar.DoubleClick
        Dim dr As UltraWinGrid.UltraGridRow = Me.GridColBar.ActiveRow
        If dr Is Nothing Then
            Exit Sub
        End If
        ' A row with Index -1 is skipped, so only a real row's cells are copied.
        If dr.Index = -1 Then
            Exit Sub
        End If

        ' dt is the same table bound to GridPrintBar, so rows added here appear in that grid.
        Dim dt As DataTable = Me.GridPrintBar.DataSource
        Dim count As Integer = 0
        For Each rw As DataRow In dt.Rows
            ' Deleted rows stay in dt.Rows, marked Deleted, until changes are accepted, so only
            ' live rows count. Example: two live rows plus one removed row give count 2, and one
            ' more column can be added.
            If rw.RowState <> DataRowState.Deleted Then count += 1
        Next
        ' The cap is checked with equality here. 1056 is passed along with the warning text.
        If count = 3 Then
            ShowMsgMultiLang("Chi cho phép chọn ba cột!", 1056)
            Exit Sub
        End If
        ' Only ID and s_Name are copied into the new row, and any other columns in dt keep their
        ' defaults.
        Dim dr2 As DataRow = dt.NewRow
        dr2("ID") = dr.Cells("ID").Value
        dr2("s_Name") = dr.Cells("s_Name").Value
        dt.Rows.Add(dr2)
        count += 1
        ' Sets the grid's source to the same table it is already bound to.
        Me.GridPrintBar.DataSource = dt
    End Sub

    ''' <summary>
    ''' fGridColBar makes the stored layout formatting run only the first time this event fires.
    ''' </summary>
    Private Sub GridColBar_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridColBar.InitializeLayout
        If fGridColBar Then Exit Sub
        fGridColBar = True

        ' Loads the saved grid format for this form and grid in the current language, then applies
        ' the shared alternate-row color.
        clsuf.FormatGridFromDB(Me.Name, Me.GridColBar, m_Lang)
        Me.GridColBar.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the grid formatting dialog for this grid.
    ''' </summary>
    Private Sub GridColBar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridColBar.KeyUp
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, Me.GridColBar, m_Lang)
            frm.ShowDialog()
            ' The dialog is shown modally, so it is disposed after it closes.
            frm.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' Removes the delete confirmation so a double-click or the remove button takes a row out right
    ''' away.
    ''' </summary>
    Private Sub GridPrintBar_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridPrintBar.BeforeRowsDeleted
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Double-clicking a chosen column removes it. The row is deleted from the bound table, and the
    ''' cap counters skip it because it is now marked Deleted.
    ''' </summary>
    Private Sub GridPrintBar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridPrintBar.DoubleClick
        Dim dr As UltraWinGrid.UltraGridRow = Me.GridPrintBar.ActiveRow
        If dr Is Nothing Then
            Exit Sub
        End If
        If dr.Index = -1 Then
            Exit Sub
        End If

        dr.Delete()
    End Sub

    ''' <summary>
    ''' This grid has no first-time flag, so its formatting and alternate-row color are applied
    ''' again each time the grid raises InitializeLayout.
    ''' </summary>
    Private Sub GridPrintBar_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridPrintBar.InitializeLayout
        clsuf.FormatGridFromDB(Me.Name, Me.GridPrintBar, m_Lang)
        Me.GridPrintBar.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    Private Sub GridPrintBar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridPrintBar.KeyUp
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, Me.GridPrintBar, m_Lang)
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Adds every row selected in GridColBar to the chosen list and stops when the list reaches
    ''' three live rows.
    ''' </summary>
    Private Sub btnChoose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChoose.Click
        Dim dt As DataTable = Me.GridPrintBar.DataSource
        Dim count As Integer = 0
        For Each rw As DataRow In dt.Rows
            If rw.RowState <> DataRowState.Deleted Then count += 1
        Next
        ' This check happens before the loop, so when the list is already full, nothing is added
        ' and the warning shows once.
        If count >= 3 Then
            ShowMsgMultiLang("Chi cho phép chọn ba cột !", 1056)
            Exit Sub
        End If
        ' The check runs again for each selected row. Example: one live row and three selected
        ' rows; rows one and two are added (count 2, then 3), the third pass warns and exits, and
        ' the two added rows stay in dt.
        For i As Integer = 0 To Me.GridColBar.Selected.Rows.Count - 1
            If count >= 3 Then
                ShowMsgMultiLang("Chi cho phép chọn ba cột !", 1056)
                Exit Sub
            End If

            ' No check for duplicates is made, so the same ID can be added more than once.
            Dim dr2 As DataRow = dt.NewRow
            dr2("ID") = Me.GridColBar.Selected.Rows(i).Cells("ID").Value
            dr2("s_Name") = Me.GridColBar.Selected.Rows(i).Cells("s_Name").Value
            dt.Rows.Add(dr2)
            count += 1
        Next
        ' This is reached only when every selected row fits under the cap. On an early exit, the
        ' rows already added are still in the bound table.
        Me.GridPrintBar.DataSource = dt
    End Sub

    ''' <summary>
    ''' Removes the selected chosen columns when more than one is selected, and otherwise removes
    ''' the active row.
    ''' </summary>
    Private Sub btnNoChoose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNoChoose.Click
        If Me.GridPrintBar.Selected.Rows.Count > 1 Then
            For i As Integer = 0 To Me.GridPrintBar.Selected.Rows.Count - 1
                ' Deleting the rows shrinks the selection, and this check is the exit that stops
                ' the loop once the selection is empty.
                If Me.GridPrintBar.Selected.Rows.Count = 0 Then Exit Sub
                Me.GridPrintBar.Selected.Rows(i).Delete()
                ' Because of this decrement, i returns to 0 after Next, so every pass deletes the
                ' first selected row. The upper bound was fixed when the loop started, so the loop
                ' ends through the Count = 0 check above as long as each deleted row leaves the
                ' selection.
                i -= 1
            Next
        Else
            ' With one row or no rows selected, the active row is deleted. If there is no active
            ' row, nothing happens.
            If Me.GridPrintBar.ActiveRow Is Nothing Then Exit Sub
            Me.GridPrintBar.ActiveRow.Delete()
        End If
    End Sub

    ''' <summary>
    ''' Delegates the preview entirely to ViewMauHoadon.
    ''' </summary>
    Private Sub btnViewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewPrint.Click
        Call ViewMauHoadon()
    End Sub

    ''' <summary>
    ''' Lets the user pick a color for a cell in the report config grid by double-clicking it.
    ''' </summary>
    Private Sub GridConfigReport_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridConfigReport.DoubleClick
        Dim cell As UltraWinGrid.UltraGridCell = Me.GridConfigReport.ActiveCell
        If cell Is Nothing Then Exit Sub
        ' The column key is lowercased before comparing, so only the column whose key is "test" in
        ' any letter case opens the color picker.
        If cell.Column.Key.ToLower = "test" Then
            Dim maucao As New ColorDialog
            maucao.FullOpen = True
            ' FullOpen shows the custom-color panel. If the dialog is cancelled, the cell keeps
            ' its color.
            If maucao.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim colorChoose As Color = maucao.Color
                cell.Appearance.BackColor = colorChoose
                ' The chosen color is set on the cell's appearance, and Update then commits the
                ' row's pending edits.
                cell.Row.Update()
            End If
        End If
    End Sub

End Class
