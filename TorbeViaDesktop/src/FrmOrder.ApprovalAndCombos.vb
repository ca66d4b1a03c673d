' Handles the order list's approval command, retail edit and print, the group and customer filter
' combos, barcode lookup and VAT export. Commands act on the grid's active row or its selection,
' call the business object b, and refresh the grid through LoadList, which takes either an order
' ID or an extra SQL condition. Changing the group refills the customer combo. Choosing a customer
' reloads the grid only when a time range, a group and a customer are all set.
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports TorbeVia.Barcode
Imports Microsoft.Office.Interop

Partial Public Class FrmOrder
    Inherits System.Windows.Forms.Form


#Region "Duyet phieu"
    ''' <summary>
    ''' Sets the approval flag of each selected row to trangthai, with one database call per row.
    ''' The active row is added to the selection first, so a single clicked row counts. The first
    ''' failed update stops the loop: earlier rows stay changed, and no success message or reload
    ''' follows.
    ''' </summary>
    Private Sub CapnhatDuyet(ByVal trangthai As Boolean)
        Dim source As DataTable
        Dim row As UltraGridRow
        Dim strID As String
        Dim enumerator As RowEnumerator
        Dim tableName As String = ""

        ' Kiem tra phan quyen duyet phieu
        If f_Duyetphieu = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If

        row = Grid.ActiveRow
        If Not (row Is Nothing OrElse row.Index = -1) Then row.Selected = True
        If Grid.Selected.Rows.Count = 0 Then Exit Sub

        strID = ""
        source = Grid.DataSource
        enumerator = Grid.Selected.Rows.GetEnumerator
        Do While enumerator.MoveNext
            row = enumerator.Current

            ' The check is on the bound table, so without an s_TableName column tableName stays
            ' empty for every row.
            If source.Columns.Contains("s_TableName") Then
                tableName = row.Cells("s_TableName").Value.ToString
            End If

            strID = row.Cells("s_ID").Value.ToString
            If b.UpdateDuyet(tableName, strID, trangthai) = False Then
                Exit Sub
            End If
        Loop

        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        ' strID holds the ID of the last row processed, and it is passed to LoadList for the
        ' reload.
        LoadList(strID, "")
    End Sub
    Private Sub T_Boduyet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Boduyet.Click
        ' Unapproving passes False as the new approval state.
        CapnhatDuyet(False)
    End Sub
#End Region

#Region "Sua phieu ban le (chua duyet)"
    Private Sub T_EditBanLe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_EditBanLe.Click
        EDITITEM(True)
    End Sub
#End Region

#Region "In phieu ban le"
    Private Sub T_Inbanle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Inbanle.Click
        Dim strID As String
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim u As String

        row = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub

        ' In phieu
        strID = row.Cells("s_ID").Value.ToString
        ' Without the general print permission, a user may print only orders whose creator matches
        ' the logged-in user, compared trimmed and case-insensitively.
        If f_SecPrintOrder = False Then
            u = b.getUserCreate(strID)
            If u.Trim.ToLower <> m_UIDLogin.Trim.ToLower Then
                ShowMsg(m_PhanquyenInphieuxuat, "Thông báo")
                Exit Sub
            End If
        End If
        PrintOrder(strID, True)
    End Sub

#End Region

#Region "Loc theo nhom va khach hang"
    Private Sub cboObject_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Enter
        ' Selecting the existing text lets typing replace it, and opening the list shows the
        ' choices at once.
        If cboObject.Text <> "" Then cboObject.Textbox.SelectAll()
        If cboObject.IsDroppedDown = False Then cboObject.ToggleDropdown()
    End Sub

    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        Dim i As Integer
        ' Hides every column and then shows only fullname, so the dropdown lists names alone.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("fullname").Hidden = False
    End Sub

    Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        Dim stt As Integer
        Dim strGroup As String
        Dim strObject As String
        Dim strMSG As String

        ' A reload needs a chosen time range and values in both combos, so the later "-" defaults
        ' are never reached.
        If cboTime Is Nothing OrElse cboTime.SelectedIndex = -1 Then Exit Sub
        If cboGroup.Value Is Nothing Then Exit Sub
        If cboObject.Value Is Nothing Then Exit Sub

        strGroup = "-"
        If Not cboGroup.Value Is Nothing Then strGroup = cboGroup.Value

        strObject = "-"
        If Not cboObject.Value Is Nothing Then strObject = cboObject.Value

        ' stt is the dropdown index shifted by m_IndexFilterAll. The check below treats stt 0,
        ' with group and customer both "0", as the all-time, all-customer query and asks for
        ' confirmation.
        stt = cboTime.SelectedIndex + m_IndexFilterAll

        If stt = 0 AndAlso strObject = "0" AndAlso strGroup = "0" Then
            strMSG = "Việc chọn tất cả thời gian, tất cả khách hàng có thể gây chậm trong quá trình truy xuất dữ liệu"
            strMSG &= ControlChars.CrLf & "Nếu bạn muốn tìm thông tin giao dịch của 1 khách hàng, hãy chọn khách hàng trước"
            strMSG &= ControlChars.CrLf & "Chọn YES nếu bạn muốn tiếp tục"
            If ShowMsgYesNo(strMSG, "Thông báo") = Windows.Forms.DialogResult.No Then
                ' Clearing the customer raises ValueChanged again, which exits at the Nothing
                ' check, so no reload happens.
                cboObject.Value = Nothing
                Exit Sub
            End If
        End If

        LoadList("", "")
    End Sub

    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' Only s_name stays visible in the group dropdown.
        e.Layout.Bands(0).Columns("s_name").Hidden = False
    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        ' A new group refills the customer combo through LoadObject, which can in turn trigger the
        ' customer reload.
        LoadObject()
    End Sub
#End Region

#Region "Scan barcode"
    Private Sub txtBC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBC.KeyDown
        If txtBC.Text <> "" AndAlso e.KeyCode = Keys.Enter Then
            ' Enter searches for orders whose v.s_Order_ID contains the typed text. Single quotes
            ' are doubled so the text stays inside the SQL string literal.
            LoadList("", "v.s_Order_ID like N'%" & txtBC.Text.Replace("'", "''") & "%'")
        End If
    End Sub

    Private Sub txtBC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBC.TextChanged
        ' Emptying the box restores the unfiltered list.
        If txtBC.Text = "" Then LoadList("", "")
    End Sub

#End Region


    ''' <summary>
    ''' Builds a quoted, comma-separated ID list from the selection; for example, rows A1 and B'2
    ''' give 'A1','B''2'. It then shows the VAT export data in a frmDataView dialog. Any exception
    ''' is shown as a message.
    ''' </summary>
    Private Sub ExportVAT()
        Dim arID As String
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim enumerator As Infragistics.Win.UltraWinGrid.RowEnumerator
        Dim fr As frmDataView
        Dim data As DataTable
        Try
            row = Grid.ActiveRow
            If Not (row Is Nothing OrElse row.Index = -1) Then row.Selected = True

            arID = ""
            enumerator = Grid.Selected.Rows.GetEnumerator
            Do While enumerator.MoveNext
                row = enumerator.Current
                If arID = "" Then
                    arID = "'" & row.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
                Else
                    arID &= ",'" & row.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
                End If
            Loop

            If arID = "" Then
                ShowMsg("Không có phiếu nào được chọn", "Thông báo")
                Exit Sub
            End If

            data = b.getExportVAT(arID)
            ' When getExportVAT returns Nothing, no dialog opens.
            If data Is Nothing = False Then
                fr = New frmDataView(data, "ExportVAT", "")
                fr.ShowDialog()
            End If

        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")

        End Try

    End Sub

    Private Sub T_VatInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_VatInfo.Click
        ExportVAT()
    End Sub


End Class
