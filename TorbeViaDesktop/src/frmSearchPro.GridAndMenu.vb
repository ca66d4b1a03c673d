' Event handlers for a product search form, covering the criteria editor, the result grid and the
' toolbar. Picking a column in cboCol decides which value editor appears: the formatted txtMoney
' box, the cboVar2_Normal list, the date editors, or cboVar2 filled from b.getListDuLieuSoSanh.
' The isQCachDLuongMSac flag set there decides whether txtMoney's key, change and leave handlers
' apply currency formatting. A grid double-click first runs Grid_MouseDown as a hit test and calls
' DetailInfo only when the point lies on a data row, and fGrid makes grid layout setup run once.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Partial Public Class frmSearchPro
    Inherits System.Windows.Forms.Form

#Region "Variable"

#End Region

#Region "Method+Function"

#End Region

#Region "Event"
    Private Sub cboCol_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCol.ValueChanged
        ' The date editors are hidden first so each branch starts from the same state; only the
        ' "Time" branch shows them again.
        IsHideDate(False)
        If cboCol.DataSource Is Nothing Then
            Exit Sub
        End If
        If cboCol.Value Is Nothing Then
            txtMoney.Visible = False
            Exit Sub
        End If
        ' The branch depends on the selected row's s_Value cell, compared without regard to case:
        ' Normal, Time or List.
        If cboCol.SelectedRow.Cells("s_Value").Value.ToString.ToLower = "Normal".ToLower Then
            If cboCol.Value = "s_Status" Then
                cboVar2.Visible = False
                txtMoney.Visible = False
                cboVar2_Normal.Visible = True
                Exit Sub
            Else
                ' Specification, Quantification and Color take free text, so the flag is set and
                ' the box is emptied; any other Normal column starts at zero in m_strFormatCur.
                If cboCol.SelectedRow.Cells("ColID").Value.ToString.ToLower = "s_Specification".ToLower OrElse _
                    cboCol.SelectedRow.Cells("ColID").Value.ToString.ToLower = "s_Quantification".ToLower OrElse _
                    cboCol.SelectedRow.Cells("ColID").Value.ToString.ToLower = "s_Color".ToLower Then
                    isQCachDLuongMSac = True
                    txtMoney.Text = ""
                Else
                    isQCachDLuongMSac = False
                    txtMoney.Text = Format(0, m_strFormatCur)
                End If

                cboVar2.Visible = False
                txtMoney.Visible = True
                Exit Sub
            End If
        ElseIf cboCol.SelectedRow.Cells("s_Value").Value.ToString.ToLower = "Time".ToLower Then
            ' Only cboVar2_Normal is hidden here, and cboVar2 and txtMoney keep whatever
            ' visibility they had.
            IsHideDate(True)
            cboVar2_Normal.Visible = False
            Exit Sub
        ElseIf cboCol.SelectedRow.Cells("s_Value").Value.ToString.ToLower = "List".ToLower Then
            txtMoney.Visible = False
            ' tblName holds semicolon-separated table names, lowercased, and the entry used is
            ' picked by position.
            Dim tbnames As String = cboCol.SelectedRow.Cells("tblName").Value.ToString.ToLower

            Dim aryTbName As String() = tbnames.Split(";"c)
            If aryTbName.Length = 0 Then Exit Sub
            Dim is_s_order_id As Boolean = False
            ' For s_Order_ID the cboTable code picks the entry by index, from BG at 0 to CK at 11.
            ' For example, tblName "a;b;c" with cboTable "DH" gives tbName "b". "-1" leaves tbName
            ' unchanged and sets is_s_order_id, and an unlisted code also keeps the previous
            ' tbName.
            If cboCol.Value.ToString.ToLower = "s_Order_ID".ToLower Then
                If cboTable.Value.ToString.ToLower = "BG".ToLower Then
                    tbName = aryTbName(0)
                ElseIf cboTable.Value.ToString.ToLower = "DH".ToLower Then
                    tbName = aryTbName(1)
                ElseIf cboTable.Value.ToString.ToLower = "XH".ToLower Then
                    tbName = aryTbName(2)
                ElseIf cboTable.Value.ToString.ToLower = "TH".ToLower Then
                    tbName = aryTbName(3)
                ElseIf cboTable.Value.ToString.ToLower = "TT".ToLower Then
                    tbName = aryTbName(4)
                ElseIf cboTable.Value.ToString.ToLower = "DM".ToLower Then
                    tbName = aryTbName(5)
                ElseIf cboTable.Value.ToString.ToLower = "NH".ToLower Then
                    tbName = aryTbName(6)
                ElseIf cboTable.Value.ToString.ToLower = "XTH".ToLower Then
                    tbName = aryTbName(7)
                ElseIf cboTable.Value.ToString.ToLower = "CT".ToLower Then
                    tbName = aryTbName(8)
                ElseIf cboTable.Value.ToString.ToLower = "NK".ToLower Then
                    tbName = aryTbName(9)
                ElseIf cboTable.Value.ToString.ToLower = "XK".ToLower Then
                    tbName = aryTbName(10)
                ElseIf cboTable.Value.ToString.ToLower = "CK".ToLower Then
                    tbName = aryTbName(11)
                ElseIf cboTable.Value.ToString.ToLower = "-1".ToLower Then
                    is_s_order_id = True
                End If
            Else
                ' Every other List column uses the first table name.
                tbName = aryTbName(0)
            End If

            colName = cboCol.SelectedRow.Cells("ColID").Value.ToString.ToLower
            tb = Nothing
            ' Loads the comparison values for the column with the Product search type; when the
            ' result is Nothing, cboVar2 keeps its previous data source.
            tb = b.getListDuLieuSoSanh(tbName, colName, BObject.TypeSearch.Product, is_s_order_id)
            If tb Is Nothing = False Then
                ' Product group shows s_Name but stores the group id, s_name shows the name but
                ' stores s_ID, and other columns show and store the same column.
                If colName = "s_productgroupid" Then
                    cboVar2.DisplayMember = "s_Name"
                    cboVar2.ValueMember = colName
                ElseIf colName = "s_name" Then
                    cboVar2.DisplayMember = colName
                    cboVar2.ValueMember = "s_ID"
                Else
                    cboVar2.DisplayMember = colName
                    cboVar2.ValueMember = colName
                End If
                cboVar2.DataSource = tb
                ' Clears the selection so no value from the previous column carries over.
                cboVar2.Value = Nothing
            End If
            Exit Sub
        End If
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        If Grid.DataSource Is Nothing Then Exit Sub

        Dim ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If ActiveRow Is Nothing OrElse ActiveRow.Index = -1 Then Exit Sub
        Dim fExit As Boolean = False
        ' The double-click arguments are passed on for the hit test; fExit comes back True when
        ' the point is not on a row or is on a row with index -1.
        Grid_MouseDown(sender, e, fExit)
        If fExit = True Then Exit Sub

        DetailInfo()
    End Sub

    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        Dim ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        Dim ObjUIEL As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement
        Dim ptlMouse As System.Drawing.Point = New System.Drawing.Point(e.X, e.Y)
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow

        ' GetContext finds the grid row that owns the element under the pointer, or Nothing when
        ' it is off any row.
        Dim obj As Infragistics.Win.UIElement = ObjUIEL.ElementFromPoint(ptlMouse)
        ' With no element under the point, fExit stays False, so a double-click still goes on to
        ' DetailInfo.
        If obj Is Nothing Then Exit Sub
        r = DirectCast(obj.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)

        ' A click other than a right click also clears a multi-row selection; both branches flag
        ' the same no-row and index -1 cases.
        If Not e.Button = Windows.Forms.MouseButtons.Right Then
            If Not Grid.Selected Is Nothing AndAlso Grid.Selected.Rows.Count > 1 Then
                Grid.Selected.Rows.Clear()
            End If
            If r Is Nothing Then
                fExit = True
                Exit Sub
            ElseIf r.Index = -1 Then
                fExit = True
                Exit Sub
            End If
        ElseIf r Is Nothing OrElse r.Index = -1 Then
            fExit = True
            Exit Sub
        End If
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' InitializeLayout can fire again when data is rebound, so the flag keeps the saved layout
        ' from being applied twice.
        If fGrid Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' Grid filters default to a Contains match.
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        ' Saved column formatting is looked up by form name and language, the same key the layout
        ' dialog receives.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        ' Reruns the search with the current conditions.
        Search()
    End Sub

    Private Sub T_Layout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Using frmLYDTL As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            frmLYDTL.ShowDialog()
        End Using
    End Sub

    Private Sub T_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

    Private Sub T_DetailInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_DetailInfo.Click
        DetailInfo()
    End Sub

    Private Sub cboCus_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCus.Validated
        ' Typed text that matches no customer row raises a message and returns focus; an empty box
        ' is accepted.
        If cboCus.SelectedRow Is Nothing AndAlso cboCus.Text.Trim <> "" Then
            ShowMsg("Khách hàng " + My.Resources.ResBMS.Info, m_MsgCaption)
            cboCus.Focus()
        End If
    End Sub

    Private Sub txtMoney_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoney.KeyPress
        ' Free-text columns skip numeric filtering and formatting in this handler and the two
        ' after it.
        If isQCachDLuongMSac Then Exit Sub
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        ' The helper sets keyAscii to 0 to reject a key, which is turned into e.Handled.
        clsu.UltraTextBox_KeyPress(keyAscii, txtMoney)
        If keyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txtMoney_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.Leave
        If isQCachDLuongMSac Then Exit Sub
        clsu.UltraTextBox_LostFocus(m_strFormatCur, txtMoney)
    End Sub

    Private Sub txtMoney_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.ValueChanged
        If isQCachDLuongMSac Then Exit Sub
        clsu.UltraTextBox_Change(m_strFormatCur, txtMoney)
    End Sub

    Private Sub lstQuery_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstQuery.KeyUp
        ' The Delete key removes the selected query condition.
        If e.KeyCode = Keys.Delete Then RemoveCondition()
    End Sub

    Private Sub lblAppearAddr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAppearAddr.Click
        ' The label's own text holds the toggle state: when it reads the hide wording, the panel
        ' is hidden and the label switches to the show wording.
        If lblAppearAddr.Text.ToLower = "Ẩn menu".ToLower Then
            Panel2.Visible = False
            lblAppearAddr.Text = "Hiện menu"
        Else
            Panel2.Visible = True
            lblAppearAddr.Text = "Ẩn menu"
        End If
    End Sub

#End Region

End Class
