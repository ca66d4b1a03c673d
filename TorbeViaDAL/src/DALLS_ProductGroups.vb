' Reads and writes rows of the LS_ProductGroups table through the inherited getTableSQL and
' execSQL helpers, mixing inline parameterized SQL with stored procedures. UPDATEDB first counts
' matching rows, by group code or by s_ID, to choose between insert and update. It then writes
' s_BranchID only when that branch is found in Ls_BranchProduct. DELETEDB asks checkDelete before
' running the delete procedure, then has DAL_Public reset the table's identity. getInfo and
' SetInfo copy one row onto an MLS_ProductGroups model, passing each column through IsNull with an
' empty-string or zero fallback.
Imports TorbeVia.Model
Public Class DALLS_ProductGroups : Inherits DALSQL
    ''' <summary>
    ''' isCode chooses the key column: True matches s_ProductGroup_ID and False matches s_ID. The
    ''' function returns False only when the count is zero. A Nothing result returns True, which
    ''' sends UPDATEDB down the update path.
    ''' </summary>
    Public Function CheckExist(ByVal s_ID As String, ByVal isCode As Boolean) As Boolean
        Dim m_strSQL As String = "Select count(*) as c from LS_ProductGroups where s_ProductGroup_ID=@s_ID"
        If isCode = False Then m_strSQL = "Select count(*) as c from LS_ProductGroups where s_ID=@s_ID"

        Dim Tb As DataTable = getTableSQL(m_strSQL, New SqlClient.SqlParameter("@s_ID", s_ID))

        If Tb IsNot Nothing Then
            ' A count(*) query always yields one row, so Rows(0) is present whenever the table
            ' itself came back.
            If Tb.Rows(0)("c") = 0 Then Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Uses the same counting pattern against Ls_BranchProduct. A failed lookup also counts as
    ''' present, so the branch column is still written.
    ''' </summary>
    Private Function CheckExistBranch(ByVal ID As String) As Boolean
        Dim m_strSQL As String = "Select count(*) as c from Ls_BranchProduct where s_ID=@s_ID"
        Dim Tb As DataTable = getTableSQL(m_strSQL, New SqlClient.SqlParameter("@s_ID", ID))
        If Not Tb Is Nothing Then
            If Tb.Rows(0)("c") = 0 Then Return False
        End If
        Return True
    End Function
    Private Function getNextID() As String
        ' IDENT_CURRENT gives the table's current identity value, and one is added to it. For
        ' example, a current value of 41 yields "GPR_42", and a null yields "GPR_1". The function
        ' returns "-1" when the query fails.
        Dim Tb As DataTable = getTableSQL("Select isnull(IDENT_CURRENT('LS_ProductGroups'),0)+1 as M")
        If Tb IsNot Nothing Then Return "GPR_" & Tb.Rows(0)("M").ToString
        Return "-1"
    End Function

    ''' <summary>
    ''' isCheckCode decides both which key CheckExist tests and which column the update's WHERE
    ''' clause matches on. sMsg is never assigned here.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_ProductGroups, ByVal isCheckCode As Boolean, Optional ByRef sMsg As String = "") As Boolean
        Dim bExist As Boolean
        If isCheckCode = True Then
            bExist = CheckExist(m.s_ProductGroup_ID, isCheckCode)
        Else
            bExist = CheckExist(m.s_ID, isCheckCode)
        End If
        Dim strSQL As String
        If bExist = False Then ' insert
            ' A blank s_ID is filled from getNextID before the insert.
            If m.s_ID = "" Then m.s_ID = getNextID()
            Dim tb As DataTable = getTableSQL("Select 1 as c from LS_ProductGroups where s_ID=@ID", New SqlClient.SqlParameter("@ID", m.s_ID))
            ' If the chosen s_ID is already taken, it is replaced by a fresh GUID string so the
            ' insert does not reuse an existing key.
            If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
                m.s_ID = Guid.NewGuid.ToString
            End If
            ' s_BranchID is written only when that branch exists; otherwise the column is left out
            ' of the statement entirely.
            If CheckExistBranch(m.s_BranchID) Then
                strSQL = "Insert into [LS_ProductGroups]([s_ID],[s_ProductGroup_ID], [s_Name], [s_Note], [s_BranchID]) " & _
                                        "values(@s_ID,@s_ProductGroup_ID, @s_Name, @s_Note, @s_BranchID)"
            Else
                strSQL = "Insert into [LS_ProductGroups]([s_ID],[s_ProductGroup_ID], [s_Name], [s_Note]) " & _
                                        "values(@s_ID,@s_ProductGroup_ID, @s_Name, @s_Note)"
            End If
        Else 'update
            If CheckExistBranch(m.s_BranchID) Then
                strSQL = "Update [LS_ProductGroups] set [s_ProductGroup_ID]=@s_ProductGroup_ID, [s_Name]=@s_Name, " & _
                                            "[s_Note]=@s_Note, [s_BranchID]=@s_BranchID"
            Else
                strSQL = "Update [LS_ProductGroups] set [s_ProductGroup_ID]=@s_ProductGroup_ID, [s_Name]=@s_Name, " & _
                                            "[s_Note]=@s_Note"
            End If
            ' When matching by code, a non-empty s_ID from the model overwrites the stored one.
            If isCheckCode = True Then
                ' When matching by code, an empty model s_ID leaves the stored s_ID untouched
                ' instead of blanking it.
                If m.s_ID <> "" Then strSQL &= ",s_ID=@s_ID"
                strSQL &= " where [s_ProductGroup_ID]=@s_ProductGroup_ID "
            Else
                strSQL &= " where [s_ID]=@s_ID"
            End If
        End If

        ' The same six parameters are sent whichever statement was chosen. Any that the text does
        ' not name are simply unused.
        Dim p(5) As SqlClient.SqlParameter
        p(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        p(1) = New SqlClient.SqlParameter("@s_ProductGroup_ID", m.s_ProductGroup_ID)
        p(2) = New SqlClient.SqlParameter("@s_Name", m.s_Name)
        p(3) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        p(4) = New SqlClient.SqlParameter("@s_BranchID", m.s_BranchID)
        p(5) = New SqlClient.SqlParameter("@i_Ordinal", m.i_Ordinal)
        Return execSQL(strSQL, p)


    End Function

    Public Function DELETEDB(ByVal ID As String) As Boolean

        ' checkDelete returning True means the group is still referenced, so the delete is refused
        ' and False is returned.
        If checkDelete(ID) = True Then Return False
        Dim strSQL As String
        strSQL = "Exec sp_Delete_ProductGroups @s_ID"

        Dim p(0) As SqlClient.SqlParameter
        p(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Dim bExec As Boolean = execSQL(strSQL, p)
        ' The identity reset runs only after the delete procedure reports success.
        If bExec = True Then
            Dim db As New DAL_Public
            db.ResetIndentity("LS_ProductGroups")
            Return True
        Else
            Return False
        End If

    End Function

    Public Function getList() As DataTable
        Dim strSQL As String = "Exec sp_getList_ProductGroups"
        Return getTableSQL(strSQL)
    End Function
    ''' <summary>
    ''' An empty Branch_ID returns every group. The parameter is still passed but not referenced in
    ''' that case.
    ''' </summary>
    Public Function getList2(ByVal Branch_ID As String) As DataTable
        Dim strSQL As String = "Select * from Ls_ProductGroups"
        If Branch_ID <> "" Then strSQL &= " where s_BranchID=@Branch_ID"
        strSQL &= " Order by s_Name"
        Return getTableSQL(strSQL, New SqlClient.SqlParameter("@Branch_ID", Branch_ID))
    End Function
    Public Function getList2() As DataTable
        ' IsSelect is a bit column fixed at false for each row, giving callers a checkbox column
        ' to toggle.
        Return getTableSQL("Select IsSelect=cast(0 as bit), s_ID,s_ProductGroup_ID,s_Name,s_BranchID from [Ls_ProductGroups] Order by s_Name asc")
    End Function
    Public Function getList(ByVal ID As String) As DataTable
        Dim strSQL As String = "Select * from Ls_ProductGroups where s_ID=@s_ID"
        Return getTableSQL(strSQL, New SqlClient.SqlParameter("@s_ID", ID))
    End Function


    ''' <summary>
    ''' Returns a blank model rather than Nothing when the procedure fails or finds no row, so
    ''' callers must check s_ID.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_ProductGroups
        Dim m As New MLS_ProductGroups
        Dim strSQL As String
        strSQL = "Exec sp_getInfo_ProductGroups @s_ID"
        Dim tb1 As DataTable = getTableSQL(strSQL, _
                                     New SqlClient.SqlParameter("@s_ID", ID))
        If tb1 IsNot Nothing Then
            If tb1.Rows.Count > 0 Then
                m.s_ID = IsNull(tb1.Rows(0)("s_ID"), "")
                m.s_ProductGroup_ID = IsNull(tb1.Rows(0)("s_ProductGroup_ID"), "")
                m.s_Name = IsNull(tb1.Rows(0)("s_Name"), "")
                m.s_Note = IsNull(tb1.Rows(0)("s_Note"), "")
                m.s_BranchID = IsNull(tb1.Rows(0)("s_BranchID"), "")
                m.i_Ordinal = IsNull(tb1.Rows(0)("i_Ordinal"), 0)
            End If
        End If
        Return m
    End Function

    ''' <summary>
    ''' Returns True only when the duplicate-check procedure returns zero rows. Both a found row and
    ''' a failed query return False.
    ''' </summary>
    Public Function checkSave(ByVal ProductGroup_ID As String, ByVal s_ID As String) As Boolean
        Dim p(1) As SqlClient.SqlParameter
        p(0) = New SqlClient.SqlParameter("@ProductGroup_ID", ProductGroup_ID)
        p(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim strSQL As String = "Exec sp_CheckDulicate_ProductGroups @s_ID,@ProductGroup_ID"
        Dim tb As DataTable = getTableSQL(strSQL, p)
        If tb IsNot Nothing Then
            If tb.Rows.Count > 0 Then
                Return False
            End If
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns True when column c of the first row is above zero. A failed query returns False,
    ''' which lets DELETEDB proceed.
    ''' </summary>
    Public Function checkDelete(ByVal ID As String) As Boolean
        Dim pa(0) As SqlClient.SqlParameter
        pa(0) = New SqlClient.SqlParameter("@ID", ID)

        Dim strSQL As String = "Exec sp_CheckDelete_ProductGroups @ID"
        Dim tb As DataTable = getTableSQL(strSQL, pa)
        If tb Is Nothing Then  '' tb is nothing
            Return False
        Else
            If tb.Rows(0)("c") > 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Uses the same logic as checkDelete, but counts PR_EDiscountGroup_Detail rows that reference
    ''' the group through s_ProGroupID.
    ''' </summary>
    Public Function checkDelete_2(ByVal ID As String) As Boolean
        Dim pa(0) As SqlClient.SqlParameter
        pa(0) = New SqlClient.SqlParameter("@ID", ID)

        Dim strSQL As String = "select count(*)as C  from PR_EDiscountGroup_Detail where s_ProGroupID=@ID"
        Dim tb As DataTable = getTableSQL(strSQL, pa)
        If tb Is Nothing Then  '' tb is nothing
            Return False
        Else
            If tb.Rows(0)("c") > 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Maps a group code to its s_ID through a stored procedure, returning "" when there is no
    ''' match.
    ''' </summary>
    Public Function getID(ByVal s_GroupID As String) As String
        Dim strSQL As String = "Exec sp_getID_ProductGroups @s_ProductGroup_ID"
        Dim Tb As DataTable = getTableSQL(strSQL, New SqlClient.SqlParameter("@s_ProductGroup_ID", s_GroupID))
        If Tb IsNot Nothing AndAlso Tb.Rows.Count > 0 Then
            Return Tb.Rows(0)("s_ID")
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Inserts a placeholder row at index 0 with s_ID "-1" and the ModFunction.m_AddNew text. The
    ''' table from DALBranchProduct is used without a Nothing check.
    ''' </summary>
    Public Function getListBranch() As DataTable
        Dim db As New DALBranchProduct
        Dim Tb As DataTable = db.getList
        Dim dr2 As DataRow
        dr2 = Tb.NewRow
        dr2("s_ID") = "-1"
        dr2("s_BranchProduct_ID") = ModFunction.m_AddNew
        dr2("s_Name") = " "
        Tb.Rows.InsertAt(dr2, 0)
        Return Tb
    End Function
    Public Function getCode(ByVal CodeID As String) As String
        ' Performs the same code-to-s_ID lookup as getID, but with inline SQL.
        Dim Tb As DataTable = getTableSQL("Select s_ID from Ls_ProductGroups where s_ProductGroup_ID=@CodeID", New SqlClient.SqlParameter("@CodeID", CodeID))
        If Tb IsNot Nothing AndAlso Tb.Rows.Count > 0 Then Return Tb.Rows(0)("s_ID").ToString
        Return ""
    End Function
    ''' <summary>
    ''' tb is not used. dr must carry all six columns, including i_Ordinal, or the indexer throws.
    ''' </summary>
    Public Function SetInfo(ByVal dr As DataRow, ByVal tb As DataTable) As MLS_ProductGroups
        Dim m As New MLS_ProductGroups
        m.s_ID = IsNull(dr("s_ID"), "")
        m.s_ProductGroup_ID = IsNull(dr("s_ProductGroup_ID"), "")
        m.s_Name = IsNull(dr("s_Name"), "")
        m.s_Note = IsNull(dr("s_Note"), "")
        m.s_BranchID = IsNull(dr("s_BranchID"), "")
        m.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
        Return m
    End Function


    Function countItem() As Integer

        Dim strSQL As String
        strSQL = "SELECT count(*) as c FROM Ls_ProductGroups  "
        Dim tb1 As DataTable = getTableSQL(strSQL)
        ' Returns zero both when the query fails and when it returns no rows.
        If IsNothing(tb1) OrElse tb1.Rows.Count <= 0 Then Return 0
        Return tb1.Rows(0)(0)
    End Function

End Class
