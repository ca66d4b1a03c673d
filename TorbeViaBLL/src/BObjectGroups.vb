' Business-layer wrapper for object groups around one DALLS_ObjectGroups object. Every method
' forwards its arguments and returns the data layer's answer, and error messages come back out
' through _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class BObjectGroups

	Public Event _errorRaise(ByVal messege As String)
	Dim WithEvents cls As New DALLS_ObjectGroups

	Private Sub cls__error(ByVal message As String) Handles cls._error
		RaiseEvent _errorRaise(message)
	End Sub
	Public Function CheckExist(ByVal ID As String, ByVal isCode As Boolean) As Boolean
		Return cls.CheckExist(ID, isCode)
	End Function
	''' <summary>
	''' isUpdateCodeSystem is optional and defaults to False, so a plain UPDATEDB(m) call always
	''' forwards False.
	''' </summary>
	Function UPDATEDB(ByVal m As MLS_ObjectGroups, Optional ByVal isUpdateCodeSystem As Boolean = False) As Boolean
		Return cls.UPDATEDB(m, isUpdateCodeSystem)
	End Function
	Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
		Return cls.CheckDulicate(ID, s_ID)
	End Function
	Function CheckDelete(ByVal ID As String) As Boolean
		Return cls.CheckDelete(ID)
	End Function
	Function DELETEDB(ByVal ID As String) As Boolean
		Return cls.DELETEDB(ID)
	End Function
	Function getList() As DataTable
		Return cls.getList()
	End Function
	''' <summary>
	''' This forwards the user ID, whereas getList passes nothing.
	''' </summary>
	Function getListByUser(ByVal UID As String) As DataTable
		Return cls.getListByUser(UID)
	End Function
	Function getInfo(ByVal ID As String) As MLS_ObjectGroups
		Return cls.getInfo(ID)
	End Function
	Function getCode(ByVal CodeID As String) As String
		Return cls.getCode(CodeID)
	End Function
	Function countItem() As Integer
		Return cls.countItem()
	End Function
End Class
