''' <summary>
''' Forwards counter operations to one DALLS_Counter object created with each instance, passing
''' arguments and results through unchanged, and re-raises that object's _error event as
''' _errorRaise. GetMaxOrderNo returns the data layer's Integer as it is, so any numbering built on
''' it is left to the caller.
''' </summary>
Public Class BCounter
    Private WithEvents cls As New TorbeVia.DAL.DALLS_Counter
    Public Event _errorRaise(ByVal messege As String)
    Public Event ERR(ByVal msg As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#Region " Function "
    Public Function UPDATEDB(ByVal m As Model.MLS_Counter) As Boolean
        Return cls.UPDATEDB(m)

    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(ID, s_ID)
    End Function
    Public Function getList() As DataTable
        Return cls.getList()
    End Function
    Public Function getInfo(ByVal ID As String) As Model.MLS_Counter
        Return cls.getInfo(ID)
    End Function
    Public Function checkDelete(ByVal ID As String) As Boolean
        Return cls.checkDelete(ID)
    End Function
    Public Function GetMaxOrderNo() As Integer
        Return cls.GetMaxOrderNo
    End Function

#End Region
End Class
