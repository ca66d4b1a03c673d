' Lets the user build, run, save and reload customer search conditions from a chain of combos.
' Choosing a transaction type in cboTable loads the matching fields into cboCol. Choosing a field
' sets up the value input and stores colName, which cboVar2's layout handler then reads. Add
' validates the choice with CheckOK before CreateSQL, Search runs the query, and saved conditions
' go through object b, keyed by s_SearchFile. The handlers share the form-level fields tb, s,
' colName, tbName, sID and iTag, so they depend on the combos being filled in that order.
Imports Infragistics.Win.UltraWinGrid

Imports TorbeVia.BLL.BObject
Imports TorbeVia.Ulti.ClsFormatUltraGrid

Partial Public Class frmSearchCus
    Inherits System.Windows.Forms.Form


#Region "Code"
    ''' <summary>
    ''' Checks the current selection in a fixed order: customer, transaction type, field, operator,
    ''' comparison value, then whether the operator suits the field's s_Type. It stops at the first
    ''' failure, shows a numbered multilingual message, moves focus to the control at fault and
    ''' returns False.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If cboCus.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn Khách hàng!", 941)
            cboCus.Focus()
            Return False
        End If

        If cboTable.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn Loại giao dịch!", 942)
            cboTable.Focus()
            Return False
        End If

        If cboCol.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn thuộc tính truy vấn!", 943)
            cboCol.Focus()
            Return False
        End If

        If cboOperator.Text = "" Then
            ShowMsgMultiLang("Chưa chọn Toán tử!", 944)
            cboOperator.Focus()
            Return False
        End If

        ' A comparison value is needed only when cboVar2 is shown and the operator is not Is Null.
        ' The operator checks in the Else branch run only once this value check has passed.
        If cboVar2.Visible AndAlso cboVar2.SelectedRow Is Nothing AndAlso cboOperator.SelectedItem.Tag.ToString() <> "Is Null" Then
            ShowMsgMultiLang("Chưa chọn dữ liệu so sánh!", 945)
            cboVar2.Focus()
            Return False
        Else
            ' The s_Type codes are compared in lowercase. Type s allows only =, Like, Is Null and
            ' <>. Type t rejects Like and Is Null. Types m and f reject Like, Is Null and Between.
            If cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "s".ToLower Then
                If cboOperator.SelectedItem.Tag.ToString <> "=" And cboOperator.SelectedItem.Tag.ToString <> "Like" And cboOperator.SelectedItem.Tag.ToString <> "Is Null" And cboOperator.SelectedItem.Tag.ToString <> "<>" Then
                    ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                    cboOperator.Focus()
                    Return False
                End If
            ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "t".ToLower Then
                ' The empty Then branch accepts every operator except Like and Is Null, which fall
                ' through to the error in the Else branch.
                If cboOperator.SelectedItem.Tag.ToString <> "Like" And cboOperator.SelectedItem.Tag.ToString <> "Is Null" Then
                Else
                    ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                    cboOperator.Focus()
                    Return False
                End If
            ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "m".ToLower Then
                If cboOperator.SelectedItem.Tag.ToString = "Like" Or cboOperator.SelectedItem.Tag.ToString = "Is Null" Or cboOperator.SelectedItem.Tag.ToString = "Between" Then
                    ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                    cboOperator.Focus()
                    Return False
                End If
            ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "f".ToLower Then
                If cboOperator.SelectedItem.Tag.ToString = "Like" Or cboOperator.SelectedItem.Tag.ToString = "Is Null" Or cboOperator.SelectedItem.Tag.ToString = "Between" Then
                    ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                    cboOperator.Focus()
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Removes the selected conditions from lstQuery together with the entries of the same Name in
    ''' lstQuery2 and lstTable. All three lists must keep matching keys, or the keyed Remove calls
    ''' will fail.
    ''' </summary>
    Private Function RemoveCondition() As Boolean
        Dim sItemName As String = ""
        If lstQuery.SelectedItems.Count > 1 Then
            Dim iCount As Integer = lstQuery.SelectedItems.Count
            ' Works backwards from the last selected item, so removing one item does not shift the
            ' index of the ones still to be removed. iTag drops by one for each item removed.
            While iCount > 0
                sItemName = lstQuery.SelectedItems(iCount - 1).Name
                lstQuery.SelectedItems(sItemName).Remove()
                lstQuery2.Items(sItemName).Remove()
                lstTable.Items(sItemName).Remove()
                iCount -= 1
                iTag -= 1
            End While
        ElseIf lstQuery.SelectedItems.Count = 1 Then
            sItemName = lstQuery.SelectedItems(0).Name
            lstQuery.SelectedItems(0).Remove()
            lstQuery2.Items(sItemName).Remove()
            lstTable.Items(sItemName).Remove()
            iTag -= 1
        End If
    End Function

    ''' <summary>
    ''' Saving needs a built query in s and at least one grid row. The query text, code, display
    ''' text and table list are stored as a named condition, and the current grid rows are saved
    ''' under the same ID and name.
    ''' </summary>
    Private Function SaveCondition() As Boolean
        If s = "" Or Grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa có thông tin!", 947)
            Return False
        End If

        Dim sNoiDung = "Nhập vào ô này tên điều kiện"
        If m_Lang <> 1 Then
            sNoiDung = clsLang.getLang(m_Lang, 948)
        End If

        ' The prompt text comes from clsLang whenever m_Lang is not 1.
        Dim sName = InputBox(sNoiDung, m_MsgCaption, "")
        Dim sID As String = ""
        ' While the name already exists, the user can answer No to type another name, which clears
        ' sID so the condition is added as new. Any other answer keeps the form's sID and exits,
        ' so the existing record is updated.
        Do While b.IsExistCondition(sName)
            Dim msg As String = "Tên này đã tồn tại.Bạn có muốn cập nhật không?"
            If m_Lang <> 1 Then
                msg = clsLang.getLang(m_Lang, 950)
            End If
            If ShowMsgYesNoCancel(msg, m_MsgCaption) = Windows.Forms.DialogResult.No Then
                sName = InputBox(sNoiDung, m_MsgCaption, "")
                sID = ""
            Else
                sID = Me.sID
                Exit Do
            End If
        Loop
        ' An empty name, for example after the input box is cancelled, stops the save before
        ' anything is written.
        If sName = "" Then
            Return False
        End If
        If b.SaveCondition(sID, sName, "", s_SearchFile, s, sCode, sDisplay, sTable) = False Then
            ShowMsgMultiLang("Quá trình lưu dữ liệu bị lỗi.Vui lòng kiểm tra và thực hiện lại!", 950)
            Return False
        Else
            SaveDataGrid(Grid, sID, sName)
            ShowMsgInfoMultiLang("Lưu thành công!", 10)
            ' Rebinds the saved-condition combo so the new or updated name appears straight away.
            cboCondition.DataSource = b.getListCondition(s_SearchFile)
            Return True
        End If
    End Function
#End Region

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' CreateSQL runs only when every CheckOK rule has passed.
        If Not CheckOK() Then
        Else
            CreateSQL()
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        RemoveCondition()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Search()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveCondition()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        If Grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa có thông tin!", 947)
        Else
            ExportExcel(Grid, "")
        End If
    End Sub

    ''' <summary>
    ''' A refresh reruns Search only when at least one condition has been added to lstQuery.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        If lstQuery.Items.Count = 0 Then
            ShowMsgMultiLang("Chưa có thông tin!", 947)
        Else
            Search()
        End If
    End Sub

    ''' <summary>
    ''' Reruns a saved condition. s_Content holds parts joined by Chr(0), and only the first part is
    ''' used as the query. It is run through ExcecCondition and kept in s, so a later save stores it
    ''' again.
    ''' </summary>
    Private Sub btnResearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResearch.Click
        If cboCondition.Value Is Nothing Then Exit Sub
        Dim strCondition As String = cboCondition.SelectedRow.Cells("s_Content").Value
        Dim arsplit() As String = strCondition.Split(Chr(0))
        tb = Nothing
        ' The grid is rebound only when a table comes back. Column formatting and LoadInfo run
        ' either way.
        tb = b.ExcecCondition(arsplit(0))
        s = arsplit(0)
        If Not tb Is Nothing Then
            Grid.DataSource = tb
        End If
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        LoadInfo()
    End Sub

    ''' <summary>
    ''' Shows the result rows stored with the saved condition, looked up by its ID, instead of
    ''' running the query again.
    ''' </summary>
    Private Sub btnOldResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOldResult.Click
        If cboCondition.Value Is Nothing Then
            Exit Sub
        End If

        Dim strID = cboCondition.Value
        Dim dtR As DataTable = ModMain.LoadDataInfoSearch(strID)
        Grid.DataSource = dtR
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If cboCondition.Value Is Nothing Then
            Exit Sub
        End If
        Dim msg As String = "Có thật sự xóa"
        If m_Lang <> 1 Then
            msg = clsLang.getLang(m_Lang, 75)
        End If
        ' The prompt adds the condition's s_Name to the localized confirmation text. Only Yes goes
        ' on to delete.
        If ShowMsgYesNoCancel(msg & cboCondition.SelectedRow.Cells("s_Name").Value & "' ?", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
            If b.DelCondition(cboCondition.Value) = False Then
                ShowMsgMultiLang("Quá trình xóa có lỗi xảy ra.Xin vui lòng kiểm tra và  thực hiện lại.", 952)
            Else
                ' The combo value is cleared before rebinding, so it cannot point at the deleted
                ' ID.
                cboCondition.Value = Nothing
                cboCondition.DataSource = b.getListCondition(s_SearchFile)
                ShowMsgInfoMultiLang("Đã thực thi xong!", 688)
            End If
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If cboCondition.Value Is Nothing Then Exit Sub
        LoadInfo()
    End Sub

    ''' <summary>
    ''' Each combo's InitializeLayout handler hides every column and then shows only the one used
    ''' for display. The handler returns early when the layout is built before any data source is
    ''' bound.
    ''' </summary>
    Private Sub cboCus_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCus.InitializeLayout
        If cboCus.DataSource Is Nothing Then Exit Sub

        Dim iColIndex As Integer = 0
        For iColIndex = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(iColIndex).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboTable_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboTable.InitializeLayout
        If cboTable.DataSource Is Nothing Then Exit Sub
        Dim iColIndex As Integer = 0
        For iColIndex = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(iColIndex).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_tblName").Hidden = False
    End Sub

    Private Sub cboCol_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCol.InitializeLayout
        If cboCol.DataSource Is Nothing Then Exit Sub
        Dim iColIndex As Integer = 0
        For iColIndex = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(iColIndex).Hidden = True
        Next
        e.Layout.Bands(0).Columns("colName").Hidden = False
    End Sub

    ''' <summary>
    ''' The visible column depends on colName, which cboCol_ValueChanged sets before binding.
    ''' Product group, district and province IDs show s_Name; any other field shows its own column,
    ''' so colName must name a column in the bound table.
    ''' </summary>
    Private Sub cboVar2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboVar2.InitializeLayout
        If cboVar2.DataSource Is Nothing Then Exit Sub
        Dim iColIndex As Integer = 0
        For iColIndex = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(iColIndex).Hidden = True
        Next
        If colName.ToLower = "s_productgroupid".ToLower Then
            e.Layout.Bands(0).Columns("s_Name").Hidden = False
        ElseIf colName.ToLower = "s_district_id".ToLower Then
            e.Layout.Bands(0).Columns("s_Name").Hidden = False
        ElseIf colName.ToLower = "s_Province_id".ToLower Then
            e.Layout.Bands(0).Columns("s_Name").Hidden = False
        Else
            e.Layout.Bands(0).Columns(colName).Hidden = False
        End If

    End Sub

    Private Sub cboCondition_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCondition.InitializeLayout
        If cboCondition.DataSource Is Nothing Then Exit Sub

        Dim iColIndex As Integer = 0
        For iColIndex = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(iColIndex).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Reloads the full field list and filters it with the flag column for the chosen transaction
    ''' type. For example, DH gives the row filter " isDatBan=1". The value -1 clears the filter so
    ''' every field is listed, and an unlisted code leaves the filter as an empty string.
    ''' </summary>
    Private Sub cboTable_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTable.ValueChanged
        If cboTable.DataSource Is Nothing Then Exit Sub
        If cboTable.Value Is Nothing Then Exit Sub
        tb = Nothing
        tb = b.getListField(True, s_SearchFile, "")
        Dim Filter As String = ""
        If cboTable.Value.ToString().ToLower() = "BG".ToLower Then Filter = " isBaoGia=1"
        If cboTable.Value.ToString().ToLower() = "DH".ToLower Then Filter = " isDatBan=1"
        If cboTable.Value.ToString().ToLower() = "XH".ToLower Then Filter = " isXuatBan=1"
        If cboTable.Value.ToString().ToLower() = "TH".ToLower Then Filter = " isNhapTraHang=1"
        If cboTable.Value.ToString().ToLower() = "TT".ToLower Then Filter = " isThuTien=1"
        If cboTable.Value.ToString().ToLower() = "-1".ToLower Then Filter = Nothing
        If Not tb Is Nothing Then
            tb.DefaultView.RowFilter = Filter
            ' The display and value members are set before DataSource, so the binding uses ColName
            ' and ColID from the start.
            cboCol.DisplayMember = "ColName"
            cboCol.ValueMember = "ColID"
            cboCol.DataSource = tb
        End If
    End Sub

    ''' <summary>
    ''' The field row's s_Value decides the input. Normal uses the free-text box, except for
    ''' s_Status, which gets a fixed status list. Time switches to the date controls, and List loads
    ''' selectable values into cboVar2. The date controls are hidden first, so only a Time field
    ''' shows them.
    ''' </summary>
    Private Sub cboCol_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCol.ValueChanged
        IsHideDate(False)
        If cboCol.DataSource Is Nothing Then Exit Sub
        If cboCol.Value Is Nothing Then
            txtMoney.Visible = False
        Else
            If cboCol.SelectedRow.Cells("s_Value").Value.ToString.ToLower = "Normal".ToLower Then
                ' The status choices depend on the transaction type. A -1 or unlisted type keeps
                ' whatever items the list already had.
                If cboCol.Value = "s_Status" Then
                    cboVar2.Visible = False
                    txtMoney.Visible = False
                    cboVar2_Normal.Visible = True
                    If cboTable.Value.ToString().ToLower() = "BG".ToLower Then
                        cboVar2_Normal.Items.Clear()
                        cboVar2_Normal.Items.Add("Đang báo giá")
                        cboVar2_Normal.Items.Add("Thành công")
                    ElseIf cboTable.Value.ToString().ToLower() = "DH".ToLower Then
                        cboVar2_Normal.Items.Clear()
                        cboVar2_Normal.Items.Add("Đang đặt hàng")
                        cboVar2_Normal.Items.Add("Đã xuất")
                        cboVar2_Normal.Items.Add("Đã hủy")
                    ElseIf cboTable.Value.ToString().ToLower() = "XH".ToLower Then
                        cboVar2_Normal.Items.Clear()
                        cboVar2_Normal.Items.Add("Đã thu tiền")
                        cboVar2_Normal.Items.Add("Chưa thu tiền")
                    ElseIf cboTable.Value.ToString().ToLower() = "TH".ToLower Then
                        cboVar2_Normal.Items.Clear()
                        cboVar2_Normal.Items.Add("Đã trả hàng")
                    ElseIf cboTable.Value.ToString().ToLower() = "TT".ToLower Then
                        cboVar2_Normal.Items.Clear()
                        cboVar2_Normal.Items.Add("Đã thu")
                    End If
                Else
                    cboVar2.Visible = False
                    txtMoney.Visible = True
                End If
            ElseIf cboCol.SelectedRow.Cells("s_Value").Value.ToString.ToLower = "Time".ToLower Then
                IsHideDate(True)
                cboVar2_Normal.Visible = False
            ElseIf cboCol.SelectedRow.Cells("s_Value").Value.ToString.ToLower = "List".ToLower Then
                txtMoney.Visible = False
                Dim arTbName() As String
                ' tblName holds table names separated by semicolons and is lowercased before
                ' splitting.
                Dim sTblNames As String = cboCol.SelectedRow.Cells("tblName").Value.ToString.ToLower
                arTbName = sTblNames.Split(";"c)
                If arTbName.Length = 0 Then Exit Sub
                Dim bIsAll As Boolean = False
                ' For s_Order_ID, the transaction type picks the position in tblName: BG 0, DH 1,
                ' XH 2, TH 3, TT 4. For example, "a;b;c;d;e" with XH gives "c". For -1, bIsAll is
                ' set and tbName keeps its earlier value. Any other field always uses the first
                ' table.
                If cboCol.Value.ToString().ToLower() = "s_Order_ID".ToLower Then
                    If cboTable.Value.ToString().ToLower() = "BG".ToLower Then
                        tbName = arTbName(0)
                    ElseIf cboTable.Value.ToString().ToLower() = "DH".ToLower Then
                        tbName = arTbName(1)
                    ElseIf cboTable.Value.ToString().ToLower() = "XH".ToLower Then
                        tbName = arTbName(2)
                    ElseIf cboTable.Value.ToString().ToLower() = "TH".ToLower Then
                        tbName = arTbName(3)
                    ElseIf cboTable.Value.ToString().ToLower() = "TT".ToLower Then
                        tbName = arTbName(4)
                    ElseIf cboTable.Value.ToString().ToLower() = "-1".ToLower Then
                        bIsAll = True
                    End If
                Else
                    tbName = arTbName(0)
                End If
                ' colName is stored in lowercase. Every later comparison also lowercases both
                ' sides, so mixed-case literals such as s_Province_id still match.
                colName = cboCol.SelectedRow.Cells("ColID").Value.ToString.ToLower
                tb = Nothing
                tb = b.getListDuLieuSoSanh(tbName, colName, TorbeVia.BLL.BObject.TypeSearch.Customer, bIsAll)
                If Not tb Is Nothing Then
                    ' ID fields for product group, district and province show s_Name but keep the
                    ' ID as the value. s_name shows the name and keeps s_ID. Any other field uses
                    ' its own column for both.
                    If colName.ToLower = "s_productgroupid".ToLower Then
                        cboVar2.DisplayMember = "s_Name"
                        cboVar2.ValueMember = colName
                    ElseIf colName.ToLower = "s_name".ToLower Then
                        cboVar2.DisplayMember = colName
                        cboVar2.ValueMember = "s_ID"
                    ElseIf colName.ToLower = "s_district_id".ToLower Then
                        cboVar2.DisplayMember = "s_Name"
                        cboVar2.ValueMember = colName
                    ElseIf colName.ToLower = "s_Province_id".ToLower Then
                        cboVar2.DisplayMember = "s_Name"
                        cboVar2.ValueMember = colName
                    Else
                        cboVar2.DisplayMember = colName
                        cboVar2.ValueMember = colName
                    End If
                    cboVar2.DataSource = tb
                    ' The value is cleared after rebinding so no selection carries over. CheckOK
                    ' then requires the user to pick a value unless the operator is Is Null.
                    cboVar2.Value = Nothing
                End If
            End If
        End If
    End Sub

End Class
