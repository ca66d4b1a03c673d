Imports TorbeVia.BLL
''' <summary>
''' Backs up the database to a .bak file; the path is one on the database server's machine.
''' </summary>
Public Class frmBKData
    Inherits FrmNewItemBase

    Public Sub New()
        MyBase.New()
        Me.Name = "frmBKData"
        Me.Text = "SAO LƯU DỮ LIỆU"
        btnSave.Text = "Sao lưu"
        AddField("Tập tin sao lưu", "File").Text = IO.Path.Combine(Application.StartupPath, "Backup", m_DB & "_" & Format(Now, "yyyyMMdd_HHmm") & ".bak")
    End Sub

    Protected Overrides Function SaveItem() As String
        If Not Required("File", "tập tin sao lưu") Then Return ""
        If Not New B_BK_Restore_DB().BackupDB(m_DB, Fld("File")) Then
            ShowMsg("Sao lưu dữ liệu không thành công!", m_MsgCaption)
            Return ""
        End If
        ShowMsgInfo("Đã sao lưu dữ liệu vào " & Fld("File"), m_MsgCaption)
        Return Fld("File")
    End Function
End Class
