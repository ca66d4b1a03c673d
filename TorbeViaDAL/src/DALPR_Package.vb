' Saves and loads the packaging rows of a product: package name, width, height, length, net and
' gross weight, and a note. UPDATEDB sends each non-null MPR_Package to the private UPDATE, which
' inserts it into PR_Package, and stops at the first failure. Deletion and lookup both go through
' stored procedures keyed by product id, and the database defines what they do. getInfo turns each
' returned row into an MPR_Package, with "" or 0 for null columns.
Imports TorbeVia.Model

Public Class DALPR_Package
    Inherits DALSQL
    ''' <summary>
    ''' Inserts one row. Each placeholder in the statement is bound by name to the matching
    ''' parameter below, so the order of the array does not need to follow the column order.
    ''' </summary>
    Private Function UPDATE(m As MPR_Package, cn As M_Connection) As Boolean
        Dim sql As String = "Insert into [PR_Package]([s_Product_ID], [s_package], [i_Width], [i_Height], [i_Length], [i_Netweight], [i_Grossweight], [s_Note]) values( @s_Product_ID, @s_package, @i_Width, @i_Height, @i_Length, @i_Netweight, @i_Grossweight, @s_Note)"
        ' _para(9) declares ten elements, indexes 0 to 9.
        Dim _para(9) As SqlClient.SqlParameter
        _para(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        _para(1) = New SqlClient.SqlParameter("@s_Product_ID", m.s_Product_ID)
        _para(2) = New SqlClient.SqlParameter("@s_package", m.s_package)
        _para(3) = New SqlClient.SqlParameter("@i_Width", m.i_Width)
        _para(4) = New SqlClient.SqlParameter("@i_Height", m.i_Height)
        _para(5) = New SqlClient.SqlParameter("@i_Length", m.i_Length)
        _para(6) = New SqlClient.SqlParameter("@i_Netweight", m.i_Netweight)
        _para(7) = New SqlClient.SqlParameter("@i_Grossweight", m.i_Grossweight)
        _para(8) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        _para(9) = New SqlClient.SqlParameter("@i_IDSort", m.i_IDSort)
        Return execSQL(cn, sql, _para)
    End Function
    ''' <summary>
    ''' An empty list returns True and null entries are skipped. The first False from UPDATE ends
    ''' the loop, and rows inserted before it are not removed here.
    ''' </summary>
    Public Function UPDATEDB(ByVal Arrm As IList(Of MPR_Package), ByVal cn As M_Connection) As Boolean

        For Each c As MPR_Package In Arrm
            If Not c Is Nothing Then
                If UPDATE(c, cn) = False Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    Public Function DELETEDB(Product_ID As String, cn As M_Connection) As Boolean

        ' The product id is the only input. Which rows the procedure removes is decided in the
        ' database.
        Dim sql As String = "Exec sp_Delete_Package @Product_ID"
        Dim _para(0) As SqlClient.SqlParameter
        _para(0) = New SqlClient.SqlParameter("@Product_ID", Product_ID)
        Return Me.execSQL(cn, sql, _para)
    End Function
    Public Function getInfo(Product_ID As String) As IList(Of MPR_Package)
        ' The mapping below expects the procedure's result to have columns named s_ID,
        ' s_Product_ID, s_package, the four size and weight columns, s_Note and i_IDSort.
        Dim sql As String = "Exec sp_getInfo_Package @Product_ID"
        Dim _para(0) As SqlClient.SqlParameter
        _para(0) = New SqlClient.SqlParameter("@Product_ID", Product_ID)
        Dim _table As DataTable = Me.getTableSQL(sql, _para)
        Dim _Obj As New List(Of MPR_Package)
        ' When getTableSQL returns Nothing, the result is an empty list, never Nothing.
        If Not _table Is Nothing Then
            For i As Integer = 0 To _table.Rows.Count - 1
                Dim obj As New MPR_Package()
                obj.s_ID = IsNull(_table.Rows(i)("s_ID"), "")
                obj.s_Product_ID = IsNull(_table.Rows(i)("s_Product_ID"), "")
                obj.s_package = IsNull(_table.Rows(i)("s_package"), "")
                ' Null sizes and weights become 0, so a stored zero and a missing value look the
                ' same to callers.
                obj.i_Width = IsNull(_table.Rows(i)("i_Width"), 0)
                obj.i_Height = IsNull(_table.Rows(i)("i_Height"), 0)
                obj.i_Length = IsNull(_table.Rows(i)("i_Length"), 0)
                obj.i_Netweight = IsNull(_table.Rows(i)("i_Netweight"), 0)
                obj.i_Grossweight = IsNull(_table.Rows(i)("i_Grossweight"), 0)
                obj.s_Note = IsNull(_table.Rows(i)("s_Note"), "")
                obj.i_IDSort = IsNull(_table.Rows(i)("i_IDSort"), 0)
                _Obj.Add(obj)
            Next

        End If
        Return _Obj
    End Function


End Class
