''' <summary>
''' Forwards CPUID-keyed employee-selection reads and updates to one DAL_EmployeeSelected instance
''' and re-raises its _error messages as _errorRaise, adding no logic of its own.
''' </summary>
Public Class B_OptionSelectEmp
    Private WithEvents cls As New TorbeVia.DAL.DAL_EmployeeSelected

    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function getListEmp(ByVal CPUID As String) As DataTable
        Return cls.getListEmp(CPUID)
    End Function
    Public Function UpdateEmpSelected(ByVal CPUID As String, ByVal tb As DataTable) As Boolean
        Return cls.UpdateEmpSelected(CPUID, tb)
    End Function

    Public Function getListSelected(ByVal CPUID As String) As DataTable
        Return cls.getListSelected(CPUID)
        
    End Function
End Class
