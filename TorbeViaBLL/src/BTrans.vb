' A business-layer wrapper for transfer records: every public method forwards its arguments to one
' DALLS_Trans held for the object's life and returns the result unchanged. Errors from that object
' arrive through its _error event and are relayed through _errorRaise, so callers subscribe to
' _errorRaise to see the failure text.
Imports TorbeVia.DAL

Imports System.Data
Imports TorbeVia.Model
Imports System.Data.SqlClient
Imports System.Math
Imports System.String
Public Class BTrans
    ''' <summary>
    ''' WithEvents lets the Handles clause on cls__error attach to this instance automatically.
    ''' </summary>
    Private WithEvents cls As New DALLS_Trans
    Public Event _errorRaise(ByVal messege As String)
    'function handle error from data access layer
    Private Sub cls__error(ByVal message As String) Handles cls._error
        ' Relays the message unchanged; with no subscriber it is dropped.
        RaiseEvent _errorRaise(message)
    End Sub

    Public Function getListRepair(ByVal isAll As Boolean, ByVal dtFrom As DateTime, ByVal dtTo As DateTime) As DataTable
        Return cls.getListRepair(isAll, dtFrom, dtTo)
    End Function
    Public Function UPDATEDB(ByVal m As MLS_Trans _
                            , ByVal tbNumber As DataTable) As Boolean
        ' tbNumber travels with the model in a single call, so the header and the numbers table
        ' reach the data layer together.
        Return cls.UPDATEDB(m, tbNumber)
    End Function
    Public Function CheckDulicate(ByVal s_NumberID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(s_NumberID, s_ID)
    End Function
    Public Function checkDelete(ByVal SID As String) As Boolean
        Return cls.checkDelete(SID)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function getInfo(ByVal ID As String, Optional ByRef tbOld As DataTable = Nothing) As MLS_Trans
        ' tbOld is optional and passed by reference: a caller that passes a variable receives
        ' whatever table the data layer assigns to it, while a caller that omits it gets nothing
        ' back.
        Return cls.getInfo(ID, tbOld)
    End Function
    Public Function getList(ByVal cseTime As Integer, _
                            ByVal fromDate As DateTime, _
                            ByVal toDate As DateTime, ByVal uid As String) As DataTable
        Return cls.getList(cseTime, fromDate, toDate, uid)
    End Function
    '//////////////////////////////////////////////////
    ' purpose:      get list detail of product from DB
    '               Arg:            s_ID    
    '//////////////////////////////////////////////////
    Public Function getListDetail(ByVal s_ID As String) As DataTable
        ' The first data-layer argument is always Nothing here.
        Return cls.getListDetail(Nothing, s_ID)
    End Function

    Public Function getListStore() As DataTable
        Return cls.getListStore()
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function
    '//////////////////////////////////////////////////
    ' purpose:     Lay Price theo Date vao thoi diem do
    '               Arg:            tbNumber. datatable de tinh toan
    '                               s_NumberID: so ID cua Record
    '                               s_StoreID: Ma nha kho
    '                               s_ProductID: MA san pham
    '                               Qty: So luong nhap
    '                               dt_Date: Ngay thang nhap 
    '               Ret: Tra ve Gia
    ' created date: 23-April-2010
    '//////////////////////////////////////////////////
    Public Function getProductPriceAtMove(ByRef tbNumber As DataTable, ByVal s_NumberID As String _
                                        , ByVal s_StoreID As String, ByVal s_ProductID As String, ByVal Qty As Double _
                                        , ByVal dt_Date As DateTime) As Double
        ' tbNumber is passed on by reference, so a table the data layer replaces is the one the
        ' caller then holds; the price comes back as the Double result.
        Return cls.getProductPriceAtMove(tbNumber, s_NumberID, s_StoreID, s_ProductID, Qty, dt_Date)
    End Function

    Public Function getListUnitImport() As DataTable
        Return cls.getListUnitImport()
    End Function

    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function

    Public Function Confirm(ByVal id As String, ByVal uid As String, ByVal isOk As Boolean) As Boolean
        ' isOk is forwarded together with id and uid; this layer does not check that uid is set.
        Return cls.Confirm(id, uid, isOk)
    End Function

    Public Function countNotConfirm() As Integer
        Return cls.countNotConfirm
    End Function
End Class
