' Forwards employee-discount operations to one DALPR_Employee_Discount instance and raises that
' object's _error event again as _errorRaise.
Imports TorbeVia.Model
Imports TorbeVia.DAL

Public Class BEmployeeDiscount
    Dim WithEvents cls As New DALPR_Employee_Discount
    Public Event _errorRaise(ByVal message As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    ''' <summary>
    ''' When a caller omits flagEdit it defaults to True. The flag is passed on unchanged, so how it
    ''' changes the save is decided in the data class.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MPR_Employee_Discount, Optional ByVal flagEdit As Boolean = True) As Boolean
        Return cls.UPDATEDB(m, flagEdit)
    End Function
    Public Function CheckDuplicate(ByVal s_ID As String) As Boolean
        Return cls.CheckDuplicate(s_ID)
    End Function
    Public Function CheckDel(ByVal ID As String) As Boolean
        Return cls.CheckDel(ID)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function getList() As DataTable
        Return cls.getList
    End Function
    Public Function getInfo(ByVal ID As String) As MPR_Employee_Discount
        Return cls.getInfo(ID)
    End Function
End Class
