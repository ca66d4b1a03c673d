' Forwards currency operations to one DALLS_Currency object made with each instance, passing
' arguments and results through unchanged and adding no checks. That object's _error event is
' re-raised as _errorRaise, which is the only route by which its error text reaches a caller.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class BCurrency
    Private WithEvents cls As New TorbeVia.DAL.DALLS_Currency
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#Region " Function "
    ''' <summary>
    ''' This save takes an M_Currency model rather than the MOtherItem used by UPDATEDB, and it
    ''' passes the isUploadCodeSystem flag on unchanged.
    ''' </summary>
    Public Function UPDATEDB_HQ(ByVal m As M_Currency, _
        ByVal isUploadCodeSystem As Boolean) As Boolean
        Return cls.UPDATEDB_HQ(m, _
        isUploadCodeSystem)
    End Function
    Public Function CheckExist(ByVal i_ID As String, ByVal isUploadCodeSystem As Boolean) As Boolean
        Return cls.CheckExist(i_ID, isUploadCodeSystem)
    End Function
    Public Function UPDATEDB(ByVal m As Model.MOtherItem) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function CheckDulicate(ByVal name As String, ByVal id As String) As Boolean
        Return cls.CheckDulicate(name, id)
    End Function
    ''' <summary>
    ''' A second duplicate check keyed on idkh instead of name; both variants return the data
    ''' layer's Boolean as it is.
    ''' </summary>
    Public Function CheckDulicate_2(ByVal idkh As String, ByVal id As String) As Boolean
        Return cls.CheckDulicate_2(idkh, id)
    End Function
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Return cls.CheckDelete(ID)
    End Function
    Public Function CheckCurrSystem(ByVal ID As String) As Boolean
        Return cls.CheckCurrSystem(ID)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function getList() As DataTable
        Return cls.getList
    End Function
    Public Function getList(ByVal ID As String) As DataTable
        Return cls.getList(ID)
    End Function
    Public Function getInfo(ByVal ID As String) As MOtherItem
        Return cls.getInfo(ID)
    End Function
    Public Function GetMaxOrderNo() As Integer
        Return cls.GetMaxOrderNo
    End Function
    Public Function countItem() As Integer
        Return cls.countItem
    End Function


#End Region
End Class
