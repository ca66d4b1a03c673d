' Handles this discount form's toolbar, button and grid key events. Edit only loads the active
' row's s_ID into txtSID_Edit and focuses cboCycle, after refusing rows whose f_MaxDis lies
' strictly between the first and last rows that b.getList returns for the same employee, cycle and
' group. The add and remove tools delegate to existing buttons. Ctrl+Z on any of the three grids
' opens a layout dialog. The two check buttons read a string result.
Imports TorbeVia.BLL
Partial Public Class frmEDiscount
    Inherits System.Windows.Forms.Form

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        If GridEDiscount.ActiveRow Is Nothing Then Exit Sub
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim dt As DataTable
        row = GridEDiscount.ActiveRow
        If row Is Nothing OrElse row.Index = "-1" Then Exit Sub
        dt = b.getList(row.Cells("s_EmployeeID").Value, row.Cells("i_CycleID").Value, row.Cells("s_DiscountGroup_ID").Value)
        If Not dt Is Nothing Then
            ' Row 0 is treated as the upper bound and the last row as the lower bound. With values
            ' 100, 50, 10, a row at 50 passes both strict tests and is blocked, while rows at 100
            ' or 10 fail one test and may be edited.
            If (row.Cells("f_MaxDis").Value > dt.Rows(dt.Rows.Count - 1).Item("f_MaxDis") AndAlso row.Cells("f_MaxDis").Value < dt.Rows(0).Item("f_MaxDis")) Then
                Dim msg As String = ""
                ' Language 1 shows fixed Vietnamese text. Other languages build the same two-line
                ' message from language entries 892 and 893.
                If ModMain.m_Lang = 1 Then
                    msg = "Đây là Định mức nằm ở khoảng giữa,không được hiệu chỉnh." & vbCrLf & "Nếu muốn thay đổi chỉ có thể hiệu chỉnh Định mức Đầu hoặc Định mức Cuối"
                Else
                    msg = ModMain.clsLang.getLang(ModMain.m_Lang, 892) & vbCrLf & ModMain.clsLang.getLang(ModMain.m_Lang, 893)
                End If
                ModMain.ShowMsg(msg, ModMain.m_MsgCaption)
                Exit Sub
            End If
        End If
        ' Nothing is saved here. Putting s_ID into txtSID_Edit marks which record later edits
        ' apply to.
        txtSID_Edit.Text = row.Cells("s_ID").Value
        cboCycle.Select()
    End Sub

    Private Sub T_AddGroupPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddGroupPro.Click
        If GridGroupPro.ActiveRow Is Nothing Then Exit Sub
        ' Add checks GridGroupPro, but delete checks GridGroupDis. Each then runs the matching
        ' button's click logic.
        btnAdd.PerformClick()
    End Sub

    Private Sub T_DelGroupPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DelGroupPro.Click
        If GridGroupDis.ActiveRow Is Nothing Then Exit Sub
        btnRemove.PerformClick()
    End Sub

    Private Sub GridEmp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridEmp.KeyDown
        ' Ctrl+Z opens a formatting dialog for this grid, keyed by the form name. Other keys are
        ' ignored.
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, GridEmp, ModMain.m_Lang)
                frm.ShowDialog()
            End If
        End If
    End Sub

    Private Sub GridGroupPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridGroupPro.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, GridGroupPro, ModMain.m_Lang)
                frm.ShowDialog()
            End If
        End If
    End Sub

    Private Sub GridGroupDis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridGroupDis.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, GridGroupDis, ModMain.m_Lang)
                frm.ShowDialog()
            End If
        End If
    End Sub

    Private Sub btn_CheckGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CheckGroup.Click
        Dim ms As String
        ms = b.CheckGroup
        ' "-aa" means the check itself failed. Any other non-empty string is shown as returned,
        ' and an empty string means the data passed.
        If ms = "-aa" Then
            ModMain.ShowMsg("Kiểm tra thất bại!", "Thông báo")
            Exit Sub
        End If
        If ms <> "" Then
            ModMain.ShowMsg(ms, "Thông báo")
        Else
            ModMain.ShowMsg("Dữ liệu đã hợp lệ!", "Thông báo")
        End If
    End Sub

    Private Sub btn_CheckDis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CheckDis.Click
        Dim ms As String
        ' Check_Dis uses the same result convention as CheckGroup.
        ms = b.Check_Dis
        If ms = "-aa" Then
            ModMain.ShowMsg("Kiểm tra thất bại!", "Thông báo")
            Exit Sub
        End If
        If ms <> "" Then
            ModMain.ShowMsg(ms, "Thông báo")
        Else
            ModMain.ShowMsg("Dữ liệu đã hợp lệ!", "Thông báo")
        End If
    End Sub
End Class
