' Forwards M_Chinhanh reads, saves and deletes to one DAL_Chinhanh instance owned by this object,
' adding no logic of its own. The DAL's _error messages are re-raised through _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Public Class B_Chinhanh
    Private WithEvents cls As New DAL_Chinhanh
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Function UpdateDB(ByVal m As M_Chinhanh) As Boolean
        Return cls.UpdateDB(m)
    End Function
    Public Function getList() As DataTable
        Return cls.getList()
    End Function
    Public Function getListRight(ByVal UID As String) As DataTable
        Return cls.getListRight(UID)
    End Function
    ''' <summary>
    ''' The Integer argument selects this getList overload; the parameterless getList above is used
    ''' when no ID is given.
    ''' </summary>
    Public Function getList(ByVal ID As Integer) As DataTable
        Return cls.getList(ID)
    End Function
    Public Function getInfo(ByVal ID As Integer) As M_Chinhanh
        Return cls.getInfo(ID)
    End Function
    Public Function DeleteDB(ByVal ID As Integer) As Boolean
        Return cls.DeleteDB(ID)
    End Function
    ''' <summary>
    ''' DeleteDB does not call CheckDel, so a caller that wants a guarded delete must call CheckDel
    ''' first.
    ''' </summary>
    Public Function CheckDel(ByVal ID As Integer) As Boolean
        Return cls.CheckDel(ID)
    End Function

End Class
