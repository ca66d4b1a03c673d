''' <summary>
''' The report templates (Reports\*.rpt beside the program): a template is replaced by another
''' .rpt file chosen by the user.
''' </summary>
Public Class frmModifyReport
    Inherits System.Windows.Forms.Form
    Private WithEvents lstFile As New ListBox With {.Dock = DockStyle.Fill}
    Private WithEvents btnReplace As New Button With {.Text = "Thay mẫu", .AutoSize = True}
    Private WithEvents btnClose As New Button With {.Text = "Đóng"}
    ''' <summary>
    ''' Resolved once from the startup path, so every list load and every copy use the same Reports
    ''' folder.
    ''' </summary>
    Private ReadOnly sFolder As String = IO.Path.Combine(Application.StartupPath, "Reports")

    Public Sub New()
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        pnl.Controls.AddRange(New Control() {btnClose, btnReplace})
        ' The list is added before the bottom panel, so the panel docks first and the list fills
        ' only the space left above it.
        Me.Controls.Add(lstFile)
        Me.Controls.Add(pnl)
        Me.Name = "frmModifyReport"
        Me.Text = "Sửa mẫu báo cáo"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(420, 420)
    End Sub

    Private Sub frmModifyReport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadList()
    End Sub

    Private Sub LoadList()
        lstFile.Items.Clear()
        ' A missing folder leaves the list empty, so nothing can be selected and Replace does
        ' nothing.
        If Not IO.Directory.Exists(sFolder) Then Exit Sub
        For Each f As String In IO.Directory.GetFiles(sFolder, "*.rpt")
            lstFile.Items.Add(IO.Path.GetFileName(f))
        Next
    End Sub

    Private Sub btnReplace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReplace.Click
        If lstFile.SelectedItem Is Nothing Then Exit Sub
        Using dlg As New OpenFileDialog With {.Filter = "Crystal Reports (*.rpt)|*.rpt"}
            If dlg.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' The chosen file is copied under the selected template's name, overwriting it, so the
            ' list does not change.
            IO.File.Copy(dlg.FileName, IO.Path.Combine(sFolder, lstFile.SelectedItem.ToString), True)
        End Using
        ' Reached only after the copy, so a cancelled dialog or a failed copy is never logged.
        UpdateEvent(m_UIDLogin, "Sửa mẫu báo cáo " & lstFile.SelectedItem.ToString, TypeEvents.Edit)
        ShowMsgInfo("Đã thay mẫu báo cáo.", m_MsgCaption)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
