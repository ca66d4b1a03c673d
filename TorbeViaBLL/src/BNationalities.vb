' Thin business layer for nationalities over a DALLS_Nationalities object. Each method passes its
' arguments to the same-named data-layer method and returns its result, and data-layer errors
' resurface as _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class BNationalities

	Public Event _errorRaise(ByVal messege As String)
	Dim WithEvents cls As New DALLS_Nationalities

	Private Sub cls__error(ByVal message As String) Handles cls._error
		RaiseEvent _errorRaise(message)
	End Sub
	''' <summary>
	''' This path is separate from UPDATEDB, and only here is the isUpdateCodeSystem flag passed
	''' through.
	''' </summary>
	Function UPDATEDB_HQ(ByVal m As MLS_Nationalities, isUpdateCodeSystem As Boolean) As Boolean
		Return cls.UPDATEDB_HQ(m, isUpdateCodeSystem)
	End Function
	Function UPDATEDB(ByVal m As MLS_Nationalities) As Boolean
		Return cls.UPDATEDB(m)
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
	''' The overload taking an ID forwards to the data layer's matching overload, while the
	''' parameterless one calls its own.
	''' </summary>
	Function getList(ByVal ID As String) As DataTable
		Return cls.getList(ID)
	End Function

	Function getInfo(ByVal ID As String) As MLS_Nationalities
		Return cls.getInfo(ID)
	End Function
	Function GetMaxOrderNo() As Integer
		Return cls.GetMaxOrderNo()
	End Function
	Function GetID() As String
		Return cls.GetID()
	End Function
	Function getCode(ByVal CodeID As String) As String
		Return cls.getCode(CodeID)
	End Function

	''' <summary>
	''' Forwards a bulk delete that takes no argument; the Boolean result comes straight from the
	''' data layer.
	''' </summary>
	Function DeleteAllNation() As Boolean
		Return cls.DeleteAllNation()
	End Function
End Class
