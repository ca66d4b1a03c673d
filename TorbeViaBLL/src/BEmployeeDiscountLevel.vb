' Forwards employee discount level rows to one DALPR_Employee_DiscountLevel instance and raises
' its _error event again as _errorRaise.
Imports TorbeVia.Model
Imports TorbeVia.DAL

Imports System.Collections.Generic
Imports System.Data
Public Class BEmployeeDiscountLevel
    Dim WithEvents cls As New DALPR_Employee_DiscountLevel
    Public Event _errorRaise(ByVal message As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    ''' <summary>
    ''' The whole list is saved in one call with one Boolean result.
    ''' </summary>
    Public Function UPDATEDB(ByVal Arrm As IList(Of MPR_Employee_DiscountLevel)) As Boolean
        Return cls.UPDATEDB(Arrm)
    End Function
    Public Function DELETEDB(ByVal Discount_ID As String) As Boolean
        Return cls.DELETEDB(Discount_ID)
    End Function
    ''' <summary>
    ''' getInfo takes a single row's ID, whereas DELETEDB and getTable take a discount ID.
    ''' </summary>
    Public Function getInfo(ByVal sID As String) As MPR_Employee_DiscountLevel
        Return cls.getInfo(sID)
    End Function
    Public Function getTable(ByVal Discount_ID As String) As DataTable
        Return cls.getTable(Discount_ID)
    End Function
End Class
