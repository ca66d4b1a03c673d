Imports TorbeVia.Model
Imports System.Data.SqlClient
''' <summary>
''' Saves and loads one email setting row per UID in tbConfigEmail through the inherited DALSQL
''' helpers. UpdateDB overwrites by deleting then inserting in a single batch, and GetInfo reads the
''' first matching row into a model.
''' </summary>
Public Class DAL_ConfigEmail
    Inherits DALSQL
    Public Function UpdateDB(ByVal m As M_ConfigEmail) As Boolean
        Dim sqlParis(4) As SqlParameter
        sqlParis(0) = New SqlParameter("@UID", m.UID)
        sqlParis(1) = New SqlParameter("@mailtype", m.mailtype)
        sqlParis(2) = New SqlParameter("@Email", m.Email)
        sqlParis(3) = New SqlParameter("@Pwd", m.Pwd)
        sqlParis(4) = New SqlParameter("@smtp", m.smtp)

        ' Both statements go in one command text, so saving the same UID again replaces its row
        ' instead of adding a second one.
        Dim sSQL As String = "Delete from tbConfigEmail where UID=@UID"
        sSQL &= " Insert into tbConfigEmail(UID,mailtype,Email,Pwd,smtp)values(@UID,@mailtype,@Email,@Pwd,@smtp)"
        Return execSQL(sSQL, sqlParis)
    End Function


    Public Function GetInfo(ByVal UID As String) As M_ConfigEmail
        Dim item = New M_ConfigEmail
        Dim sSQL As String = "Select * from tbConfigEmail where UID=@UID"
        Dim tb = getTableSQL(sSQL, New SqlParameter("@UID", UID))
        ' With no table or no rows, the caller gets an empty new M_ConfigEmail, never Nothing.
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            item.UID = tb.Rows(0)("UID").ToString()
            item.Email = tb.Rows(0)("Email").ToString()
            item.Pwd = tb.Rows(0)("Pwd").ToString()
            item.smtp = tb.Rows(0)("smtp").ToString()
            ' mailtype is read through IsNull with a fallback of 0, then converted with CInt.
            item.mailtype = CInt(IsNull(tb.Rows(0)("mailtype"), 0))
        End If
        Return item
    End Function
End Class
