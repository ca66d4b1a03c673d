' A business-layer front for purchase orders: each public method forwards its arguments to a
' data-access object and hands its result back unchanged, with no validation or conversion of its
' own. One DALLS_PurchaseOrder, created with the instance, serves every call except the grouped
' getListObject overload, which builds a DALLS_Order per call. Errors that either data object
' reports through its _error event are relayed outward through _errorRaise, so callers that want
' failure messages must subscribe to _errorRaise before calling any method.
Imports TorbeVia.Reports
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class BPurchaseOrder
    ''' <summary>
    ''' Declared WithEvents so the Handles clause on cls__error binds to it; this one instance lives
    ''' as long as the object and is shared by all calls, so any state it keeps carries over between
    ''' them.
    ''' </summary>
    Private WithEvents cls As New DALLS_PurchaseOrder
    Private clsPr As New BPR_Product_Store
    ''' <summary>
    ''' Carries the text of data-layer errors to callers; it is the only channel for error messages
    ''' that this class exposes.
    ''' </summary>
    Public Event _errorRaise(ByVal messege As String)

    'function handle error from data access layer
    Private Sub cls__error(ByVal message As String) Handles cls._error
        ' Passes the message through untouched; if nobody has subscribed, RaiseEvent does nothing
        ' and the message is lost.
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function getInfoNotify(ByVal ID As String) As String
        Return cls.getInfoNotify(ID)
    End Function
    Public Function CountAlert() As Integer
        Return cls.CountAlert
    End Function
    Public Function getPhotoOrderByOrderId(ByVal orderId As String) As Byte()
        Return cls.getPhotoOrderByOrderId(orderId)
    End Function
    Public Function CheckDuyet(ByVal ID As String) As Boolean
        Return cls.CheckDuyet(ID)
    End Function
    Public Function CheckInput(ByVal ID As String, ByRef s_Order_ID As String) As Boolean
        ' s_Order_ID is forwarded by reference, so a value the data layer writes back to it
        ' reaches the caller's variable; the Boolean result is returned as is.
        Return cls.CheckInput(ID, s_Order_ID)
    End Function
    Public Function CheckIncome(ByVal ID As String, ByRef s_Order_ID As String) As Boolean
        ' Same by-reference pass-through of s_Order_ID as CheckInput.
        Return cls.CheckIncome(ID, s_Order_ID)
    End Function

    Public Function getListExport(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String, ByVal lst As String) As DataTable
        ' Takes the same period arguments as getList plus lst, which is handed on without any
        ' interpretation here.
        Return cls.getListExport(cseTime, fromDate, toDate, uid, lst)
    End Function

    Public Function getDetailPurchase(ByVal Product_ID As String) As DataTable
        Return cls.getDetailPurchase(Product_ID)
    End Function
    '//////////////////////////////////////////////////
    ' purpose:      update parent information of object to DB
    '//////////////////////////////////////////////////
    Public Function UPDATEDB(ByVal m As MLS_PurchaseOrder) As Boolean
        ' The whole model object goes to the data layer in one call; the Boolean is the only
        ' result, and details of a failure, if the data layer reports one, arrive through
        ' _errorRaise.
        Return cls.UPDATEDB(m)

    End Function
    Public Function getListCounter() As DataTable
        Return cls.getListCounter
    End Function
    Public Function UpdateStatePurchaseOrder(ByVal s_ID As String, ByVal s_State As String, ByVal s_StateID As Integer) As Boolean
        ' Both a state text and a numeric state ID are forwarded; this layer does not check that
        ' they agree.
        Return cls.UpdateStatePurchaseOrder(s_ID, s_State, s_StateID)
    End Function
    Public Function Updateinspect(ByVal s_ID As String, ByVal inspect As Boolean) As Boolean
        Return cls.Updateinspect(s_ID, inspect)
    End Function
    Public Function UpdateStateFinish(ByVal s_ID As String, ByVal iState As Integer, ByVal oldTrack As Boolean, ByVal newTrack As Boolean) As Boolean
        ' The data-layer method takes a fifth argument that this wrapper always fills with
        ' Nothing, so callers cannot supply it through this class.
        Return cls.UpdateStateFinish(s_ID, iState, oldTrack, newTrack, Nothing)
    End Function
    Public Function CheckDulicate_POS(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate_POS(s_Order_ID, s_ID)
    End Function
    Public Function CheckDulicate(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        ' Unlike CheckDulicate_POS, the data-layer CheckDulicate takes an extra leading argument,
        ' always Nothing here; s_Order_ID and s_ID keep the same order as in the POS variant.
        Return cls.CheckDulicate(Nothing, s_Order_ID, s_ID)
    End Function

    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    ''' <summary>
    ''' DELETEDB and DELETEDB_POS are separate data-layer calls; picking the right one for a given
    ''' order is left to the caller.
    ''' </summary>
    Public Function DELETEDB_POS(ByVal ID As String) As Boolean
        Return cls.DELETEDB_POS(ID)

    End Function
    '//////////////////////////////////////////////////
    ' purpose:      Check xuat kho cung ung
    ' created date: 29-Feb-2012
    '//////////////////////////////////////////////////
    Public Function CheckOutputEnough(ByVal s_ID As String) As Integer
        ' The second data-layer argument is always Nothing here, and the Integer result is passed
        ' back without being mapped to a Boolean.
        Return cls.CheckOutputEnough(s_ID, Nothing)
    End Function

    Public Function getInfo(ByVal ID As String) As MLS_PurchaseOrder
        Return cls.getInfo(ID)
    End Function

    Public Function getInfoByCode(ByVal ID As String) As MLS_PurchaseOrder
        ' The key arrives in a parameter named ID, as in getInfo, so the two differ only in which
        ' data-layer lookup runs.
        Return cls.getInfoByCode(ID)
    End Function

    Public Function getDate_Purchase(ByVal ID As String) As Date
        Return cls.getDate_Purchase(ID)
    End Function

    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String) As DataTable
        Return cls.getList(cseTime, fromDate, toDate, uid)
    End Function

    Public Function getList_POS(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
        ' Unlike getList there is no uid parameter, so no user value reaches this data-layer
        ' query.
        Return cls.getList_POS(cseTime, fromDate, toDate)
    End Function

    '//////////////////////////////////////////////////
    ' purpose:      get list for transfer from purchaseorder to store
    '//////////////////////////////////////////////////
    Public Function getListForTransform(ByVal s_Object_ID As String, ByVal dt_OrderDate As Date, ByVal uid As String) As DataTable
        Return cls.getListForTransform(s_Object_ID, dt_OrderDate, uid)
    End Function
    '//////////////////////////////////////////////////
    ' purpose:      get list detail of Purchaseorder from DB
    '               Arg:            s_ID
    '//////////////////////////////////////////////////
    Public Function getListPurchaseOrderDetail(ByVal s_ID As String) As DataTable
        Return cls.getListPurchaseOrderDetail(s_ID)
    End Function
    Public Function getListPurchaseOrderDetail_POS(ByVal s_ID As String) As DataTable
        Return cls.getListPurchaseOrderDetail_POS(s_ID)
    End Function

    Public Function getLatestPurchaseOrder(ByVal s_Product_ID As String, ByVal d_OrderDate As DateTime) As DataTable
        Return cls.getLatestPurchaseOrder(s_Product_ID, d_OrderDate)
    End Function

    '//////////////////////////////////////////////////
    ' purpose:      get detail Purchaseorder transfer to store
    '               Arg:            s_ID
    '//////////////////////////////////////////////////
    Public Function getListPurchaseOrderDetail_Transfer(ByVal s_ID As String) As DataTable
        ' The data-layer method's second argument is fixed at False, so through this wrapper only
        ' that one mode of the call is reachable.
        Return cls.getListPurchaseOrderDetail_Transfer(s_ID, False)
    End Function

    Public Function getListPaymentTerm() As DataTable
        Return cls.getListPaymentTerm()
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function
    Public Function getListObject() As DataTable
        ' This overload uses the shared DALLS_PurchaseOrder; the overload taking GroupObject below
        ' goes to a separate DALLS_Order instead.
        Return cls.getListObject()
    End Function
    Public Function getListObject(ByVal GroupObject As String) As DataTable
        ' This local cls hides the field and is a new DALLS_Order made on each call, not declared
        ' WithEvents, so its error event is attached by hand and relayed through _errorRaise.
        Dim cls As New DALLS_Order
        ' The handler must be attached before the query runs, or an error raised during
        ' getListObject would not reach _errorRaise.
        AddHandler cls._error, AddressOf cls__error
        ' False is always passed as the second argument.
        Return cls.getListObject(GroupObject, False)
    End Function
    '//////////////////////////////////////////////////
    ' purpose:      Lay danh sach don vi tinh
    ' created date: 17-April-2010
    '//////////////////////////////////////////////////
    Public Function getListUnitSale() As DataTable
        Return cls.getListUnitSale()
    End Function
    '//////////////////////////////////////////////////
    ' purpose:      get list price from product
    '               Arg:            s_Product_ID
    '//////////////////////////////////////////////////
    Public Function getListPrice(ByVal s_Product_ID As String) As DataTable
        Return cls.getListPrice(s_Product_ID)
    End Function
    '//////////////////////////////////////////////////
    ' purpose:      get list price
    '//////////////////////////////////////////////////
    Public Function getListPrice() As DataTable
        Return cls.getListPrice()
    End Function
    Public Function getListCurrency() As DataTable
        Return cls.getListCurrency()

    End Function

    '//////////////////////////////////////////////////
    ' purpose:      Lay Infor quotation
    '               Arg:            s_Quote_ID
    '//////////////////////////////////////////////////
    Public Function getQuoteInfo(ByVal s_Quote_ID As String) As MLS_PurchaseOrder
        Return cls.getQuoteInfo(s_Quote_ID)
    End Function


    Public Function getQuoteID(ByVal s_ID As String) As String
        Return cls.getQuoteID(s_ID)
    End Function
    '//////////////////////////////////////////////////
    ' purpose:      check detele PurchaseOrder
    '               Arg:            sID
    ' created date: 15-June-2010
    '//////////////////////////////////////////////////
    Public Function checkDelete(ByVal s_ID As String) As Boolean
        Return cls.checkDelete(s_ID)
    End Function
    Public Function getOrderInfo(ByVal s_Order_ID As String) As MLS_PurchaseOrder
        Return cls.getOrderInfo(s_Order_ID)
    End Function

    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        ' IDSort and nCase are handed on as given; how they form the returned ID string is decided
        ' by the data layer.
        Return cls.getIDItem(IDSort, nCase)
    End Function

    Public Function getListQuote(ByVal dt_OrderDate As DateTime) As DataTable
        Return cls.getListQuote(dt_OrderDate)
    End Function

    '//////////////////////////////////////////////////
    ' purpose:      check so phieu
    ' created date: Nov 12, 2009 
    '//////////////////////////////////////////////////
    Public Function checkSophieu(ByVal s_Num As Double, ByVal d_Date As DateTime, ByVal s_ID As String) As Boolean
        ' The number travels as a Double together with its date and s_ID, and the Boolean result
        ' is returned unchanged.
        Return cls.checkSophieu(s_Num, d_Date, s_ID)

    End Function
    '//////////////////////////////////////////////////
    ' purpose:      Lay so ID cua item
    '               Arg:        s_ID
    ' created date: 24-Sep-2010
    '//////////////////////////////////////////////////
    Public Function getNumID(ByVal s_ID As String) As Double
        Return cls.getNumID(s_ID)
    End Function
    Public Function GetIDQuote(ByVal ID As String) As String
        Return cls.getIDQuote(ID)
    End Function
  
    '//////////////////////////////////////////////////
    ' purpose:    Lay Danh sach upload 
    '               Arg:        nCase: 2: Quote, 3: Order, 4:Bảng giá
    '                           ID: khi xem chi tiết: s_Object = "Quote" : Lay danh sach quote upload
    '                                                 s_Object = "Order": Lay danh sách order upload
    '                                                 s_Object = "tbQuote": Lay danh sách bảng giá upload
    '//////////////////////////////////////////////////
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        ' The result is a DataSet rather than a DataTable, so it can hold several tables; when ID
        ' is omitted, its optional default is forwarded as is.
        Return cls.GetlistUpload(nCase, ID)
    End Function

    '//////////////////////////////////////////////////
    ' purpose:    Update trạng thái đã gửi lên HQ
    '//////////////////////////////////////////////////
    Public Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        Return cls.UpdateIsSendHQ(ID)
    End Function
    Public Function UpdateStateQuote(ByVal s_ID As String) As Boolean
        ' Only s_ID is passed; the new state is not supplied by the caller but left to the data
        ' layer.
        Return cls.UpdateStateQuote(s_ID)
    End Function
End Class
