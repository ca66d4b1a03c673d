' Records outgoing mail in two tables through the DALSQL base class. PR_scheduleSendmail holds a
' marker row for each Email, xtype and day on which a scheduled mail went out: CheckIsSend looks
' for that day's marker and UpdateSend adds one. Ls_SendMail stores sent messages per UID;
' UpdateDB numbers each new message with getNextOrdinal before inserting it, and getList returns a
' UID's messages in that order, optionally limited to a range of days. getInfo, DeleteDB and
' getInfoObject read or remove single rows by s_ID.
Imports System.Data.SqlClient
Imports TorbeVia.Model

Public Class DAL_Email
    Inherits DALSQL
    ''' <summary>
    ''' Returns -1 when the query gives Nothing, 0 when no marker exists, and 1 otherwise.
    ''' datediff(day,...)=0 compares calendar days only, so markers stamped 08:00 and 23:59 both
    ''' match the same dtDate.
    ''' </summary>
    Public Function CheckIsSend(ByVal xtype As String, ByVal dtDate As DateTime, ByVal Email As String) As Integer
        Dim tb As DataTable = getTableSQL("Select TOP 1 s_ID from PR_scheduleSendmail where Email=@Email AND xtype=@xtype AND datediff(day,dtDate,@dtDate)=0", _
                                          New SqlParameter("@Email", Email), _
                                          New SqlParameter("@xtype", xtype), _
                                          New SqlParameter("@dtDate", dtDate))
        If tb Is Nothing Then Return -1

        If tb.Rows.Count = 0 Then Return 0

        Return 1
    End Function
    ''' <summary>
    ''' Inserts a marker with a server-made NewID() without checking for an existing one. A second
    ''' call for the same day adds another row, and CheckIsSend, which reads TOP 1, still returns 1.
    ''' </summary>
    Public Function UpdateSend(ByVal xtype As String, ByVal dtDate As DateTime, ByVal Email As String) As Boolean
        Return execSQL( _
            "Insert into PR_scheduleSendmail(s_ID,xtype,dtDate,Email) values(NewID(),@xtype,@dtDate,@Email)", _
                                  New SqlParameter("@Email", Email), _
                                  New SqlParameter("@xtype", xtype), _
                                  New SqlParameter("@dtDate", dtDate))

    End Function
    Private Function getNextOrdinal(ByVal UID As String) As Integer
        Dim sql As String = ""
        ' The next Ordinal is one above this UID's highest, and isnull makes the first message 1;
        ' existing ordinals 1, 2 and 5 give 6. The aggregate yields exactly one row, so Rows(0) is
        ' present whenever tb is not Nothing.
        sql = "Select isnull(max(Ordinal),0)+1 as M from Ls_SendMail where UID=@UID"
        Dim tb As DataTable = getTableSQL(sql, New SqlParameter("@UID", UID))
        If tb IsNot Nothing Then
            Return tb.Rows(0).Item("M")
        End If

        ' Reached only when the query returned Nothing.
        Return 0
    End Function

    Public Function UpdateDB(ByVal m As M_SendMail) As Boolean
        Dim sql As String = ""
        ' The row's dt is filled by getdate() on the server at insert time.
        sql = "Insert into [Ls_SendMail]([s_ID], [UID], [dt], [mailFrom], [mailto], [cc], [subject], [msg], [htmlMsg], [Ordinal]) values(@s_ID, @UID, getdate(), @mailFrom, @mailto, @cc, @subject, @msg, @htmlMsg, @Ordinal)"
        ' Ordinal and s_ID are written onto the caller's object before the insert, so they stay
        ' set on m even when execSQL returns False.
        m.Ordinal = getNextOrdinal(m.UID)
        m.s_ID = getNewID()
        Dim para(9) As SqlParameter


        para(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        para(1) = New SqlClient.SqlParameter("@UID", m.UID)
        para(2) = New SqlClient.SqlParameter("@dt", m.dt)
        para(3) = New SqlClient.SqlParameter("@mailFrom", m.mailFrom)
        para(4) = New SqlClient.SqlParameter("@mailto", m.mailto)
        para(5) = New SqlClient.SqlParameter("@cc", m.cc)
        para(6) = New SqlClient.SqlParameter("@subject", m.subject)
        para(7) = New SqlClient.SqlParameter("@msg", m.msg)
        para(8) = New SqlClient.SqlParameter("@htmlMsg", m.htmlMsg)
        para(9) = New SqlClient.SqlParameter("@Ordinal", m.Ordinal)
        Return execSQL(sql, para)

    End Function
    ''' <summary>
    ''' Always returns an M_SendMail. On a miss, or when the query gives Nothing, the object is left
    ''' as constructed, so a caller cannot test the result for Nothing.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As M_SendMail
        Dim sql As String = "Select * from ls_SendMail where s_ID=@s_ID"
        Dim tb As DataTable = getTableSQL(sql, New SqlParameter("@s_ID", ID))
        Dim m As New M_SendMail
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            ' Every column goes through IsNull with a fallback of "", 1900-1-1 or 0 in place of a
            ' database null.
            m.s_ID = IsNull(tb.Rows(0).Item("s_ID"), "")
            m.UID = IsNull(tb.Rows(0).Item("UID"), "")
            m.dt = IsNull(tb.Rows(0).Item("dt"), CDate("1900-1-1"))
            m.mailFrom = IsNull(tb.Rows(0).Item("mailFrom"), "")
            m.mailto = IsNull(tb.Rows(0).Item("mailto"), "")
            m.cc = IsNull(tb.Rows(0).Item("cc"), "")
            m.subject = IsNull(tb.Rows(0).Item("subject"), "")
            m.msg = IsNull(tb.Rows(0).Item("msg"), "")
            m.htmlMsg = IsNull(tb.Rows(0).Item("htmlMsg"), "")
            m.Ordinal = IsNull(tb.Rows(0).Item("Ordinal"), 0)
        End If

        Return m
    End Function

    Public Function getList(ByVal UID As String, ByVal All As Boolean, ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
        Dim sql As String = "Select * from ls_SendMail where UID=@UID"
        ' datediff(day,dt,@fromDate)<=0 keeps rows on or after fromDate's day, and
        ' datediff(day,dt,@toDate)>=0 keeps rows on or before toDate's day, so both ends are
        ' inclusive whatever the times. When All is True the date parameters are still passed but
        ' the SQL never names them.
        If All = False Then
            sql = sql & " AND datediff(day,dt,@fromDate)<=0 AND datediff(day,dt,@toDate)>=0"

        End If
        sql = sql & " Order by Ordinal asc"
        Dim para(2) As SqlParameter

        para(0) = New SqlClient.SqlParameter("@UID", UID)
        para(1) = New SqlClient.SqlParameter("@fromDate", fromDate)
        para(2) = New SqlClient.SqlParameter("@toDate", toDate)

        Dim tb As DataTable = getTableSQL(sql, para)
        Return tb

    End Function

    ''' <summary>
    ''' Remaining rows keep their Ordinals. Deleting the highest one lets getNextOrdinal hand that
    ''' number out again.
    ''' </summary>
    Public Function DeleteDB(ByVal ID As String) As Boolean
        Dim sql As String

        sql = "Delete from Ls_SendMail where s_ID=@s_ID"

        Return execSQL(sql, New SqlClient.SqlParameter("@s_ID", ID))

    End Function
    ''' <summary>
    ''' Reads Ls_Object rather than the mail table and returns getTableSQL's DataTable unchanged.
    ''' </summary>
    Public Function getInfoObject(ByVal Object_ID As String) As DataTable
        Dim sql As String

        sql = "Select * from Ls_Object where s_ID=@s_ID"

        Return getTableSQL(sql, New SqlClient.SqlParameter("@s_ID", Object_ID))

    End Function

End Class
