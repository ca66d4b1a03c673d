' Wraps a DALLS_PurchaseImport data object for purchase imports. Nearly every method passes its
' arguments to the same-named method on the cls field and returns that result unchanged, adding no
' checks of its own. Errors the data object reports through its _error event are re-raised as
' _errorRaise, so callers subscribe to one event here instead of reaching the data layer. The
' getListObject overload that takes a group is the exception: it works through its own
' DALLS_Objects instance.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data

Public Class BLS_PurchaseImport

	''' <summary>
	''' This is the single error channel for callers, and it carries whatever message text the data
	''' layer supplied.
	''' </summary>
	Public Event _errorRaise(ByVal msg As String)
	''' <summary>
	''' The object is created with the instance and declared WithEvents, so the Handles clause below
	''' stays wired to it; every forwarding method shares this one object.
	''' </summary>
	Private WithEvents cls As New DALLS_PurchaseImport

	Private Sub cls_error(ByVal msg As String) Handles cls._error
		RaiseEvent _errorRaise(msg)
	End Sub
	Function getListExportAll(ByVal cseTime As Integer, _
						 ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal lst As String) As DataTable
		Return cls.getListExportAll(cseTime, fromDate, toDate, uid, lst)
	End Function
	Function UPDATEDB(ByVal m As MLS_PurchaseImport) As Boolean
		Return cls.UPDATEDB(m)
	End Function
	Function Updateinspect(ByVal s_ID As String, ByVal inspect As Boolean) As Boolean
		Return cls.Updateinspect(s_ID, inspect)
	End Function
	Function CheckDuyet(ByVal ID As String) As Boolean
		Return cls.CheckDuyet(ID)
	End Function
	Function CheckDuplicate(ByVal s_ID As String) As Boolean
		Return cls.CheckDuplicate(s_ID)
	End Function
	Function isExistOrderID(ByVal OrderID As String) As Boolean
		Return cls.isExistOrderID(OrderID)
	End Function
	Function CheckDel(ByVal ID As String) As Boolean
		Return cls.CheckDelete(ID)
	End Function
	''' <summary>
	''' sImportID is ByRef here and is passed on ByRef, so any value the data layer writes into it
	''' reaches the caller.
	''' </summary>
	Function CheckIsInput(ByVal ID As String, ByRef sImportID As String) As Boolean
		Return cls.CheckIsInput(ID, sImportID)
	End Function
	Function DELETEDB(ByVal ID As String) As Boolean
		Return cls.DELETEDB(ID)
	End Function
	Function CheckOutputEnough(ByVal s_ID As String) As Integer
		' The second argument is always Nothing, so this layer offers no way to supply it.
		Return cls.CheckOutputEnough(s_ID, Nothing)
	End Function
	Function UpdateStateFinish(ByVal s_ID As String, ByVal iState As Integer) As Boolean
		' As with CheckOutputEnough, the third argument is always passed as Nothing.
		Return cls.UpdateStateFinish(s_ID, iState, Nothing)
	End Function
	Function getinfoPrint(ByVal ID As String, ByVal Xemgiamua As Boolean) As DataSet
		Return cls.getinfoPrint(ID, Xemgiamua)
	End Function
	Function getList(ByVal thoiGian As Integer, ByVal TinhTrang As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable
		Return cls.getList(thoiGian, TinhTrang, fromDate, toDate, uid)
	End Function
	Function getInfo(ByVal ID As String) As MLS_PurchaseImport
		Return cls.getInfo(ID)
	End Function
	Function getDate_PurchaseImport(ByVal ID As String) As Date
		Return cls.getDate_PurchaseImport(ID)
	End Function
	Function getNewOrderID(ByVal CreateDate As Date) As Double
		Return cls.getNewOrderID(CreateDate)
	End Function
	Function getListObject() As DataTable
		Return cls.getListObject
	End Function
	Function getListObject(ByVal GroupObject As String) As DataTable
		' This local cls is a separate DALLS_Objects that hides the field, so its error event is
		' attached by hand and relayed through _errorRaise. The second argument is always False.
		Dim cls As New DALLS_Objects
		AddHandler cls._error, AddressOf cls_error
		Dim dt As DataTable
		dt = cls.getListObject(GroupObject, False)
		Return dt
	End Function
	Function UpdateStatus(ByVal s_ID As String, ByVal Status As String, ByVal s_StateID As Integer) As Boolean
		Return cls.UpdateStatus(s_ID, Status, s_StateID)
	End Function
	Function getListForTransform(ByVal uid As String, ByVal s_Object_ID As String, ByVal dt_OrderDate As DateTime) As DataTable
		Return cls.getListForTransform(uid, s_Object_ID, dt_OrderDate)
	End Function
	Function getListPurchaseImportDetail(ByVal s_ID As String) As DataTable
		Return cls.getListPurchaseImportDetail(s_ID)
	End Function
	Function getListPurchaseImportDetail_Transfer(ByVal s_ID As String) As DataTable
		' The second argument is always False, so callers that need the other value must go to the
		' data layer directly.
		Return cls.getListPurchaseImportDetail_Transfer(s_ID, False)
	End Function
	Function getID(ByVal s_Order_ID As String) As DataTable
		Return cls.getID(s_Order_ID)
	End Function
	''' <summary>
	''' ID defaults to an empty string, which is forwarded as is when the caller omits it.
	''' </summary>
	Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
		Return cls.GetlistUpload(nCase, ID)
	End Function
	Function UpdateIsSendHQ(ByVal ID As String) As Boolean
		Return cls.UpdateIsSendHQ(ID)
	End Function
End Class
