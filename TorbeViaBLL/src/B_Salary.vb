' Business-layer wrapper for monthly worker and salary data. Each method forwards to the
' DAL_Salary instance held in cls and returns its result, and DAL error messages are re-raised as
' _errorRaise. Most calls are keyed by a dayMonth date, with DataTable-based calls for bulk
' updates.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Public Class B_Salary
    Dim WithEvents cls As New DAL_Salary()
    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Function KhoiTao(ByVal dayMonth As Date) As Boolean
        Return cls.KhoiTao(dayMonth)
    End Function
    Public Function getInfoWorkers(ByVal dayMonth As Date) As DataTable
        Return cls.getInfoWorkers(dayMonth)
    End Function

    Public Function DelWorkers(ByVal EmpID As String, ByVal dayMonth As Date) As Boolean
        Return cls.DelWorkers(EmpID, dayMonth)
    End Function
    Public Function UPDATEWORKER(ByVal tb As DataTable) As Boolean
        Return cls.UPDATEWORKER(tb)
    End Function
    Public Function UPDATESALARY(ByVal dayMonth As Date) As Boolean
        Return cls.UPDATESALARY(dayMonth)
    End Function
    ''' <summary>
    ''' UPDATESALARY is overloaded: a Date selects the DAL's per-month form, and a DataTable selects
    ''' the row-based form.
    ''' </summary>
    Public Function UPDATESALARY(ByVal tb As DataTable) As Boolean
        Return cls.UPDATESALARY(tb)
    End Function
    Public Function DELETESALARY(ByVal EmpID As String, ByVal dayMonth As Date) As Boolean
        Return cls.DELETESALARY(EmpID, dayMonth)
    End Function
    Public Function getInfoSalary(ByVal dayMonth As Date) As DataTable
        Return cls.getInfoSalary(dayMonth)
    End Function


End Class
