' Business-layer facade over a DALBranchProduct created with each object. Its methods forward
' their arguments to the DAL and return its results unchanged. Two DAL events are relayed
' separately, _error as _errorRaise and err as ERR, so a caller that wants every error message
' must subscribe to both on the same instance.
Imports TorbeVia.DAL

Public Class BBranchProduct
    Private WithEvents cls As New DALBranchProduct
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Event ERR(ByVal msg As String)
    ''' <summary>
    ''' This handler is for the DAL's err event, which is separate from _error above. Its name
    ''' matches no DAL member; only the Handles clause ties it in.
    ''' </summary>
    Private Sub _error(ByVal msg As String) Handles cls.err
        RaiseEvent ERR(msg)
    End Sub

    Public Function getList() As DataTable
        Return cls.getList
    End Function
    Public Function getList2() As DataTable
        Return cls.getList2
    End Function

    Public Function CheckExist(ByVal s_ID As String, ByVal isCode As Boolean) As Boolean
        Return cls.CheckExist(s_ID, isCode)
    End Function

    ''' <summary>
    ''' Omitting isUpdateCodeSystem sends False to the DAL.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As Model.MBranchProduct, Optional ByVal isUpdateCodeSystem As Boolean = False) As Boolean
        Return cls.UPDATEDB(m, isUpdateCodeSystem)
    End Function

    Public Function DeleteDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function

    Public Function getInfo(ByVal ID As String) As Model.MBranchProduct
        Return cls.getInfo(ID)
    End Function
    Public Function getCode(ByVal CodeID As String) As String
        Return cls.getCode(CodeID)
    End Function

    Public Function checkSave(ByVal BranchProduct_ID As String, ByVal s_ID As String) As Boolean
        Return cls.checkSave(BranchProduct_ID, s_ID)
    End Function

    Public Function checkDelete(ByVal ID As String) As Boolean
        Return cls.checkDelete(ID)
    End Function
    ''' <summary>
    ''' The wrapper only hands the caller's row and table to the DAL and does nothing to either of
    ''' them.
    ''' </summary>
    Public Function SetInfo(ByVal dr As DataRow, ByVal tb As DataTable) As Model.MBranchProduct
        Return cls.SetInfo(dr, tb)
    End Function

    Public Function countItem() As Integer
        Return cls.countItem
    End Function
End Class
