' Business-layer wrapper for provinces over one DALLS_Provinces object. Each method forwards its
' arguments to the same-named data-layer method and returns that result, while data-layer errors
' reappear as _errorRaise events. It mirrors BNationalities, adding a getListNation call and a
' GetID that takes a nation ID.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class BProvinces

	Public Event _errorRaise(ByVal messege As String)
	Dim WithEvents cls As New DALLS_Provinces

	Private Sub cls__error(ByVal message As String) Handles cls._error
		RaiseEvent _errorRaise(message)
	End Sub
	''' <summary>
	''' Only this save path forwards isUpdateCodeSystem; UPDATEDB below takes the model alone.
	''' </summary>
	Function UPDATEDB_HQ(ByVal m As MLS_Provinces, isUpdateCodeSystem As Boolean) As Boolean
		Return cls.UPDATEDB_HQ(m, isUpdateCodeSystem)
	End Function
	Function UPDATEDB(ByVal m As MLS_Provinces) As Boolean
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
	Function getList(ByVal ID As String) As DataTable
		Return cls.getList(ID)
	End Function

	Function getInfo(ByVal ID As String) As MLS_Provinces
		Return cls.getInfo(ID)
	End Function
	Function getListNation() As DataTable
		Return cls.getListNation()
	End Function
	Function GetMaxOrderNo() As Integer
		Return cls.GetMaxOrderNo()
	End Function
	''' <summary>
	''' Unlike the nationality version, GetID needs s_Nation_ID, which is forwarded as given.
	''' </summary>
	Function GetID(ByVal s_Nation_ID As String) As String
		Return cls.GetID(s_Nation_ID)
	End Function
	Function getCode(ByVal CodeID As String) As String
		Return cls.getCode(CodeID)
	End Function

End Class
