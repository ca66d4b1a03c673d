' Forwards transfer requests to a DAL_PrintNew instance and relays that object's _error event as
' _errorRaise.
Imports TorbeVia.Reports

Public Class B_PrintNew
    Private WithEvents cls As New DAL_PrintNew

    Public Event _errorRaise(ByVal messege As String)

#Region "Error raise"
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#End Region

#Region "Transfer Data"
    ''' <summary>
    ''' Arguments reach the DAL untouched, so validating the view name and query text is left to it.
    ''' </summary>
    Public Sub TransferData(ByVal ViewName As String, ByVal nCol As Integer, ByVal strQuery As String, ByVal strOrder As String)
        cls.TransferData(ViewName, nCol, strQuery, strOrder)
    End Sub
#End Region
End Class
