' Forwards order-payment item calls, and in a second group card-type calls, to a single
' DALLs_PaymentOrder instance and returns the results unchanged. DAL errors surface only as the
' _errorRaise event. The card-type group saves a whole DataTable at once and deletes by ID.
' CheckDeleteTypeCard is a separate call that DeleteTypeCard does not run first.
Imports TorbeVia.Model
Imports TorbeVia.DAL

 
Public Class BPaymentOrder
#Region "PRIVATE MEMBER VARIABLES "
    Private WithEvents cls As New DALLs_PaymentOrder
#End Region
    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#Region "METHODs"
    ''' <summary>
    ''' The flag is forwarded positionally into the DAL's second parameter, whatever that parameter
    ''' is called there.
    ''' </summary>
    Function UPDATEDB_HQ(ByVal m As MOtherItem, ByVal isUploadCodeSystem As Boolean) As Boolean
        Return cls.UPDATEDB_HQ(m, isUploadCodeSystem)
    End Function
    Function UPDATEDB(ByVal m As MOtherItem) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Function CheckDulicate(ByVal idkh As String, ByVal id As String) As Boolean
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
    Function getInfo(ByVal ID As String) As MOtherItem
        Return cls.getInfo(ID)
    End Function
    Public Function GetMaxOrderNo() As Integer
        Return cls.GetMaxOrderNo
    End Function

    Function CheckDeleteConfig(ByVal ID As String) As Boolean
        Return cls.CheckDeleteConfig(ID)
    End Function


    '-------------------------------Loai The Tu Nhan ----------------------
    Function getListTypeCard() As DataTable
        Return cls.getListTypeCard()
    End Function

    ''' <summary>
    ''' Returns the DAL's integer unchanged; this layer adds nothing to it.
    ''' </summary>
    Function getOrdinalTypeCard() As Integer
        Return cls.getOrdinalTypeCard()
    End Function

    ''' <summary>
    ''' Passes the whole table in one call; how its rows are written is left to the DAL.
    ''' </summary>
    Function UpdateTypeCard(ByVal tb As DataTable) As Boolean
        Return cls.UpdateTypeCard(tb)
    End Function
    ''' <summary>
    ''' Does not call CheckDeleteTypeCard itself, so a caller that needs that check must make it
    ''' before calling this.
    ''' </summary>
    Function DeleteTypeCard(ByVal ID As String) As Boolean
        Return cls.DeleteTypeCard(ID)
    End Function
    Function CheckDeleteTypeCard(ByVal ID As String) As Boolean
        Return cls.CheckDeleteTypeCard(ID)
    End Function
    Function countItem() As Integer
        Return cls.countItem()
    End Function
#End Region

End Class
