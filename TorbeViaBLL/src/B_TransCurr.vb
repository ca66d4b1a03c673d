' Pass-through business layer over one DAL_TransCurr per instance. Each method sends its arguments
' on in the same order and returns the DAL result, and DAL _error messages reappear as
' _errorRaise.
Imports TorbeVia.DAL

Public Class B_TransCurr
    Private WithEvents cls As New DAL_TransCurr
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    ''' <summary>
    ''' Here s_ID comes first and the number ID second, the reverse of
    ''' B_Ls_Export_EndProduct.CheckDulicate.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_ID As String, ByVal s_NumberID As String) As Boolean
        Return cls.CheckDulicate(s_ID, s_NumberID)
    End Function
    Public Function UpdateDB(ByVal m As Model.M_TransCurr) As Boolean
        Return cls.UpdateDB(m)
    End Function
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.getList(cseTime, fromDate, toDate)
    End Function
    Public Function getInfo(ByVal s_ID As String) As Model.M_TransCurr
        Return cls.getInfo(s_ID)
    End Function
    Public Function DeleteDB(ByVal s_ID As String) As Boolean
        Return cls.DeleteDB(s_ID)
    End Function
    Public Function getListBank() As DataTable
        Return cls.getListBank()
    End Function
    Public Function getID_OutInc(ByVal s_TransCurr As String) As DataTable
        Return cls.getID_OutInc(s_TransCurr)
    End Function
    ''' <summary>
    ''' The DAL's String is returned as it is; CapCon and isOtherIncome are not checked here.
    ''' </summary>
    Public Function getGroupItemID(ByVal CapCon As String, ByVal isOtherIncome As Boolean) As String
        Return cls.getGroupItemID(CapCon, isOtherIncome)
    End Function
End Class
