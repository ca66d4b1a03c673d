' Wraps DALLS_OtherOrder for other-order vouchers: each public method delegates to the one DAL
' instance held in cls and returns its result unchanged. For the duplicate check, the save and the
' delete, the DAL takes an extra leading argument that this layer always sets to Nothing, so
' callers here cannot pass it. DAL error messages reach callers only through the _errorRaise
' event, which the handler re-raises.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class BOtherOrder
#Region "PRIVATE MEMBER VARIABLES "
    Private WithEvents cls As New DALLS_OtherOrder
#End Region
    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#Region "METHODs"
    Public Function UpdateDuyet(ID As String, trangthai As Boolean) As Boolean
        Return cls.UpdateDuyet(ID, trangthai)
    End Function
    Public Function GetlistUpload(nCase As Integer, Optional ID As String = "") As DataSet
        Return cls.GetlistUpload(nCase, ID)
    End Function
    Public Function GetlistNonUpload(nCase As Integer) As DataTable
        Return cls.GetlistNonUpload(nCase)
    End Function
    Public Function UpdateIsSendHQ(ID As String) As Boolean
        Return cls.UpdateIsSendHQ(ID)
    End Function
    ''' <summary>
    ''' Passes Nothing as the DAL's first argument, then the order ID and the item ID in the
    ''' caller's order.
    ''' </summary>
    Function CheckDulicate(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(Nothing, s_Order_ID, s_ID)
    End Function
    ''' <summary>
    ''' As in CheckDulicate and DELETEDB, the DAL's first argument is fixed to Nothing before the
    ''' model is passed.
    ''' </summary>
    Function UPDATEDB(ByVal m As MLS_Order) As Boolean
        Return cls.UPDATEDB(Nothing, m)
    End Function
    ''' <summary>
    ''' ByRef lets a change that the DAL makes to ID reach the caller, as long as the DAL's
    ''' parameter is also ByRef.
    ''' </summary>
    Function CheckNumberIsDownLoad(ByRef ID As String) As Boolean
        Return cls.CheckNumberIsDownLoad(ID)
    End Function

    Public Function Check_cus_Sup(ByVal ID As String) As Integer
        Return cls.Check_cus_Sup(ID)
    End Function

    Function getListOrderDetail_Other(ByVal s_ID As String) As DataTable
        Return cls.getListOrderDetail_Other(s_ID)
    End Function
    Function getList(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String) As DataTable
        Return cls.getList(cseTime, fromDate, toDate, uid)
    End Function
    Function getInfo(ByVal ID As String) As MLS_Order
        Return cls.getInfo(ID)
    End Function
    Function getDate_Order_Other(ByVal ID As String) As DateTime
        Return cls.getDate_Order_Other(ID)
    End Function
    Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function
    Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(Nothing, ID)
    End Function

    ''' <summary>
    ''' Takes no arguments and returns whatever ID string the DAL picks, without change.
    ''' </summary>
    Public Function GetIDmin() As String
        Return cls.GetIDmin

    End Function
    Public Function GetIDObject(ByVal s_OrderID As String) As String
        Return cls.GetIDObject(s_OrderID)
    End Function
#End Region
End Class
