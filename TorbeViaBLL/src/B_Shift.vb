' Create/update, delete, validity switching and lookup of shifts, each forwarded unchanged to one
' DAL_Shift instance, with DAL errors re-raised as _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Public Class B_Shift
    Dim WithEvents cls As New DAL_Shift()
    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub


    Public Function UPDATE(ByVal m As TorbeVia.Model.MShift) As Boolean
        Return cls.UPDATE(m)
    End Function

    Public Function Delete(ByVal ID As String) As Boolean
        Return cls.Delete(ID)
    End Function
    Public Function ChangeValid(ByVal ID As String, ByVal Valid As Boolean) As Boolean
        Return cls.ChangeValid(ID, Valid)
    End Function

    ''' <summary>
    ''' Returns the MShift model built by the DAL, unchanged.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As TorbeVia.Model.MShift
        Return cls.getInfo(ID)
    End Function
    Public Function getList() As DataTable
        Return cls.getList()
    End Function

End Class
