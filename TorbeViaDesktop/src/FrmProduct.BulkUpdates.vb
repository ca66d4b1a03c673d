' Bulk-updates product fields from imported Excel files and opens a product's photo window from a
' grid button. Each import handler follows one pattern. It shows the expected two-column layout,
' calls ImportExcel, and rejects a table with fewer than two columns. It then passes the table to
' cls.UpdateInfo with a key string, and reloads the list with LoadList("") only when that call
' returns True. The group handler instead checks every row against cls.getCode and
' cls.getListGroup before calling cls.UpdateGroup row by row. Exceptions inside the import
' handlers are caught and shown as a message box.
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class FrmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Purchase-discount import. The prompt asks for the product code in column 1 and the new value
    ''' in column 2, because the code later checks only the column count, never the headers.
    ''' </summary>
    Private Sub CKMuaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CKMuaToolStripMenuItem.Click
        Try
            Dim strTemp As String = "File import có cấu trúc như sau:"
            strTemp &= vbNewLine & "Cột 1: Mã hàng"
            strTemp &= vbNewLine & "Cột 2: CK mua"
            ShowMsgInfo(strTemp, m_MsgCaption)
            ' A Nothing table ends the handler quietly, without the structure error shown below.
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then
                Exit Sub
            End If
            ' Extra columns beyond two are accepted. Only a table with fewer than two columns is
            ' rejected.
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            ' The result message and the grid reload happen only when UpdateInfo returns True. A
            ' False result leaves the list as it was and shows nothing.
            If cls.UpdateInfo(dt, "f_DiscountBuy") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the purchase-discount import, using the key "DisEmp".
    ''' </summary>
    Private Sub T_ImportDisEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ImportDisEmp.Click
        Try
            Dim strTemp As String = "File import có cấu trúc như sau:"
            strTemp &= vbNewLine & "Cột 1: Mã hàng"
            strTemp &= vbNewLine & "Cột 2: CK nhân viên"
            ShowMsgInfo(strTemp, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then
                Exit Sub
            End If
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If cls.UpdateInfo(dt, "DisEmp") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, using the key "f_Discount".
    ''' </summary>
    Private Sub CKBánToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CKBánToolStripMenuItem.Click
        Try
            Dim strTemp As String = "File import có cấu trúc như sau:"
            strTemp &= vbNewLine & "Cột 1: Mã hàng"
            strTemp &= vbNewLine & "Cột 2: CK bán"
            ShowMsgInfo(strTemp, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then
                Exit Sub
            End If
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If cls.UpdateInfo(dt, "f_Discount") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, using the key "s_NoteImport".
    ''' </summary>
    Private Sub GhiChúMuaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GhiChúMuaToolStripMenuItem.Click
        Try
            Dim strTemp As String = "File import có cấu trúc như sau:"
            strTemp &= vbNewLine & "Cột 1: Mã hàng"
            strTemp &= vbNewLine & "Cột 2: Ghi chú mua"
            ShowMsgInfo(strTemp, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then
                Exit Sub
            End If
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If cls.UpdateInfo(dt, "s_NoteImport") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, using the key "s_NoteOrder".
    ''' </summary>
    Private Sub GhiChúBánToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GhiChúBánToolStripMenuItem.Click
        Try
            Dim strTemp As String = "File import có cấu trúc như sau:"
            strTemp &= vbNewLine & "Cột 1: Mã hàng"
            strTemp &= vbNewLine & "Cột 2: Ghi chú bán"
            ShowMsgInfo(strTemp, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then
                Exit Sub
            End If
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If cls.UpdateInfo(dt, "s_NoteOrder") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, using the key "s_Specification".
    ''' </summary>
    Private Sub QuiCáchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuiCáchToolStripMenuItem.Click
        Try
            Dim strTemp As String = "File import có cấu trúc như sau:"
            strTemp &= vbNewLine & "Cột 1: Mã hàng"
            strTemp &= vbNewLine & "Cột 2: Qui cách"
            ShowMsgInfo(strTemp, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then
                Exit Sub
            End If
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If cls.UpdateInfo(dt, "s_Specification") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, using the key "s_Note".
    ''' </summary>
    Private Sub T_UpdateNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_UpdateNote.Click
        Try
            Dim strTemp As String = "File import có cấu trúc như sau:"
            strTemp &= vbNewLine & "Cột 1: Mã hàng"
            strTemp &= vbNewLine & "Cột 2: Ghi chú"
            ShowMsgInfo(strTemp, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then
                Exit Sub
            End If
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If cls.UpdateInfo(dt, "s_Note") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Group import works in two passes. The first pass validates every row and records the
    ''' resolved keys. The second pass writes them with cls.UpdateGroup. Because of this split, one
    ''' bad row aborts the import before anything is written.
    ''' </summary>
    Private Sub T_UpdateGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_UpdateGroup.Click
        Try
            Dim strTemp As String = "File import có cấu trúc như sau:"
            strTemp &= vbNewLine & "Cột 1: Mã hàng"
            strTemp &= vbNewLine & "Cột 2: Tên nhóm(Hoặc mã nhóm)"
            ShowMsgInfo(strTemp, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then
                Exit Sub
            End If
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            ' The group list is loaded once and then filtered in memory for each row. A Nothing
            ' result ends the handler with no message.
            Dim dtGroup As DataTable = cls.getListGroup
            If dtGroup Is Nothing Then
                Exit Sub
            End If
            ' Helper columns that hold the resolved keys. Rows skipped in the first pass keep
            ' DBNull here, and ToString turns that into "", so the second pass passes over them.
            dt.Columns.Add("strProductKey")
            dt.Columns.Add("strGroupKey")
            Dim arGroup() As DataRow = Nothing
            ' Counter for the error messages, starting at 2. For example, the third data row is
            ' reported as row 4.
            Dim iRow As Integer = 2
            For Each dr As DataRow In dt.Rows
                ' A row with a blank product code is skipped but still advances the counter, so
                ' later row numbers stay aligned with the file.
                If dr(0).ToString = "" Then
                    iRow = iRow + 1
                    Continue For
                End If
                Dim strProductCode As String = cls.getCode(dr(0).ToString, "")
                ' An empty result from getCode means the product code was not found. The handler
                ' exits before any update, so no row is changed.
                If strProductCode = "" Then
                    ShowMsg("Dòng thứ (" & iRow.ToString & ") trong file excel -> Mã hàng '" & dr(0).ToString & "' không tồn tại", "Thông báo")
                    Exit Sub
                End If
                ' Column 2 may hold either the group name or the group ID. Single quotes are
                ' doubled so that a value containing an apostrophe does not break the Select
                ' filter. If several groups match, the first match's s_ID is used.
                Dim strGroupCode As String = dr(1).ToString
                'Kiểm tra nhóm hàng có tôn tại không Chấp nhận mã và tên
                arGroup = dtGroup.Select("s_Name='" & strGroupCode.Replace("'", "''") & "' OR s_ProductGroup_ID='" & strGroupCode.Replace("'", "''") & "'")
                If arGroup.Length = 0 Then
                    ShowMsg("Dòng thứ (" & iRow.ToString & ") trong file excel -> Nhóm hàng '" & strGroupCode & "' không tồn tại", "Thông báo")
                    Exit Sub
                End If
                dr("strProductKey") = strProductCode
                dr("strGroupKey") = arGroup(0)("s_ID").ToString
                iRow = iRow + 1
            Next
            ' The counter is reused to count successful updates.
            iRow = 0
            For Each drf As DataRow In dt.Rows
                Dim strProductKey As String = drf("strProductKey").ToString
                Dim strGroupKey As String = drf("strGroupKey").ToString
                ' Only rows that were filled by the first pass are written.
                If strProductKey <> "" AndAlso strGroupKey <> "" Then
                    If cls.UpdateGroup(strProductKey, strGroupKey) Then
                        iRow = iRow + 1
                    End If
                End If
            Next
            ' When no update succeeds, the handler shows no message and does not reload.
            If iRow <> 0 Then
                ShowMsgInfo("Có " & iRow.ToString & " dòng được cập nhật", "Thông báo")
                LoadList("")
            End If

        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the photo window for the active row when its ViewIMG button cell is clicked.
    ''' </summary>
    Private Sub Grid_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.ClickCellButton
        Dim Rw As UltraGridRow = Grid.ActiveRow
        ' The handler takes the grid's ActiveRow rather than e.Cell's row. An index of -1 is
        ' rejected as well as no row at all.
        If Rw Is Nothing OrElse Rw.Index = -1 Then
            Exit Sub
        End If
        Dim strKey As String = e.Cell.Column.Key
        Dim strProductKey As String = Rw.Cells.Item("s_ID").Value.ToString
        ' Both the s_ID and ViewIMG cells are read before the column key is checked, so every
        ' button click in the grid needs both cells to exist.
        Dim strPhotoID As String = Rw.Cells.Item("ViewIMG").Value.ToString

        Select Case strKey
            Case "ViewIMG"
                ' An empty ViewIMG value means there is nothing to show, so no window opens.
                If strPhotoID = "" Then
                    Exit Sub
                End If
                Dim frm As New frmProductPhoto
                frm.ShowForm(strProductKey)
        End Select

    End Sub

    ''' <summary>
    ''' Same import flow, using the key "b_Visible". The prompt asks for True/False in column 2.
    ''' </summary>
    Private Sub HiệuLựcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiệuLựcToolStripMenuItem.Click
        Try
            Dim strTemp As String = "File import có cấu trúc như sau:"
            strTemp &= vbNewLine & "Cột 1: Mã hàng"
            strTemp &= vbNewLine & "Cột 2: Hiệu lực(True/False)"
            ShowMsgInfo(strTemp, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then
                Exit Sub
            End If
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If cls.UpdateInfo(dt, "b_Visible") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Same import flow, using the key "f_taxVAT". The prompt asks for -1 in column 2 for an
    ''' untaxed product.
    ''' </summary>
    Private Sub VATToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VATToolStripMenuItem.Click
        Try
            Dim strTemp As String = "File import có cấu trúc như sau:"
            strTemp &= vbNewLine & "Cột 1: Mã hàng"
            strTemp &= vbNewLine & "Cột 2: VAT(Không thuế: -1)"
            ShowMsgInfo(strTemp, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then
                Exit Sub
            End If
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If cls.UpdateInfo(dt, "f_taxVAT") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
End Class
