' Reads and saves which object groups and objects are selected, forwarding each call with its
' CPUID and IsCustomer flag to one DAL_ObjSelected instance. DAL errors are re-raised as
' _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Public Class B_SelectedObj
    Dim WithEvents cls As New DAL_ObjSelected()
    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub


    Public Function getListObjectGroup(ByVal CPUID As String, ByVal IsCustomer As Boolean, ByVal uid As String) As DataTable
        Return cls.getListObjectGroup(CPUID, IsCustomer, uid)
    End Function
    Public Function UpdateObjGroupSelected(ByVal CPUID As String, ByVal tb As DataTable, ByVal IsCustomer As Boolean) As Boolean
        Return cls.UpdateObjGroupSelected(CPUID, tb, IsCustomer)
    End Function

    Public Function getListObject(ByVal CPUID As String, ByVal IsCustomer As Boolean, ByVal uid As String) As DataTable
        Return cls.getListObject(CPUID, IsCustomer, uid)
    End Function
    ''' <summary>
    ''' Sends both the group table and the object table in one DAL call, so the two are saved
    ''' through a single method rather than separately.
    ''' </summary>
    Public Function UpdateObjSelected(ByVal CPUID As String, ByVal tbGroup As DataTable, ByVal tbObj As DataTable, ByVal IsCustomer As Boolean) As Boolean
        Return cls.UpdateObjSelected(CPUID, tbGroup, tbObj, IsCustomer)
    End Function

End Class
