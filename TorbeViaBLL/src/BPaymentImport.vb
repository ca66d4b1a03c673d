' Exposes import-payment items (MOtherItem) to the business layer by forwarding each call to a
' single DALLs_PaymentImport instance created with the object. Errors from the DAL arrive through
' its _error event and are re-raised unchanged as _errorRaise.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class BPaymentImport
#Region "PRIVATE MEMBER VARIABLES "
    Private WithEvents cls As New DALLs_PaymentImport
#End Region
    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#Region "METHODs"
    ''' <summary>
    ''' isUpdateCodeSystem passes through untouched; the plain UPDATEDB below does not take this
    ''' flag.
    ''' </summary>
    Function UPDATEDB_HQ(ByVal m As MOtherItem, ByVal isUpdateCodeSystem As Boolean) As Boolean
        Return cls.UPDATEDB_HQ(m, isUpdateCodeSystem)
    End Function
    Function UPDATEDB(ByVal m As MOtherItem) As Boolean
        Return cls.UPDATEDB(m)
    End Function

    Function CheckDulicate(ByVal name As String, ByVal id As String) As Boolean
        Return cls.CheckDulicate(name, id)
    End Function

    ''' <summary>
    ''' Makes the same two-string DAL call as CheckDulicate above; only the parameter names differ.
    ''' Both return the same result for the same arguments.
    ''' </summary>
    Function CheckDulicate_2(ByVal idkh As String, ByVal id As String) As Boolean
        Return cls.CheckDulicate(idkh, id)
    End Function

    Function CheckDelete(ByVal ID As String) As Boolean
        Return cls.CheckDelete(ID)
    End Function
    Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function

    ''' <summary>
    ''' isAdd defaults to False and is always forwarded, so omitting it is the same as passing
    ''' False.
    ''' </summary>
    Function getList(Optional ByVal isAdd As Boolean = False) As DataTable
        Return cls.getList(isAdd)
    End Function

    Function getItemUpload(ByVal ID As String) As DataTable
        Return cls.getItemUpload(ID)
    End Function

    Function GetIDmin() As String
        Return cls.GetIDmin

    End Function
    Function getInfo(ByVal ID As String) As MOtherItem
        Return cls.getInfo(ID)
    End Function

    Public Function GetMaxOrderNo() As Integer
        Return cls.GetMaxOrderNo
    End Function

    Function CheckDeleteConfig(ByVal ID As String) As Boolean
        Return cls.CheckDeleteConfig(ID)
    End Function
    Function countItem() As Integer
        Return cls.countItem()
    End Function

#End Region

End Class
