''' <summary>
''' Forwards import operations for end products to one DAL_Ls_Import_EndProduct instance. That
''' instance is created with the object, and its results return unchanged. Saving sends the header
''' model together with a DataSet in a single UpdateDB call. Errors the data layer signals through
''' _error are re-raised as _errorRaise with the same text.
''' </summary>
Public Class B_Ls_Import_EndProduct
    Private WithEvents cls As New TorbeVia.DAL.DAL_Ls_Import_EndProduct
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    ''' <summary>
    ''' Both ids are handed on directly; unlike BObject.CheckDulicate, no Nothing is inserted ahead
    ''' of them.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_Number_ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(s_Number_ID, s_ID)
    End Function
    Public Function UpdateDB(ByVal m As Model.MLs_Import_EndProduct, ByVal ds As DataSet) As Boolean
        Return cls.UpdateDB(m, ds)
    End Function
    Public Function DeleteDB(ByVal s_ID As String) As Boolean
        Return cls.DeleteDB(s_ID)
    End Function
    Public Function getInfo(ByVal s_ID As String) As Model.MLs_Import_EndProduct
        Return cls.getInfo(s_ID)
    End Function

    Public Function getNew_ID() As String
        Return cls.getNew_ID
    End Function
    Public Function getIDSort(ByVal isEndPro As Boolean) As Double
        Return cls.getIDSort(isEndPro)
    End Function
    Public Function getListStore() As DataTable
        Return cls.getListStore
    End Function

    Public Function getListUnitImport() As DataTable
        Return cls.getListUnitImport
    End Function
    Public Function getListMaterial(ByVal s_StoreID As String, ByVal CheckInstock As Boolean) As DataTable
        Return cls.getListMaterial(s_StoreID, CheckInstock)
    End Function

    Public Function getListEndPro(ByVal isInstall As Boolean) As DataTable
        Return cls.getListEndPro(isInstall)
    End Function
    ''' <summary>
    ''' Every argument, including the date, is forwarded unchanged, and the Double result is
    ''' returned with no rounding or defaulting here.
    ''' </summary>
    Public Function getProPrice(ByVal CPUID As String, ByVal s_StoreID As String, ByVal s_ProductID As String, ByVal Qty As Double, ByVal dt_Date As Date) As Double
        Return cls.getProPrice(CPUID, s_StoreID, s_ProductID, Qty, dt_Date)
    End Function
    Public Function getListMakeProduct(ByVal s_Product_ID As String) As DataTable
        Return cls.getListMakeProduct(s_Product_ID)
    End Function

    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.getList(cseTime, fromDate, toDate)
    End Function
    Public Function getInfoDetail(ByVal s_Number_ID As String) As DataSet
        Return cls.getInfoDetail(s_Number_ID)
    End Function
End Class
