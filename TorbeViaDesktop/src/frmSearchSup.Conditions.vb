Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmSearchSup
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Checks the inputs in a fixed order: customer, transaction type, column, operator, comparison
    ''' value, and then whether the operator suits the column's type. The first failure shows its
    ''' message, moves focus to that control and returns False, so each click reports only one
    ''' problem. btnAdd_Click calls CreateSQL only when this returns True.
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

        ' A comparison value is required only while cboVar2 is visible. Even then it is not
        ' required when the operator tag is "Is Null", because that operator takes no right-hand
        ' value.
        If cboVar2.Visible AndAlso cboVar2.SelectedRow Is Nothing AndAlso cboOperator.SelectedItem.Tag.ToString <> "Is Null" Then
            ShowMsgMultiLang("Chưa chọn dữ liệu so sánh!", 945)
            cboVar2.Focus()
            Return False
        End If

        ' The chosen column's s_Type cell, compared without regard to case, decides which operator
        ' tags are allowed. Type "s" allows only =, Like, Is Null and <>. Type "t" rejects Like
        ' and Is Null. Types "m" and "f" reject Like, Is Null and Between. Any other s_Type value
        ' accepts every operator. For example, a column of type "M" with Between is rejected.
        If cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "s".ToLower Then
            If cboOperator.SelectedItem.Tag.ToString <> "=" AndAlso cboOperator.SelectedItem.Tag.ToString <> "Like" AndAlso cboOperator.SelectedItem.Tag.ToString <> "Is Null" AndAlso cboOperator.SelectedItem.Tag.ToString <> "<>" Then
                ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                cboOperator.Focus()
                Return False
            End If
        ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "t".ToLower Then
            If cboOperator.SelectedItem.Tag.ToString = "Like" OrElse cboOperator.SelectedItem.Tag.ToString = "Is Null" Then
                ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                cboOperator.Focus()
                Return False
            End If
        ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "m".ToLower Then
            If cboOperator.SelectedItem.Tag.ToString = "Like" OrElse cboOperator.SelectedItem.Tag.ToString = "Is Null" OrElse cboOperator.SelectedItem.Tag.ToString = "Between" Then
                ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                cboOperator.Focus()
                Return False
            End If
        ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "f".ToLower Then
            If cboOperator.SelectedItem.Tag.ToString = "Like" OrElse cboOperator.SelectedItem.Tag.ToString = "Is Null" OrElse cboOperator.SelectedItem.Tag.ToString = "Between" Then
                ShowMsgMultiLang("Toán tử không phù hợp!", 946)
                cboOperator.Focus()
                Return False
            End If
        End If

        Return True
    End Function


    ''' <summary>
    ''' Removes the selected entries from lstQuery, together with the items that have the same Name
    ''' key in lstQuery2 and lstTable, so the three lists stay parallel by key. iTag drops by one
    ''' for each removed entry. Every removed key must also exist in lstQuery2 and lstTable.
    ''' </summary>
    Private Function RemoveCondition() As Boolean
        Dim key As String = ""
        If lstQuery.SelectedItems.Count > 1 Then
            Dim n As Integer = lstQuery.SelectedItems.Count
            ' The loop works from the last selected index down to 0. Removing the item at n - 1
            ' then leaves the lower positions of SelectedItems where they were. With three items
            ' selected, it takes index 2, then 1, then 0.
            While n > 0
                key = lstQuery.SelectedItems.Item(n - 1).Name
                lstQuery.SelectedItems.Item(key).Remove()
                lstQuery2.Items.Item(key).Remove()
                lstTable.Items.Item(key).Remove()
                n -= 1
                iTag -= 1
            End While
        ElseIf lstQuery.SelectedItems.Count = 1 Then
            key = lstQuery.SelectedItems.Item(0).Name
            lstQuery.SelectedItems.Item(0).Remove()
            lstQuery2.Items.Item(key).Remove()
            lstTable.Items.Item(key).Remove()
            iTag -= 1
        End If

    End Function

    ''' <summary>
    ''' Runs only when s is not empty and the grid holds rows. It asks for a name and resolves
    ''' clashes with existing condition names. It then passes s_SearchFile, s, sCode, sDisplay and
    ''' sTable to b.SaveCondition. Only when that succeeds does it store the grid contents under the
    ''' same ID and name and reload the saved-condition list.
    ''' </summary>
    Private Function SaveCondition() As Boolean
        If s <> "" AndAlso Grid.Rows.Count <> 0 Then

            Dim sName As String = ""
            sName = InputBox(TextMultiLang(m_Lang, "Nhập vào ô này tên điều kiện:", 1155), "TorbeVia.trade", "")
            Dim ID As String = ""
            ' The name is checked again on every pass through the loop. Answering No asks for a
            ' new name and keeps ID empty. Answering Yes reuses sID as the ID and leaves the loop.
            Do While b.IsExistCondition(sName)
                If ShowMsgMultiLangYesNo("Tên này đã tồn tại.Bạn có muốn cập nhật không?", 949) = DialogResult.No Then
                    sName = InputBox(TextMultiLang(m_Lang, "Nhập vào ô này tên điều kiện:", 1155), "TorbeVia.trade", "")
                    ID = ""
                Else
                    ID = sID
                    Exit Do
                End If
            Loop
            ' InputBox returns an empty string on Cancel, so cancelling at any prompt ends the
            ' function here without saving anything.
            If sName = "" Then Exit Function

            If Not b.SaveCondition(ID, sName, "", s_SearchFile, s, sCode, sDisplay, sTable) Then
                ShowMsgMultiLang("Quá trình lưu dữ liệu bị lỗi.Vui lòng kiểm tra và thực hiện lại.", 1159)
                Return False
            Else
                ' The grid rows are saved with the same ID and name only after the condition
                ' itself has saved.
                ModMain.SaveDataGrid(Grid, ID, sName)
                ShowMsgInfoMultiLang("Lưu thành công!", 951)
                ' Rebinding the list makes a newly saved or overwritten condition appear in
                ' cboCondition straight away.
                cboCondition.DataSource = b.getListCondition(s_SearchFile)
                Return True
            End If
        Else
            ShowMsgMultiLang("Chưa có thông tin", 947)
            Return False
        End If
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        If Not CheckOK() Then Exit Sub
        CreateSQL()

    End Sub
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click

        RemoveCondition()

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        Search()

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call SaveCondition()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exporting needs at least one result row. Otherwise a message is shown and nothing is
        ' exported.
        If Grid.Rows.Count = 0 Then ShowMsgMultiLang("Chưa có thông tin", 947) : Exit Sub
        ExportExcel(Grid, "")
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Refreshing needs at least one condition in lstQuery before Search runs again.
        If lstQuery.Items.Count = 0 Then ShowMsgMultiLang("Chưa có thông tin", 947) : Exit Sub
        Search()
    End Sub

    ''' <summary>
    ''' Runs a saved condition again. The s_Content cell is split on Chr(0), and only the first
    ''' segment is used. That segment is executed through b.ExcecCondition and also stored in s,
    ''' which later lets SaveCondition work with it.
    ''' </summary>
    Private Sub btnResearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResearch.Click
        If cboCondition.Value Is Nothing Then Exit Sub
        Dim Content As String = cboCondition.SelectedRow.Cells("s_Content").Value

        Dim ArrString As String()
        ' For example, content "A" & Chr(0) & "B" splits into {"A", "B"}, and only "A" is used.
        ' Content with no Chr(0) comes back whole as element 0.
        ArrString = Content.Split(CChar(Chr(0)))

        tb = Nothing
        tb = b.ExcecCondition(ArrString(0))
        s = ArrString(0)


        ' When b.ExcecCondition returns Nothing, the grid keeps its previous data, although s
        ' already holds the new query text.
        If Not tb Is Nothing Then Grid.DataSource = tb
        clsuf.FormatGridFromDB(Me.Name, Grid, 1)
        LoadInfo()
    End Sub

    Private Sub btnOldResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOldResult.Click
        If cboCondition.Value Is Nothing Then Exit Sub
        ' This local tb hides the form-level tb, so loading old results leaves that field
        ' unchanged.
        Dim tb As DataTable = LoadDataInfoSearch(cboCondition.Value)
        Grid.DataSource = tb
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click


        If cboCondition.Value Is Nothing Then Exit Sub

        ' The question combines the language text with the selected condition's name in quotes.
        ' Answering No cancels the delete.
        If ShowMsgYesNo(clsLang.getLang(m_Lang, 1160) + " '" & cboCondition.SelectedRow.Cells("s_Name").Value & "' ?", m_MsgCaption) = DialogResult.No Then
            Exit Sub
        End If

        If Not b.DelCondition(cboCondition.Value) Then
            ShowMsgMultiLang("Quá trình xóa có lỗi xảy ra.Xin vui lòng kiểm tra và  thực hiện lại.", 952)
        Else
            ' The value is cleared before rebinding so the deleted condition does not stay
            ' selected.
            cboCondition.Value = Nothing
            cboCondition.DataSource = b.getListCondition(s_SearchFile)
            ShowMsgInfoMultiLang("Xóa thành công!", 1315)
        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If cboCondition.Value Is Nothing Then Exit Sub
        LoadInfo()
    End Sub

    ''' <summary>
    ''' Hides every column except s_Name. The DataSource check skips any layout event raised before
    ''' data is bound.
    ''' </summary>
    Private Sub cboCus_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCus.InitializeLayout
        If cboCus.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

    End Sub

    Private Sub cboTable_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboTable.InitializeLayout
        If cboTable.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_tblName").Hidden = False
    End Sub

    Private Sub cboCol_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCol.InitializeLayout
        If cboCol.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("colName").Hidden = False
    End Sub
    Private Sub cboVar2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboVar2.InitializeLayout
        If cboVar2.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        ' colName is set in lower case in cboCol_ValueChanged before cboVar2 is bound. For product
        ' group, district and province ids the readable s_Name column is shown, matching the
        ' DisplayMember chosen there. For any other key, the column named colName is shown.
        If colName.ToLower = "s_productgroupid" Then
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
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Name").Hidden = False

    End Sub

    ''' <summary>
    ''' Reloads the field list from b.getListField and narrows it with a DataView RowFilter on the
    ''' flag column that matches the transaction code. For example, "NH" gives " isNhapMua=1 ". The
    ''' code "-1" sets the filter to Nothing, and any other code leaves it as an empty string; both
    ''' show every field.
    ''' </summary>
    Private Sub cboTable_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTable.ValueChanged
        If cboTable.DataSource Is Nothing Then Exit Sub
        If cboTable.Value Is Nothing Then Exit Sub

        tb = Nothing
        tb = b.getListField(True, s_SearchFile, "")

        Dim strRowFilter As String = ""
        If cboTable.Value.ToString.ToLower = "DM".ToLower Then
            strRowFilter = " isDatMua=1 "
        ElseIf cboTable.Value.ToString.ToLower = "NH".ToLower Then
            strRowFilter = " isNhapMua=1 "
        ElseIf cboTable.Value.ToString.ToLower = "XTH".ToLower Then
            strRowFilter = " isXuatTraHang=1 "
        ElseIf cboTable.Value.ToString.ToLower = "CT".ToLower Then
            strRowFilter = " isChiTien=1 "
        ElseIf cboTable.Value.ToString.ToLower = "-1".ToLower Then
            strRowFilter = Nothing
        End If

        If Not tb Is Nothing Then
            ' The filter is set on DefaultView before the table is bound, so cboCol shows only the
            ' filtered rows from its first display.
            tb.DefaultView.RowFilter = strRowFilter
            cboCol.DisplayMember = "ColName"
            cboCol.ValueMember = "ColID"
            cboCol.DataSource = tb
        End If


    End Sub

    ''' <summary>
    ''' Resets the date inputs first and then branches on the column's s_Value cell. "Normal" shows
    ''' either the status list or the money box. "Time" shows the date inputs. "List" loads the
    ''' comparison values into cboVar2. Any other value leaves only the reset in place.
    ''' </summary>
    Private Sub cboCol_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCol.ValueChanged

        IsHideDate(False)

        If cboCol.DataSource Is Nothing Then Exit Sub
        ' Clearing the column also hides the money box, so no stale amount input stays on screen.
        If cboCol.Value Is Nothing Then txtMoney.Visible = False : Exit Sub

        If cboCol.SelectedRow.Cells("s_Value").Value.ToString.ToLower = "Normal".ToLower Then
            If cboCol.Value = "s_Status" Then
                cboVar2.Visible = False
                txtMoney.Visible = False

                cboVar2_Normal.Visible = True
                ' The status texts depend on the transaction code. For a code not listed here,
                ' cboVar2_Normal keeps whatever items it already had.
                If cboTable.Value.ToString.ToLower = "DM".ToLower Then
                    cboVar2_Normal.Items.Clear()
                    cboVar2_Normal.Items.Add("Đang đặt hàng")
                    cboVar2_Normal.Items.Add("Đã nhận hàng")
                    cboVar2_Normal.Items.Add("Đã hủy")
                ElseIf cboTable.Value.ToString.ToLower = "NH".ToLower Then
                    cboVar2_Normal.Items.Clear()
                    cboVar2_Normal.Items.Add("Đã chi tiền")
                    cboVar2_Normal.Items.Add("Chưa chi tiền")
                ElseIf cboTable.Value.ToString.ToLower = "XTH".ToLower Then
                    cboVar2_Normal.Items.Clear()
                    cboVar2_Normal.Items.Add("Đã xuất trả hàng")
                ElseIf cboTable.Value.ToString.ToLower = "CT".ToLower Then
                    cboVar2_Normal.Items.Clear()
                    cboVar2_Normal.Items.Add("Đã chi")
                End If
            Else
                cboVar2.Visible = False
                txtMoney.Visible = True
            End If

        ElseIf cboCol.SelectedRow.Cells("s_Value").Value.ToString.ToLower = "Time".ToLower Then
            IsHideDate(True)
            cboVar2_Normal.Visible = False
            Exit Sub
        ElseIf cboCol.SelectedRow.Cells("s_Value").Value.ToString.ToLower = "List".ToLower Then

            txtMoney.Visible = False

            Dim strData As String
            ' The tblName cell holds table names separated by semicolons. For s_Order_ID, the
            ' transaction code picks the position: DM 0, NH 1, XTH 2, CT 3. For example, "a;b;c;d"
            ' with XTH gives "c". To serve CT the cell needs at least four entries. With code
            ' "-1", tbName keeps its previous value and lblInvoice becomes True. All other columns
            ' use the first entry.
            strData = cboCol.SelectedRow.Cells("tblName").Value.ToString.ToLower

            Dim ArrString As String()
            ArrString = strData.Split(CChar(";"))

            If ArrString.Length = 0 Then Exit Sub

            Dim lblInvoice As Boolean = False


            If cboCol.Value.ToString.ToLower = "s_Order_ID".ToLower Then
                If cboTable.Value.ToString.ToLower = "DM".ToLower Then
                    tbName = ArrString(0)
                ElseIf cboTable.Value.ToString.ToLower = "NH".ToLower Then
                    tbName = ArrString(1)
                ElseIf cboTable.Value.ToString.ToLower = "XTH".ToLower Then
                    tbName = ArrString(2)
                ElseIf cboTable.Value.ToString.ToLower = "CT".ToLower Then
                    tbName = ArrString(3)
                ElseIf cboTable.Value.ToString.ToLower = "-1".ToLower Then
                    lblInvoice = True
                End If
            Else
                tbName = ArrString(0)
            End If

            ' colName must be assigned before cboVar2 is bound below, because binding raises
            ' cboVar2_InitializeLayout, which reads colName to choose the visible column.
            colName = cboCol.SelectedRow.Cells("ColID").Value.ToString.ToLower
            tb = Nothing
            tb = b.getListDuLieuSoSanh(tbName, colName, BLL.BObject.TypeSearch.Supplier, lblInvoice)
            If Not tb Is Nothing Then
                ' Product group, district and province show s_Name but keep the id column as the
                ' value. s_name shows the name with s_ID as the value. Every other column uses
                ' itself as both display and value.
                If colName = "s_productgroupid" Then
                    cboVar2.DisplayMember = "s_Name"
                    cboVar2.ValueMember = colName
                ElseIf colName = "s_name" Then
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
                ' Clearing the value after binding leaves no comparison value preselected, so the
                ' user has to pick one before CheckOK passes.
                cboVar2.Value = Nothing
            End If
        End If

    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick

        If Grid.DataSource Is Nothing Then Exit Sub
        ' Double-clicks with no data bound, or with no active row, or with an active row at index
        ' -1 are ignored.
        If Grid.ActiveRow Is Nothing OrElse Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim fExit As Boolean = False
        ' Grid_MouseDown is called directly and returns fExit ByRef. It becomes True when the
        ' double-click point is not over a row with a real index, and the detail view is then
        ' skipped.
        Grid_MouseDown(sender, e, fExit)
        If fExit Then Exit Sub


        ' Mở 1 giao dịch để xem chi tiết.
        DetailInfo()

    End Sub

    ''' <summary>
    ''' Hit-tests the mouse point to find the grid element under it and the row that element belongs
    ''' to. For any button except the right one, a selection of more than one row is cleared first.
    ''' For every button, fExit becomes True when there is no row or its index is -1.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown

        Dim activeRow As UltraGridRow = Me.Grid.ActiveRow
        Dim uiElementLayout As Infragistics.Win.UltraWinGrid.UltraGridUIElement = Me.Grid.DisplayLayout.UIElement
        Dim Point As New Point(e.X, e.Y)

        Dim currentUIElement As Infragistics.Win.UIElement = uiElementLayout.ElementFromPoint(Point)
        Dim objRow As UltraGridRow

        ' When no element lies under the point, the method returns with fExit unchanged, so a
        ' double-click still goes on to DetailInfo.
        If currentUIElement Is Nothing Then Exit Sub
        objRow = CType(currentUIElement.GetContext(GetType(UltraGridRow)), UltraGridRow)

        If e.Button <> Windows.Forms.MouseButtons.Right Then
            If Not Grid.Selected Is Nothing AndAlso Grid.Selected.Rows.Count > 1 Then Grid.Selected.Rows.Clear()

            If objRow Is Nothing Then
                fExit = True
            ElseIf objRow.Index = -1 Then
                fExit = True
            End If
        Else

            If objRow Is Nothing OrElse objRow.Index = -1 Then fExit = True

        End If

    End Sub
End Class
