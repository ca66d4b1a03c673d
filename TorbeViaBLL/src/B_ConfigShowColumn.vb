' Reads and saves column lists keyed by the sTask and ObjName pair through one
' DAL_ConfigShowColumn instance, relaying DAL errors via _errorRaise.
Imports TorbeVia.DAL

Public Class B_ConfigShowColumn
    Private WithEvents cls As New DAL_ConfigShowColumn
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Function getlistColumn(ByVal sTask As String, ByVal ObjName As String) As DataTable
        Return cls.getlistColumn(sTask, ObjName)
    End Function

    ''' <summary>
    ''' Save takes the same key pair as getlistColumn, and the table passes through as a reference.
    ''' </summary>
    Public Function Save(ByVal sTask As String, ByVal ObjName As String, ByVal tb As DataTable) As Boolean
        Return cls.Save(sTask, ObjName, tb)
    End Function
End Class
