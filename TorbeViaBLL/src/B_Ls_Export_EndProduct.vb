' Pass-through business layer over one DAL_Ls_Export_EndProduct per instance. Each method forwards
' its arguments in the same order and returns the DAL result untouched, and DAL _error messages
' come back out as _errorRaise. Saving goes through UpdateDB with a model and a DataSet together,
' while reads return a model, a DataTable or a DataSet depending on the method.
Imports TorbeVia.DAL

Public Class B_Ls_Export_EndProduct
    Private WithEvents cls As New DAL_Ls_Export_EndProduct
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    ''' <summary>
    ''' The parameters run number ID first, then s_ID. B_TransCurr.CheckDulicate takes them the
    ''' other way round, so check the order when moving code between the two.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_Number_ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(s_Number_ID, s_ID)
    End Function
    ''' <summary>
    ''' The model and the DataSet go to one DAL call together; this wrapper neither splits nor
    ''' checks them.
    ''' </summary>
    Public Function UpdateDB(ByVal m As Model.MLs_Export_EndProduct, ByVal ds As DataSet) As Boolean
        Return cls.UpdateDB(m, ds)
    End Function
    Public Function DeleteDB(ByVal s_ID As String) As Boolean
        Return cls.DeleteDB(s_ID)
    End Function
    Public Function getInfo(ByVal s_ID As String) As Model.MLs_Export_EndProduct
        Return cls.getInfo(s_ID)
    End Function
    Public Function getNew_ID() As String
        Return cls.getNew_ID()
    End Function
    Public Function getIDSort(ByVal isEndPro As Boolean) As Double
        Return cls.getIDSort(isEndPro)
    End Function
    Public Function getListStore(ByVal isAll As Boolean) As DataTable
        Return cls.getListStore(isAll)
    End Function
    Public Function getListUnitImport() As DataTable
        Return cls.getListUnitImport()
    End Function
    Public Function getListEndPro(ByVal s_StoreID As String, ByVal IsCheckStore As Boolean) As DataTable
        Return cls.getListEndPro(s_StoreID, IsCheckStore)
    End Function
    Public Function getListMakeProduct(ByVal s_Product_ID As String) As DataTable
        Return cls.getListMakeProduct(s_Product_ID)
    End Function
    Public Function getListPro(ByVal iGrid As Integer) As DataSet
        Return cls.getListPro(iGrid)
    End Function
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.getList(cseTime, fromDate, toDate)
    End Function
    Public Function getInfoDetail(ByVal s_Number_ID As String) As DataSet
        Return cls.getInfoDetail(s_Number_ID)
    End Function
End Class
