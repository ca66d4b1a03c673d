' Business-layer wrapper for discount-sub records that passes each call straight to one
' DALLS_DiscountSub instance, adding no logic of its own. Errors that instance reports through its
' _error event are raised again as _errorRaise, so callers subscribe here instead of on the data
' class.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Imports System.Data

Public Class BDiscountSub

    ''' <summary>
    ''' Created with this object and kept for its lifetime; WithEvents is what lets cls__error
    ''' handle its _error event.
    ''' </summary>
    Dim WithEvents cls As New DALLS_DiscountSub
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function UPDATEDB(ByVal m As MLS_DiscountSub) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    ''' <summary>
    ''' The ID, date range and object ID go through unchanged; what counts as a duplicate is decided
    ''' by the data class.
    ''' </summary>
    Public Function checkDuplicate(ByVal s_ID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal s_ObjectID As String) As Boolean
        Return cls.checkDuplicate(s_ID, fromDate, toDate, s_ObjectID)
    End Function

    Public Function getList() As DataTable
        Return cls.getList()
    End Function
    ''' <summary>
    ''' Date-range overload of getList; both overloads return the data object's DataTable as is.
    ''' </summary>
    Public Function getList(ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
        Return cls.getList(fromDate, toDate)
    End Function
    Public Function getInfo(ByVal ID As String) As MLS_DiscountSub
        Return cls.getInfo(ID)
    End Function

    Public Function getListGroup() As DataTable
        Return cls.getListGroup
    End Function

    Public Function GetLevel(ByVal s_ID As String) As DataTable
        Return cls.GetLevel(s_ID)
    End Function
    Public Function GetProductEnclose(ByVal s_DiscountDetail_ID As String) As DataTable
        Return cls.GetProductEnclose(s_DiscountDetail_ID)
    End Function


End Class
