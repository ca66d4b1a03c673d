' Lets the user build, run, save and reuse search conditions, and opens the matching document for
' any result row. btnAdd_Click validates the current selection with CheckOK before CreateSQL adds
' a condition. RemoveCondition removes conditions by key and keeps lstQuery, lstQuery2 and
' lstTable in step, with iTag tracking the count. SaveCondition stores the built query (s, sCode,
' sDisplay, sTable) under a unique name through b and then refills cboCondition. The cboCondition
' buttons re-run, reload, edit or delete a saved condition, while the InitializeLayout handlers
' reduce each combo to one visible column.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmSearchPro
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens the active result row in a dialog chosen by its sType cell and keyed by its s_ID cell.
    ''' Each dialog starts with Save disabled and Edit shown. The grid is searched again only when
    ''' the dialog returns a non-empty string.
    ''' </summary>
    Private Sub DetailInfo()
        If Me.Grid.DataSource Is Nothing Then Exit Sub
        Dim r As UltraGridRow
        r = Grid.ActiveRow
        ' Stops when no row is active or the active row has index -1.
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim ret As String = ""
        Dim sType As String = ""
        ' If the sType cell is missing or its value cannot be read as a string, the method quietly
        ' does nothing.
        Try
            sType = r.Cells("sType").Value
        Catch
            Exit Sub
        End Try

        ' Both sides are lowercased, so "bg", "Bg" and "BG" all match. Each branch tests for
        ' equality, so "XH" and "XTH" cannot both match one row.
        If sType.ToLower = "BG".ToLower Then

            Dim _frm As New FrmNewQuote
            _frm.loadMode = FrmNewQuote.LoadModes.LoadEdit
            _frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            _frm.tbManager.Tools("btnSaveClose").SharedProps.Enabled = False
            _frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            ret = _frm.ShowDialog(True, r.Cells("s_ID").Value)

        ElseIf sType.ToLower = "DH".ToLower Then
            Dim _frmNew As New FrmNewPurchaseOrder
            _frmNew.LoadInfo(r.Cells("s_ID").Value, 0, False, False, False)
            _frmNew.tbManager.Tools("btnSave").SharedProps.Enabled = False
            _frmNew.tbManager.Tools("btnEdit").SharedProps.Visible = True
            _frmNew.tbManager.Tools("btnCreatePurchaseOrder").SharedProps.Visible = False
            ret = _frmNew.ShowDialog(True)

        ElseIf sType.ToLower = "XH".ToLower Then
            Dim _frm As New FrmNewOrder
            _frm.LoadInfo(r.Cells("s_ID").Value, 0, False, Nothing)
            _frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            _frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            ret = _frm.ShowDialog(True)

        ElseIf sType.ToLower = "TH".ToLower Then
            Dim _frm As New frmNewImportReturns
            _frm.LoadInfo(r.Cells("s_ID").Value)
            _frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            _frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            _frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            ret = _frm.ShowDialog(False)
        ElseIf sType.ToLower = "TT".ToLower Then
            Dim _frm As New FrmNewIncome
            ' ret is not assigned in this branch, so it stays "" and no refresh follows.
            _frm.ShowForm(r.Cells("s_ID").Value, "", "")
        ElseIf sType.ToLower = "DM".ToLower Then
            Dim _frm As New FrmNewPurchaseImport
            _frm.loadMode = FrmNewPurchaseImport.LoadModes.LoadEdit
            _frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            _frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            _frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            ' The ShowDialog result is discarded here, so ret stays "" and no refresh follows.
            _frm.ShowDialog(False, r.Cells("s_ID").Value)

        ElseIf sType.ToLower = "NH".ToLower Then
            'Nhập khác
            Dim _frm As New FrmNewImports
            _frm.LoadInfo(r.Cells("s_ID").Value, 0)
            _frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            _frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            _frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            ret = _frm.ShowDialog(True)

        ElseIf sType.ToLower = "XTH".ToLower Then 'Trả lại hàng bán
            Dim _frm As New frmNewOrderReturns
            _frm.LoadInfo(r.Cells("s_ID").Value)
            _frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            _frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            _frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            ret = _frm.ShowDialog(False)

            'xuất khác
        ElseIf sType.ToLower = "CT".ToLower Then
            Dim _frm As New FrmNewOutcome

            _frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            _frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            ' Unlike the other branches, the toolbar is set up before ShowForm, and ShowForm both
            ' loads the record and returns ret.
            ret = _frm.ShowForm(r.Cells("s_ID").Value, "", "")

        End If
        ' An unmatched sType, or an empty return from a dialog, leaves the grid unchanged.
        If ret <> "" Then
            Search()
        End If
    End Sub

    Private Sub FormatLang()
        ' Opens a non-modal editor for the language texts of this form and its context menu
        ' ctMenu.
        Dim fm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        fm.Show()
    End Sub

    ''' <summary>
    ''' Applies language lang to the menu and form, then renames the placeholder row in the cboCus
    ''' and cboTable lists.
    ''' </summary>
    Private Sub LoadLang(ByVal lang As Integer)
        Call clsLang.FormatLang(lang, New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)

        If Not Me.cboCus.DataSource Is Nothing Then
            Dim tb As DataTable = Me.cboCus.DataSource
            ' The filter compares s_ID as the text '-1'. If no such row exists, the list is left
            ' unchanged.
            Dim r() As DataRow = tb.Select("s_ID='-1'")
            If r.Length > 0 Then
                ' Text 661 is taken for m_Lang, not for the lang argument.
                r(0)("s_Name") = clsLang.getLang(m_Lang, 661)
            End If

        End If

        If Not Me.cboTable.DataSource Is Nothing Then
            Dim tb As DataTable = Me.cboTable.DataSource
            Dim r() As DataRow = tb.Select("s_ID='-1'")
            If r.Length > 0 Then
                r(0)("s_tblName") = clsLang.getLang(m_Lang, 661)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Checks customer, table, field, operator and comparison value in that order. It shows a
    ''' message for the first missing one, focuses that control and returns False.
    ''' </summary>
    Private Function CheckOK() As Boolean
        'Check customer
        If cboCus.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn Khách hàng!", 941)
            cboCus.Focus()
            Return False
        End If
        'Check table
        If cboTable.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn Loại giao dịch!", 942)
            cboTable.Focus()
            Return False
        End If
        'Check field
        If cboCol.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn thuộc tính truy vấn!", 943)
            cboCol.Focus()
            Return False
        End If
        'Check operator
        If cboOperator.Text = "" Then
            ShowMsgMultiLang("Chưa chọn Toán tử!", 944) 'Chua chon toan tu
            cboOperator.Focus()
            Return False
        End If
        'Check Var2
        If cboVar2.Visible AndAlso cboVar2.SelectedRow Is Nothing AndAlso cboOperator.SelectedItem.Tag.ToString <> "Is Null" Then
            ShowMsgMultiLang("Chưa chọn dữ liệu so sánh!", 945) 'Chua chon du lieu so sanh
            cboVar2.Focus()
            Return False
        End If
        'Check sanh so bien moi dieu kien
        If cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "s".ToLower Then
            If cboOperator.SelectedItem.Tag.ToString = "=" _
                          OrElse cboOperator.SelectedItem.Tag.ToString = "Like" _
                              OrElse cboOperator.SelectedItem.Tag.ToString = "Is Null" _
                              OrElse cboOperator.SelectedItem.Tag.ToString = "<>" _
                          Then

            Else
                ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                cboOperator.Focus()
                Return False
            End If
        ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "t".ToLower Then

            If cboOperator.SelectedItem.Tag.ToString <> "Like" _
                          AndAlso cboOperator.SelectedItem.Tag.ToString <> "Is Null" _
                          Then

            Else
                ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                cboOperator.Focus()
                Return False
            End If
        ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "m".ToLower Then
            If cboOperator.SelectedItem.Tag.ToString = "Like" _
                         OrElse cboOperator.SelectedItem.Tag.ToString = "Is Null" _
                         OrElse cboOperator.SelectedItem.Tag.ToString = "Between" Then
                ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                cboOperator.Focus()
                Return False
            End If
        ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "f".ToLower Then
            If cboOperator.SelectedItem.Tag.ToString = "Like" _
                         OrElse cboOperator.SelectedItem.Tag.ToString = "Is Null" _
                         OrElse cboOperator.SelectedItem.Tag.ToString = "Between" Then
                ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                cboOperator.Focus()
                Return False
            End If
        End If
        Return True
    End Function

    Private Function RemoveCondition() As Boolean
        Dim s As String = ""
        ' With several items selected, it walks backward from the last one, because each removal
        ' shrinks SelectedItems. With three selected, j runs 3, 2, 1 and iTag drops by 3.
        If lstQuery.SelectedItems.Count > 1 Then
            Dim j As Integer = lstQuery.SelectedItems.Count
            While (j > 0)
                s = lstQuery.SelectedItems(j - 1).Name
                lstQuery.SelectedItems(s).Remove()
                ' The same key s removes the matching entries from lstQuery2 and lstTable, so all
                ' three lists stay aligned.
                lstQuery2.Items(s).Remove()
                lstTable.Items(s).Remove()
                j -= 1
                iTag = iTag - 1
            End While
        ElseIf lstQuery.SelectedItems.Count = 1 Then
            s = lstQuery.SelectedItems(0).Name
            lstQuery.SelectedItems(0).Remove()
            lstQuery2.Items(s).Remove()
            lstTable.Items(s).Remove()
            iTag = iTag - 1
        End If
    End Function


    Private Function SaveCondition() As Boolean
        ' Saving needs both a built query string s and at least one result row in Grid.
        If s = "" OrElse Me.Grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa có thông tin", 947)
            Return False
        End If

        Dim slast As String = ""
        slast = InputBox(TextMultiLang(m_Lang, "Nhập vào ô này tên điều kiện:", 1155), "TorbeVia.trade")
        ' Prompts until b.IsExistCondition rejects the name no longer. A cancelled or empty input
        ' is passed to IsExistCondition before the empty check below ends the function.
        While b.IsExistCondition(slast)
            ShowMsgMultiLang("Tên này đã tồn tại.Vui lòng nhập tên khác.", 1157)
            slast = InputBox(TextMultiLang(m_Lang, "Nhập vào ô này tên điều kiện:", 1155), "TorbeVia.trade")
        End While
        ' Exit Function leaves the default result, False.
        If slast = "" Then Exit Function

        Dim id As String = ""
        If Not b.SaveCondition(id, slast, "", s_SearchFile, s, sCode, sDisplay, sTable) Then
            ShowMsgMultiLang("Quá trình lưu dữ liệu bị lỗi.Vui lòng kiểm tra và thực hiện lại.", 1159)
            Return False
        Else
            ' The result rows are stored under the id and name left after b.SaveCondition. The
            ' list is then rebound so the new name appears in cboCondition.
            Call SaveDataGrid(Grid, id, slast)
            ShowMsgInfoMultiLang("Lưu thành công!", 951)
            Me.cboCondition.DataSource = b.getListCondition(s_SearchFile)
            Return True
        End If


    End Function
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        'Check Ok
        If Not CheckOK() Then Exit Sub
        ' CreateSQL runs only after every CheckOK rule passes.
        Call CreateSQL()

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Call RemoveCondition()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call Search()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call SaveCondition()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exporting is refused while the grid is empty.
        If Grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa có thông tin", 947)
        Else
            ExportExcel(Grid, "")
        End If


    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Re-searching needs at least one condition in lstQuery.
        If lstQuery.Items.Count = 0 Then
            ShowMsgMultiLang("Chưa có thông tin", 947)
        Else
            Call Search()
        End If

    End Sub

    Private Sub btnResearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResearch.Click
        If cboCondition.Value Is Nothing Then Exit Sub

        ' This local s hides the saved query string s, so re-running a stored condition does not
        ' change what SaveCondition would save.
        Dim s As String = cboCondition.SelectedRow.Cells("s_Content").Value
        ' The stored content is split on null characters, and only the first part is executed.
        Dim arrs() As String = s.Split(New Char() {vbNullChar}, StringSplitOptions.None)
        tb = Nothing
        tb = b.ExcecCondition(arrs(0))
        ' A Nothing result keeps the previous grid contents, but formatting is still applied
        ' below.
        If Not tb Is Nothing Then Grid.DataSource = tb
        clsuf.FormatGridFromDB(Me.Name, Grid, 1)

    End Sub

    Private Sub btnOldResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOldResult.Click
        If cboCondition.Value Is Nothing Then Exit Sub

        ' Loads the stored result rows for the selected condition without running the query again.
        Dim tb As DataTable = LoadDataInfoSearch(cboCondition.Value)
        Grid.DataSource = tb
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If cboCondition.Value Is Nothing Then Exit Sub
        Call LoadInfo()
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If cboCondition.Value Is Nothing Then Exit Sub
        ' Answering No cancels. Any other answer continues with the delete.
        If ShowMsgYesNo(TextMultiLang(m_Lang, "Có chắc chắn xóa câu truy vấn:", 1160) & " '" & cboCondition.SelectedRow.Cells("s_Name").Value & "' ?", m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub

        If Not b.DelCondition(cboCondition.Value) Then
            ShowMsgMultiLang("Quá trình xóa có lỗi xảy ra.Xin vui lòng kiểm tra và  thực hiện lại.", 952)
        Else
            ' The selection is cleared before rebinding, so the deleted condition does not stay
            ' selected.
            cboCondition.Value = Nothing
            Me.cboCondition.DataSource = b.getListCondition(s_SearchFile)
            ShowMsgInfo("Xóa thành công!", m_MsgCaption)
        End If
    End Sub

    Private Sub cboCus_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCus.InitializeLayout
        If Me.cboCus.DataSource Is Nothing Then Exit Sub
        ' Hides every column, then shows only s_Name as the text of the customer list.
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboTable_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboTable.InitializeLayout
        If Me.cboTable.DataSource Is Nothing Then Exit Sub
        ' Shows only s_tblName in the table list.
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_tblName").Hidden = False
    End Sub

    Private Sub cboCol_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCol.InitializeLayout
        If Me.cboCol.DataSource Is Nothing Then Exit Sub
        ' Shows only colName in the field list.
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("colName").Hidden = False
    End Sub

    Private Sub cboVar2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboVar2.InitializeLayout
        If Me.cboVar2.DataSource Is Nothing Then Exit Sub
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        ' The visible column follows the current field name colName. A product-group field shows
        ' s_Name instead of a column named after the field.
        If Me.colName.ToLower = "s_productgroupid" Then
            e.Layout.Bands(0).Columns("s_Name").Hidden = False
        Else
            e.Layout.Bands(0).Columns(colName).Hidden = False
        End If
    End Sub

    Private Sub cboCondition_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCondition.InitializeLayout
        If Me.cboCondition.DataSource Is Nothing Then Exit Sub
        ' Shows only the saved condition's s_Name.
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboTable_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTable.ValueChanged
        If cboTable.DataSource Is Nothing Then Exit Sub
        If cboTable.Value Is Nothing Then Exit Sub

        tb = Nothing
        ' The field list is requested with True, s_SearchFile and "", so the chosen table value is
        ' not passed in.
        tb = b.getListField(True, s_SearchFile, "")
        If Not tb Is Nothing Then
            ' Display and value members are set before the data source, so the new list binds with
            ' them already in place.
            cboCol.DisplayMember = "ColName"
            cboCol.ValueMember = "ColID"
            cboCol.DataSource = tb
        End If
    End Sub

End Class
