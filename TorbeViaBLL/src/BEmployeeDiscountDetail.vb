' Forwards employee discount detail rows, keyed by discount ID, to one
' DALPR_Employee_DiscountDetail instance and raises its _error event again as _errorRaise.
Imports TorbeVia.Model
Imports TorbeVia.DAL

Imports System.Collections.Generic
Imports System.Data
Public Class BEmployeeDiscountDetail
    Dim WithEvents cls As New DALPR_Employee_DiscountDetail
    Public Event _errorRaise(ByVal message As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    ''' <summary>
    ''' Saves the whole list in one call and returns the data object's single Boolean for it.
    ''' </summary>
    Public Function UPDATEDB(ByVal Arrm As IList(Of MPR_Employee_DiscountDetail)) As Boolean
        Return cls.UPDATEDB(Arrm)
    End Function
    Public Function DELETEDB(ByVal Discount_ID As String) As Boolean
        Return cls.DELETEDB(Discount_ID)
    End Function
    ''' <summary>
    ''' getList, getTable and getTable_2 all take the discount ID. getList returns model objects,
    ''' while the other two return DataTables whose columns are set by the data class.
    ''' </summary>
    Public Function getList(ByVal Discount_ID As String) As IList(Of MPR_Employee_DiscountDetail)
        Return cls.getList(Discount_ID)
    End Function
    Public Function getTable(ByVal Discount_ID As String) As DataTable
        Return cls.getTable(Discount_ID)
    End Function
    Public Function getInfo(ByVal Discount_ID As String) As MPR_Employee_DiscountDetail
        Return cls.getInfo(Discount_ID)
    End Function
    Public Function getTable_2(ByVal Discount_ID As String) As DataTable
        Return cls.getTable_2(Discount_ID)
    End Function
End Class
