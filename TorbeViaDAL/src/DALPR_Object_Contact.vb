' Links contacts to objects and reads those links back through the data-access base class's
' execSQL and getTableSQL helpers. Writes add one link row per contact, and UPDATEDB runs them in
' list order. Deletes and one of the reads go through stored procedures that take a flag and an
' ID. The other read pulls full contact details for one object from a view. Each read maps rows
' onto model objects and fills database nulls with defaults.
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports System.Data.SqlClient
Public Class DALPR_Object_Contact
    Inherits DALSQL

    Public Function UPDATE(ByVal cn As M_Connection, ByVal m As MLS_Contacts) As Boolean
        ' Notes longer than 50 characters keep only their first 50, so a 60-character note is
        ' stored as its first 50 characters.
        If m.s_Note.Length > 50 Then
            m.s_Note = m.s_Note.Substring(0, 50)
        End If
        ' Each call inserts a new row rather than changing an existing one, so calling it twice
        ' for the same contact adds two link rows.
        Dim sSQL As String = "Insert into [PR_Object_Contact]( [s_Object_ID], [s_Contact_ID], [s_Note]) values( @s_Object_ID, @s_Contact_ID, @s_Note)"
        ' Parameters are matched by name, so their order in the array does not have to follow the
        ' column order in the statement.
        Dim arrSQLParam(2) As SqlParameter
        arrSQLParam(0) = New SqlParameter("@s_Note", m.s_Note)
        arrSQLParam(1) = New SqlParameter("@s_Object_ID", m.s_Object_ID)
        ' The contact ID column takes the model's s_ID, not its s_Contact_ID.
        arrSQLParam(2) = New SqlParameter("@s_Contact_ID", m.s_ID)
        ' With a connection, the write goes through the connection-taking overload; otherwise the
        ' base class chooses the connection.
        If Not cn Is Nothing Then
            Return execSQL(cn, sSQL, arrSQLParam)
        Else
            Return execSQL(sSQL, arrSQLParam)
        End If
    End Function

    Public Function UPDATEDB(ByVal cn As M_Connection, ByVal arr As IList(Of MLS_Contacts)) As Boolean
        ' A Nothing list counts as success, and Nothing items are skipped.
        If arr Is Nothing Then Return True
        For Each m As MLS_Contacts In arr
            If Not m Is Nothing Then
                ' The loop stops at the first failed insert and returns False; rows inserted
                ' earlier in the loop are not removed here.
                If Not UPDATE(cn, m) Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' The flag and the ID are passed straight to the stored procedure, which decides what they
    ''' select for deletion.
    ''' </summary>
    Public Function DELETEDB(ByVal cn As M_Connection, ByVal sVal As String, ByVal isContact As Boolean) As Boolean
        Dim sSQL As String = "Exec sp_Delete_Object_Contact @isContact,@ID"
        Dim arrSQLParam(1) As SqlParameter
        arrSQLParam(0) = New SqlParameter("@ID", sVal)
        arrSQLParam(1) = New SqlParameter("@isContact", isContact)
        Return execSQL(cn, sSQL, arrSQLParam)
    End Function

    Public Function getList(ByVal sVal As String, ByVal isContact As Boolean) As IList(Of MPR_Object_Contact)
        Dim sSQL As String = "Exec sp_getList_Object_Contact @isContact,@ID"
        Dim arrSQLParam(1) As SqlParameter
        arrSQLParam(0) = New SqlParameter("@ID", sVal)
        arrSQLParam(1) = New SqlParameter("@isContact", isContact)
        Dim dt As DataTable = getTableSQL(sSQL, arrSQLParam)
        Dim iList As New List(Of TorbeVia.Model.MPR_Object_Contact)
        ' A Nothing table yields an empty list rather than Nothing; null text columns become ""
        ' and a null ordinal becomes 0.
        If Not dt Is Nothing Then
            For Each dr As DataRow In dt.Rows
                Dim it As New TorbeVia.Model.MPR_Object_Contact
                it.s_ID = IsNull(dr("s_ID"), "")
                it.s_Object_ID = IsNull(dr("s_Object_ID"), "")
                it.s_Contact_ID = IsNull(dr("s_Contact_ID"), "")
                it.s_Note = IsNull(dr("s_Note"), "")
                it.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
                it.s_Contact_Name = IsNull(dr("s_Contact_Name"), "")
                it.s_Object_Name = IsNull(dr("s_Object_Name"), "")
                it.s_C_ID = IsNull(dr("s_C_ID"), "")
                it.s_O_ID = IsNull(dr("s_O_ID"), "")
                iList.Add(it)
            Next
        End If
        Return iList
    End Function

    Public Function getList(ByVal s_Object_ID As String) As IList(Of MLS_Contacts)
        ' Results are sorted by contact name in ascending order.
        Dim sSQL As String = "Select ls.* from [V_FullContacts] ls where ls.[s_Object_ID]=@ID Order by ls.s_Name asc"
        Dim arrSQLParam(0) As SqlParameter
        arrSQLParam(0) = New SqlParameter("@ID", s_Object_ID)
        Dim dt As DataTable = getTableSQL(sSQL, arrSQLParam)
        Dim iList As New List(Of MLS_Contacts)
        If Not dt Is Nothing Then
            For Each dr As DataRow In dt.Rows
                Dim it As New MLS_Contacts
                it.s_ID = IsNull(dr("s_ID"), "")
                it.s_Contact_ID = IsNull(dr("s_Contact_ID"), "")
                it.s_Name = IsNull(dr("s_Name"), "")
                it.i_Position_ID = IsNull(dr("i_Position_ID"), 0)
                it.i_Department_ID = IsNull(dr("i_Department_ID"), 0)
                it.i_ContactType_ID = IsNull(dr("i_ContactType_ID"), 0)
                it.s_Address = IsNull(dr("s_Address"), "")
                it.s_DistrictID = IsNull(dr("s_DistrictID"), "")
                it.s_Phone1 = IsNull(dr("s_Phone1"), "")
                it.s_Phone2 = IsNull(dr("s_Phone2"), "")
                it.s_Fax = IsNull(dr("s_Fax"), "")
                it.s_Email = IsNull(dr("s_Email"), "")
                it.s_Note = IsNull(dr("s_Note"), "")
                it.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
                it.NationName = IsNull(dr("NationName"), "")
                it.PositionName = IsNull(dr("PositionName"), "")
                it.ProvinceName = IsNull(dr("ProvinceName"), "")
                it.DistrictName = IsNull(dr("DistrictName"), "")
                it.DepartmentName = IsNull(dr("DepartmentName"), "")
                it.TypeName = IsNull(dr("TypeName"), "")
                ' The object ID comes from the argument, not from the row.
                it.s_Object_ID = s_Object_ID
                iList.Add(it)
            Next
        End If
        Return iList
    End Function
End Class
