''' <summary>
''' Forwards CPUID-keyed store-selection reads and updates to one DAL_StoreSelected instance and
''' re-raises its _error messages as _errorRaise, adding no logic of its own.
''' </summary>
Public Class B_OptionSelectStore
    Private WithEvents cls As New DAL.DAL_StoreSelected

    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function getListStore(ByVal CPUID As String) As DataTable
        Return cls.getListStore(CPUID)
    End Function
    Public Function UpdateStoreSelected(ByVal CPUID As String, ByVal tb As DataTable) As Boolean
        Return cls.UpdateStoreSelected(CPUID, tb)
    End Function

    Public Function getListSelected(ByVal CPUID As String) As DataTable
        Return cls.getListSelected(CPUID)
    End Function
End Class
