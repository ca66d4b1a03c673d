''' <summary>
''' Forwards discount operations to one DALLS_Discount object made with each instance, passing
''' arguments and results through unchanged, and re-raises that object's _error event as
''' _errorRaise.
''' </summary>
Public Class BDiscount
    Private WithEvents cls As New TorbeVia.DAL.DALLS_Discount
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

#Region " Function "
    Public Function UPDATEDB(ByVal m As Model.MLS_Discount) As Boolean
        Return cls.UPDATEDB(m)
    End Function

    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    ''' <summary>
    ''' The date range is passed on as given; nothing here checks that fromDate is not after toDate.
    ''' </summary>
    Public Function checkDuplicate(ByVal s_ID As String, _
    ByVal fromDate As Date, _
    ByVal toDate As Date) As Boolean
        Return cls.checkDuplicate(s_ID, fromDate, toDate)
    End Function
    Public Function getList() As DataTable
        Return cls.getList
    End Function

    Public Function getList(ByVal fromDate As Date, _
        ByVal toDate As Date) As DataTable
        Return cls.getList(fromDate, toDate)
    End Function
    Public Function getInfo(ByVal ID As String) As Model.MLS_Discount
        Return cls.getInfo(ID)
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function

    ''' <summary>
    ''' Keyed by a discount ID, whereas GetProductEnclose below takes a discount-detail ID instead.
    ''' </summary>
    Public Function GetLevel(ByVal s_ID As String) As DataTable
        Return cls.GetLevel(s_ID)
    End Function
    Public Function GetProductEnclose(ByVal s_DiscountDetail_ID As String) As DataTable
        Return cls.GetProductEnclose(s_DiscountDetail_ID)
    End Function
#End Region

End Class
