' Wraps a DALLS_Quote data object for quotes, and most methods hand their arguments to the
' matching data-layer method and return its result untouched. Error messages from that object are
' relayed through _errorRaise. The one exception is getListObject, which works through a separate
' DALLS_Order whose errors are relayed the same way. Besides quote records, the wrapped calls also
' read purchase-order and order details by ID.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class BLS_Quote

	Public Event _errorRaise(ByVal msg As String)
	''' <summary>
	''' One data object is shared by all forwarding calls, and WithEvents keeps cls_error attached
	''' to its _error event.
	''' </summary>
	Private WithEvents cls As New DALLS_Quote

	Private Sub cls_error(ByVal msg As String) Handles cls._error
		RaiseEvent _errorRaise(msg)
	End Sub
	Function getListExport(ByVal cseTime As Integer, _
						 ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal lst As String) As DataTable
		Return cls.getListExport(cseTime, fromDate, toDate, uid, lst)
	End Function

	Function getInfoExportExcel(ByVal ID As String) As DataSet
		Return cls.getInfoExportExcel(ID)
	End Function
	Function UPDATEDB(ByVal m As MLS_Quote) As Boolean
		Return cls.UPDATEDB(m)
	End Function

	Function CheckDel(ByVal ID As String) As Boolean
		Return cls.CheckDelete(ID)
	End Function
	Function DELETEDB(ByVal ID As String) As Boolean
		Return cls.DELETEDB(ID)
	End Function
	Function getList(ByVal thoiGian As Integer, ByVal TinhTrang As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable
		' The arguments are reordered on the way down: TinhTrang is second here but fourth in the
		' data-layer call, so any change to either signature must keep this mapping aligned.
		Return cls.getList(thoiGian, fromDate, toDate, TinhTrang, uid)
	End Function
	Function getInfo(ByVal ID As String) As MLS_Quote
		Return cls.getInfo(ID)
	End Function
	Function getDate_Quote(ByVal ID As String) As Date
		Return cls.getDate_Quote(ID)
	End Function
	''' <summary>
	''' Both arguments pass through unchanged, and the string result is whatever the data layer
	''' derives from IDSort and nCase.
	''' </summary>
	Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
		Return cls.getIDItem(IDSort, nCase)
	End Function
	''' <summary>
	''' Like getOrderInfo below, this returns an MLS_Quote filled by the data layer from a purchase
	''' ID, so one model type carries either kind of order data.
	''' </summary>
	Function getPurchaseOrderInfo(ByVal s_PurchaseID As String) As MLS_Quote
		Return cls.getPurchaseOrderInfo(s_PurchaseID)
	End Function
	Function getOrderInfo(ByVal s_PurchaseID As String) As MLS_Quote
		Return cls.getOrderInfo(s_PurchaseID)
	End Function
	Function getNewOrderID(ByVal CreateDate As Date) As Double
		Return cls.getNewOrderID(CreateDate)
	End Function
	Function getListObject(ByVal GroupObject As String) As DataTable
		' Uses a local DALLS_Order, not the DALLS_Quote field, so its error event is attached by
		' hand and relayed through _errorRaise. The second argument is always False.
		Dim cls As New DALLS_Order
		AddHandler cls._error, AddressOf cls_error
		Dim dt As DataTable
		dt = cls.getListObject(GroupObject, False)
		Return dt
	End Function
	Function UpdateValid(ByVal s_ID As String, ByVal valid As Boolean) As Boolean
		Return cls.UpdateValid(s_ID, valid)
	End Function
	Function UpdateStatus(ByVal s_ID As String, ByVal Status As Integer) As Boolean
		Return cls.UpdateStatus(s_ID, Status)
	End Function
	''' <summary>
	''' ID defaults to an empty string and is forwarded as is when omitted.
	''' </summary>
	Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
		Return cls.GetlistUpload(nCase, ID)
	End Function
	Function UpdateIsSendHQ(ByVal ID As String) As Boolean
		Return cls.UpdateIsSendHQ(ID)
	End Function
	Function getDetail(ByVal Order_ID As String) As DataTable
		Return cls.getDetail(Order_ID)
	End Function
	Function CheckDulicate(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
		Return cls.CheckDulicate(s_Order_ID, s_ID)
	End Function
	Function getListProduct_PR_PurchaseOrderDetails(ByVal OrderID As String) As DataTable
		Return cls.getListProduct_PR_PurchaseOrderDetails(OrderID)
	End Function
	Function getListProduct_PR_OrderDetails(ByVal OrderID As String) As DataTable
		Return cls.getListProduct_PR_OrderDetails(OrderID)
	End Function

End Class
