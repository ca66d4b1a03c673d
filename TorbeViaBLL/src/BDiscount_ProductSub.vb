' Business-layer wrapper over a single DALLS_Discount_ProductSub instance. Each method passes its
' arguments on and returns the data object's result unchanged, whether that is a DataTable, a
' model list or a Boolean success flag. Errors from the data object's _error event are raised
' again as _errorRaise for callers.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Imports System.Collections.Generic
Imports System.Data

Public Class BDiscount_ProductSub
    ''' <summary>
    ''' Kept for this object's lifetime; declaring it WithEvents is what connects cls__error to its
    ''' _error event.
    ''' </summary>
    Dim WithEvents cls As New DALLS_Discount_ProductSub
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function UPDATEDB(ByVal m As MLS_Discount_ProductSub) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function checkDulicate(ByVal m As MLS_Discount_ProductSub) As Boolean
        Return cls.checkDulicate(m)
    End Function
    Public Function getList() As DataTable
        Return cls.getList
    End Function
    Public Function getList(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.getList(fromDate, toDate)
    End Function


    ''' <summary>
    ''' getListArr returns typed MLS_Discount_ProductSub objects, whereas getList returns a
    ''' DataTable.
    ''' </summary>
    Public Function getListArr() As IList(Of MLS_Discount_ProductSub)
        Return cls.getListArr
    End Function
    ''' <summary>
    ''' Date-range overload of getListArr; the dates are used as given, with no checking here.
    ''' </summary>
    Public Function getListArr(ByVal fromDate As Date, ByVal toDate As Date) As IList(Of MLS_Discount_ProductSub)
        Return cls.getListArr(fromDate, toDate)
    End Function
    Public Function getInfo(ByVal ID As String) As MLS_Discount_ProductSub
        Return cls.getInfo(ID)
    End Function
    Public Function LoadInfoProduct(ByVal ID As String) As DataTable
        Return cls.LoadInfoProduct(ID)
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup
    End Function
    Public Function GetProductLevel(ByVal s_ID As String) As DataTable
        Return cls.GetProductLevel(s_ID)
    End Function
    ''' <summary>
    ''' Both IDs go to the data object unchanged.
    ''' </summary>
    Public Function GetProductEnclose(ByVal s_ID As String, ByVal s_Product_ID As String) As DataTable
        Return cls.GetProductEnclose(s_ID, s_Product_ID)
    End Function


End Class
