' Stores and lists branches in Ls_Chinhanh. UpdateDB inserts or updates one row, with getID
' handing out the next integer ID for new rows. The read methods return all branches, one branch,
' or the branches a user has rights to. CheckDel reports True only when no listed table refers to
' the branch ID, while DeleteDB removes the row without any such check.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Public Class DAL_Chinhanh
    Inherits DALSQL
    ''' <summary>
    ''' The next ID is the highest ID plus 1, so 1 for an empty table; if the query fails the result
    ''' is 0.
    ''' </summary>
    Private Function getID() As Integer
        Dim total As Integer
        Dim dt As DataTable
        dt = getTableSQL("Select isnull(Max(ID),0)+1 as M from Ls_Chinhanh")
        If dt IsNot Nothing Then
            total = dt.Rows(0)("M")
        Else
        End If
        Return total
    End Function
    Public Function UpdateDB(ByVal m As M_Chinhanh) As Boolean
        Dim s As String
        s = ""
        ' ID 0 marks a new branch, which gets the next ID and is inserted; any other ID updates
        ' the matching row and changes nothing if none exists.
        If m.ID = 0 Then
            m.ID = getID()
            s = "Insert into [Ls_Chinhanh]([ID], [Code], [Name], [Address], [Phone1], [Phone2], [Note]) values(@ID, @Code, @Name, @Address, @Phone1, @Phone2, @Note)"
        Else
            s = "Update [Ls_Chinhanh] set [Code]=@Code, [Name]=@Name, [Address]=@Address, [Phone1]=@Phone1, [Phone2]=@Phone2, [Note]=@Note where ID=@ID"
        End If
        Return execSQL(s, _
                            New SqlParameter("@ID", m.ID), _
                            New SqlParameter("@Code", m.Code), _
                            New SqlParameter("@Name", m.Name), _
                            New SqlParameter("@Address", m.Address), _
                            New SqlParameter("@Phone1", m.Phone1), _
                            New SqlParameter("@Phone2", m.Phone2), _
                            New SqlParameter("@Note", m.Note))
    End Function
    Public Function getList() As DataTable
        Return getTableSQL("Select * from Ls_Chinhanh order by ID")
    End Function
    Public Function getListRight(ByVal UID As String) As DataTable
        Dim sSQL As String = "Select * from Ls_Chinhanh cn"
        ' The user admin, ignoring case and surrounding spaces, sees all branches. Other users see
        ' only branches that have a PR_FunRight_EXT row with R=1 for their UID and FuncID equal to
        ' CN plus the branch ID, e.g. CN3 for ID 3.
        If UID.Trim.ToLower <> "admin" Then
            sSQL &= " Where exists(Select R from PR_FunRight_EXT f where f.R=1 AND f.UID=@UID AND f.FuncID='CN'+Cast(cn.ID as nvarchar(50)))"
        End If
        sSQL &= " order by cn.ID"
        Return getTableSQL(sSQL, New SqlParameter("@UID", UID))
    End Function
    Public Function getList(ByVal ID As Integer) As DataTable
        Return getTableSQL("Select TOP 1 * from Ls_Chinhanh where ID=@ID", _
                        New SqlParameter("@ID", ID))
    End Function
    ''' <summary>
    ''' When no row matches, the returned model keeps its default values instead of being Nothing.
    ''' </summary>
    Public Function getInfo(ByVal ID As Integer) As M_Chinhanh
        Dim m As New M_Chinhanh
        Dim dt As DataTable = getTableSQL("Select TOP 1 * from Ls_Chinhanh where ID=@ID", _
                                    New SqlParameter("@ID", ID))
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            m.ID = IsNull(dt.Rows(0)("ID"), 0)
            m.Code = IsNull(dt.Rows(0)("Code"), "")
            m.Name = IsNull(dt.Rows(0)("Name"), "")
            m.Address = IsNull(dt.Rows(0)("Address"), "")
            m.Phone1 = IsNull(dt.Rows(0)("Phone1"), "")
            m.Phone2 = IsNull(dt.Rows(0)("Phone2"), "")
            m.Note = IsNull(dt.Rows(0)("Note"), "")
        End If
        Return m
    End Function
    Public Function DeleteDB(ByVal ID As Integer) As Boolean
        Return execSQL("Delete from Ls_Chinhanh where ID=@ID", _
                        New SqlParameter("@ID", ID))
    End Function
    ''' <summary>
    ''' Returns True only when every query ran and found no row for the branch; a failed query
    ''' counts as the branch being in use.
    ''' </summary>
    Public Function CheckDel(ByVal ID As Integer) As Boolean
        Dim s As String = ""
        s = "select TOP 1 1 as c from v_fullOrder where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from Ls_Imports where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from ls_Income where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from ls_Outcome where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from Ls_ImportReturns where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from LS_PurchaseImports where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from LS_PurchaseOrders where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from Ls_Quote where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from Ls_Order_Other where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from Ls_Import_Other where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from LS_OrderReturns where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from LS_USER where Machinhanh=@ID;"
        s &= " select TOP 1 1 as c from Ls_Trans where Machinhanh=@ID"

        ' The batch is split on semicolons and each statement runs on its own with the same @ID;
        ' empty pieces are skipped.
        Dim a = s.Split(";"c)
        Dim dt As DataTable
        For Each i In a
            If i.Trim = "" Then

            Else
                dt = getTableSQL(i, _
                                 New SqlParameter("@ID", ID))
                If dt Is Nothing Then
                    Return False
                ElseIf dt.Rows.Count > 0 Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function
End Class
