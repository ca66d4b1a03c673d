Imports TorbeVia.BLL
''' <summary>
''' Backs up the database to a .bak file; the path is one on the database server's machine. The
''' proposed folder, Backup in the program's folder, is made when the form opens.
''' </summary>
Public Class frmBKData
    Inherits FrmNewItemBase
    Private WithEvents bk As New B_BK_Restore_DB

    Public Sub New()
        MyBase.New()
        Me.Name = "frmBKData"
        Me.Text = "SAO LƯU DỮ LIỆU"
        btnSave.Text = "Sao lưu"
        IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, "Backup"))
        AddField("Tập tin sao lưu", "File").Text = IO.Path.Combine(Application.StartupPath, "Backup", m_DB & "_" & Format(Now, "yyyyMMdd_HHmm") & ".bak")
    End Sub
    Private Sub bk__errorRaise(ByVal messege As String) Handles bk._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function SaveItem() As String
        If Not Required("File", "tập tin sao lưu") Then Return ""
        If Not bk.BackupDB(m_DB, Fld("File")) Then
            ShowMsg("Sao lưu dữ liệu không thành công!", m_MsgCaption)
            Return ""
        End If
        ShowMsgInfo("Đã sao lưu dữ liệu vào " & Fld("File"), m_MsgCaption)
        Return Fld("File")
    End Function
End Class
