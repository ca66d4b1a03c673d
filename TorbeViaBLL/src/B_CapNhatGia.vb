' Every public method passes its arguments unchanged to one DAL_CapnhatGia instance created with
' this object and returns that result as is. The DAL's _error event is re-raised as _errorRaise,
' so callers subscribe to that event to receive failure messages.
Imports TorbeVia.DAL
Imports TorbeVia.Model

Public Class B_CapNhatGia
    Private WithEvents cls As New DAL_CapnhatGia
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so messages are dropped unless a caller
    ''' has subscribed to _errorRaise.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Function getMaxImport() As DataTable
        Return cls.getMaxImport()
    End Function
    Public Function getBranch() As DataTable
        Return cls.getBranch()
    End Function
    Public Function getListGroup(ByVal AddAll As Boolean) As DataTable
        Return cls.getListGroup(AddAll)
    End Function

    Public Function UpdateGroupDiscount(ByVal s_ID As String, ByVal CK As Double) As Boolean
        Return cls.UpdateGroupDiscount(s_ID, CK)
    End Function
    Public Function getListApply() As DataTable
        Return cls.getListApply()
    End Function
    Public Function DanhsachHanghoa(ByVal lstPrice As String) As DataTable
        Return cls.DanhsachHanghoa(lstPrice)
    End Function

    ''' <summary>
    ''' Nothing is checked or copied at this layer, so the DAL receives the same two DataTable
    ''' references the caller passed in.
    ''' </summary>
    Public Function UpdateChangePrice(ByVal tbSelect As DataTable, ByVal tb As DataTable, ByVal UID As String) As Boolean
        Return cls.UpdateChangePrice(tbSelect, tb, UID)
    End Function
End Class
