' Data access for SMS features, built on the inherited DALSQL helpers getTableSQL and execSQL. It
' keeps message templates in Ls_FormSMS, one gateway configuration in tbConfigSMS, and a send
' history in tbHisSendSMS. It also lists recipients (objects, contacts, employees) with a single
' chosen phone number. Ordinals for templates and history are computed as the current maximum plus
' one just before each write, so the tables stay in insertion order.
Imports System.Data.SqlClient
Imports System.Data
Imports TorbeVia.Model

Public Class DAL_SMS
    Inherits DALSQL

    ''' <summary>
    ''' IsChange is added as a false bit column so the caller's grid can mark edited rows; rows come
    ''' back in Ordinal order.
    ''' </summary>
    Public Function getListFormSMS() As DataTable
        Return getTableSQL("Select cast(0 as bit) as IsChange,* from Ls_FormSMS Order by Ordinal asc")
    End Function

    Public Function DeleteFormDB(ByVal ID As String) As Boolean
        Dim s As String
        s = ""
        s = "Delete from Ls_FormSMS where s_ID=@s_ID"
        Return execSQL(s, New SqlParameter("@s_ID", ID))
    End Function

    Private Function getNextFormSMSOrdinal() As Integer
        Dim sSQL As String
        Dim tb As DataTable
        sSQL = ""
        ' isnull turns an empty table into 0, so the first template gets Ordinal 1; with a current
        ' maximum of 4 the result is 5.
        sSQL = "Select isnull(max(Ordinal),0)+1 as M from Ls_FormSMS"
        tb = getTableSQL(sSQL)
        ' When getTableSQL gives Nothing the method returns 0 rather than an ordinal.
        If Not tb Is Nothing Then
            Return tb.Rows(0)("M")
        End If
        Return 0
    End Function

    Private Function CheckFormSMSExist(ByVal ID As String) As Boolean
        Dim sSQL As String
        Dim tb As DataTable
        sSQL = ""
        ' A count rather than a row fetch is enough, since only existence decides between update
        ' and insert.
        sSQL = "Select count(*) as c from Ls_FormSMS where s_ID=@s_ID"
        tb = getTableSQL(sSQL, New SqlParameter("@s_ID", ID))

        If Not tb Is Nothing AndAlso tb.Rows(0)("c") > 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Ordinal -1 asks for the next free ordinal. An existing s_ID is updated in place; otherwise a
    ''' row is inserted.
    ''' </summary>
    Public Function UpdateFromSMS(ByVal s_ID As String, ByVal Msg As String, ByVal Note As String, ByVal Ordinal As Integer) As Boolean
        Dim sSQL As String
        sSQL = ""
        If Ordinal = -1 Then
            Ordinal = getNextFormSMSOrdinal()

        End If
        If CheckFormSMSExist(s_ID) Then
            sSQL = "Update Ls_FormSMS set Msg=@Msg,Note=@Note,Ordinal=@Ordinal where s_ID=@s_ID"
        Else
            ' A new ID is generated only on the insert path, so an empty s_ID that already exists
            ' as a key is updated, not replaced.
            If s_ID = "" Then
                s_ID = getNewID()
            End If
            sSQL = "Insert into Ls_FormSMS(s_ID,Msg,Note,Ordinal)values(@s_ID,@Msg,@Note,@Ordinal)"
        End If
        Dim para(3) As SqlParameter
        para(0) = New SqlParameter("@s_ID", s_ID)
        para(1) = New SqlParameter("@Msg", Msg)
        para(2) = New SqlParameter("@Note", Note)
        para(3) = New SqlParameter("@Ordinal", Ordinal)
        If Not execSQL(sSQL, para) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Only the first row of tbConfigSMS is read. When the table is empty, the constructor's
    ''' defaults are returned, and a null TypeCode becomes 1.
    ''' </summary>
    Public Function getInfoConfig() As MConfigSMS
        Dim m As MConfigSMS
        m = New MConfigSMS()
        Dim tb As DataTable
        tb = getTableSQL("Select * from tbConfigSMS")
        If Not tb Is Nothing AndAlso tb.Rows.Count > 0 Then
            m.addressHost = IsNull(tb.Rows(0)("addressHost"), "")
            m.UID = IsNull(tb.Rows(0)("UID"), "")
            m.PIN = IsNull(tb.Rows(0)("PIN"), "")
            m.TypeCode = IsNull(tb.Rows(0)("TypeCode"), 1)
        End If
        Return m
    End Function

    Public Function UpdateConfig(ByVal m As MConfigSMS) As Boolean
        Dim sSQL As String
        sSQL = ""
        ' The delete and insert run as one batch, so the table is left holding exactly the one
        ' configuration row that getInfoConfig reads.
        sSQL = "Delete from tbConfigSMS"
        sSQL = sSQL & " Insert into tbConfigSMS(addressHost,UID,PIN,TypeCode)values(@addressHost,@UID,@PIN,@TypeCode)"
        Dim para(4) As SqlParameter
        para(0) = New SqlParameter("addressHost", m.addressHost)
        para(1) = New SqlParameter("UID", m.UID)
        para(2) = New SqlParameter("PIN", m.PIN)
        para(3) = New SqlParameter("TypeCode", m.TypeCode)
        para(4) = New SqlParameter("SMSName", m.SMSName)
        Return execSQL(sSQL, para)
    End Function

    ''' <summary>
    ''' A row with s_ID "-1" and the select-all caption is put first. getListObject treats "-1" as
    ''' no group filter.
    ''' </summary>
    Public Function getListGroupObject() As DataTable
        Dim sSQL As String
        sSQL = "Select * from Ls_ObjectGroups Order by i_Ordinal"
        Dim table As DataTable
        table = getTableSQL(sSQL)
        Dim row As DataRow
        row = table.NewRow()
        row("s_ID") = "-1"
        row("s_Name") = m_SelectAll
        table.Rows.InsertAt(row, 0)
        Return table
    End Function

    Public Function getListObject() As DataTable
        Dim sSQL As String
        sSQL = ""

        sSQL = sSQL & " Select Cast(0 as bit) as IsChange,Cast(0 as bit) as IsSelect, s_ID,s_ObjectGroup_ID,s_Object_ID as ID,s_Name as Name,"
        ' Phone is s_Phone1 unless it is null or empty, then s_Phone2. The same rule is used in
        ' every recipient query below.
        sSQL = sSQL & " Phone=case when isnull(s_Phone1,'')<>'' then s_Phone1 else s_Phone2 end from ls_Objects"
        sSQL = sSQL & " where b_Valid=1"
        sSQL = sSQL & " Order by s_Name asc"
        Return getTableSQL(sSQL)
    End Function

    ''' <summary>
    ''' iType 0 lists customers and 1 suppliers, both valid objects only. 2 lists contacts linked to
    ''' objects through PR_Object_Contact. 3 lists active employees.
    ''' </summary>
    Public Function getListObject(ByVal iType As Integer, ByVal GroupID As String) As DataTable
        Dim sSQL As String
        sSQL = ""
        Dim para(0) As SqlParameter
        para(0) = New SqlParameter("@GroupID", GroupID)
        Select Case iType
            Case 0, 1
                sSQL = " Select Cast(0 as bit) as IsChange,Cast(0 as bit) as IsSelect, s_ID,s_ObjectGroup_ID,s_Object_ID as ID,s_Name as Name,"
                sSQL = sSQL & " Phone=case when isnull(s_Phone1,'')<>'' then s_Phone1 else s_Phone2 end from ls_Objects"
                sSQL = sSQL & " where b_Valid=1"
                If iType = 0 Then
                    sSQL = sSQL & " and isnull(b_Customer,0)=1"
                Else
                    sSQL = sSQL & " and isnull(b_Supplier,0)=1"
                End If
                ' An empty GroupID or the "-1" select-all value leaves the list unfiltered by
                ' group.
                If GroupID <> "" AndAlso GroupID <> "-1" Then
                    sSQL = sSQL & " and s_ObjectGroup_ID=@GroupID"
                End If
                sSQL = sSQL & " Order by s_Name asc"
            Case 2
                ' For contacts the s_ObjectGroup_ID column carries the owning object's name, not a
                ' group ID, so the grid can show which object each contact belongs to.
                sSQL = " select Cast(0 as bit) as IsChange,Cast(0 as bit) as IsSelect, pr.s_ID,lso.s_Name as s_ObjectGroup_ID,"
                sSQL = sSQL & " ls.s_Contact_ID as ID,ls.s_Name as [Name],Phone=case when isnull(ls.s_Phone1,'')<>'' then ls.s_Phone1 else ls.s_Phone2 end"
                sSQL = sSQL & " from LS_Contacts ls ,PR_Object_Contact pr,ls_Objects lso"
                sSQL = sSQL & " where ls.s_ID = pr.s_Contact_ID And pr.s_Object_ID = lso.s_ID "
                If GroupID <> "" AndAlso GroupID <> "-1" Then
                    sSQL = sSQL & " and lso.s_ObjectGroup_ID=@GroupID"
                End If
                sSQL = sSQL & " order by ls.s_Name asc"
            Case 3
                ' Employees have no group, so an empty nvarchar column keeps the result shape the
                ' same as the other cases, and GroupID is not applied.
                sSQL = " Select Cast(0 as bit) as IsChange,Cast(0 as bit) as IsSelect, s_ID,cast('' as nvarchar(50))as s_ObjectGroup_ID,"
                sSQL = sSQL & " s_Employee_ID as ID,s_Name as Name,Phone=case when isnull(s_Phone1,'')<>'' then s_Phone1 else s_Phone2 end "
                sSQL = sSQL & " from ls_Employees where b_IsActive=1 Order by s_Name asc"
        End Select
        Return getTableSQL(sSQL, para)
    End Function

    Public Function UpdateInfoObj(ByVal s_ID As String, ByVal Phone As String) As Boolean
        Dim para(1) As SqlParameter
        para(0) = New SqlParameter("@s_ID", s_ID)
        para(1) = New SqlParameter("@Phone", Phone)
        Dim sSQL As String
        ' Only s_Phone1 is written, which by the Phone rule above makes this number the one shown
        ' whenever it is non-empty.
        sSQL = "Update ls_Objects set s_Phone1=@Phone where s_ID=@s_ID"
        Return execSQL(sSQL, para)
    End Function

    Private Function getMaxOrdinalSMS() As Integer
        Dim sSQL As String
        sSQL = "Select isnull(Max(Ordinal),0)+1 as M from tbHisSendSMS"
        Dim tb As DataTable
        tb = getTableSQL(sSQL)
        If Not tb Is Nothing Then
            Return tb.Rows(0)("M")
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Inserts one history row per row of tb, reading the columns Object_ID, Object_name, Phone and
    ''' MSG; dtDate is the server's getdate() and Note is NULL.
    ''' </summary>
    Public Function InsertHisSMS(ByVal tb As DataTable, ByVal TypeCode As Integer, ByVal UserName As String) As Boolean
        Dim sSQL As String
        sSQL = "Insert into tbHisSendSMS(s_ID,Object_ID,Object_name,Phone ,dtDate,MSG,TypeCode,UserSMS,Ordinal,Note)"
        sSQL = sSQL & " Values(@s_ID,@Object_ID,@Object_name,@Phone ,getdate(),@MSG,@TypeCode,@UserSMS,@Ordinal,NULL)"
        For Each r As DataRow In tb.Rows
            ' Deleted rows are skipped because reading their fields would throw.
            If r.RowState <> DataRowState.Deleted Then
                Dim para(7) As SqlParameter
                Dim Object_ID As String, Ordinal As Integer, Object_name As String, Phone As String, MSG As String, s_ID As String
                Object_ID = IsNull(r("Object_ID"), "")
                ' The ordinal is fetched again for each row; since every insert raises the
                ' maximum, rows in one call get consecutive ordinals such as 7, 8, 9.
                Ordinal = getMaxOrdinalSMS()
                Object_name = IsNull(r("Object_name"), "")
                Phone = IsNull(r("Phone"), "")
                MSG = IsNull(r("MSG"), "")
                s_ID = getNewID()
                para(0) = New SqlParameter("@Object_ID", Object_ID)
                para(1) = New SqlParameter("@Object_name", Object_name)
                para(2) = New SqlParameter("@TypeCode", TypeCode)
                para(3) = New SqlParameter("@UserSMS", UserName)
                para(4) = New SqlParameter("@Ordinal", Ordinal)
                para(5) = New SqlParameter("@MSG", MSG)
                para(6) = New SqlParameter("@Phone", Phone)
                para(7) = New SqlParameter("@s_ID", s_ID)
                ' The loop stops at the first failed insert and returns False; rows already
                ' inserted in this call are not removed here.
                If Not execSQL(sSQL, para) Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Single-message form of the history insert, with the same ordinal and ID rules as the table
    ''' form.
    ''' </summary>
    Public Function InsertHisSMS(ByVal Object_ID As String, ByVal Object_name As String, ByVal Phone As String, ByVal MSG As String, ByVal TypeCode As Integer, ByVal UserName As String) As Boolean
        Dim sSQL As String
        sSQL = "Insert into tbHisSendSMS(s_ID,Object_ID,Object_name,Phone ,dtDate,MSG,TypeCode,UserSMS,Ordinal,Note)"
        sSQL = sSQL & " Values(@s_ID,@Object_ID,@Object_name,@Phone ,getdate(),@MSG,@TypeCode,@UserSMS,@Ordinal,NULL)"

        Dim para(7) As SqlParameter
        Dim Ordinal As Integer, s_ID As String
        Ordinal = getMaxOrdinalSMS()
        s_ID = getNewID()
        para(0) = New SqlParameter("@Object_ID", Object_ID)
        para(1) = New SqlParameter("@Object_name", Object_name)
        para(2) = New SqlParameter("@TypeCode", TypeCode)
        para(3) = New SqlParameter("@UserSMS", UserName)
        para(4) = New SqlParameter("@Ordinal", Ordinal)
        para(5) = New SqlParameter("@MSG", MSG)
        para(6) = New SqlParameter("@Phone", Phone)
        para(7) = New SqlParameter("@s_ID", s_ID)
        If Not execSQL(sSQL, para) Then
            Return False
        End If

        Return True
    End Function

    Public Function getListSMSSend(ByVal chAll As Boolean, ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
        Dim sSQL As String
        sSQL = ""
        Dim para(1) As SqlParameter
        para(0) = New SqlParameter("fromDate", fromDate)
        para(1) = New SqlParameter("toDate", toDate)
        ' sTypeCode gives a text label for TypeCode 1 and a different label for every other value.
        sSQL = "Select sTypeCode=case when TypeCode=1 then N'Tin nhắn thường' else N'Tin nhắn thương hiệu' end,* from tbHisSendSMS "
        If Not chAll Then
            ' DATEDIFF by day compares calendar dates only, so both bounds are inclusive and the
            ' time of day is ignored. For example, a send at 08:00 on the from-date still matches
            ' a fromDate of 15:00 that day. When chAll is true the parameters are passed but not
            ' used.
            sSQL = sSQL & " where Datediff(day,dtDate,@fromDate)<=0 AND Datediff(day,dtDate,@toDate)>=0"
        End If
        sSQL = sSQL & " Order by Ordinal asc"
        Return getTableSQL(sSQL, para)
    End Function

    Public Function DeleteSendSMS(ByVal ID As String) As Boolean
        Dim sSQL As String
        sSQL = "Delete from tbHisSendSMS where s_ID=@s_ID"
        Return execSQL(sSQL, New SqlParameter("@s_ID", ID))
    End Function
End Class
