' Works the same way as the non-supplier business class, but for M_OutMaintenance_Supplier
' records. Every method forwards its arguments unchanged to one DAL_OutMaintenance_Supplier
' instance, and that object's _error event is re-raised as _errorRaise. Unlike the non-supplier
' class, saving takes only the record, and deleting returns no extra value.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Imports System.Data.SqlClient
Public Class B_OutMaintenance_Supplier
    Private WithEvents cls As New DAL_OutMaintenance_Supplier
    Public Event _errorRaise(ByVal messege As String)

#Region "Error raise"
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#End Region
    Public Function getOrdinal() As Integer
        ' As in the non-supplier class, Nothing is passed as the DAL's sole argument.
        Return cls.getOrdinal(Nothing)
    End Function
    Public Function IsDupplicate(ByVal NumberId As String, ByVal id As String) As Boolean
        Return cls.IsDupplicate(NumberId, id)
    End Function
    Public Function UPDATEDB(ByVal m As M_OutMaintenance_Supplier) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function getInfo(ByVal id As String) As M_OutMaintenance_Supplier
        Return cls.getInfo(id)
    End Function
    Public Function getList(ByVal iCase As Integer, ByVal dtFrom As DateTime, ByVal dtTo As DateTime, ByVal CN As Integer) As DataTable
        Return cls.getList(iCase, dtFrom, dtTo, CN)
    End Function
    Public Function DeleteDB(ByVal id As String) As Boolean
        Return cls.DeleteDB(id)
    End Function
End Class
