''' <summary>
''' Reads and writes the LS_LevelProduct table, whose rows form a tree: each row's s_Level_ID holds
''' its parent's s_ID, i_Level its depth and i_Ordinal its place among rows of the same level.
''' Lookups for the related brand (LS_BranchProduct) and group (LS_ProductGroups) tables sit beside
''' these, and getContent walks upward from a row through its parent and grandparent to its group
''' and brand. Every query goes through the inherited getTableSQL and execSQL, with values passed as
''' SqlParameter objects. getAllChild and FindListChild share the tbList field, so getAllChild must
''' start each walk and calls on one instance must not overlap. DELETEROOT relies on that walk to
''' remove a subtree before its root.
''' </summary>
Public Class DAL_LevelProduct
    Inherits DALSQL
    ''' <summary>
    ''' Collects the descendants gathered by getAllChild and FindListChild; each getAllChild call
    ''' resets it to a copy of the direct children.
    ''' </summary>
    Dim tbList As DataTable
    ''' <summary>
    ''' Returns False only when the count query succeeds and finds no row with this s_ID; a Nothing
    ''' table from getTableSQL yields True, so UPDATEDB then takes the update branch.
    ''' </summary>
    Public Function CheckExist(ByVal s_ID As String) As Boolean
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim sql As String = "Select count(*) as c from LS_LevelProduct where s_ID=@s_ID"
        Dim tb As DataTable = Me.getTableSQL(sql, par)
        If tb IsNot Nothing Then
            If tb.Rows(0)("c") = 0 Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Inserts when no row has m.s_ID and updates otherwise. For an insert with an empty s_ID, a
    ''' new id from getNewID is written back into m, so the caller can read the key after the call.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As Model.M_LevelProduct) As Boolean
        Dim sql As String = ""
        If CheckExist(m.s_ID) = False Then
            If m.s_ID = "" Then m.s_ID = getNewID()
            sql = "Insert into [LS_LevelProduct]([s_ID], [ID], [s_Name], [s_Note], "
            ' s_Level_ID and s_Group_ID are added to the column list and to the values list under
            ' the same conditions and in the same order, which keeps the two lists aligned; when
            ' left out, the insert does not set those columns.
            If m.s_Level_ID <> "" Then
                sql &= " [s_Level_ID], "
            End If

            If m.s_Group_ID <> "" Then
                sql &= " [s_Group_ID], "
            End If

            sql &= " [s_Color_ID], [i_Level], [i_Ordinal], "
            sql &= " [Valid]) values(@s_ID, @ID, @s_Name, @s_Note, "
            If m.s_Level_ID <> "" Then
                sql &= " @s_Level_ID,  "
            End If
            If m.s_Group_ID <> "" Then
                sql &= " @s_Group_ID, "
            End If
            sql &= " @s_Color_ID,@i_Level, @i_Ordinal, @Valid)"
        Else
            sql = "Update [LS_LevelProduct] set [ID]=@ID, [s_Name]=@s_Name, [s_Note]=@s_Note, "
            ' In the update, an empty s_Level_ID or s_Group_ID leaves the stored value as it is
            ' rather than clearing it.
            If m.s_Level_ID <> "" Then
                sql &= " [s_Level_ID]=@s_Level_ID, "
            End If
            If m.s_Group_ID <> "" Then
                sql &= "[s_Group_ID]=@s_Group_ID, "
            End If
            sql &= " [s_Color_ID]=@s_Color_ID, "
            sql &= " [i_Level]=@i_Level, [i_Ordinal]=@i_Ordinal, "
            sql &= " [Valid]=@Valid where s_ID=@s_ID"
        End If
        Dim par(18) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        par(1) = New SqlClient.SqlParameter("@ID", m.ID)
        par(2) = New SqlClient.SqlParameter("@s_Name", m.s_Name)
        par(3) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        par(4) = New SqlClient.SqlParameter("@s_Level_ID", m.s_Level_ID)
        par(5) = New SqlClient.SqlParameter("@s_Group_ID", m.s_Group_ID)
        par(6) = New SqlClient.SqlParameter("@s_Color_ID", m.s_Color_ID)
        par(7) = New SqlClient.SqlParameter("@i_Level", m.i_Level)
        par(8) = New SqlClient.SqlParameter("@i_Ordinal", m.i_Ordinal)
        par(9) = New SqlClient.SqlParameter("@s1", m.s1)
        par(10) = New SqlClient.SqlParameter("@s2", m.s2)
        par(11) = New SqlClient.SqlParameter("@s3", m.s3)
        par(12) = New SqlClient.SqlParameter("@f1", m.f1)
        par(13) = New SqlClient.SqlParameter("@f2", m.f2)
        par(14) = New SqlClient.SqlParameter("@f3", m.f3)
        par(15) = New SqlClient.SqlParameter("@d1", m.d1)
        par(16) = New SqlClient.SqlParameter("@d2", m.d2)
        par(17) = New SqlClient.SqlParameter("@d3", m.d3)
        par(18) = New SqlClient.SqlParameter("@Valid", m.Valid)
        Return Me.execSQL(sql, par)
    End Function

    ''' <summary>
    ''' Never returns Nothing: when no row matches, it returns a new, empty model. Null columns
    ''' become "", 0 or False through IsNull.
    ''' </summary>
    Public Function getInfo(ByVal s_ID As String) As Model.M_LevelProduct
        Dim m As New Model.M_LevelProduct
        Dim sql As String = "Select * from LS_LevelProduct where s_ID=@s_ID"
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim tb As DataTable = Me.getTableSQL(sql, par)
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            m.s_ID = IsNull(tb.Rows(0)("s_ID"), "")
            m.ID = IsNull(tb.Rows(0)("ID"), "")
            m.s_Name = IsNull(tb.Rows(0)("s_Name"), "")
            m.s_Note = IsNull(tb.Rows(0)("s_Note"), "")
            m.s_Level_ID = IsNull(tb.Rows(0)("s_Level_ID"), "")
            m.s_Group_ID = IsNull(tb.Rows(0)("s_Group_ID"), "")
            m.s_Color_ID = IsNull(tb.Rows(0)("s_Color_ID"), "")
            m.i_Level = IsNull(tb.Rows(0)("i_Level"), 0)
            m.i_Ordinal = IsNull(tb.Rows(0)("i_Ordinal"), 0)
            m.Valid = IsNull(tb.Rows(0)("Valid"), False)
        End If

        Return m
    End Function

    ''' <summary>
    ''' An i_Level of -1 (the default) lists every level; any other value filters on it. The
    ''' parameter is added in both cases, but the SQL refers to it only when the filter is appended.
    ''' </summary>
    Public Function getList(Optional ByVal i_Level As Integer = -1) As DataTable
        Dim sql As String = "Select * from LS_LevelProduct"
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@i_Level", i_Level)
        If i_Level <> -1 Then
            sql = sql & " where i_Level=@i_Level"
        End If
        sql = sql & " Order by s_Name asc"
        Dim tb As DataTable = Me.getTableSQL(sql, par)

        Return tb
    End Function

    ''' <summary>
    ''' A non-empty ID leaves that one group out of the result; an empty ID returns every
    ''' LS_LevelGroup row.
    ''' </summary>
    Public Function getLevelGroup(ID As String) As DataTable
        Dim sql As String = ""
        sql = "select * from LS_LevelGroup"
        If ID <> "" Then
            sql &= " where ID <> @ID"
        End If
        sql &= " Order by ID asc"
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@ID", ID)
        Return Me.getTableSQL(sql, par)
    End Function
    ''' <summary>
    ''' Returns True when the row still has dependents, judged by three counts: rows whose parent is
    ''' s_ID, rows two levels below it, and LS_Products rows that point at it. For example, a leaf
    ''' with two products gives counts 0, 0 and 2, and so True.
    ''' </summary>
    Public Function CheckDelete(S_ID As String) As Boolean
        Dim sql As String = ""
        Dim tb As New DataTable
        sql += " select count(*) as c from LS_LevelProduct where s_Level_ID in (select s_ID from LS_LevelProduct where s_ID=@s_ID)"
        sql += " union all"
        sql += " select count(*) as c from LS_LevelProduct where s_Level_ID in (select s_ID from LS_LevelProduct "
        sql += " where s_Level_ID in (select s_ID from LS_LevelProduct "
        sql += " where s_ID=@s_ID))"
        sql += " union all"
        sql += " select count(*) as c from LS_Products where s_Level_ID=@s_ID "
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@s_ID", S_ID)
        tb = getTableSQL(sql, par)
        ' Any one non-zero count is enough, so the order of the three union rows does not matter.
        For Each dr As DataRow In tb.Rows
            If dr("c") > 0 Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function getListBrand() As DataTable
        Dim sql As String = "Select * from LS_BranchProduct Order by s_Name asc"
        Dim tb As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter() {})
        Return tb
    End Function
    Public Function getListGroup() As DataTable
        Dim sql As String = "Select * from LS_ProductGroups Order by s_Name asc"
        Dim tb As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter() {})
        Return tb
    End Function
    ''' <summary>
    ''' Overload of getListGroup that keeps only the groups whose s_BranchID equals BrandID.
    ''' </summary>
    Public Function getListGroup(ByVal BrandID As String) As DataTable
        Dim sql As String = "Select * from LS_ProductGroups where s_BranchID=@BrandID Order by s_Name asc"
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@BrandID", BrandID)
        Dim tb As DataTable = Me.getTableSQL(sql, par)

        Return tb
    End Function
    ''' <summary>
    ''' Overload of getList: a String argument selects this group filter, while no argument or an
    ''' Integer selects the level filter above.
    ''' </summary>
    Public Function getList(ByVal Group_ID As String) As DataTable
        Dim sql As String = "Select * from LS_LevelProduct where s_Group_ID=@Group_ID Order by  s_Name asc"
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@Group_ID", Group_ID)
        Dim tb As DataTable = Me.getTableSQL(sql, par)

        Return tb
    End Function

    ''' <summary>
    ''' Runs as one batch: products that point at this row lose their s_Level_ID first, then the row
    ''' is deleted. Child rows in LS_LevelProduct are left as they are; DELETEROOT removes them
    ''' before it calls this for the root.
    ''' </summary>
    Public Function DELETEDB(ByVal s_ID As String) As Boolean
        Dim sql As String = " Update ls_Products set s_Level_ID=NULL where s_Level_ID=@s_ID"
        sql &= " Delete from LS_LevelProduct where s_ID=@s_ID"
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        If Me.execSQL(sql, par) = False Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Deletes every descendant in the order getAllChild returns them, then the root. It returns
    ''' False at the first DELETEDB that fails, and this method does not restore rows it has already
    ''' deleted.
    ''' </summary>
    Public Function DELETEROOT(ByVal s_ID As String) As Boolean
        Dim tbChild As DataTable = Me.getAllChild(s_ID)
        For Each dr As DataRow In tbChild.Rows
            If Me.DELETEDB(dr("s_ID")) = False Then Return False
        Next

        Return Me.DELETEDB(s_ID)
    End Function

    ''' <summary>
    ''' Returns only the direct children; getAllChild returns the whole subtree.
    ''' </summary>
    Public Function getListChild(ByVal s_ID As String) As DataTable
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim sql As String = "Select * from LS_LevelProduct where s_Level_ID=@s_ID Order by s_Name asc"
        Dim tb As DataTable = Me.getTableSQL(sql, par)
        Return tb
    End Function
    ''' <summary>
    ''' Builds the whole subtree below s_ID, without s_ID itself. All direct children come first,
    ''' sorted by name, followed by each child's own descendants, depth-first. Example: a root R
    ''' with children A and B, A1 under A, A2 under A1 and B1 under B gives A, B, A1, A2, B1.
    ''' </summary>
    Public Function getAllChild(ByVal s_ID As String) As DataTable
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim sql As String = "Select * from LS_LevelProduct where s_Level_ID=@s_ID Order by s_Name asc"
        Dim tb As DataTable = Me.getTableSQL(sql, par)
        ' Copy gives tbList the same columns as the query result, which FindListChild relies on
        ' when it copies values by column index.
        tbList = tb.Copy
        For Each dr As DataRow In tb.Rows
            Me.FindListChild(dr("s_ID"))
        Next

        Return tbList
    End Function
    ''' <summary>
    ''' Appends each child of s_ID to tbList and recurses into it before moving to the next sibling,
    ''' so the walk ends only if the parent links form no cycle.
    ''' </summary>
    Private Sub FindListChild(ByVal s_ID As String)
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim sql As String = "Select * from LS_LevelProduct where s_Level_ID=@s_ID Order by s_Name asc"
        Dim tb As DataTable = Me.getTableSQL(sql, par)
        For Each dr As DataRow In tb.Rows
            Dim tempRow As DataRow = tbList.NewRow
            For index As Integer = 0 To tbList.Columns.Count - 1
                tempRow(index) = dr(index)
            Next
            tbList.Rows.Add(tempRow)

            Me.FindListChild(dr("s_ID"))
        Next
    End Sub

    ''' <summary>
    ''' Returns one more than the highest i_Ordinal on this level, or 1 when the level is empty; for
    ''' example, ordinals 1, 2 and 5 give 6.
    ''' </summary>
    Public Function getNextOrdinal(ByVal i_Level As Integer) As Integer
        Dim sql As String = "Select (isnull(max(i_Ordinal),0) +1) as M from LS_LevelProduct where i_Level=@i_Level"
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@i_Level", i_Level)
        Dim tb As DataTable = Me.getTableSQL(sql, par)
        If tb IsNot Nothing Then
            Return tb.Rows(0)("M")
        End If
        Return 1
    End Function

    Public Function CheckDuplicate(ID As String, ByVal s_ID As String, ByVal i_Level As Integer) As Boolean
        Dim sql As String = "Select count(*) as C from LS_LevelProduct where [ID]=@ID and s_ID<>@s_ID and i_Level=@i_Level"
        Dim par(2) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@ID", ID)
        par(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        par(2) = New SqlClient.SqlParameter("@i_Level", i_Level)
        Dim tb As DataTable = Me.getTableSQL(sql, par)
        If tb IsNot Nothing Then
            If tb.Rows(0)("C") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Puts the row, its parent and its grandparent into the first table of the DataSet, followed
    ''' by the group tables and then the brand tables. When no LS_LevelProduct row matches, s_ID is
    ''' looked up as a group id instead.
    ''' </summary>
    Public Function getContent(ByVal s_ID As String) As DataSet
        Dim sql As String = ""
        Dim ds As New DataSet
        Dim tb As New DataTable
        sql += " select * from LS_LevelProduct where s_ID=@s_ID"
        sql += " union all"
        sql += " select * from LS_LevelProduct where s_ID in (select s_Level_ID from LS_LevelProduct where s_ID=@s_ID)"
        sql += " union all"
        sql += " select * from LS_LevelProduct where s_ID in (select s_Level_ID from LS_LevelProduct "
        sql += " where s_ID in (select s_Level_ID from LS_LevelProduct "
        sql += " where s_ID=@s_ID))"
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        tb = getTableSQL(sql, par)
        ds.Tables.Add(tb)
        If tb.Rows.Count = 0 Then
            sql = "select * from LS_ProductGroups where s_ID=@s_ID"
            tb = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", s_ID)})
            ds.Tables.Add(tb)
        Else
            ' Only rows with i_Level 0 fetch a group; a null i_Level reads as -1 and is skipped.
            ' Reassigning tb inside the loop does not change the rows being walked, because For
            ' Each took the original collection once; afterwards tb holds the last group table
            ' fetched, if any.
            For Each dr As DataRow In tb.Rows
                If IsNull(dr("i_Level"), -1) = 0 Then
                    sql = "select * from LS_ProductGroups where s_ID=@s_ID"
                    tb = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", dr("s_Group_ID").ToString)})
                    ds.Tables.Add(tb)
                End If
            Next
        End If
        ' An empty tb at this point means s_ID is looked up as a brand id. Otherwise, when the last
        ' table has s_BranchID, the brand of each of its rows is fetched through it. Tables therefore arrive as
        ' categories, then groups, then brands.
        If tb.Rows.Count = 0 Then
            sql = "Select * from LS_BranchProduct where s_ID=@s_ID"
            tb = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", s_ID)})
            ds.Tables.Add(tb)
        ElseIf tb.Columns.Contains("s_BranchID") Then
            ' As above, tb is replaced on each pass while the loop keeps walking the rows of the
            ' table it started with.
            For Each dr As DataRow In tb.Rows
                sql = "Select * from LS_BranchProduct where s_ID=@s_ID"
                tb = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", dr("s_BranchID").ToString)})
                ds.Tables.Add(tb)
            Next
        End If
        Return ds

    End Function
    ''' <summary>
    ''' Returns the children and grandchildren of S_ID in one table, the same two levels that
    ''' CheckDelete counts.
    ''' </summary>
    Public Function getContent2(ByVal S_ID As String) As DataTable
        Dim sql As String = ""
        Dim tb As New DataTable
        sql += " select * from LS_LevelProduct where s_Level_ID in (select s_ID from LS_LevelProduct where s_ID=@s_ID)"
        sql += " union all"
        sql += " select * from LS_LevelProduct where s_Level_ID in (select s_ID from LS_LevelProduct "
        sql += " where s_Level_ID in (select s_ID from LS_LevelProduct "
        sql += " where s_ID=@s_ID))"
        Dim par(0) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@s_ID", S_ID)
        tb = getTableSQL(sql, par)
        Return tb
    End Function
End Class
