''' <summary>
''' Forwards CPUID-keyed product-group and product selection calls to one DAL_ProductSelected
''' instance and re-raises its _error messages as _errorRaise, adding no logic of its own.
''' </summary>
Public Class B_OptionSelectProduct
    Private WithEvents cls As New TorbeVia.DAL.DAL_ProductSelected

    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function getListProductGroup(ByVal CPUID As String) As DataTable
        Return cls.getListProductGroup(CPUID)
    End Function
    Public Function UpdateProductGroupSelected(ByVal CPUID As String, ByVal tb As DataTable) As Boolean
        Return cls.UpdateProductGroupSelected(CPUID, tb)
    End Function

    Public Function getListProduct(ByVal CPUID As String) As DataTable
        Return cls.getListProduct(CPUID)
    End Function
    ''' <summary>
    ''' Takes the group table and the product table together in one call, whereas
    ''' UpdateProductGroupSelected takes only the group table.
    ''' </summary>
    Public Function UpdateProductSelected(ByVal CPUID As String, ByVal tbGroup As DataTable, ByVal tbPro As DataTable) As Boolean
        Return cls.UpdateProductSelected(CPUID, tbGroup, tbPro)

    End Function
End Class
