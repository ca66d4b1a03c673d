' Lists search results in a grid and opens the document behind a row in its own form, chosen by
' the row's "sType" code. Double-clicking goes first through the same hit test as a mouse press,
' so clicks outside a data row open nothing; the toolbar's detail button calls DetailInfo
' directly. A non-empty result from a detail form re-runs Search to refresh the grid. The
' remaining handlers cover the toolbar, customer and amount input, query-condition removal and
' showing or hiding the side panel.
Partial Public Class frmSearchCus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the active row's document using its "sType" and "s_ID" cells; an unknown type code
    ''' opens nothing.
    ''' </summary>
    Private Sub DetailInfo()
        If Grid.DataSource Is Nothing = True Then Exit Sub
        Dim oRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If oRow Is Nothing = True OrElse oRow.Index = -1 Then Exit Sub

        Dim strRes As String = ""
        Dim strType As String = ""
        Try
            ' A missing column or a null cell makes CStr throw, and the method then exits quietly
            ' without opening anything.
            strType = CStr(oRow.Cells("sType").Value)
        Catch ex As Exception
            Exit Sub
        End Try
        ' Each type code is lower-cased on both sides, so the match ignores case.
        If strType.ToLower = "BG".ToLower Then
            Dim frm As New FrmNewQuote
            frm.loadMode = FrmNewQuote.LoadModes.LoadEdit
            ' Opens the quote read-only with both save buttons disabled; the visible Edit button
            ' lets the user switch to editing.
            frm.tbManager.Tools.Item("btnSave").SharedProps.Enabled = False
            frm.tbManager.Tools.Item("btnSaveClose").SharedProps.Enabled = False
            frm.tbManager.Tools.Item("btnEdit").SharedProps.Visible = True
            strRes = frm.ShowDialog(True, CStr(oRow.Cells("s_ID").Value))
        ElseIf strType.ToLower = "DH".ToLower Then
            Dim frm As New FrmNewPurchaseOrder
            frm.LoadInfo(CStr(oRow.Cells("s_ID").Value), 0, False, False, False)
            frm.tbManager.Tools.Item("btnSave").SharedProps.Enabled = False
            frm.tbManager.Tools.Item("btnEdit").SharedProps.Visible = True
            frm.tbManager.Tools.Item("btnCreatePurchaseOrder").SharedProps.Visible = False
            strRes = frm.ShowDialog(True)
        ElseIf strType.ToLower = "XH".ToLower Then
            Dim frm As New FrmNewOrder
            frm.LoadInfo(CStr(oRow.Cells("s_ID").Value), 0, False, Nothing)
            frm.tbManager.Tools.Item("btnSave").SharedProps.Enabled = False
            frm.tbManager.Tools.Item("btnEdit").SharedProps.Visible = True
            strRes = frm.ShowDialog(True)
        ElseIf strType.ToLower = "TH".ToLower Then
            Dim frm As New frmNewImportReturns
            frm.LoadInfo(CStr(oRow.Cells("s_ID").Value))
            frm.tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = False
            frm.tbManager.Tools.Item("btnSave").SharedProps.Enabled = False
            frm.tbManager.Tools.Item("btnEdit").SharedProps.Visible = True
            strRes = frm.ShowDialog(False)
        ElseIf strType.ToLower = "TT".ToLower Then
            Dim frm As New FrmNewIncome
            ' This branch never sets strRes, so closing this form does not trigger a refresh.
            frm.ShowForm(CStr(oRow.Cells("s_ID").Value), "", "")
        End If

        ' Searches again only when the dialog returned text, so data changed in the detail form
        ' shows in the grid.
        If strRes <> "" Then Search()

    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        If Grid.DataSource Is Nothing = True Then Exit Sub
        Dim oRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If oRow Is Nothing = True OrElse oRow.Index = -1 Then Exit Sub

        Dim fExit As Boolean = False
        ' Runs the mouse-down hit test again so fExit reports whether the double-click landed on a
        ' real data row.
        Grid_MouseDown(sender, e, fExit)
        If fExit = True Then Exit Sub
        DetailInfo()
    End Sub

    ''' <summary>
    ''' Finds the row under the cursor. fExit is set when the point is on no row or on a row with
    ''' Index -1. It is ByRef so DoubleClick can read it; as a plain event handler the flag is
    ''' dropped.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        Dim old_row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        Dim objUIElement As Infragistics.Win.UIElement, objGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        With e
            Dim point As New System.Drawing.Point(.X, .Y)
            objUIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(point)
            ' Exits if the point hits no UI element, leaving fExit False.
            If objUIElement Is Nothing Then Exit Sub
            objGridRow = CType(objUIElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)
            If .Button <> System.Windows.Forms.MouseButtons.Right Then
                If Not Grid.Selected Is Nothing Then
                    ' A left or middle click collapses a multi-row selection so that only one row
                    ' stays in play.
                    If Grid.Selected.Rows.Count > 1 Then Grid.Selected.Rows.Clear()
                End If

                If objGridRow Is Nothing Then
                    fExit = True
                ElseIf objGridRow.Index = -1 Then
                    fExit = True

                End If

            Else
                If objGridRow Is Nothing OrElse objGridRow.Index = -1 Then
                    fExit = True
                End If

            End If
        End With
    End Sub
#Region "Toolbar"
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Alternate rows get the shared system colour, and new filters default to Contains
        ' matching.
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
    End Sub
    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Search()
    End Sub

    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click

        ' The layout dialog works on this grid under the form's name, and Using disposes it once
        ' it closes.
        Using Frm As New Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            Frm.ShowDialog()
        End Using

    End Sub

    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click

        SelectAll(Grid)
    End Sub

    Private Sub T_DetailInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DetailInfo.Click
        DetailInfo()
    End Sub

#End Region

    Private Sub cboCus_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCus.Validated
        ' Text that matches no list row is rejected and focus goes back to the box; an empty box
        ' passes.
        If cboCus.SelectedRow Is Nothing AndAlso cboCus.Text.Trim <> "" Then
            ShowMsgMultiLang("Khách hàng không hợp lệ", 954)
            cboCus.Focus()
        End If
    End Sub

    Private Sub txtMoney_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoney.KeyPress
        Dim b As Short = Asc(e.KeyChar)
        ' The helper may set the character code to zero to reject the key, and the keystroke is
        ' then marked handled so it never reaches the box.
        clsu.UltraTextBox_KeyPress(b, txtMoney)
        If b = 0 Then e.Handled = True
    End Sub
    Private Sub txtMoney_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.Leave
        ' On leaving the box and on each change, the amount is formatted with the shared currency
        ' format.
        clsu.UltraTextBox_LostFocus(m_strFormatCur, txtMoney)
    End Sub

    Private Sub txtMoney_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtMoney)
    End Sub

    Private Sub lstQuery_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstQuery.KeyUp
        If e.KeyCode = Keys.Delete Then
            RemoveCondition()
        End If
    End Sub

    Private Sub lblAppearAddr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAppearAddr.Click
        ' The label's own text holds the panel state, so this toggle depends on the exact text set
        ' in each branch.
        If lblAppearAddr.Text.ToLower = "Ẩn menu".ToLower Then
            Panel2.Visible = False
            lblAppearAddr.Text = "Hiện menu"
        Else
            Panel2.Visible = True
            lblAppearAddr.Text = "Ẩn menu"
        End If
    End Sub

End Class
