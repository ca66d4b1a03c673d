' Forwards store saves, deletes, listing, lookups, and duplicate and delete checks to one
' DALLS_Stores object, returning its results unchanged. Its error messages are relayed through
' _errorRaise, so callers listen to a single event.
Imports System.Data
Imports TorbeVia.DAL
Imports TorbeVia.Model
Public Class BLs_Store

	Public Event _errorRaise(ByVal messege As String)
	''' <summary>
	''' Declared with Dim and no modifier, so the field is private to the class; WithEvents keeps
	''' cls__error attached to it.
	''' </summary>
	Dim WithEvents cls As New DALLS_Stores

	Private Sub cls__error(ByVal message As String) Handles cls._error
		RaiseEvent _errorRaise(message)
	End Sub

	Function UPDATEDB(ByVal m As MLS_Stores) As Boolean
		Return cls.UPDATEDB(m)
	End Function
	Function DELETEDB(ByVal ID As String) As Boolean
		Return cls.DELETEDB(ID)
	End Function
	Function getList() As DataTable
		Return cls.getList()
	End Function
	Function getInfo(ByVal ID As String) As MLS_Stores
		Return cls.getInfo(ID)
	End Function
	Function CheckDulicate(ByVal IDNew As String, ByVal s_ID As String) As Boolean
		Return cls.CheckDulicate(IDNew, s_ID)
	End Function
	Function checkDelete(ByVal ID As String) As Boolean
		Return cls.checkDelete(ID)
	End Function
	Function getCode(ByVal CodeID As String) As String
		Return cls.getCode(CodeID)
	End Function
End Class
