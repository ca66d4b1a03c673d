Imports TorbeVia.Model
Imports System.Data.SqlClient
''' <summary>
''' Data access for LS_Objects rows, where b_Customer and b_Supplier mark each row as customer,
''' supplier or both. It also covers their addresses, routers, saved search conditions and several
''' helper lists. Every method builds SQL text and hands it to the inherited getTableSQL or execSQL,
''' and a Nothing table or a False result is treated as failure. Only UPDATEDB opens a transaction.
''' In the other methods that run several statements, the statements that ran before a failure stay
''' applied.
''' </summary>
Public Class DALLS_Objects
    Inherits DALSQL
    ''' <summary>
    ''' Returns the key s_ID of a row whose first or second phone equals Phone exactly, or "" when
    ''' nothing matches or the query fails. Unlike getInfoByPhone, the input is not normalised here.
    ''' With no ORDER BY, the server decides which of several matching rows is returned.
    ''' </summary>
    Function getCodeByPhone(ByVal Phone As String) As String
        Dim s_SQL = "Select TOP 1 s_ID from Ls_Objects where s_Phone1=@Phone OR s_Phone2=@Phone"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@Phone", Phone)})
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Return dt.Rows(0)("s_ID").ToString
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Lists id, code and name of objects. Only an empty s_ID adds the filter: then only objects
    ''' referenced by Ls_InMaintenance rows whose iState (NULL read as 0) is not 3 are returned. Any
    ''' non-empty s_ID skips the filter and lists every object, and its value never enters the
    ''' query.
    ''' </summary>
    Function getListInBHBT(ByVal s_ID As String) As DataTable
        Dim s_SQL As String
        s_SQL = "select s_ID,s_Object_ID,s_name from ls_objects o "
        If s_ID = "" Then
            s_SQL += " where o.s_ID in(select distinct ObjectId from Ls_InMaintenance where isnull(iState,0)<>3)"
        End If
        s_SQL += " Order by s_Name asc"
        Return getTableSQL(s_SQL)
    End Function
    ''' <summary>
    ''' Same list as getListInBHBT, except that the empty-s_ID filter reads
    ''' Ls_InMaintenance_Supplier.
    ''' </summary>
    Function getListInBHBT_Supplier(ByVal s_ID As String) As DataTable
        Dim s_SQL As String
        s_SQL = "select s_ID,s_Object_ID,s_name from ls_objects o "
        If s_ID = "" Then
            s_SQL += " where o.s_ID in(select distinct ObjectId from Ls_InMaintenance_Supplier where isnull(iState,0)<>3)"
        End If
        s_SQL += " Order by s_Name asc"
        Return getTableSQL(s_SQL)
    End Function
    ''' <summary>
    ''' Builds a single picker text of the form "code | name | phone1 | phone2 | address", keyed by
    ''' s_ID. Under SQL Server's default null concatenation, one NULL part makes the whole fullname
    ''' NULL. Group_ID values "", "0" and "-1" mean no group filter. Any other value is quoted into
    ''' the text with single quotes doubled, so O'Neil becomes O''Neil.
    ''' </summary>
    Function getShort(ByVal iType As Integer, ByVal Group_ID As String) As DataTable
        Dim s_SQL As String
        s_SQL = "Select s_ID,fullname=s_Object_ID +' | ' + s_Name +' | ' + s_Phone1 +' | ' + s_Phone2 +' | ' + s_Address from LS_Objects"
        s_SQL += " where 1=1"
        If Group_ID <> "" AndAlso Group_ID <> "0" AndAlso Group_ID <> "-1" Then
            s_SQL += " AND s_ObjectGroup_ID=N'" & Group_ID.Replace("'", "''") & "'"
        End If
        ' iType 1 keeps customers and 2 keeps suppliers; 0 and any other value add no flag filter.
        Select Case iType
            Case 0 'all
            Case 1 'KH
                s_SQL += " AND b_Customer=1"
            Case 2 'NCC
                s_SQL += " AND b_Supplier=1"
        End Select
        s_SQL += "  Order by fullname"
        Return getTableSQL(s_SQL)
    End Function
    ''' <summary>
    ''' Overwrites the PR_ObjectPwd password of Object_ID with the literal '1' and passes execSQL's
    ''' result back.
    ''' </summary>
    Public Function ResetPwd(ByVal Object_ID As String) As Boolean
        Dim s_SQL As String = "Update PR_ObjectPwd set Pwd='1' where Object_ID=@Object_ID"
        Return execSQL(s_SQL, New SqlParameter() {New SqlParameter("@Object_ID", Object_ID)})
    End Function
    ''' <summary>
    ''' Returns all routers ordered by ID, with an extra IsChange column set to false. An editor
    ''' flips it on edited rows, so UpdateRouter(tb) writes back only those rows.
    ''' </summary>
    Function getListRouter() As DataTable
        Dim s_SQL As String = ""
        s_SQL = "Select cast(0 as bit) as IsChange,*"
        s_SQL += " from Ls_Router"
        s_SQL += " Order by ID asc"
        Return getTableSQL(s_SQL)
    End Function
    ''' <summary>
    ''' Fills NameEng for every object where it is NULL or empty, using
    ''' ModFunction.ConvertUniocode2None on s_Name, one UPDATE per row. The first failing UPDATE
    ''' returns False, and rows updated before it stay changed. When the SELECT itself returns
    ''' Nothing, the function reaches its end without a Return and yields VB's default False.
    ''' </summary>
    Public Function UpdateNameEng() As Boolean
        Dim s_SQL As String = "Select s_ID,s_Name from Ls_Objects"
        s_SQL += " where isnull(NameEng,'')=''"
        Dim Tb = getTableSQL(s_SQL)
        If Not Tb Is Nothing Then
            s_SQL = "Update Ls_Objects set NameEng=@NameEng where s_ID=@s_ID"
            For Each r As DataRow In Tb.Rows
                Dim s_ID = r("s_ID").ToString
                Dim NameEng = ModFunction.ConvertUniocode2None(r("s_Name").ToString)
                If execSQL(s_SQL, New SqlParameter() {New SqlParameter("@NameEng", NameEng), New SqlParameter("@s_ID", s_ID)}) = False Then
                    Return False
                End If
            Next
            Return True
        Else
        End If
    End Function
    ''' <summary>
    ''' Saves router rows whose IsChange is True. A row whose ID is 0 or NULL is inserted under a
    ''' freshly read Max(ID)+1, so existing IDs 1, 2 and 5 give 6; any other row has its Name
    ''' updated. The maximum is read again for each new row, so two new rows in one call get 6 and
    ''' then 7, because the first insert has already run. Returns False at the first failed
    ''' statement.
    ''' </summary>
    Public Function UpdateRouter(ByVal tb As DataTable) As Boolean
        Dim vR = tb.Select("IsChange=True")
        For Each r In vR
            If r.RowState <> DataRowState.Deleted Then
                ' IsNull turns the DBNull ID of a freshly added grid row into 0, which sends it to
                ' the insert branch below.
                Dim ID As Integer = IsNull(r("ID"), 0)
                Dim Name As String = r("Name").ToString
                Dim s_SQL As String = ""
                If ID = 0 Then
                    'Insert
                    Dim dt = getTableSQL("Select Isnull(Max(ID),0)+1 as M from Ls_Router")
                    If Not dt Is Nothing Then
                        ID = dt.Rows(0)("M")
                    End If
                    s_SQL = "Insert into Ls_Router(ID,Name)values(@ID,@Name)"
                Else
                    'Update
                    s_SQL = "Update Ls_Router set Name=@Name where ID=@ID"
                End If
                ' The same two parameters serve both statements: the INSERT uses both, and the
                ' UPDATE matches on @ID.
                If execSQL(s_SQL, New SqlParameter() {New SqlParameter("@ID", ID), New SqlParameter("@Name", Name)}) = False Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function
    Function DeleteRouter(ByVal ID As Integer) As Boolean
        Return execSQL("Delete from Ls_Router where ID=@ID", New SqlParameter() {New SqlParameter("@ID", ID)})
    End Function
    ''' <summary>
    ''' Returns False while any Pr_Object_Router row still references the router, so callers can
    ''' refuse DeleteRouter. A lookup that returns Nothing falls through to True.
    ''' </summary>
    Function CheckDeleteRouter(ByVal ID As Integer) As Boolean
        Dim dt = getTableSQL("Select top 1 1 from Pr_Object_Router where RouterId=@ID", New SqlParameter() {New SqlParameter("@ID", ID)})
        If dt IsNot Nothing AndAlso dt.rows.count > 0 Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Lists every object (key, code, name, address, first phone) ordered by name, without the
    ''' customer or supplier filters used elsewhere.
    ''' </summary>
    Function getListShort() As DataTable
        dim ssql as string="select s_ID,s_Object_ID,s_Name,s_Address,s_Phone1 from Ls_Objects"
        ssql+=" Order by s_Name asc"
        Dim Tb = getTableSQL(ssql)
        Return Tb
    End Function
    Function getListByEmpId_RouterId(ByVal empId As string, ByVal routerId as Integer) As DataTable
        dim ssql as string="select s_ID,s_Object_ID,s_Name,s_Address,s_Phone1,pr.RouterId from Ls_Objects o"
        ssql+=" inner join Pr_Object_Router pr on o.s_ID=ObjectId and pr.EmpId=@empId"
        if routerId<>0 then ssql+="  and pr.RouterId=@routerId"
        ssql+=" Order by s_Name asc"
        Dim Tb = getTableSQL(ssql, _
                             New SqlParameter() {New SqlParameter("@empId", empId), _
                                                 New SqlParameter("@routerId", routerId)})
        Return Tb
    End Function
    ''' <summary>
    ''' Sets ls_Objects.RouterId for one object. Update_Object_Emp_Router performs the same write
    ''' inside its insert batch.
    ''' </summary>
    Function UpdateRouter(ByVal ObjectId As String, ByVal RouterId As Integer) As Boolean
        Dim ssql = "Update ls_Objects set RouterId=@RouterId where s_ID=@ObjectId"
        Return execSQL(ssql, New SqlParameter() {New SqlParameter("@RouterId", RouterId), _
                                                 New SqlParameter("@ObjectId", ObjectId)})
    End Function
    ''' <summary>
    ''' Replaces the set of objects assigned to one employee and router. Passing Nothing changes
    ''' nothing and returns True, while an empty table only runs the delete, which clears the
    ''' assignment. Otherwise all existing pairs for empId and routerId are deleted first. Then each
    ''' non-deleted row is inserted and its object's RouterId is set in the same batch. Rows written
    ''' before a failed statement remain.
    ''' </summary>
    Function Update_Object_Emp_Router(ByVal empId As String, ByVal routerId As Integer, ByVal tbSelect As DataTable) As Boolean
        If tbSelect IsNot Nothing Then
            Dim ssql = "Delete from Pr_Object_Router where EmpId=@empId and RouterId=@routerId"
            If execSQL(ssql, New SqlParameter() {New SqlParameter("@empId", empId), _
                                                 New SqlParameter("@routerId", routerId)}) = False Then
                Return False
            End If
            If tbSelect.Rows.Count > 0 Then
                ssql = "Insert into Pr_Object_Router(ObjectId,EmpId,RouterId)values(@ObjectId,@EmpId,@RouterId)"
                ssql += " Update ls_Objects set RouterId=@RouterId where s_ID=@ObjectId"
                For Each r As DataRow In tbSelect.Rows
                    If r.RowState <> DataRowState.Deleted Then
                        ' The s_ID column of each selected row supplies the object, and the one
                        ' batch reuses @RouterId for both the insert and the RouterId update.
                        If execSQL(ssql, New SqlParameter() {New SqlParameter("ObjectId", r("s_ID").ToString), _
                                                             New SqlParameter("EmpId", empId), _
                                                             New SqlParameter("RouterId", routerId)}) = False Then Return False
                    End If
                Next
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns a DataSet with two result sets from one batch: objects first, then the groups they
    ''' belong to. nCase 0 takes everything, 1 takes objects whose b_isSend is 0 or NULL, and 2
    ''' takes the single object whose s_ID is ID. The tables are renamed afterwards so consumers can
    ''' address them as ls_Objects and LS_ObjectGroups. This depends on the batch yielding exactly
    ''' those two results in that order.
    ''' </summary>
    Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Dim sSQL As String = ""
        Select Case nCase
            Case 0 'All
                sSQL = "Select * from ls_Objects"
                sSQL += " Select * from LS_ObjectGroups"
            Case 1
                sSQL = "Select * from ls_Objects where isnull(b_isSend,0)=0"
                sSQL += " Select * from LS_ObjectGroups where s_ID in (Select s_ObjectGroup_ID from ls_Objects where isnull(b_isSend,0)=0)"
            Case 2
                sSQL = "Select * from ls_Objects where s_ID=@ID"
                sSQL += " Select * from LS_ObjectGroups where s_ID in (Select s_ObjectGroup_ID from ls_Objects where s_ID=@ID)"
        End Select
        Dim ds = getDatasetSql(sSQL, New SqlParameter() {New SqlParameter("@ID", ID)})
        ds.Tables(0).TableName = "ls_Objects"
        ds.Tables(1).TableName = "LS_ObjectGroups"
        Return ds
    End Function
    ''' <summary>
    ''' Returns unsent objects (b_isSend 0 or NULL) with an isSelect check column set to false;
    ''' nCase is not read.
    ''' </summary>
    Function GetlistNonUpload(ByVal nCase As Integer) As DataTable
        Dim sSQL As String = ""
        sSQL = "Select cast(0 as bit) as isSelect, * from ls_Objects where isnull(b_isSend,0)=0"
        Return getTableSQL(sSQL)
    End Function
    ''' <summary>
    ''' Marks one object as sent and stamps dt_DateSend with the server clock, so GetlistUpload case
    ''' 1 and GetlistNonUpload stop returning it.
    ''' </summary>
    Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        Dim s_SQL = "Update ls_Objects set b_isSend=1,dt_DateSend=getdate() where s_ID=@ID"
        Return execSQL(s_SQL, New SqlParameter() {New SqlParameter("@ID", ID)})
    End Function
    ''' <summary>
    ''' Tells whether an object exists. With isCode True, ID is compared with the user code
    ''' s_Object_ID; otherwise it is compared with the key s_ID. A Nothing result counts as not
    ''' existing. UPDATEDB uses this to choose between INSERT and UPDATE.
    ''' </summary>
    Function CheckExist(ByVal ID As String, ByVal isCode As Boolean) As Boolean
        Dim s_SQL As String

        s_SQL = "Select count(*) as C from LS_Objects where [s_Object_ID]=@s_ID"
        Dim dt As DataTable
        If Not isCode Then
            s_SQL = "Select count(*) as C from LS_Objects where [s_ID]=@s_ID"
        End If

        dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_ID", ID)})
        If Not dt Is Nothing Then
            If dt.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' True only when the employee id exists. An empty id counts 0 rows, and a Nothing result or a
    ''' zero count reaches the end without Return, giving VB's default False. UPDATEDB then blanks
    ''' the reference. The district, payment term and price level checks below follow the same
    ''' pattern.
    ''' </summary>
    Private Function CheckExistEmployee(ByVal ID As String) As Boolean
        Dim s_SQL As String = "Select count(*) as c from Ls_Employees where s_ID=@ID"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@ID", ID)})
        If Not dt Is Nothing AndAlso dt.Rows(0)("c") > 0 Then Return True
    End Function
    Private Function CheckExistDistrict(ByVal ID As String) As Boolean
        Dim s_SQL As String = "Select count(*) as c from ls_Districts where s_ID=@ID"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@ID", ID)})
        If Not dt Is Nothing AndAlso dt.Rows(0)("c") > 0 Then Return True
    End Function
    Private Function CheckExistPaymentTerm(ByVal ID As String) As Boolean
        Dim s_SQL As String = "Select count(*) as c from LS_PaymentTerm where s_ID=@ID"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@ID", ID)})
        If Not dt Is Nothing AndAlso dt.Rows(0)("c") > 0 Then Return True
    End Function

    Private Function CheckExistPriceLevel(ByVal ID As String) As Boolean
        Dim s_SQL As String = "Select count(*) as c from Ls_PriceLevel where s_ID=@ID"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@ID", ID)})
        If Not dt Is Nothing AndAlso dt.Rows(0)("c") > 0 Then Return True
    End Function
    ''' <summary>
    ''' Checks that the group exists with TOP 1 instead of a count; zero rows or a failed query give
    ''' the default False.
    ''' </summary>
    Public Function CheckExistGroup(ByVal ID As String) As Boolean
        Dim s_SQL As String = "Select TOP 1 1 as c from Ls_ObjectGroups where s_ID=@ID"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@ID", ID)})
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then Return True

    End Function
    ''' <summary>
    ''' Predicts the next key as "Obj_" plus IDENT_CURRENT of LS_Objects plus one, so a current
    ''' identity of 57 gives "Obj_58". Returns "-1" when the query fails. IDENT_CURRENT does not
    ''' reserve the value, which is why UPDATEDB checks the key again and falls back to a GUID.
    ''' </summary>
    Private Function getNextID() As String
        Dim dt = getTableSQL("Select IDENT_CURRENT('LS_Objects') +1 as M")
        If Not dt Is Nothing Then
            Return "Obj_" & dt.Rows(0)("M").ToString
        Else
            Return "-1"
        End If

    End Function
    ''' <summary>
    ''' Col is spliced into the statement as the column name, so it must be an actual column of
    ''' ls_Objects. Only the value and the key travel as parameters.
    ''' </summary>
    Public Function UpdateInfo(ByVal s_ID As String, ByVal Col As String, ByVal Val As Object) As Boolean
        Dim s_SQL As String
        s_SQL = "Update ls_Objects set " & Col & "=@Val where s_ID=@s_ID"
        Return execSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_ID", s_ID), New SqlParameter("@Val", Val)})
    End Function
    Public Function UpdatePriceLevel(ByVal s_ID As String, ByVal s_PriceLevel_ID As String) As Boolean
        Dim s_SQL As String
        s_SQL = "Update Ls_Objects set "
        If s_PriceLevel_ID <> "" Then
            s_SQL += " s_PriceLevel_ID=@s_PriceLevel_ID"
        Else
            s_SQL += " s_PriceLevel_ID=NULL"
        End If
        s_SQL += " where s_ID=@s_ID"
        Return execSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_ID", s_ID), New SqlParameter("@s_PriceLevel_ID", s_PriceLevel_ID)})
    End Function
    ''' <summary>
    ''' Replaces the whole address list of ObjID: all its PR_ObjectAddress rows are deleted, then
    ''' each remaining row of tb is inserted. Deleted rows and rows with an empty Address are
    ''' skipped, and STT numbers only the inserted rows, so rows A, blank, B get STT 1 and 2. A
    ''' failed insert returns False with the delete and the earlier inserts already applied.
    ''' </summary>
    Public Function UpdateAddress(ByVal ObjID As String, ByVal tb As DataTable) As Boolean
        If execSQL("Delete from PR_ObjectAddress where Object_ID=@ObjID", New SqlParameter() {New SqlParameter("@ObjID", ObjID)}) = False Then Return False

        Dim sSQL As String
        sSQL = "Insert into PR_ObjectAddress(Object_ID,Address,STT,Name,Phone,Note)"
        sSQL += " values(@Object_ID,@Address,@STT,@Name,@Phone,@Note)"

        'Insert Detail
        Dim i As Integer = 1
        Dim s_Address, s_Name, s_Phone, s_Note As String
        For Each r As DataRow In tb.Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            s_Address = r("Address").ToString
            s_Name = r("Name").ToString
            s_Phone = r("Phone").ToString
            s_Note = r("Note").ToString
            ' A blank address is skipped before i is advanced, which keeps the STT sequence
            ' without gaps.
            If s_Address = "" Then
                Continue For
            End If
            If execSQL(sSQL, New SqlParameter() {New SqlParameter("@Note", s_Note), _
                                                 New SqlParameter("@Phone", s_Phone), _
                                                 New SqlParameter("@Name", s_Name), _
                                                 New SqlParameter("@Address", s_Address), _
                                                 New SqlParameter("@STT", i), _
                                                 New SqlParameter("@Object_ID", ObjID)}) = False Then
                Return False
            End If
            i += 1
        Next
        Return True

    End Function
    ''' <summary>
    ''' Imports address rows keyed by strObjectKey, reading address, name, phone and note by column
    ''' positions 2 to 5. Each row is upserted into PR_ObjectAddress; a row that already exists for
    ''' the same object, address, name and phone only has its Note refreshed. The object's own
    ''' address fields are then overwritten from the same row, with the Name column going to
    ''' s_Address1. Exceptions are logged and the function ends with the default False.
    ''' </summary>
    Function ImportAddress(tb As DataTable) As Boolean
        Try
            'Insert Detail
            Dim i As Integer = 1
            Dim s_Address, s_Name, s_Phone, s_Note As String
            Dim sSQL As String
            Dim s_Object_ID, EmpKey As String
            For Each r As DataRow In tb.Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                s_Object_ID = r("strObjectKey").ToString
                EmpKey = r("strEmpKey").ToString

                ' Rows without an object key are skipped before i is advanced, so they use up no
                ' STT number.
                If s_Object_ID = "" Then
                    Continue For
                End If

                s_Address = r(2).ToString
                s_Name = r(3).ToString
                s_Phone = r(4).ToString
                s_Note = r(5).ToString

                'Update Address
                sSQL = "if not exists(Select 1 from PR_ObjectAddress where Object_ID=@Object_ID AND Address=@Address AND Name=@Name AND Phone=@Phone)"
                sSQL += " Insert into PR_ObjectAddress(Object_ID,Address,STT,Name,Phone,Note)"
                sSQL += " values(@Object_ID,@Address,@STT,@Name,@Phone,@Note)"
                sSQL += " Else "
                sSQL += " Update PR_ObjectAddress set Note=@Note where Object_ID=@Object_ID AND Address=@Address AND Name=@Name AND Phone=@Phone"
                ' i counts imported rows across the whole table, not per object, so the third
                ' imported row gets STT 3 even when it is the first address of its object. The
                ' Else branch leaves the existing STT unchanged.
                If execSQL(sSQL, New SqlParameter() {New SqlParameter("@Note", s_Note), _
                                                     New SqlParameter("@Phone", s_Phone), _
                                                     New SqlParameter("@Name", s_Name), _
                                                     New SqlParameter("@Address", s_Address), _
                                                     New SqlParameter("@STT", i), _
                                                     New SqlParameter("@Object_ID", s_Object_ID)}) = False Then
                    Return False
                End If

                ' s_Employee_ID is added only when strEmpKey is non-empty, so a blank key keeps
                ' the current employee.
                sSQL = "Update LS_Objects set s_Address=@Address,s_Address1=@Name,s_Phone1=@Phone,s_Note=@Note"
                If EmpKey <> "" Then
                    sSQL += ",s_Employee_ID=@s_Employee_ID"
                End If
                sSQL += " where s_ID=@Object_ID"
                ' @STT is supplied but the UPDATE text does not use it, and @s_Employee_ID is used
                ' only when EmpKey added the clause.
                If execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_Employee_ID", EmpKey), _
                                                     New SqlParameter("@Note", s_Note), _
                                                     New SqlParameter("@Phone", s_Phone), _
                                                     New SqlParameter("@Name", s_Name), _
                                                     New SqlParameter("@Address", s_Address), _
                                                     New SqlParameter("@STT", i), _
                                                     New SqlParameter("@Object_ID", s_Object_ID)}) = False Then

                    Return False
                End If

                i += 1
            Next
            Return True
        Catch ex As Exception
            WriteLog(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Returns the stored addresses of one object ordered by STT. An empty ObjID is swapped for
    ''' "---", so the lookup targets that placeholder instead of rows with an empty Object_ID and
    ''' still returns the table's columns.
    ''' </summary>
    Public Function getAddress(ByVal ObjID As String) As DataTable
        If ObjID = "" Then ObjID = "---"
        Return getTableSQL("Select * from PR_ObjectAddress where Object_ID=@ObjID Order by STT", New SqlParameter() {New SqlParameter("@ObjID", ObjID)})
    End Function
    ''' <summary>
    ''' Returns the address list of one object with its main addresses from LS_Objects on top.
    ''' s_Address1 is inserted at position 0 first and s_Address after it, so the final order is
    ''' s_Address, s_Address1, then the stored rows. Each is added only when non-empty and not
    ''' already present by exact Address match, with quotes doubled for the DataTable filter. The
    ''' added rows exist only in the returned table and are not saved.
    ''' </summary>
    Public Function getFullAddress(ByVal ObjID As String) As DataTable
        Dim tb = getAddress(ObjID)
        If Not tb Is Nothing Then
            Dim dt = getTableSQL("Select s_Address,s_Address1,s_Phone1,s_Name from LS_Objects where s_ID=@ObjID", New SqlParameter() {New SqlParameter("@ObjID", ObjID)})
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim s_Address = dt.Rows(0)("s_Address").ToString
                Dim s_Address1 = dt.Rows(0)("s_Address1").ToString
                If s_Address1 <> "" AndAlso tb.Select("Address='" & s_Address1.Replace("'", "''") & "'").Length = 0 Then
                    Dim nr = tb.NewRow
                    nr("Address") = s_Address1
                    nr("Phone") = dt.Rows(0)("s_Phone1")
                    nr("Name") = dt.Rows(0)("s_Name")
                    tb.Rows.InsertAt(nr, 0)
                End If
                If s_Address <> "" AndAlso tb.Select("Address='" & s_Address.Replace("'", "''") & "'").Length = 0 Then
                    Dim nr = tb.NewRow
                    nr("Address") = s_Address
                    nr("Phone") = dt.Rows(0)("s_Phone1")
                    nr("Name") = dt.Rows(0)("s_Name")
                    tb.Rows.InsertAt(nr, 0)
                End If
            End If
        End If
        Return tb
    End Function
    ''' <summary>
    ''' Saves one object with its photos and contacts in one transaction: each failure path rolls
    ''' back and returns False, and only the end commits. isCheckCode True finds an existing row by
    ''' the code s_Object_ID and lets the update rewrite s_ID as well. False finds it by the key
    ''' s_ID. References that do not exist are blanked first, so the INSERT leaves them out and the
    ''' UPDATE sets them to NULL.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As TorbeVia.Model.MLS_Objects, ByVal isCheckCode As Boolean) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Dim s_SQL As String
        Try
            'Check Verify
            If CheckDulicate(cn, m.s_Object_ID, m.s_ID) Then
                WriteLog("Trùng mã KH(NCC): " & m.s_Object_ID & "(" & m.s_ID & ")")
                cn.Rollback()
                Return False
            End If
            Dim s_value As String = ""
            Dim s_Compo As String = ""
            'Check Employee
            If Not CheckExistEmployee(m.s_Employee_ID) Then
                m.s_Employee_ID = ""
            End If
            'Check District
            If Not CheckExistDistrict(m.s_District_ID) Then
                m.s_District_ID = ""
            End If

            'Check PriceLevel
            If Not CheckExistPriceLevel(m.s_PriceLevel_ID) Then
                m.s_PriceLevel_ID = ""
            End If

            'Check PaymentTerm
            If Not CheckExistPaymentTerm(m.s_PaymentTerm) Then
                m.s_PaymentTerm = ""
            End If
            'Check Group
            If Not CheckExistGroup(m.s_ObjectGroup_ID) Then
                m.s_ObjectGroup_ID = ""
            End If
            Dim IsUpdate As Boolean
            If isCheckCode Then
                IsUpdate = CheckExist(m.s_Object_ID, isCheckCode)
            Else
                IsUpdate = CheckExist(m.s_ID, isCheckCode)
            End If
            ' On insert, the deposit columns take the current income and outcome from the model;
            ' on update they are recomputed below from the stored values.
            Dim m_FirstIncome As Double = m.m_CurIncome
            Dim m_FirstOutcome As Double = m.m_CurOutcome
            If Not IsUpdate Then
                ' A new object without a key gets getNextID's prediction. If a row with that key
                ' already exists, a new GUID string replaces it.
                If m.s_ID = "" Then
                    m.s_ID = getNextID()
                End If
                Dim tb = getTableSQL(cn, "Select 1 as c from LS_Objects where s_ID=@ID", _
                                     New SqlParameter() {New SqlParameter("@ID", m.s_ID)})
                If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
                    m.s_ID = System.Guid.NewGuid.ToString
                End If

                'Add New
                s_SQL = "Insert into [LS_Objects]"
                s_Compo = " Company,CCCD,BeginCommision,Instock_Deposit_Income,Instock_Deposit_Outcome,[DOB], [s_ID], [s_Object_ID], [s_Name], [s_Address],[s_Address1], [s_Phone1], [s_Phone2], "
                s_Compo += " [s_Fax], [s_Email],[s_Website], [s_TaxNo],  [b_Customer], [b_Supplier], "
                s_Compo += " [m_FirstIncome], [m_FirstOutcome], [m_CurIncome], [m_CurOutcome], [m_PrepayCus], "
                s_Compo += " [m_PrepaySup], [s_Note], [b_valid],[s_Currency], [i_Payment], [s_PaymentTerm], "
                s_Compo += " [m_DebtLimit], [f_Discount], [s_UserCreate], [dt_Create], [f_DiscountProduct],NameEng"

                s_value = "@Company,@CCCD,@BeginCommision,@Instock_Deposit_Income,@Instock_Deposit_Outcome,@DOB, @s_ID, @s_Object_ID, @s_Name, @s_Address,@s_Address1, @s_Phone1, @s_Phone2, @s_Fax, @s_Email,@s_Website, "
                s_value += " @s_TaxNo,  @b_Customer, @b_Supplier, @m_FirstIncome, @m_FirstOutcome, "
                s_value += " @m_CurIncome, @m_CurOutcome, 0, 0, @s_Note,  @b_valid,"
                s_value += " @s_Currency, @i_Payment, @s_PaymentTerm, @m_DebtLimit, @f_Discount, "
                s_value += "@s_UserCreate, getdate(), @f_DiscountProduct,@NameEng"

                If m.s_ObjectGroup_ID <> "" Then
                    s_Compo += ",[s_ObjectGroup_ID]"
                    s_value += ",@s_ObjectGroup_ID"
                End If

                If m.s_District_ID <> "" Then
                    s_Compo += ",[s_District_ID]"
                    s_value += ",@s_District_ID"
                End If


                If m.s_Employee_ID <> "" Then
                    s_Compo += ",[s_Employee_ID]"
                    s_value += ",@s_Employee_ID"
                End If

                If m.s_PriceLevel_ID <> "" Then
                    s_Compo += ",[s_PriceLevel_ID]"
                    s_value += ",@s_PriceLevel_ID"
                End If
                ' b_isSend is always written; dt_DateSend gets the server clock only when the
                ' object is marked as sent.
                s_Compo += ",[b_isSend]"
                s_value += ",@b_isSend"
                If m.b_isSend = True Then
                    s_Compo += ",[dt_DateSend]"
                    s_value += ",getdate()"
                End If
                s_SQL += "(" & s_Compo & ")values(" & s_value & ")"

                'Update vo bang Pwd
                s_SQL += " Insert into PR_ObjectPwd(Object_ID,Pwd) values(@s_ID,'')"

            Else
                ' On the update path, the same descriptive fields are rewritten, blank references
                ' are set to NULL, and dt_DateSend is cleared when b_isSend is false. The
                ' opening-balance and prepay columns are not touched here; UpdateBeginDebt and
                ' UpdateDebt handle them.
                s_SQL = "Update [LS_Objects] set Company=@Company,CCCD=@CCCD,NameEng=@NameEng,[DOB]=@DOB, [s_Object_ID]=@s_Object_ID, [s_Name]=@s_Name, "
                s_SQL += "  [s_Address]=@s_Address,[s_Address1]=@s_Address1, [s_Phone1]=@s_Phone1, [s_Phone2]=@s_Phone2, [s_Fax]=@s_Fax, "
                s_SQL += "  [s_Email]=@s_Email,[s_Website]=@s_Website, [s_TaxNo]=@s_TaxNo, "
                s_SQL += "  [b_Customer]=@b_Customer, [b_Supplier]=@b_Supplier, "
                s_SQL += "  m_CurIncome=@m_CurIncome, m_CurOutcome=@m_CurOutcome, [s_Note]=@s_Note, [b_valid]=@b_valid,"
                s_SQL += "  [s_Currency]=@s_Currency, [i_Payment]=@i_Payment, [s_PaymentTerm]=@s_PaymentTerm, "
                s_SQL += "  [m_DebtLimit]=@m_DebtLimit, [f_Discount]=@f_Discount, "
                s_SQL += "  [s_UserEdit]=@s_UserEdit, [dt_LastUpdate]=getDate(),[f_DiscountProduct]=@f_DiscountProduct "
                If m.s_ObjectGroup_ID <> "" Then
                    s_SQL += ",[s_ObjectGroup_ID]=@s_ObjectGroup_ID"
                Else
                    s_SQL += ",[s_ObjectGroup_ID]=NULL"
                End If
                If m.s_District_ID <> "" Then
                    s_SQL += ",[s_District_ID]=@s_District_ID"
                Else
                    s_SQL += ",[s_District_ID]=null"
                End If
                s_SQL += ",[b_isSend]=@b_isSend"
                If m.b_isSend = True Then
                    s_SQL += ",[dt_DateSend]=getdate()"
                Else
                    s_SQL += ",[dt_DateSend]=NULL"
                End If

                If m.s_Employee_ID <> "" Then
                    s_SQL += ",[s_Employee_ID]=@s_Employee_ID"
                Else
                    s_SQL += ",[s_Employee_ID]=null"
                End If

                If m.s_PriceLevel_ID <> "" Then
                    s_SQL += ",[s_PriceLevel_ID]=@s_PriceLevel_ID"
                Else
                    s_SQL += ",[s_PriceLevel_ID]=null"
                End If
                ' Reads the stored balances on the transaction, by code or by key to match
                ' isCheckCode. The new deposit is the new current balance minus the stored current
                ' balance plus the stored deposit, so the deposit moves by the same amount as the
                ' current balance. For example, m_CurIncome going from 300 to 500 with a deposit
                ' of 100 gives 500 - 300 + 100 = 300.
                Dim dtU = getTableSQL(cn, "Select m_CurIncome,Instock_Deposit_Income,m_CurOutcome ,Instock_Deposit_Outcome from Ls_Objects where " & If(isCheckCode, "s_Object_ID=@Code", "s_ID=@ID"), _
                                      New SqlParameter() {New SqlParameter("@ID", m.s_ID), New SqlParameter("@Code", m.s_Object_ID)})
                If dtU Is Nothing Then
                    cn.Rollback()
                    Return False
                End If
                m_FirstIncome = (m.m_CurIncome - IsNull(dtU.Rows(0)("m_CurIncome"), 0) + IsNull(dtU.Rows(0)("Instock_Deposit_Income"), 0))
                m_FirstOutcome = (m.m_CurOutcome - IsNull(dtU.Rows(0)("m_CurOutcome"), 0) + IsNull(dtU.Rows(0)("Instock_Deposit_Outcome"), 0))
                s_SQL += ",Instock_Deposit_Income=@Instock_Deposit_Income,Instock_Deposit_Outcome=@Instock_Deposit_Outcome"
                ' When matching by code, the update also writes the model's s_ID into the row's
                ' key.
                If isCheckCode Then
                    s_SQL += ",s_ID=@s_ID"
                    s_SQL += " where [s_Object_ID]=@s_Object_ID "
                Else
                    s_SQL += "  where s_ID=@s_ID "
                End If

            End If
            ' NameEng is regenerated from s_Name just before writing, on both paths, so any
            ' NameEng the caller set is replaced.
            m.NameEng = ModFunction.ConvertUniocode2None(m.s_Name)
            ' One parameter list serves both statements; parameters missing from the text, such as
            ' @i_Ordinal or @dt_Create, are carried along unused.
            If execSQL(cn, s_SQL, New SqlParameter() {New SqlParameter("@s_ID", m.s_ID), _
                                                             New SqlParameter("@s_Object_ID", m.s_Object_ID), _
                                                             New SqlParameter("@s_Name", m.s_Name), _
                                                              New SqlParameter("@s_Address", m.s_Address), _
                                                             New SqlParameter("@s_District_ID", m.s_District_ID), _
                                                             New SqlParameter("@s_Phone1", m.s_Phone1), _
                                                             New SqlParameter("@s_Phone2", m.s_Phone2), _
                                                             New SqlParameter("@s_Fax", m.s_Fax), _
                                                             New SqlParameter("@s_Email", m.s_Email), _
                                                             New SqlParameter("@s_TaxNo", m.s_TaxNo), _
                                                             New SqlParameter("@s_ObjectGroup_ID", m.s_ObjectGroup_ID), _
                                                             New SqlParameter("@s_Employee_ID", m.s_Employee_ID), _
                                                             New SqlParameter("@b_Customer", m.b_Customer), _
                                                             New SqlParameter("@b_Supplier", m.b_Supplier), _
                                                             New SqlParameter("@m_FirstIncome", m.m_FirstIncome), _
                                                             New SqlParameter("@m_FirstOutcome", m.m_FirstOutcome), _
                                                             New SqlParameter("@m_CurIncome", m.m_CurIncome), _
                                                             New SqlParameter("@m_CurOutcome", m.m_CurOutcome), _
                                                             New SqlParameter("@m_PrepayCus", m.m_PrepayCus), _
                                                             New SqlParameter("@m_PrepaySup", m.m_PrepaySup), _
                                                             New SqlParameter("@s_Note", m.s_Note), _
                                                             New SqlParameter("@i_Ordinal", m.i_Ordinal), _
                                                             New SqlParameter("@b_valid", m.b_valid), _
                                                             New SqlParameter("@s_Website ", m.s_Website), _
                                                             New SqlParameter("@s_Currency ", m.s_Currency), _
                                                             New SqlParameter("@i_Payment ", m.i_Payment), _
                                                             New SqlParameter("@s_PaymentTerm ", m.s_PaymentTerm), _
                                                             New SqlParameter("@m_DebtLimit", m.m_DebtLimit), _
                                                             New SqlParameter("@f_Discount", m.f_Discount), _
                                                             New SqlParameter("@s_PriceLevel_ID", m.s_PriceLevel_ID), _
                                                             New SqlParameter("@s_UserCreate", m.s_UserCreate), _
                                                             New SqlParameter("@s_UserEdit", m.s_UserEdit), _
                                                             New SqlParameter("@dt_Create", m.dt_Create), _
                                                             New SqlParameter("@dt_LastUpdate", m.dt_LastUpdate), _
                                                             New SqlParameter("@f_DiscountProduct", m.f_DiscountProduct), _
                                                             New SqlParameter("@s_Address1", m.s_Address1), _
                                                             New SqlParameter("@b_isSend", m.b_isSend), _
                                                             New SqlParameter("@DOB", m.DOB), _
                                                             New SqlParameter("@Instock_Deposit_Income", m_FirstIncome), _
                                                             New SqlParameter("@Instock_Deposit_Outcome", m_FirstOutcome), _
                                                             New SqlParameter("@BeginCommision", m.BeginCommision), _
                                                             New SqlParameter("@NameEng", m.NameEng), _
                                                             New SqlParameter("@CCCD", m.CCCD), _
                                                             New SqlParameter("@Company", m.Company)
                               }) = False Then
                cn.Rollback()
                Return False
            End If
            '1.3 Photo
            If m.Photos IsNot Nothing Then
                Dim dalPho As New DALPR_PhotoObject
                m.Photos.s_Object_ID = m.s_ID
                If dalPho.DELETEDB(cn, m.s_ID) Then
                    If dalPho.UPDATEDB(cn, m.Photos) = False Then
                        cn.Rollback()
                        Return False
                    End If
                Else
                    cn.Rollback()
                    Return False
                End If
            End If


            '1.4 Update Contacts
            If m.arrContact IsNot Nothing Then
                For Each c In m.arrContact
                    If c IsNot Nothing Then
                        c.s_Object_ID = m.s_ID
                    End If
                Next

                Dim dalCont As New DALPR_Object_Contact
                If dalCont.DELETEDB(cn, m.s_ID, False) Then
                    If dalCont.UPDATEDB(cn, m.arrContact) = False Then
                        cn.Rollback()
                        Return False
                    End If
                Else
                    cn.Rollback()
                    Return False
                End If
            End If
            ' This is the only commit; the catch rolls back, logs the message and returns the
            ' default False.
            cn.Commit()
            Return True
        Catch ex As Exception
            If Not cn Is Nothing Then cn.Rollback()
            WriteLog(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Ensures the fixed record with key and code 'KVL' exists and returns True at once when it
    ''' does. Otherwise it is created as a valid customer in group 'KL' if that group exists, else
    ''' in the first group returned. With no groups, the group stays empty and UPDATEDB leaves it
    ''' out. The save goes through UPDATEDB, matching by key.
    ''' </summary>
    Public Function Add_KVL() As Boolean
        Dim s_SQL = "Select top 1 s_ID from Ls_Objects where s_ID='KVL'"
        Dim Tb = getTableSQL(s_SQL)
        If Tb IsNot Nothing AndAlso Tb.Rows.Count > 0 Then Return True
        Dim m As New TorbeVia.Model.MLS_Objects
        m.s_ID = "KVL"
        m.s_Object_ID = "KVL"
        m.s_Name = "Khách lẻ"
        m.b_Customer = True
        m.b_valid = True
        Tb = getTableSQL("Select s_ID from LS_ObjectGroups")
        If Tb IsNot Nothing AndAlso Tb.Rows.Count > 0 Then
            Dim vr = Tb.Select("s_ID='KL'")
            If vr.Length > 0 Then
                m.s_ObjectGroup_ID = vr(0)("s_ID")
            Else
                m.s_ObjectGroup_ID = Tb.Rows(0)("s_ID")
            End If
        End If
        Return UPDATEDB(m, False)
    End Function
    ''' <summary>
    ''' Sets the opening balances and commission of one object and shifts its prepay balances by the
    ''' change in opening balance. A stored m_FirstIncome of 200 and a new FirstIncome of 350 add
    ''' 150 to m_PrepayCus; the outcome side moves m_PrepaySup the same way. A failed read returns
    ''' False. A failed update reaches the end without Return, giving the default False.
    ''' </summary>
    Public Function UpdateBeginDebt(ByVal ID As String, ByVal FirstIncome As Double, ByVal FirstOutcome As Double, ByVal BeginCommision As Double) As Boolean
        Dim dt = getTableSQL("Select m_FirstIncome,m_FirstOutcome from Ls_Objects where s_ID=@s_ID", New SqlParameter() {New SqlParameter("@s_ID", ID)})
        Dim m_FirstIncome, m_FirstOutcome As Double
        If dt IsNot Nothing Then
            m_FirstIncome = IsNull(dt.Rows(0)("m_FirstIncome"), 0)
            m_FirstOutcome = IsNull(dt.Rows(0)("m_FirstOutcome"), 0)
        Else
            Return False
        End If
        Dim deltaIncome, deltaOutcome As Double
        deltaOutcome = FirstOutcome - m_FirstOutcome
        deltaIncome = FirstIncome - m_FirstIncome

        Dim s_SQL = "Update [LS_Objects] set BeginCommision=@BeginCommision,m_PrepayCus=m_PrepayCus+@m_PrepayCus,m_PrepaySup=m_PrepaySup+@m_PrepaySup, [m_FirstIncome]=@m_FirstIncome, [m_FirstOutcome]=@m_FirstOutcome where [s_ID]=@s_ID"
        If execSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_ID", ID), New SqlParameter("@m_FirstIncome", FirstIncome), New SqlParameter("@m_FirstOutcome", FirstOutcome), _
                                               New SqlParameter("@m_PrepayCus", deltaIncome), New SqlParameter("@m_PrepaySup", deltaOutcome), New SqlParameter("@BeginCommision", BeginCommision)}) Then
            Return True
        Else

        End If
    End Function
    ''' <summary>
    ''' Overwrites opening income and outcome by code, without the prepay shift that UpdateBeginDebt
    ''' applies.
    ''' </summary>
    Public Function UpdateDebt(ByVal s_Object_ID As String, ByVal FirstIncome As Double, ByVal FirstOutcome As Double) As Boolean

        Dim s_SQL = "Update [LS_Objects] set  [m_FirstIncome]=@m_FirstIncome, [m_FirstOutcome]=@m_FirstOutcome where [s_Object_ID]=@s_Object_ID"
        If execSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_Object_ID", s_Object_ID), New SqlParameter("@m_FirstIncome", FirstIncome), New SqlParameter("@m_FirstOutcome", FirstOutcome)}) = False Then
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' Asks sp_CheckDulicate_Objects, on the caller's transaction, whether another row clashes with
    ''' this code and key. A failed query counts as a clash, so UPDATEDB refuses to save.
    ''' </summary>
    Public Function CheckDulicate(ByVal cn As M_Connection, ByVal s_Object_ID As String, ByVal s_ID As String) As Boolean
        Dim tb = getTableSQL(cn, "Exec sp_CheckDulicate_Objects @s_ID,@s_Object_ID", _
                             New SqlParameter() {New SqlParameter("@s_Object_ID", s_Object_ID), New SqlParameter("@s_ID", s_ID)})
        If tb Is Nothing Then Return True
        If tb.Rows(0)("c") > 0 Then Return True


        Return False
    End Function
    ''' <summary>
    ''' Strips brackets, dashes, dots and spaces from the input before comparing, so "(01) 23-45.6"
    ''' becomes "0123456"; stored phones in V_ObjPhone are compared as stored. A non-empty s_ID
    ''' excludes that object, so an edited record does not match itself. On a match, s_ObjID_Name
    ''' receives "code-name" and True is returned. No match, or a failed query, returns False.
    ''' </summary>
    Public Function CheckDuplicate_Phone(ByVal s_Phone As String, ByVal s_ID As String, ByRef s_ObjID_Name As String) As Boolean
        Dim s_SQL As String = ""
        s_Phone = s_Phone.Replace("(", String.Empty).Replace(")", String.Empty).Replace("-", "")
        s_Phone = s_Phone.Replace(".", String.Empty).Replace(" ", String.Empty)

        s_SQL = "Select top 1 s_Object_ID,s_Name From [V_ObjPhone]"
        s_SQL += " where ("
        s_SQL += " [s_Phone1]=@s_Phone or [s_Phone2]=@s_Phone"
        s_SQL += ")"
        If s_ID <> "" Then
            s_SQL += " and [s_ID]<>@s_ID"
        End If
        Dim tb = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_Phone", s_Phone), New SqlParameter("@s_ID", s_ID)})
        If tb Is Nothing Then Return False
        If tb.Rows.Count > 0 Then
            s_ObjID_Name = tb.Rows(0)("s_Object_ID").ToString & "-" & tb.Rows(0)("s_Name").ToString
            Return True
        Else
            Return False
        End If
    End Function
    Public Function CheckDebt(ByVal s_Object_ID As String) As DataTable
        Dim s_SQL As String = ""
        s_SQL = "exec sp_CheckDebt @s_Object_ID"
        Return getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_Object_ID", s_Object_ID)})
    End Function
    ''' <summary>
    ''' Classifies an object by code: -1 not found, 2 both customer and supplier, 0 customer only, 1
    ''' supplier only, 3 neither flag set.
    ''' </summary>
    Function Check_cus_Sup(ByVal S_Object_ID As String) As Integer
        Dim s_SQL As String = ""
        s_SQL = "select b_Customer,b_supplier from Ls_Objects where s_Object_ID=@s_Object_ID"
        Dim Parameter(0) As SqlParameter
        Parameter(0) = New SqlParameter("@s_Object_ID", S_Object_ID)

        Dim code As DataTable
        code = getTableSQL(s_SQL, Parameter)


        If code Is Nothing OrElse code.Rows.Count = 0 Then
            Return -1
        Else
            If code.Rows(0)("b_Customer") = True And code.Rows(0)("b_supplier") = True Then
                Return 2
            ElseIf code.Rows(0)("b_Customer") = True Then
                Return 0
            ElseIf code.Rows(0)("b_supplier") = True Then
                Return 1
            End If
            Return 3
        End If
    End Function
    ''' <summary>
    ''' Returns True only when no related document references the key. The SELECTs are split on ';'
    ''' and run one at a time, and the first hit stops with False. A query returning Nothing also
    ''' returns False, so a failed lookup blocks deletion.
    ''' </summary>
    Public Function CheckDelete(ByVal s_ID As String) As Boolean
        Dim s_SQL As String = "Exec sp_CheckDelete_Objects @ID"
        s_SQL = "Select TOP 1 1 as c from [LS_Imports] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [V_FullOrder] where [s_ObjectID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [LS_OrderConsign] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [LS_ImportConsign] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [LS_PurchaseImports] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [LS_PurchaseOrders] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [LS_Income] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [Ls_Outcome] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [LS_IncomeReturn] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [LS_OutcomeReturn] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [Ls_Quote] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [Ls_Import_Other]  where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [LS_Orders]  where [s_ObjectID]=@ID;"
        s_SQL += "Select TOP 1 1 as c from [Ls_Order_Other] where [s_ObjectID]=@ID"

        Dim dt As DataTable
        Dim TbSQL = s_SQL.Split(";")
        For Each s In TbSQL
            If s.Trim <> "" Then
                dt = getTableSQL(s, New SqlParameter() {New SqlParameter("@ID", s_ID)})
                If dt Is Nothing Then Return False
                If dt.Rows.Count > 0 Then Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Deletes through sp_Delete_Objects only after CheckDelete passes, then calls
    ''' DAL_Public.ResetIndentity on Ls_Objects. A refused check returns False at once; a failed
    ''' delete reaches the end without Return, which is also False.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        If CheckDelete(ID) = False Then Return False
        Dim s_SQL As String = "Exec sp_Delete_Objects @ID"
        If execSQL(s_SQL, New SqlParameter() {New SqlParameter("@ID", ID)}) Then
            Dim dal As New DAL_Public
            dal.ResetIndentity("Ls_Objects")
            Return True
        End If
    End Function
    ''' <summary>
    ''' Returns the full view of objects. isAdd orders by i_Ordinal descending; otherwise rows are
    ''' ordered by name, then code.
    ''' </summary>
    Function getListAll(Optional ByVal isAdd As Boolean = False) As DataTable
        Dim s_SQL As String = ""
        s_SQL = "  Select * from [V_FullObjects] "
        If isadd = True Then
            s_SQL += " Order by i_Ordinal Desc"
        Else
            s_SQL += " Order by s_Name asc, s_Object_ID asc"
        End If
        Return getTableSQL(s_SQL)
    End Function
    ''' <summary>
    ''' Filters V_FullObjects by key when s_ID is given, and by group unless it is "", "0" or "-1".
    ''' For any uid other than admin, in any letter case, it also filters by the groups that
    ''' DanhsachPhanquyenNhomKH(uid) returns. That text follows IN directly, so it must be a
    ''' parenthesised list.
    ''' </summary>
    Public Function getListAll2(ByVal Group_ID As String, ByVal uid As String, ByVal isSinhNhat As Boolean, ByVal s_ID As String) As DataTable
        Dim s_SQL As String = "Select * from [V_FullObjects] where 1=1"
        If s_ID <> "" Then s_SQL += " AND s_ID=@s_ID"
        If Group_ID <> "" AndAlso Group_ID <> "0" AndAlso Group_ID <> "-1" Then
            s_SQL += " AND s_ObjectGroup_ID=@Group_ID"
        End If
        If uid.ToLower <> "admin" Then
            s_SQL += " and s_ObjectGroup_ID IN " & DanhsachPhanquyenNhomKH(uid)
        End If

        If isSinhNhat = True Then
            ' Moves DOB into the current calendar year by adding the whole years between DOB and
            ' today, then keeps rows where that date is 0 to 7 days from today. A birthday five
            ' days ahead gives 5 and is kept. One already past this year gives a negative number
            ' and is dropped, and a NULL DOB never passes.
            s_SQL += " and datediff(day,getdate(),dateadd(year,datediff(year,DOB,getdate()),DOB))<=7"
            s_SQL += " and datediff(day,getdate(),dateadd(year,datediff(year,DOB,getdate()),DOB))>=0"
        End If
        s_SQL += " Order by s_Name asc, s_Object_ID asc"
        Return getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_ID", s_ID), New SqlParameter("@Group_ID", Group_ID)})
    End Function
    ''' <summary>
    ''' Lists customers or suppliers with an optional group filter: CaseFilter 1 gives customers, 2
    ''' suppliers, anything else all. UID is sent as a parameter but not referenced, so no
    ''' permission filter applies here. IsSortOrdinal orders by i_Ordinal descending.
    ''' </summary>
    Public Function getList(ByVal UID As String, ByVal Group_ID As String, ByVal CaseFilter As Integer, Optional ByVal IsSortOrdinal As Boolean = False) As DataTable
        Dim s_SQL As String = ""
        s_SQL = "  Select v.* from Ls_Objects v Where not  v.s_ID is null "
        If Group_ID <> "" And Group_ID <> "0" And Group_ID <> "-1" Then
            s_SQL += " AND v.s_ObjectGroup_ID=@Group_ID"
        End If
        Select Case CaseFilter
            Case 1 ' Khach hang
                s_SQL += " AND v.b_Customer=1"
            Case 2 ' Nha cung cap
                s_SQL += " AND v.b_Supplier=1"
        End Select
        If IsSortOrdinal Then
            s_SQL += " Order by v.i_Ordinal Desc"
        Else
            s_SQL += " Order by v.s_Name asc, v.s_Object_ID asc"
        End If

        Dim Tb = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("UID", UID), _
                                                        New SqlParameter("Group_ID", Group_ID)})
        Return Tb
    End Function

    ''' <summary>
    ''' Lists customers or suppliers from the view with an IsSelect column, treating NULL flags as
    ''' false. isSearch puts a "-1" row titled m_SelectAll at the top.
    ''' </summary>
    Function getList(ByVal isCustomer As Boolean, Optional ByVal isSearch As Boolean = False) As DataTable
        Dim s_SQL As String = ""
        If isCustomer Then
            s_SQL = " Select cast(0 as bit) as IsSelect,* from [V_FullObjects] where isnull(b_Customer,0)=1"
        Else
            s_SQL = " Select cast(0 as bit) as IsSelect,* from [V_FullObjects] where isnull(b_Supplier,0)=1"
        End If
        s_SQL += "  Order by s_Name asc "
        Dim tb = getTableSQL(s_SQL)
        If isSearch Then
            Dim nr = tb.NewRow
            nr("s_ID") = "-1"
            nr("s_Name") = m_SelectAll
            tb.Rows.InsertAt(nr, 0)
        End If
        Return tb
    End Function
    ''' <summary>
    ''' Like getList, but with the group, permission and 0-to-7-day birthday filters of getListAll2;
    ''' returns customers when isCustomer, else suppliers.
    ''' </summary>
    Public Function getList2(ByVal Group_ID As String, ByVal isCustomer As Boolean, ByVal uid As String, Optional ByVal isSinhNhat As Boolean = False) As DataTable
        Dim s_SQL As String = "Select cast(0 as bit) as IsSelect,* from [V_FullObjects]"
        If isCustomer Then
            s_SQL += " where b_Customer=1"
        Else
            s_SQL += " where b_Supplier=1"
        End If
        If Group_ID <> "" AndAlso Group_ID <> "0" AndAlso Group_ID <> "-1" Then
            s_SQL += " AND s_ObjectGroup_ID=@Group_ID"
        End If
        If uid.ToLower <> "admin" Then
            s_SQL += " and s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
        End If
        If isSinhNhat = True Then
            s_SQL += " and datediff(day,getdate(),dateadd(year,datediff(year,DOB,getdate()),DOB))<=7"
            s_SQL += " and datediff(day,getdate(),dateadd(year,datediff(year,DOB,getdate()),DOB))>=0"
        End If
        s_SQL += "  Order by s_Name asc "
        Dim Tb = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@Group_ID", Group_ID)})
        Return Tb
    End Function

    ''' <summary>
    ''' Returns valid objects with debt columns for an options grid, with the money columns cast to
    ''' float. A specific group replaces the permission filter instead of adding to it, so a
    ''' non-admin who passes an explicit group sees that group. ncase 1 and 2 limit the list to
    ''' customers or suppliers.
    ''' </summary>
    Public Function GetListOption(ByVal ObjectGroupID As String, ByVal ncase As Integer, ByVal uid As String) As DataTable
        Dim s_SQL As String = ""
        s_SQL = "select cast(0 as bit) as IsSelect,s_ID,s_Object_ID,s_Name,s_Address,s_Address1,s_Phone1,s_Phone2,b_Customer,b_Supplier"
        s_SQL += ", InDebt,OutDebt"
        s_SQL += ", m_FirstIncome=Cast(m_FirstIncome as float)"
        s_SQL += ", m_FirstOutcome=cast(m_FirstOutcome as float)"
        s_SQL += ", BeginCommision=CAST(BeginCommision as float)"
        s_SQL += ", s_Note,s_ObjectGroup_ID,ObjectGroupID,GRoupName"
        s_SQL += " from [V_FullObjects] where isnull(b_valid,0)=1"
        If ObjectGroupID <> "" And ObjectGroupID <> "-1" Then
            s_SQL += " and s_ObjectGroup_ID=@ObjectGroupID"
        ElseIf uid.ToLower <> "admin" Then
            s_SQL += " and s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
        End If
        Select Case ncase
            Case 1 'KH
                s_SQL += " and isnull(b_Customer,0)=1"
            Case 2 'NCC
                s_SQL += " and isnull(b_Supplier,0)=1"
        End Select
        s_SQL += " Order by s_Name asc"
        Return getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@ObjectGroupID", ObjectGroupID), _
                                                      New SqlParameter("@uid", uid)})
    End Function
    ''' <summary>
    ''' Returns valid objects from the table, optionally by group and flag. A non-zero iType
    ''' prepends one row: 1 gives an m_AddNew entry, 2 an m_SelectAll entry, and any other non-zero
    ''' value a row with no values set.
    ''' </summary>
    Public Function GetListOption(ByVal ObjectGroupID As String, ByVal ncase As Integer, ByVal iType As Integer) As DataTable
        Dim s_SQL As String = ""
        s_SQL += " select s_ID,s_Object_ID,s_Name,s_Address,s_Phone1,s_ObjectGroup_ID,b_Customer,b_Supplier,b_Valid"
        s_SQL += " from [Ls_Objects] where isnull(b_valid,0)=1"
        If ObjectGroupID <> "" And ObjectGroupID <> "-1" Then
            s_SQL += " and s_ObjectGroup_ID=@ObjectGroupID"
        End If
        Select Case ncase
            Case 1 'KH
                s_SQL += " and isnull(b_Customer,0)=1"
            Case 2 'NCC
                s_SQL += " and isnull(b_Supplier,0)=1"
        End Select
        s_SQL += " Order by s_Name asc"
        Dim Tb = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@ObjectGroupID", ObjectGroupID)})
        If Tb IsNot Nothing AndAlso iType <> 0 Then
            Dim nr = Tb.NewRow
            Select Case iType
                Case 1
                    nr("s_ID") = ""
                    nr("s_Object_ID") = ModFunction.m_AddNew
                    nr("s_Name") = ModFunction.m_AddNew
                Case 2
                    nr("s_ID") = ""
                    nr("s_Object_ID") = ModFunction.m_SelectAll
                    nr("s_Name") = ModFunction.m_SelectAll
            End Select

            Tb.Rows.InsertAt(nr, 0)
        End If
        Return Tb
    End Function
    ''' <summary>
    ''' Returns the contacts linked to an object through PR_Object_Contact, with NULL texts turned
    ''' into "".
    ''' </summary>
    Public Function getListContact_Custom(ByVal Object_ID As String) As List(Of MLS_Contacts)
        Dim s_SQL As String = "select ls.s_ID,ls.s_Contact_ID ,ls.s_Name,ls.s_Address,ls.s_Phone1"
        s_SQL += " from LS_Contacts ls join PR_Object_Contact dt on dt.s_Contact_ID =ls.s_ID where dt.s_Object_ID=@Object_ID"
        Dim Tb = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@Object_ID", Object_ID)})
        Dim ls As New List(Of MLS_Contacts)
        If Not Tb Is Nothing Then
            For Each r As DataRow In Tb.Rows
                Dim m As New MLS_Contacts
                m.s_ID = r("s_ID")
                m.s_Contact_ID = IsNull(r("s_Contact_ID"), "")
                m.s_Name = IsNull(r("s_Name"), "")
                m.s_Address = IsNull(r("s_Address"), "")
                m.s_Phone1 = IsNull(r("s_Phone1"), "")
                ls.Add(m)
            Next
        End If
        Return ls

    End Function
    ''' <summary>
    ''' Loads one object into a model. Mathe comes from a valid Ls_The card through a left join, so
    ''' it is empty when there is none, and TOP 1 keeps one row when several valid cards match. A
    ''' missing object returns an empty model, not Nothing. NULL numbers read as 0, flags as False,
    ''' texts as "" and dates as a fixed sentinel date. b_Full also loads photos, discounts and
    ''' contacts through their own DAL classes.
    ''' </summary>
    Function getInfo(ByVal ID As String, ByVal b_Full As Boolean) As TorbeVia.Model.MLS_Objects
        Dim m As New TorbeVia.Model.MLS_Objects
        Dim s_SQL = "Select TOP 1 obj.*,t.ID as Mathe from [LS_Objects] obj"
        s_SQL += " Left JOIN Ls_The t ON obj.s_ID=t.Object_ID AND t.Valid=1"
        s_SQL += " where obj.[s_ID]=@s_ID"
        Dim Tb = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_ID", ID)})
        If Tb IsNot Nothing Then
            If Tb.Rows.Count > 0 Then
                m.CCCD = Tb.Rows(0)("CCCD").ToString
                m.Company = Tb.Rows(0)("Company").ToString
                m.Mathe = Tb.Rows(0)("Mathe").ToString
                m.s_ID = Tb.Rows(0)("s_ID").ToString
                m.s_Object_ID = Tb.Rows(0)("s_Object_ID").ToString
                m.s_Name = IsNull(Tb.Rows(0)("s_Name"), "")
                m.s_Address = IsNull(Tb.Rows(0)("s_Address"), "")
                m.s_Address1 = IsNull(Tb.Rows(0)("s_Address1"), "")
                m.s_District_ID = IsNull(Tb.Rows(0)("s_District_ID"), "")
                m.s_Phone1 = IsNull(Tb.Rows(0)("s_Phone1"), "")
                m.s_Phone2 = IsNull(Tb.Rows(0)("s_Phone2"), "")
                m.s_Fax = IsNull(Tb.Rows(0)("s_Fax"), "")
                m.s_Email = IsNull(Tb.Rows(0)("s_Email"), "")
                m.s_Website = IsNull(Tb.Rows(0)("s_Website"), "")
                m.s_TaxNo = IsNull(Tb.Rows(0)("s_TaxNo"), "")

                m.s_ObjectGroup_ID = IsNull(Tb.Rows(0)("s_ObjectGroup_ID"), "")
                m.s_Employee_ID = IsNull(Tb.Rows(0)("s_Employee_ID"), "")

                m.b_Customer = IsNull(Tb.Rows(0)("b_Customer"), False)
                m.b_Supplier = IsNull(Tb.Rows(0)("b_Supplier"), False)

                m.m_FirstIncome = IsNull(Tb.Rows(0)("m_FirstIncome"), 0)
                m.m_FirstOutcome = IsNull(Tb.Rows(0)("m_FirstOutcome"), 0)

                m.m_CurIncome = IsNull(Tb.Rows(0)("m_CurIncome"), 0)
                m.m_CurOutcome = IsNull(Tb.Rows(0)("m_CurOutcome"), 0)

                m.Instock_Deposit_Income = IsNull(Tb.Rows(0)("Instock_Deposit_Income"), 0)
                m.Instock_Deposit_Outcome = IsNull(Tb.Rows(0)("Instock_Deposit_Outcome"), 0)
                m.m_PrepayCus = IsNull(Tb.Rows(0)("m_PrepayCus"), 0)
                m.m_PrepaySup = IsNull(Tb.Rows(0)("m_PrepaySup"), 0)
                m.s_Note = IsNull(Tb.Rows(0)("s_Note"), "")
                m.i_Ordinal = IsNull(Tb.Rows(0)("i_Ordinal"), 0)
                m.b_valid = IsNull(Tb.Rows(0)("b_valid"), False)
                m.s_Currency = IsNull(Tb.Rows(0)("s_Currency"), "")
                m.i_Payment = IsNull(Tb.Rows(0)("i_Payment"), 0)
                m.s_PaymentTerm = IsNull(Tb.Rows(0)("s_PaymentTerm"), "")
                ' NameEng is read only when the result actually contains that column.
                If Tb.Columns.Contains("NameEng") Then
                    m.NameEng = IsNull(Tb.Rows(0)("NameEng"), "")
                End If
                m.m_DebtLimit = IsNull(Tb.Rows(0)("m_DebtLimit"), 0)
                m.f_Discount = IsNull(Tb.Rows(0)("f_Discount"), 0)
                m.s_PriceLevel_ID = IsNull(Tb.Rows(0)("s_PriceLevel_ID"), "")
                m.s_UserCreate = IsNull(Tb.Rows(0)("s_UserCreate"), "")
                m.dt_Create = IsNull(Tb.Rows(0)("dt_Create"), CDate("1900-1-1"))
                m.s_UserEdit = IsNull(Tb.Rows(0)("s_UserEdit"), "")
                m.dt_LastUpdate = IsNull(Tb.Rows(0)("dt_LastUpdate"), CDate("1900-1-1"))
                m.f_DiscountProduct = IsNull(Tb.Rows(0)("f_DiscountProduct"), 0)
                m.DOB = IsNull(Tb.Rows(0)("DOB"), CDate("1900-1-1"))
                m.BeginCommision = IsNull(Tb.Rows(0)("BeginCommision"), 0)
                If b_Full Then
                    'Photo
                    Dim dalPho As New DALPR_PhotoObject
                    m.Photos = dalPho.getInfo(m.s_ID)
                    'Discount
                    Dim dalDis As New DALPR_Object_Discount
                    m.arrDiscount = dalDis.getList(m.s_ID)
                    'Contacts
                    Dim dalCont As New DALPR_Object_Contact
                    m.arrContact = dalCont.getList(m.s_ID)
                End If
            End If
        End If
        Return m
    End Function
    ''' <summary>
    ''' Passes straight through to DALLS_Provinces without adding any row.
    ''' </summary>
    Function getListNation() As DataTable
        Dim dal As New DALLS_Provinces
        Return dal.getListNation()
    End Function
    Function getListProvince() As DataTable
        Dim dal As New DALDistrict
        Return dal.getListProvince()
    End Function
    ''' <summary>
    ''' Returns the district list headed by a "-1" m_AddNew row; a Nothing list is returned
    ''' unchanged.
    ''' </summary>
    Function getListDistrict() As DataTable
        Dim dal As New DALDistrict
        Dim tb = dal.getList()
        If Not IsNothing(tb) Then
            Dim nr = tb.NewRow
            nr("s_ID") = "-1"
            nr("s_District_ID") = ModFunction.m_AddNew
            nr("s_Name") = " "
            tb.Rows.InsertAt(nr, 0)
        End If
        Return tb
    End Function
    ''' <summary>
    ''' Returns the group list headed by a "-1" m_AddNew row; getListGroupAll heads the same list
    ''' with an m_SelectAll row instead.
    ''' </summary>
    Function getListGroup() As DataTable
        Dim dal As New DALLS_ObjectGroups
        Dim tb = dal.getList()
        If Not IsNothing(tb) Then

            Dim nr = tb.NewRow
            nr("s_ID") = "-1"
            nr("s_ObjectGroup_ID") = ModFunction.m_AddNew
            nr("s_Name") = " "
            tb.Rows.InsertAt(nr, 0)
        End If
        Return tb
    End Function
    Function getListGroupAll() As DataTable
        Dim dal As New DALLS_ObjectGroups
        Dim tb = dal.getList()
        If Not IsNothing(tb) Then

            Dim nr = tb.NewRow
            nr("s_ID") = "-1"
            nr("s_ObjectGroup_ID") = ModFunction.m_SelectAll
            nr("s_Name") = ModFunction.m_SelectAll
            tb.Rows.InsertAt(nr, 0)
        End If
        Return tb
    End Function
    ''' <summary>
    ''' Returns employees whose dt_Holidays is NULL, ordered by name and headed by a "-1" m_AddNew
    ''' row.
    ''' </summary>
    Function getListEmployee() As DataTable

        Dim tb = getTableSQL("Select s_ID,s_Employee_ID,s_Name,dt_Holidays from LS_Employees where dt_Holidays is null Order by s_Name")
        If Not IsNothing(tb) Then
            Dim nr = tb.NewRow
            nr("s_ID") = "-1"
            nr("s_Employee_ID") = ModFunction.m_AddNew
            nr("s_Name") = " "
            tb.Rows.InsertAt(nr, 0)
        End If
        Return tb
    End Function
    ''' <summary>
    ''' Asks sp_getIDItem_Objects for the key of the object that IDSort and nCase select; returns ""
    ''' when the procedure yields nothing.
    ''' </summary>
    Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim ID As String = ""
        Dim s_SQL As String = "Exec sp_getIDItem_Objects @IDSort,@nCase"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@IDSort", IDSort), New SqlParameter("@nCase", nCase)})

        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                ID = dt.Rows(0)("s_ID")
            End If
        End If
        Return ID
    End Function
    ''' <summary>
    ''' Returns payment terms headed by a "-1" m_AddNew row with zero days.
    ''' </summary>
    Function getListPaymentTerm() As DataTable
        Dim dal As New DALLS_PaymentTerm
        Dim tb = dal.getList()
        If Not IsNothing(tb) Then
            Dim nr = tb.NewRow
            nr("s_ID") = "-1"
            nr("IDKH_s") = ModFunction.m_AddNew
            nr("s_Name") = ""
            nr("i_DayNum") = 0
            tb.Rows.InsertAt(nr, 0)
        End If
        Return tb
    End Function
    ''' <summary>
    ''' Returns currencies headed by an m_AddNew row with i_ID 0, or Nothing when the list cannot be
    ''' read.
    ''' </summary>
    Function getListCurrency() As DataTable
        Dim dal As New DALLS_Currency
        Dim tbCurrency = dal.getList
        If tbCurrency Is Nothing Then Return Nothing

        Dim r = tbCurrency.NewRow
        r("i_ID") = 0
        r("IDKH_s") = ModFunction.m_AddNew
        tbCurrency.Rows.InsertAt(r, 0)
        Return tbCurrency
    End Function
    ''' <summary>
    ''' Returns price levels headed by a "-1" m_AddNew row.
    ''' </summary>
    Function getListPriceLevel() As DataTable
        Dim dal As New DALLS_PriceLevel
        Dim tb = dal.getListToObjects()
        If Not IsNothing(tb) Then
            Dim nr = tb.NewRow
            nr("s_ID") = "-1"
            nr("s_Name") = ModFunction.m_AddNew
            tb.Rows.InsertAt(nr, 0)
        End If
        Return tb
    End Function

    Function getListGroup_Supplier(ByVal Object_ID As String) As DataTable

        Dim s_SQL As String = "Exec sp_getList_GroupProduct_Object @Object_ID"
        Return getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@Object_ID", Object_ID)})

    End Function

    Function getListProduct_Supplier(ByVal Object_ID As String) As DataTable
        Dim s_SQL As String = "Exec sp_getListProduct_Supplier @Object_ID"
        Return getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@Object_ID", Object_ID)})

    End Function
    ''' <summary>
    ''' Maps a user code to the key; returns "" when nothing matches or the query fails.
    ''' </summary>
    Function getCode(ByVal CodeID As String) As String
        Dim s_SQL As String = "Select TOP 1 s_ID from ls_Objects where s_Object_ID=@CodeID"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@CodeID", CodeID)})
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Return dt.Rows(0)("s_ID").ToString
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Serialises one object as a "Customers" XML document holding a single "Customer" row; returns
    ''' "" when the object is missing. Values come from Ls_Objects. Any non-empty Object_Name,
    ''' Company, Address, Phone or MST in the Ls_danhsachHD row whose s_ID is HoaDon then overrides
    ''' them. Company is checked after Object_Name, so it wins for Name when both are set.
    ''' </summary>
    Public Function getInfoUploadObject(ByVal ID As String, ByVal HoaDon As String) As String
        Dim s_SQL = "Select * from Ls_Objects where s_ID=@ID"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@ID", ID)})
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return ""

        Dim dsCustomer As New DataTable
        dsCustomer.TableName = "Customer"
        dsCustomer.Columns.Add("Name")
        dsCustomer.Columns.Add("Code")
        dsCustomer.Columns.Add("TaxCode")
        dsCustomer.Columns.Add("Address")
        dsCustomer.Columns.Add("BankAccountName")
        dsCustomer.Columns.Add("BankName")
        dsCustomer.Columns.Add("Email")
        dsCustomer.Columns.Add("Fax")
        dsCustomer.Columns.Add("Phone")
        dsCustomer.Columns.Add("ContactPerson")
        dsCustomer.Columns.Add("RepresentPerson")
        dsCustomer.Columns.Add("CusType", GetType(Integer))

        Dim row = dsCustomer.NewRow

        row("Name") = dt.Rows(0)("s_Name").ToString
        row("Code") = dt.Rows(0)("s_Object_ID").ToString
        row("TaxCode") = dt.Rows(0)("s_TaxNo").ToString
        row("Address") = dt.Rows(0)("s_Address").ToString
        row("BankAccountName") = ""
        row("BankName") = ""
        row("Email") = dt.Rows(0)("s_Email").ToString
        row("Fax") = dt.Rows(0)("s_Fax").ToString
        row("Phone") = dt.Rows(0)("s_Phone1").ToString
        row("ContactPerson") = ""
        row("RepresentPerson") = ""
        row("CusType") = 0
        ' A Nothing HoaDon is sent as "", so the lookup simply finds no row.
        Dim dtHD = getTableSQL("Select Object_Name,Company,Address,Phone,MST from  Ls_danhsachHD ls where ls.s_ID=@HoaDon", _
                               New SqlParameter() {New SqlParameter("@HoaDon", If(HoaDon, ""))})
        If Not dtHD Is Nothing AndAlso dtHD.Rows.Count > 0 Then
            Dim hd = dtHD.Rows(0)
            If hd("Object_Name").ToString <> "" Then
                row("Name") = hd("Object_Name")
            End If
            If hd("Company").ToString <> "" Then
                row("Name") = hd("Company")
            End If
            If hd("Address").ToString <> "" Then
                row("Address") = hd("Address")
            End If
            If hd("Phone").ToString <> "" Then
                row("Phone") = hd("Phone")
            End If
            If hd("MST").ToString <> "" Then
                row("TaxCode") = hd("MST")
            End If
        End If

        dsCustomer.Rows.Add(row)

        Dim dtset = New DataSet
        dtset.Tables.Add(dsCustomer)
        dtset.DataSetName = "Customers"
        Dim strm As New System.IO.MemoryStream
        ' WriteXml writes UTF-8 into the memory stream, and the bytes are decoded back into a
        ' string with the same encoding.
        dtset.WriteXml(strm)
        Dim data() As Byte = strm.ToArray()
        Dim encoding = System.Text.Encoding.UTF8
        Dim objectAsString As String = encoding.GetString(data)
        Return objectAsString
    End Function
    ''' <summary>
    ''' Returns the key of the first supplier with exactly this name, or "".
    ''' </summary>
    Function getCodeSupByName(ByVal Name As String) As String
        Dim s_SQL As String = "Select TOP 1 s_ID from ls_Objects where b_Supplier=1 AND s_Name=@Name"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@Name", Name)})
        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)("s_ID").ToString
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Returns search tasks for customers (isType 0), suppliers (1) or products (2); other values
    ''' return all tasks. A "-1" row with every search flag set to True is placed on top.
    ''' </summary>
    Public Function getListTaskSearch(ByVal isType As Integer) As DataTable
        Dim s_SQL As String = "select   * from Ls_TaskSearch "
        If isType = 0 Then
            s_SQL += " where b_SearchCus=1 "
        ElseIf isType = 1 Then
            s_SQL += " where b_SearchSup=1 "
        ElseIf isType = 2 Then
            s_SQL += " where b_SearchPro=1 "
        End If
        Dim Tb = getTableSQL(s_SQL)
        Dim nr = Tb.NewRow
        nr("s_ID") = "-1"
        nr("s_tblName") = "Chọn tất cả..."
        nr("b_SearchCus") = True
        nr("b_SearchSup") = True
        nr("b_SearchPro") = True
        Tb.Rows.InsertAt(nr, 0)
        Return Tb
    End Function
    ''' <summary>
    ''' Returns the fields for one search type and load flag; s_TaskSearchID is not used.
    ''' </summary>
    Function getListField(ByVal isLoad As Boolean, ByVal s_SearchType As String, ByVal s_TaskSearchID As String) As DataTable
        Dim s_SQL As String = "select * from Ls_Fields where isLoad=@isLoad and s_SearchType=@s_SearchType "
        Return getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@isLoad", isLoad), _
                                                      New SqlParameter("@s_SearchType", s_SearchType)})
    End Function

    ''' <summary>
    ''' Returns the values offered for comparison in a search. colName is first mapped to a select
    ''' list by case-insensitive name, so "proname" becomes "s_Name as proname". For isType 1 or 2,
    ''' certain tables then override it with their order-number column aliased s_Order_ID. The table
    ''' and column text go into the statement directly. With isAll, the statement is replaced by a
    ''' UNION ALL of distinct order numbers from views chosen by isType, so a number found in
    ''' several views appears more than once.
    ''' </summary>
    Public Function getListDuLieuSoSanh(ByVal tblName As String, ByVal colName As String, ByVal isType As Integer, Optional ByVal isAll As Boolean = False) As DataTable
        If colName.ToLower = "proname".ToLower Then
            colName = "s_Name as proname "
        ElseIf colName.ToLower = "s_productgroupid".ToLower Then
            colName = "s_ID as s_productgroupid,s_Name  "
        ElseIf colName.ToLower = "s_name".ToLower Then
            colName = "s_ID, s_Name  "
        ElseIf colName.ToLower = "s_District_ID".ToLower Then
            colName = "s_ID as s_District_ID,s_Name  "
        ElseIf colName.ToLower = "s_Province_ID".ToLower Then
            colName = "s_ID as s_Province_ID,s_Name  "
        End If
        If isType = 1 Or isType = 2 Then
            If tblName.ToLower = "Ls_PurchaseImports".ToLower Or tblName.ToLower = "Ls_OrderReturns".ToLower Then
                colName = " s_Order_ID  "
            ElseIf tblName.ToLower = "Ls_Outcome".ToLower Then
                colName = " s_NumberID as s_Order_ID "
            ElseIf tblName.ToLower = "V_Imports".ToLower Then
                colName = " s_Import_ID as s_Order_ID "
            ElseIf tblName.ToLower = "ls_importreturns".ToLower Then
                colName = " s_Import_ID as s_Order_ID "
            ElseIf tblName.ToLower = "Ls_Trans".ToLower Then
                colName = " s_NumberID as s_Order_ID "
            ElseIf tblName.ToLower = "Ls_Import_Other".ToLower Then
                colName = " s_Import_ID as s_Order_ID "
            End If
        End If
        Dim s_SQL As String = "select " & colName & " from " & tblName
        If isAll Then
            If isType = 0 Then
                s_SQL = " select distinct s_Order_ID from V_SearchQuote "
                s_SQL += " Union all select distinct s_Order_ID from V_SearchPurchaseOrder "
                s_SQL += " Union all select distinct s_Order_ID from V_SearchOrder"
                s_SQL += " Union all select distinct s_Order_ID from V_SearchImportReturn"
                s_SQL += " Union all select distinct s_Order_ID from V_SearchIncome"
            ElseIf isType = 1 Then
                s_SQL = " select distinct s_Order_ID from V_SearchPurchaseImport"
                s_SQL += " Union all  select distinct s_Order_ID from V_SearchImport"
                s_SQL += " Union all  select distinct s_Order_ID from V_SearchOrderReturn"
                s_SQL += " Union all  select distinct s_Order_ID from V_SearchOutcome"
            ElseIf isType = 2 Then
                s_SQL = " select distinct s_Order_ID from V_SearchQuote "
                s_SQL += " Union all select distinct s_Order_ID from V_SearchPurchaseOrder "
                s_SQL += " Union all select distinct s_Order_ID from V_SearchOrder"
                s_SQL += " Union all select distinct s_Order_ID from V_SearchImportReturn"
                s_SQL += " Union all select distinct s_Order_ID from V_SearchIncome"
                s_SQL += "  Union all select distinct s_Order_ID from V_SearchPurchaseImport"
                s_SQL += " Union all select distinct s_Order_ID from V_SearchImport"
                s_SQL += " Union all select distinct s_Order_ID from V_SearchOrderReturn"
                s_SQL += " Union all select distinct s_Order_ID from V_SearchOutcome"
                s_SQL += " Union all select distinct s_Order_ID from V_SearchImportOther"
                s_SQL += " Union all select distinct s_Order_ID from V_SearchOrderOther"
                s_SQL += " Union all select distinct s_Order_ID from V_SearchTransfer"
            End If
        End If

        Return getTableSQL(s_SQL)
    End Function
    ''' <summary>
    ''' Builds a search statement from parallel arrays of view names and WHERE fragments. isDefault
    ''' returns a result with columns but no rows (1&lt;&gt;1) from a view picked by isType.
    ''' Otherwise the first view gets strSQL(0), or every fragment joined under isAll. Each further
    ''' view is added by UNION ALL with its own fragment strSQL(i), or the joined fragments under
    ''' isAll. With no view names, strSQL(0) runs as a full statement, and the final text is
    ''' returned through s.
    ''' </summary>
    Public Function getListQuerySearch(ByVal strSQL() As String, ByVal ArrayTable() As String, ByVal isType As String, ByRef s As String, Optional ByVal isDefault As Boolean = False, Optional ByVal isAll As Boolean = False) As DataTable
        Dim sSQL As String = ""
        Dim SSQLTemp = ""
        Dim s_SQL = ""
        Dim sSQL1 As String = ""
        If isDefault = True Then
            If isType = 0 Then
                sSQL = "Select * from V_SearchQuote where 1<>1"
            ElseIf isType = 1 Then
                sSQL = "Select * from V_SearchPurchaseImport where 1<>1"
            ElseIf isType = 2 Then
                sSQL = "Select * from  V_SearchQuote where 1<>1"
            End If
        Else
            sSQL1 = ""
            s_SQL = ""
            If Not ArrayTable Is Nothing AndAlso ArrayTable.Length > 0 Then
                If isAll = True Then
                    For i As Integer = 0 To strSQL.Length - 1
                        sSQL1 += strSQL(i)
                    Next
                    s_SQL = "Select * from " & ArrayTable(0) & " Where 1=1 " & sSQL1
                Else
                    s_SQL = "Select * from " & ArrayTable(0) & " Where 1=1 " & strSQL(0)
                End If
            End If
            If Not ArrayTable Is Nothing AndAlso ArrayTable.Length > 0 Then
                If ArrayTable(0) = "" Then
                    Return Nothing
                End If

                sSQL = s_SQL
                For i As Integer = 1 To ArrayTable.Length - 1
                    ' An empty view name stops the loop and appends strSQL(1) onward to the text,
                    ' extending the WHERE of the last SELECT built so far.
                    If ArrayTable(i) = "" Then
                        For z As Integer = 1 To strSQL.Length - 1
                            sSQL = sSQL & strSQL(z)
                        Next z
                        Exit For
                    Else
                        If isAll = True Then
                            sSQL = sSQL & " Union all Select * from " & ArrayTable(i) & " Where 1=1 " & sSQL1

                        Else
                            ' With ArrayTable {"V_A","V_B"} and strSQL {" and x=1"," and y=2"},
                            ' the result is "Select * from V_A Where 1=1  and x=1 Union all Select
                            ' * from V_B Where 1=1  and y=2". With a single fragment, SSQLTemp
                            ' stays "", so the later views are unfiltered.
                            If strSQL.Length > 1 Then
                                SSQLTemp = strSQL(i)
                            End If
                            sSQL = sSQL & " Union all Select * from " & ArrayTable(i) & " Where 1=1 " & SSQLTemp
                        End If

                    End If
                Next
            Else
                sSQL = strSQL(0)
            End If
        End If
        s = sSQL
        Return getTableSQL(sSQL)
    End Function
    ''' <summary>
    ''' True when a saved search named strName exists; a failed query gives False.
    ''' </summary>
    Public Function IsExistCondition(ByVal strName As String) As Boolean
        Dim s_SQL = " SELECT count(*)as c FROM tblSearchFile WHERE s_Name = @s_Name"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_Name", strName)})
        If dt Is Nothing Then Return False
        For Each r As DataRow In dt.Rows
            If r("c") > 0 Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Updates the saved search when s_ID is given. Otherwise a new id from getNewID is written
    ''' back through s_ID and a row is inserted, so the caller receives the new key.
    ''' </summary>
    Public Function SaveCondition(ByRef s_ID As String, ByVal s_Name As String, ByVal s_SearchFile As String, ByVal s_Type As String, ByVal s_Content As String, ByVal sCode As String, ByVal sDisplay As String, ByVal sTable As String) As Boolean
        Dim s_SQL As String = ""
        If s_ID <> "" Then
            s_SQL = " Update tblSearchFile set s_Name=@s_Name,s_SearchFile=@s_SearchFile,s_Type=@s_Type,"
            s_SQL += " s_Content=@s_Content,sCode=@sCode,sDisplay=@sDisplay,sTable=@sTable  "
            s_SQL += " where s_ID=@s_ID"
        Else
            s_ID = getNewID()
            s_SQL = " INSERT INTO tblSearchFile(s_ID,s_Name,s_SearchFile,s_Type,s_Content,sCode,sDisplay,sTable) "
            s_SQL += " VALUES(@s_ID,@s_Name,@s_SearchFile,@s_Type,@s_Content,@sCode,@sDisplay,@sTable) "
        End If
        Return execSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_ID", s_ID), New SqlParameter("@s_Name", s_Name), _
                                                  New SqlParameter("@s_SearchFile", s_SearchFile), _
                                                  New SqlParameter("@s_Type", s_Type), _
                                                  New SqlParameter("@s_Content", s_Content), _
                                                  New SqlParameter("@sCode", sCode), _
                                                  New SqlParameter("@sDisplay", sDisplay), _
                                                  New SqlParameter("@sTable", sTable)})
    End Function
    Public Function getListCondition(ByVal s_Type As String) As DataTable
        Dim s_SQL = " SELECT * FROM tblSearchFile WHERE s_Type= @s_Type"
        Return getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_Type", s_Type)})
    End Function
    ''' <summary>
    ''' Deletes the saved search and the Ls_InfoSearch rows with the same id in one batch.
    ''' </summary>
    Public Function DelCondition(ByVal s_ID As String) As Boolean
        Dim s_SQL = " DELETE FROM tblSearchFile WHERE s_ID =@s_ID"
        s_SQL += " Delete from Ls_InfoSearch where s_ID=@s_ID"
        Return execSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_ID", s_ID)})
    End Function
    ''' <summary>
    ''' Runs caller-built query text with no parameters and returns the table.
    ''' </summary>
    Public Function ExcecCondition(ByVal sql As String) As DataTable
        Return getTableSQL(sql)
    End Function
    ''' <summary>
    ''' Runs caller-built command text with no parameters and returns execSQL's result.
    ''' </summary>
    Public Function ExcecSQLCondition(ByVal sql As String) As Boolean
        Return execSQL(sql)
    End Function
    ''' <summary>
    ''' Replaces the sysvsoft row with this ID by deleting and then inserting in one batch.
    ''' </summary>
    Function UpdateSysvsoft(ByVal ID As Integer, ByVal m_DateUpdateDB As Date, ByVal m_NoteDB As String) As Boolean
        Dim sSQL = "Delete from sysvsoft where ID=@ID"
        sSQL += " Insert into sysvsoft(ID,Note,dayMonth)values(@ID,@Note,@dayMonth)"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@Note", m_NoteDB), _
                                                 New SqlParameter("@dayMonth", m_DateUpdateDB), _
                                                 New SqlParameter("@ID", ID)})
    End Function
    ''' <summary>
    ''' Compares the given date with dayMonth of sysvsoft row 1. Returns True when the given date is
    ''' later by at least one day (10 days later gives 10) or when the row is missing. Returns False
    ''' when the query fails or the difference is 0 or negative.
    ''' </summary>
    Function CheckSysRentarel(ByVal m_DateUpdateDB As Date) As Boolean
        Dim sSQL = "select value=datediff(day,dayMonth,@dayMonth) from sysvsoft where ID=1 "
        Dim Tb = getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@dayMonth", m_DateUpdateDB)})
        If Tb Is Nothing Then Return False
        If Tb.Rows.Count > 0 Then
            If Tb.Rows(0)("value") > 0 Then
                Return True
            Else

            End If
        Else
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Merges the transaction history of one object from six sources, newest first, tagging each
    ''' row with iType 0 to 5 and a fixed description. isnull turns NULL object ids into "", so an
    ''' empty s_Object_ID matches unassigned imports, orders and returns. The income and outcome
    ''' branches exclude NULL ids explicitly.
    ''' </summary>
    Public Function getTransRecords(ByVal s_Object_ID As String) As DataTable
        Dim s_SQL As String = ""
        s_SQL += " select s_Object_ID as s_ObjectID,s_Import_ID as NumberID,dt_ImportDate as dt_DayMonth,m_ImportTotal as m_Total,s_ID,N'Nhập hàng'as Description,cast(0 as int) as iType  from ls_Imports where isnull(s_Object_ID,'')=@s_ObjectID "
        s_SQL += " union all "
        s_SQL += " select s_ObjectID ,s_Order_ID as NumberID,dt_OrderDate as dt_DayMonth,m_OrderTotal as m_Total,s_ID,N'Xuất hàng'as Description,cast(1 as int) as iType from v_Orders where isnull(s_ObjectID,'')=@s_ObjectID "
        s_SQL += " union all "
        s_SQL += " select s_Object_ID as s_ObjectID,s_NumberID as NumberID,dt_DayMonth,m_Total,s_ID,N'Thu tiền'as Description,cast(2 as int) as iType from ls_Income where s_Object_ID is not null and isnull(s_Object_ID,'')=@s_ObjectID "
        s_SQL += " union all "
        s_SQL += " select s_Object_ID as s_ObjectID,s_NumberID as NumberID,dt_DayMonth,m_Total,s_ID,N'Chi tiền'as Description,cast(3 as int) as iType from ls_Outcome where s_Object_ID is not null and isnull(s_Object_ID,'')=@s_ObjectID "
        s_SQL += " union all "
        s_SQL += " select s_Object_ID as s_ObjectID,s_Order_ID as NumberID,dt_OrderDate as dt_DayMonth,m_OrderTotal as m_Total,s_ID,N'Xuất trả hàng'as Description,cast(4 as int) as iType from ls_OrderReturns where isnull(s_Object_ID,'')=@s_ObjectID"
        s_SQL += " union all "
        s_SQL += " select s_Object_ID as s_ObjectID,s_Import_ID as NumberID,dt_ImportDate as dt_DayMonth,m_ImportTotal as m_Total,s_ID,N'Nhập hàng trả'as Description,cast(5 as int) as iType from ls_ImportReturns where isnull(s_Object_ID,'')=@s_ObjectID"
        s_SQL += " order by dt_DayMonth desc "
        Return getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_ObjectID", s_Object_ID)})
    End Function

    ''' <summary>
    ''' True when the object has any non-zero balance or appears in any listed document table. All
    ''' counts come back from one UNION ALL, and the first positive count ends the loop.
    ''' </summary>
    Public Function CheckHide_Cus_Sup(ByVal s_ID As String) As Boolean
        Dim s_SQL As String = ""
        s_SQL += "select count(*) as C ,'LS_objects' as tbName from LS_objects where s_ID=@ID and (m_FirstIncome <> 0 or m_FirstOutcome <> 0 or"
        s_SQL += " m_PrepayCus <> 0 or m_PrepaySup <> 0 or m_CurIncome <> 0 or m_CurOutcome <>0)"
        s_SQL += " union all Select count(*) as C,'LS_Imports' as tbName from [LS_Imports] where [s_Object_ID]=@ID"
        s_SQL += " Union all Select count(*) as C,'V_FullOrder' as tbName from [V_FullOrder] where [s_ObjectID]=@ID"
        s_SQL += " Union all Select count(*) as C,'LS_OrderConsign' as tbName from [LS_OrderConsign] where [s_Object_ID]=@ID"
        s_SQL += " Union all Select count(*) as C,'LS_ImportConsign' as tbName from [LS_ImportConsign] where [s_Object_ID]=@ID"
        s_SQL += " Union all Select count(*) as C,'LS_PurchaseImports' as tbName from [LS_PurchaseImports] where [s_Object_ID]=@ID"
        s_SQL += " Union all Select count(*) as C,'LS_PurchaseOrders' as tbName from [LS_PurchaseOrders] where [s_Object_ID]=@ID"
        s_SQL += " Union all Select count(*) as C,'LS_Outcome' as tbName from [LS_Outcome] where [s_Object_ID]=@ID"
        s_SQL += " Union all Select count(*) as C,'LS_Income' as tbName from [LS_Income] where [s_Object_ID]=@ID"
        s_SQL += " Union all Select count(*) as C,'LS_IncomeReturn' as tbName from [LS_IncomeReturn] where [s_Object_ID]=@ID"
        s_SQL += " Union all Select count(*) as C,'LS_OutcomeReturn' as tbName from [LS_OutcomeReturn] where [s_Object_ID]=@ID"
        s_SQL += " Union all Select count(*) as C,'Ls_Quote' as tbName from [Ls_Quote] where [s_Object_ID]=@ID"
        s_SQL += " Union all Select count(*) as C,'Ls_Order_Other' as tbName from [Ls_Order_Other] where [s_ObjectID]=@ID"
        s_SQL += " Union all Select count(*) as C,'Ls_Import_Other' as tbName from [Ls_Import_Other] where [s_Object_ID]=@ID"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@ID", s_ID)})
        For Each nr As DataRow In dt.Rows
            If nr("C") > 0 Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Customer-side variant: non-zero customer balances, or any order, consignment, purchase
    ''' order, income, income return, quote or other-order row. The queries are split on ';' and run
    ''' one by one, and unlike CheckDelete a Nothing result counts as no hit.
    ''' </summary>
    Public Function CheckHide_Cus(ByVal s_ID As String) As Boolean
        Dim s_SQL As String = ""
        s_SQL += "select TOP 1 1 as C ,'LS_objects' as tbName from LS_objects where s_ID=@ID and (m_FirstIncome <> 0 or"
        s_SQL += " m_PrepayCus <> 0 or m_CurIncome <> 0);"

        s_SQL += "Select TOP 1 1 as C,'V_FullOrder' as tbName from [V_FullOrder] where [s_ObjectID]=@ID;"
        s_SQL += "Select TOP 1 1 as C,'LS_OrderConsign' as tbName from [LS_OrderConsign] where [s_Object_ID]=@ID;"

        s_SQL += "Select TOP 1 1 as C,'LS_PurchaseOrders' as tbName from [LS_PurchaseOrders] where [s_Object_ID]=@ID;"

        s_SQL += "Select TOP 1 1 as C,'LS_Income' as tbName from [LS_Income] where [s_Object_ID]=@ID;"

        s_SQL += "Select TOP 1 1 as C,'LS_IncomeReturn' as tbName from [LS_IncomeReturn] where [s_Object_ID]=@ID;"

        s_SQL += "Select TOP 1 1 as C,'Ls_Quote' as tbName from [Ls_Quote] where [s_Object_ID]=@ID;"

        s_SQL += "Select TOP 1 1 as C,'Ls_Order_Other' as tbName from [Ls_Order_Other] where [s_ObjectID]=@ID"
        Dim TbSQL = s_SQL.Split(";")
        Dim dt As DataTable
        For Each s In TbSQL
            If s.Trim <> "" Then
                dt = getTableSQL(s, New SqlParameter() {New SqlParameter("@ID", s_ID)})
                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Supplier-side variant over supplier balances and the import, consignment import, purchase
    ''' import, outcome, outcome return and other-import tables, with the same splitting and Nothing
    ''' handling.
    ''' </summary>
    Public Function CheckHide_Sup(ByVal s_ID As String) As Boolean
        Dim s_SQL As String = ""

        s_SQL += "select TOP 1 1 as C ,'LS_objects' as tbName from LS_objects where s_ID=@ID and (m_FirstOutcome <> 0 or"
        s_SQL += "  m_PrepaySup <> 0 or m_CurOutcome <>0);"

        ' ---------Nha cung cap
        s_SQL += "Select TOP 1 1 as C,'LS_Imports' as tbName from [LS_Imports] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as C,'LS_ImportConsign' as tbName from [LS_ImportConsign] where [s_Object_ID]=@ID;"

        s_SQL += "Select TOP 1 1 as C,'LS_PurchaseImports' as tbName from [LS_PurchaseImports] where [s_Object_ID]=@ID;"

        s_SQL += "Select TOP 1 1 as C,'LS_Outcome' as tbName from [LS_Outcome] where [s_Object_ID]=@ID;"

        s_SQL += "Select TOP 1 1 as C,'LS_OutcomeReturn' as tbName from [LS_OutcomeReturn] where [s_Object_ID]=@ID;"
        s_SQL += "Select TOP 1 1 as C,'Ls_Import_Other' as tbName from [Ls_Import_Other] where [s_Object_ID]=@ID"


        Dim TbSQL = s_SQL.Split(";")
        Dim dt As DataTable
        For Each s In TbSQL
            If s.Trim <> "" Then
                dt = getTableSQL(s, New SqlParameter() {New SqlParameter("@ID", s_ID)})
                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns valid customers, or suppliers when b_Customer is False, optionally by group, headed
    ''' by a "-1" m_AddNew row. That row gets b_Customer and b_Valid True so it survives the
    ''' DefaultView filter b_Valid=True. The filter affects only the default view, not tb.Rows.
    ''' </summary>
    Public Function getListObject(ByVal GroupObject As String, Optional ByVal b_Customer As Boolean = True) As DataTable
        Dim s_SQL As String = ""
        s_SQL = "Select * from Ls_Objects where "
        If b_Customer Then
            s_SQL += " b_Customer=1 "
        Else
            s_SQL += " b_Supplier=1 "
        End If

        s_SQL += " AND b_Valid=1"

        If GroupObject <> "" And GroupObject <> "0" And GroupObject <> "-1" Then
            s_SQL += " AND s_ObjectGroup_ID=@GroupObject"
        End If
        s_SQL += " Order by s_Name asc"
        Dim tb = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@GroupObject", GroupObject)})
        If tb Is Nothing Then Return Nothing
        Dim nr = tb.NewRow
        nr("s_ID") = "-1"
        nr("s_Object_ID") = ModFunction.m_AddNew
        nr("s_Name") = ModFunction.m_AddNew
        nr("b_Customer") = True
        nr("b_Valid") = True
        tb.Rows.InsertAt(nr, 0)
        tb.DefaultView.RowFilter = "b_Valid=True"
        Return tb
    End Function
    ''' <summary>
    ''' Returns the opening balances of every object, with s_ID exposed as s_Object_ID.
    ''' </summary>
    Function getListDebt() As DataTable
        Dim csql = "SELECT s_ID as s_Object_ID,m_FirstIncome,m_FirstOutcome FROM Ls_Objects"
        Return getTableSQL(csql)
    End Function
    ''' <summary>
    ''' Returns the total number of LS_Objects rows, or 0 when the query fails.
    ''' </summary>
    Public Function countItem() As Integer
        Dim s_Sql = "SELECT count(*) as c FROM LS_Objects  "
        Dim dt = getTableSQL(s_Sql)
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            Return dt.Rows(0)(0)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns the group of one object, or "" when it is missing or the query fails.
    ''' </summary>
    Function get_Group_ID(ByVal Object_ID As String) As String
        Dim s_SQL As String = "SELECT s_ObjectGroup_ID FROM LS_Objects where s_ID=@Object_ID"
        Dim dt = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@Object_ID", Object_ID)})
        If dt Is Nothing Then Return ""
        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)("s_ObjectGroup_ID").ToString
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Returns the report list. A specific group replaces the permission filter. A given ObjectID
    ''' is added with OR after all other conditions, and because AND binds tighter, that object is
    ''' returned even when it fails the validity, flag or group conditions.
    ''' </summary>
    Function getList4rReport(ByVal isCustomer As Boolean, ByVal UID As String, ByVal GroupId As String, ByVal ObjectID As String, ByVal AllValid As Boolean) As DataTable
        Dim s_SQL As String = "SELECT obj.s_ID,obj.s_Object_ID,obj.s_Name"
        s_SQL += ",obj.s_ObjectGroup_ID"
        s_SQL += ",obj.b_valid,obj.b_Customer,obj.b_Supplier"
        s_SQL += " from ls_Objects obj"
        If Not AllValid Then
            s_SQL += " where obj.b_valid=1"
        Else
            s_SQL += " where 1=1"
        End If
        If isCustomer Then
            s_SQL += " and obj.b_Customer=1"
        Else
            s_SQL += " and obj.b_Supplier=1"
        End If
        If GroupId <> "" AndAlso GroupId <> "-1" AndAlso GroupId <> "0" Then
            s_SQL += " and obj.s_ObjectGroup_ID=@s_ObjectGroup_ID"
        ElseIf uid.ToLower <> "admin" Then
            s_SQL += " and obj.s_ObjectGroup_ID IN " & DanhsachPhanquyenNhomKH(uid)
        End If
        If ObjectID <> "" AndAlso ObjectID <> "-1" AndAlso ObjectID <> "0" Then
            s_SQL += " Or obj.s_ID=@ID"
        End If
        s_SQL += " Order by obj.s_Name asc"
        Return getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@uid", UID), _
                                                        New SqlParameter("@s_ObjectGroup_ID", GroupId), _
                                                        New SqlParameter("@ID", ObjectID)})
    End Function
    ''' <summary>
    ''' Uses the same filters as getList4rReport with more columns, and Mathe from a valid card, or
    ''' "" when the left join finds none.
    ''' </summary>
    Function getListByUser(ByVal isCustomer As Boolean, ByVal UID As String, ByVal GroupId As String, ByVal ObjectID As String, ByVal AllValid As Boolean) As DataTable
        Dim s_SQL As String = "SELECT obj.s_ID,obj.s_Phone1,obj.s_Object_ID,obj.s_Name,obj.s_Address,obj.s_Phone2,obj.s_Email,obj.s_Fax"
        s_SQL += ",obj.s_ObjectGroup_ID,obj.s_PriceLevel_ID,obj.s_District_ID,obj.s_Employee_ID,obj.s_PaymentTerm"
        s_SQL += ",obj.b_valid,obj.b_Customer,obj.b_Supplier,obj.f_DiscountProduct,obj.f_Discount,obj.s_Currency,obj.m_DebtLimit"
        s_SQL += ",Mathe=isnull(t.ID,'')"
        s_SQL += " from ls_Objects obj"
        s_SQL += " Left JOIN ls_The t ON obj.s_ID=t.Object_ID AND t.Valid=1"
        If Not AllValid Then
            s_SQL += " where obj.b_valid=1"
        Else
            s_SQL += " where 1=1"
        End If
        If isCustomer Then
            s_SQL += " and obj.b_Customer=1"
        Else
            s_SQL += " and obj.b_Supplier=1"
        End If
        If GroupId <> "" AndAlso GroupId <> "-1" AndAlso GroupId <> "0" Then
            s_SQL += " and obj.s_ObjectGroup_ID=@s_ObjectGroup_ID"
        ElseIf uid.ToLower <> "admin" Then
            s_SQL += " and obj.s_ObjectGroup_ID IN " & DanhsachPhanquyenNhomKH(uid)
        End If
        If ObjectID <> "" AndAlso ObjectID <> "-1" AndAlso ObjectID <> "0" Then
            s_SQL += " Or obj.s_ID=@ID"
        End If
        s_SQL += " Order by obj.s_Name asc"
        Return getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@uid", UID), _
                                                        New SqlParameter("@s_ObjectGroup_ID", GroupId), _
                                                        New SqlParameter("@ID", ObjectID)})
    End Function
    ''' <summary>
    ''' Returns valid objects of either kind, filtered by group or by the permission list, in no
    ''' fixed order.
    ''' </summary>
    Function getListByUser(ByVal UID As String, ByVal GroupId As String) As DataTable
        Dim s_SQL As String = "SELECT s_ID,s_Object_ID,s_Name,s_Address,s_Phone1,s_Email,s_Fax"
        s_SQL += ",s_ObjectGroup_ID,s_PriceLevel_ID,s_District_ID,s_Employee_ID,s_PaymentTerm"
        s_SQL += ",b_valid,b_Customer,b_Supplier,f_DiscountProduct,f_Discount,s_Currency,m_DebtLimit"
        s_SQL += " from ls_Objects where b_valid=1"
        If GroupId <> "" AndAlso GroupId <> "-1" AndAlso GroupId <> "0" Then
            s_SQL += " and s_ObjectGroup_ID=@s_ObjectGroup_ID"
        ElseIf uid.ToLower <> "admin" Then
            s_SQL += " and s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
        End If

        Return getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@uid", UID), _
                                                        New SqlParameter("@s_ObjectGroup_ID", GroupId)})
    End Function
    ''' <summary>
    ''' Returns objects not yet alerted (isAlertDOB NULL or 0) whose birthday this calendar year is
    ''' 0 to iAlertDOB days away. Tuoi counts year boundaries since DOB, so before the birthday it
    ''' is one more than the completed years.
    ''' </summary>
    Function getListDOB(ByVal iAlertDOB As Integer) As DataTable
        Dim ssql = "select s_ID,s_Object_ID,s_Name,DOB,s_Phone1,datediff(year,DOB,getdate()) as Tuoi from Ls_Objects"
        ssql += " where isnull(isAlertDOB,0)=0 and datediff(day,getdate(),dateadd(year,datediff(year,DOB,getdate()),DOB))<=@iAlertDOB"
        ssql += " and datediff(day,getdate(),dateadd(year,datediff(year,DOB,getdate()),DOB))>=0"
        Dim tb = getTableSQL(ssql, New SqlParameter() {New SqlParameter("@iAlertDOB", iAlertDOB)})
        Return tb
    End Function
    ''' <summary>
    ''' Sets isAlertDOB for every object inside the same birthday window, or only for ObjectId when
    ''' given. Once the flag is True, getListDOB stops returning those objects.
    ''' </summary>
    Function UpdateIsAlertDOB(ByVal iAlertDOB As Integer, ByVal ObjectId As String, ByVal isAlertDOB As Boolean) As Boolean
        Dim ssql = "Update Ls_Objects set isAlertDOB=@isAlertDOB"
        ssql += " where datediff(day,getdate(),dateadd(year,datediff(year,DOB,getdate()),DOB))<=@iAlertDOB"
        ssql += " and datediff(day,getdate(),dateadd(year,datediff(year,DOB,getdate()),DOB))>=0"
        If ObjectId <> "" Then ssql += " and s_ID=@ObjectId"
        Return execSQL(ssql, New SqlParameter() {New SqlParameter("@ObjectId", ObjectId), _
                                                                                   New SqlParameter("@isAlertDOB", isAlertDOB), _
                                                                                   New SqlParameter("@iAlertDOB", iAlertDOB)})
    End Function
    ''' <summary>
    ''' Finds an object by phone and loads it without photos or contacts. The input loses dots,
    ''' spaces and dashes. It is matched against stored phones as stored, or with spaces and dots
    ''' removed, so stored "0123 456" matches input "0123-456". No match returns an empty model.
    ''' </summary>
    Function getInfoByPhone(ByVal Phone As String) As MLS_Objects
        Dim sPhone = Phone.Trim.Replace(".", String.Empty).Replace(" ", String.Empty).Replace("-", String.Empty)
        Dim ssql = "Select TOP 1 s_ID From Ls_Objects"
        ssql += " where s_Phone1=@Phone"
        ssql += " OR s_Phone2=@Phone"
        ssql += " OR Replace(Replace(s_Phone1,' ',''),'.','')=@sPhone"
        ssql += " OR Replace(Replace(s_Phone2,' ',''),'.','')=@sPhone"
        Dim tb = getTableSQL(ssql, New SqlParameter() {New SqlParameter("@Phone", Phone), _
                              New SqlParameter("@sPhone", sPhone)})
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then Return New MLS_Objects
        Return getInfo(tb.Rows(0)("s_ID").ToString, False)
    End Function
    ''' <summary>
    ''' Returns the next automatic code in the KL series: the highest numeric suffix after "KL" plus
    ''' one, so KL7 and KL12 give "KL13". With no such codes it returns "KL1", and codes whose
    ''' remainder is not numeric are ignored.
    ''' </summary>
    Public Function initObjCodeAuto() As String
        Dim s_CMPN_Initial = "KL1"
        Dim s_SQL = "SELECT isnull(MAX(cast(right(s_Object_ID,len(s_Object_ID)-len('KL'))as numeric)),0)+1 AS STT"
        s_SQL += " FROM Ls_Objects WHERE IsNumeric(right(s_Object_ID,len(s_Object_ID)-len('KL'))) = 1 AND left(s_Object_ID,2)='KL' "
        Dim dt As DataTable
        dt = getTableSQL(s_SQL)
        If Not IsNothing(dt) AndAlso dt.Rows.Count = 1 Then
            s_CMPN_Initial = "KL" + dt.Rows(0)(0).ToString
        End If
        Return s_CMPN_Initial
    End Function
    ''' <summary>
    ''' Searches valid customers: each non-empty field adds a LIKE '%text%' condition, combined with
    ''' AND and with quotes doubled. The address also searches s_Address1 and the phone also
    ''' s_Phone2. A % or _ typed by the user acts as a wildcard. Non-admin users are limited to
    ''' their permitted groups.
    ''' </summary>
    Public Function SearchObject(ByVal m As MLS_Objects, ByVal uid As String) As DataTable
        Dim sSQL = "SELECT s_ID,s_Object_ID,s_Name,s_Phone1,s_Address,N'Chọn' as sSelect FROM Ls_Objects "
        sSQL += " where b_Valid=1 and b_Customer=1"
        If (m.s_Object_ID <> "") Then
            sSQL = sSQL + " AND s_Object_ID like N'%" & m.s_Object_ID.Replace("'", "''") & "%'"
        End If

        If (m.s_Address <> "") Then
            sSQL = sSQL + " AND (s_Address like N'%" & m.s_Address.Replace("'", "''") & "%' OR s_Address1 like N'%" & m.s_Address.Replace("'", "''") & "%')"
        End If
        If (m.s_Phone1 <> "") Then
            sSQL = sSQL + " AND (s_Phone1 like N'%" & m.s_Phone1.Replace("'", "''") & "%' OR s_Phone2 like N'%" & m.s_Phone1.Replace("'", "''") & "%')"
        End If

        If (m.s_Name <> "") Then
            sSQL = sSQL + " AND s_Name like N'%" & m.s_Name.Replace("'", "''") & "%'"
        End If
        If uid.ToLower <> "admin" Then
            sSQL += " and s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
        End If
        sSQL += " Order by s_Name asc"
        Return getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@uid", uid)})
    End Function
End Class
