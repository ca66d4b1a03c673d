' Reads order, import and stock history from the His_ tables and runs sp_Ketso through the
' inherited DALSQL helpers. GetList without arguments loads seven tables in one batch into a named
' DataSet, while the overload fetches the detail rows of one order.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Public Class DALLS_HisOrders
    Inherits DALSQL

    Public Function GetList() As DataSet
        Dim ds As DataSet
        Dim SQL As String = "select * from His_Orders"
        ' Each appended select becomes its own result set in the same batch.
        SQL += " select * from His_OrderDetails"
        SQL += " select * from His_InstockImports"
        SQL += " select * from His_InstockImportDetail"
        SQL += " select * from His_Imports"
        SQL += " select * from His_ImportDetail"
        SQL += " select * from His_StoreProductInstock"
        ds = getDatasetSQL(SQL, New SqlParameter() {})
        ' Names are given by position, so this list must follow the order of the selects above.
        ds.Tables(0).TableName = "His_Orders"
        ds.Tables(1).TableName = "His_OrderDetails"
        ds.Tables(2).TableName = "His_InstockImports"
        ds.Tables(3).TableName = "His_InstockImportDetail"
        ds.Tables(4).TableName = "His_Imports"
        ds.Tables(5).TableName = "His_ImportDetail"
        ds.Tables(6).TableName = "His_StoreProductInstock"
        Return ds
    End Function
    ''' <summary>Kết sổ: the His_ tables take the documents still owed or holding goods and the stock now (sp_Ketso).</summary>
    Public Function Ketso() As Boolean
        Return execSQL("Exec sp_Ketso")
    End Function
    Public Function GetList(ByVal s_OrderID As String) As DataTable
        Dim SQL As String = "select * from His_OrderDetails where s_OrderID=@s_OrderID"
        Return getTableSQL(SQL, New SqlParameter() {New SqlParameter("@s_OrderID", If(s_OrderID, String.Empty))})
    End Function
End Class
