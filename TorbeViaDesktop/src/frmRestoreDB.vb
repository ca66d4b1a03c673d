''' <summary>
''' Restores the database from a .bak file (a path on the database server's machine), replacing
''' all its data after a confirmation.
''' </summary>
Public Class frmRestoreDB
    Inherits FrmNewItemBase
    Private WithEvents cls As New TorbeVia.DAL.DALSQL

    Public Sub New()
        MyBase.New()
        Me.Name = "frmRestoreDB"
        Me.Text = "PHỤC HỒI DỮ LIỆU"
        btnSave.Text = "Phục hồi"
        AddField("Tập tin sao lưu", "File")
    End Sub
    Private Sub cls__error(ByVal messege As String) Handles cls._error
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function SaveItem() As String
        If Not Required("File", "tập tin sao lưu") Then Return ""
        If ShowMsgYesNo("Dữ liệu hiện tại sẽ bị thay thế. Tiếp tục?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Return ""
        ' Bracket-quote the database name and double any "]" so the name cannot close the
        ' identifier early, e.g. a]b becomes [a]]b].
        Dim db As String = "[" & m_DB.Replace("]", "]]") & "]"
        ' Switch to master first, because the target database cannot be restored while in use.
        ' SINGLE_USER WITH ROLLBACK IMMEDIATE ends other sessions, and MULTI_USER reopens the
        ' database afterwards. The path goes in as the @File parameter.
        If Not cls.execSQL("USE master; ALTER DATABASE " & db & " SET SINGLE_USER WITH ROLLBACK IMMEDIATE; RESTORE DATABASE " & db & " FROM DISK=@File WITH REPLACE; ALTER DATABASE " & db & " SET MULTI_USER", _
                           New SqlClient.SqlParameter("@File", Fld("File"))) Then
            ShowMsg("Phục hồi dữ liệu không thành công!", m_MsgCaption)
            Return ""
        End If
        ShowMsgInfo("Đã phục hồi dữ liệu.", m_MsgCaption)
        ' Cancel and failure return "", and success returns the path.
        Return Fld("File")
    End Function
End Class
