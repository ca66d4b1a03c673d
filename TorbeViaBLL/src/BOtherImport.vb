' Gives the layers above one entry point for other-import vouchers. Each call goes unchanged to a
' single DALLS_OtherImport instance that is created with the object. The DAL reports problems
' through its _error event, and the handler below re-raises the same text as _errorRaise. Callers
' must subscribe to that event to read error messages, because the forwarded return values carry
' no message text.
Imports TorbeVia.Model
Imports TorbeVia.DAL
 
Public Class BOtherImport
#Region "PRIVATE MEMBER VARIABLES "
    ''' <summary>
    ''' Declared WithEvents and created inline, so the Handles clause below is attached from
    ''' construction. Every method of this class shares this one DAL instance and any state it
    ''' keeps.
    ''' </summary>
    Private WithEvents cls As New DALLS_OtherImport
#End Region
    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#Region "METHODs"
    Public Function UpdateDuyet(ID As String, trangthai As Boolean) As Boolean
        Return cls.UpdateDuyet(ID, trangthai)
    End Function
    ''' <summary>
    ''' When ID is omitted, its empty-string default is forwarded as is, so the DAL always receives
    ''' a value for ID.
    ''' </summary>
    Public Function GetlistUpload(nCase As Integer, Optional ID As String = "") As DataSet
        Return cls.GetlistUpload(nCase, ID)
    End Function
    Public Function UpdateIsSendHQ(ID As String) As Boolean
        Return cls.UpdateIsSendHQ(ID)
    End Function
    Public Function GetlistNonUpload(nCase As Integer) As DataTable
        Return cls.GetlistNonUpload(nCase)
    End Function
    Function getinfoPrint(ByVal ID As String, Xemgiamua As Boolean) As DataSet
        Return cls.getinfoPrint(ID, Xemgiamua)
    End Function
    Function UPDATEDB(ByVal m As MLs_Imports) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    ''' <summary>
    ''' ByRef lets a change that the DAL makes to ID reach the caller, as long as the DAL's own
    ''' parameter is also ByRef.
    ''' </summary>
    Function CheckNumberIsDownLoad(ByRef ID As String) As Boolean
        Return cls.CheckNumberIsDownLoad(ID)
    End Function
    Function CheckDulicate(ByVal s_ID As String, ByVal ImportID As String) As Boolean
        Return cls.CheckDulicate(s_ID, ImportID)
    End Function
    Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function Check_cus_Sup(ByVal ID As String) As Integer
        Return cls.Check_cus_Sup(ID)
    End Function
    Function getListObject() As DataTable
        Return cls.getListObject()
    End Function


    ''' <summary>
    ''' The DAL's second argument is always passed as Nothing here, so callers of this class cannot
    ''' supply it.
    ''' </summary>
    Function getDetail(ByVal ID As String) As DataTable
        Return cls.getDetail(ID, Nothing)
    End Function

    Function getList(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String) As DataTable
        Return cls.getList(cseTime, fromDate, toDate, uid)
    End Function
    Function getInfo(ByVal ID As String) As MLs_Imports
        Return cls.getInfo(ID)
    End Function
    Function getDate_OtherImport(ByVal ID As String) As DateTime
        Return cls.getDate_OtherImport(ID)
    End Function
    Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function
    Function ProductInstock(ByVal s_Import_ID As String) As DataTable
        Return cls.ProductInstock(s_Import_ID)
    End Function



#End Region
End Class
