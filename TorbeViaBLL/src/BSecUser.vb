Imports System.Data.SqlClient
Imports TorbeVia.DAL
Imports TorbeVia.Model

''' <summary>
''' Program users (LS_USER).
''' </summary>
Public Class BSecUser
    Private WithEvents cls As New DALSQL
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    ''' <summary>
    ''' The user with this login name and the name of its employee; an empty MSecUser when there
    ''' is none or the query fails.
    ''' </summary>
    Public Function getInfo(ByVal UID As String) As MSecUser
        Dim user As New MSecUser
        Dim dt As DataTable = cls.getTableSQL("Select u.*,e.s_Name as EmpName from LS_USER u Left JOIN Ls_Employees e ON u.s_Employee_ID=e.s_ID where s_UID=@UID", New SqlParameter("@UID", UID))
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return user
        Dim r As DataRow = dt.Rows(0)
        user.UID = cls.IsNull(r("s_UID"), "")
        user.OldID = user.UID
        user.PWD = cls.IsNull(r("s_PWD"), "")
        user.isAdmin = cls.IsNull(r("b_isAdmin"), False)
        user.Valid = cls.IsNull(r("b_Valid"), False)
        user.CreateDate = cls.IsNull(r("dt_CreateDate"), Now)
        user.Note = cls.IsNull(r("s_Note"), "")
        user.IDSort = cls.IsNull(r("i_IDSort"), 0)
        user.GroupUser = cls.IsNull(r("s_Group_ID"), "")
        user.Employees = cls.IsNull(r("s_Employee_ID"), "")
        user.EmpName = cls.IsNull(r("EmpName"), "")
        Return user
    End Function
End Class
