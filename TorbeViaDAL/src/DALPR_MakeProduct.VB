Imports TorbeVia.Model
Imports System.Data.SqlClient

Public Class DALPR_MakeProduct
    Inherits DALSQL

    Public Function UPDATE(ByVal m As MPR_MakeProduct, ByVal cn As M_Connection) As Boolean

        Dim sSQL As String
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            sSQL = "Insert into [PR_MakeProduct]([s_ID],[s_Product_ID], [s_Product_ID_1], [f_Qty], [s_Note]) values( @s_ID,@s_Product_ID, @s_Product_ID_1, @f_Qty, @s_Note)"
        Else
            sSQL = "Update [PR_MakeProduct] set [f_Qty]=@f_Qty, [s_Note]=@s_Note where s_ID=@s_ID"
        End If
        Dim Params() As SqlParameter
        ReDim Params(5)
        Params(0) = New SqlParameter("@s_ID", m.s_ID)
        Params(1) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        Params(2) = New SqlParameter("@s_Product_ID_1", m.s_Product_ID_1)
        Params(3) = New SqlParameter("@f_Qty", m.f_Qty)
        Params(4) = New SqlParameter("@s_Note", m.s_Note)
        Params(5) = New SqlParameter("@i_IDSort", m.i_IDSort)
        Return execSQL(cn, sSQL, Params)
    End Function
    Public Function UpdateProMake(ByVal ID As String) As Boolean
        Dim sSQL As String = ""
        sSQL = "Update [LS_Products] set "
        sSQL += "    [f_TemplNum]=@f_TemplNum, [f_NumEndPro]=@f_NumEndPro where [s_ID]=@s_ID "
        Dim Params() As SqlParameter
        ReDim Params(2)
        Params(0) = New SqlParameter("@s_ID", ID)
        Params(1) = New SqlParameter("@f_TemplNum", 0)
        Params(2) = New SqlParameter("@f_NumEndPro", 0)
        Return execSQL(sSQL, Params)
    End Function
    Public Function UpdateProMake(ByVal ID As String, ByVal sotp As Double) As Boolean
        Dim sSQL As String = ""
        sSQL = "Update [LS_Products] set "
        sSQL += " [f_TemplNum]=@f_TemplNum where [s_ID]=@s_ID "
        Dim Params() As SqlParameter
        ReDim Params(1)
        Params(0) = New SqlParameter("@s_ID", ID)
        Params(1) = New SqlParameter("@f_TemplNum", sotp)
        Return execSQL(sSQL, Params)
    End Function
    Public Function UPDATEDB(ByVal arr As IList(Of MPR_MakeProduct), ByVal cn As M_Connection) As Boolean
        For Each m As MPR_MakeProduct In arr

            If UPDATE(m, cn) = False Then
                Return False
            End If
        Next

        Return True


    End Function
    Public Function DELETEDB(ByVal Product_ID As String, ByVal cn As M_Connection) As Boolean
        Dim sSQL As String = "Exec sp_Delete_MakeProduct @Product_ID"
        Dim Params() As SqlParameter
        ReDim Params(0)
        Params(0) = New SqlParameter("@Product_ID", Product_ID)
        Return execSQL(cn, sSQL, Params)
    End Function
    Public Function getInfo(ByVal Product_ID As String) As IList(Of MPR_MakeProduct)
        Dim lst As IList(Of MPR_MakeProduct) = New List(Of MPR_MakeProduct)
        Dim tbl As DataTable = getListMakeProduct(Product_ID)
        If Not tbl Is Nothing Then
            Dim m As MPR_MakeProduct
            For i As Integer = 0 To tbl.Rows.Count - 1
                m = New MPR_MakeProduct()
                m.s_ID = IsNull(tbl.Rows(i)("s_ID"), "")
                m.s_Product_ID = IsNull(tbl.Rows(i)("s_Product_ID"), "")
                m.s_Product_ID_1 = IsNull(tbl.Rows(i)("s_Product_ID_1"), "")
                m.f_Qty = IsNull(tbl.Rows(i)("f_Qty"), 0)
                m.s_Note = IsNull(tbl.Rows(i)("s_Note"), "")
                m.i_IDSort = IsNull(tbl.Rows(i)("i_IDSort"), 0)
                m.s_Name = IsNull(tbl.Rows(i)("s_Name"), "")
                m.s_NameProductID = IsNull(tbl.Rows(i)("ProductIDchar"), "")
                lst.Add(m)
            Next

        End If
        Return lst
    End Function
    Public Function getCode(ByVal s_Product_ID As String, ByVal s_Product_ID_1 As String) As String
        Dim sSQL As String = "Select s_ID from PR_MakeProduct where s_Product_ID=@s_Product_ID and s_Product_ID_1=@s_Product_ID_1 "
        Dim Params() As SqlParameter
        ReDim Params(1)
        Params(0) = New SqlParameter("@s_Product_ID", s_Product_ID)
        Params(1) = New SqlParameter("@s_Product_ID_1", s_Product_ID_1)
        Dim tbl As DataTable = getTableSQL(sSQL, Params)
        If tbl.Rows.Count > 0 Then
            Return tbl.Rows(0)("s_ID").ToString
        End If
        Return ""

    End Function
    Public Function getListMakeProduct(ByVal ProductID As String) As DataTable
        Dim sSQL As String = "Exec sp_getInfo_MakeProduct @Product_ID"
        Dim Params() As SqlParameter
        ReDim Params(0)
        Params(0) = New SqlParameter("@Product_ID", ProductID)
        Dim tbl As DataTable
        tbl = getTableSQL(sSQL, Params)
        Return tbl
    End Function

    Public Function getListMakeProductAll() As DataTable

        Dim s As String = "  select ls.s_Product_ID as 'Mã nguyên liệu' ,ls.s_Name as 'Tên nguyên liệu',"
        s += "p.f_Qty as 'số lượng',p.s_Note as 'Ghi chú',p.s_Product_ID "
        s += "from PR_MakeProduct p,Ls_Products ls where p.s_Product_ID_1=ls.s_ID"
        Dim tbl As DataTable
        tbl = getTableSQL(s)
        Return tbl
    End Function


End Class
