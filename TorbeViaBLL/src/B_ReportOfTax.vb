''' <summary>
''' Business-layer facade over DAL_ReportOfTax. Each method forwards its arguments unchanged and
''' returns the DAL's table. DAL errors are re-raised as _errorRaise.
''' </summary>
Public Class B_ReportOfTax
    ''' <summary>
    ''' WithEvents is needed for the Handles clause below. Without it, data-layer error messages
    ''' would not reach callers.
    ''' </summary>
    Private WithEvents cls As New TorbeVia.Reports.DAL_ReportOfTax
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' Callers see failures only by handling _errorRaise. The message is passed on as given.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

#Region "Helper"
    ''' <summary>
    ''' Thông tin hóa đơn theo khách hàng
    ''' </summary>
    ''' <param name="CPUID"></param>
    ''' <param name="ObjectGroup"></param>
    ''' <param name="ObjectID"></param>
    ''' <param name="fromDate"></param>
    ''' <param name="toDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function rptThongKeHD_KH(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal ObjectID As String, _
                                    ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.rptThongKeHD_KH(CPUID, ObjectGroup, ObjectID, fromDate, toDate)
    End Function

    ''' <summary>
    ''' Giá trị hàng hóa theo mặt hàng
    ''' </summary>
    ''' <param name="CPUID"></param>
    ''' <param name="ProductGroup"></param>
    ''' <param name="ProductID"></param>
    ''' <param name="fromDate"></param>
    ''' <param name="toDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function rptThongKeHD_HH(ByVal CPUID As String, ByVal ProductGroup As String, ByVal ProductID As String, _
                                    ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.rptThongKeHD_HH(CPUID, ProductGroup, ProductID, fromDate, toDate)
    End Function

    ''' <summary>
    ''' Báo cáo phiếu xuất theo tổng hợp
    ''' </summary>
    ''' <param name="CPUID"></param>
    ''' <param name="ObjectGroup"></param>
    ''' <param name="ObjectID"></param>
    ''' <param name="fromDate"></param>
    ''' <param name="toDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function rptThongKeHD_PX_TH(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal ObjectID As String, _
                                       ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.rptThongKeHD_PX_TH(CPUID, ObjectGroup, ObjectID, fromDate, toDate)
    End Function

    ''' <summary>
    ''' Báo cáo chi tiết phiếu xuất
    ''' </summary>
    ''' <param name="MST"></param>
    ''' <param name="CPUID"></param>
    ''' <param name="ObjectGroup"></param>
    ''' <param name="ObjectID"></param>
    ''' <param name="fromDate"></param>
    ''' <param name="toDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function rptThongKeHD_PX_CT(ByVal MST As String, ByVal CPUID As String, ByVal ObjectGroup As String, ByVal ObjectID As String, _
                                       ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        ' MST is forwarded as the first argument, ahead of CPUID, matching this method's own
        ' order.
        Return cls.rptThongKeHD_PX_CT(MST, CPUID, ObjectGroup, ObjectID, fromDate, toDate)
    End Function

    ''' <summary>
    ''' Filters only by date range; there is no customer or product filter.
    ''' </summary>
    Public Function HoadonHuy(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.HoadonHuy(fromDate, toDate)
    End Function

    ''' <summary>
    ''' Filters only by date range, the same as HoadonHuy.
    ''' </summary>
    Public Function HoadonInNhieuLan(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.HoadonInNhieuLan(fromDate, toDate)
    End Function


#End Region

End Class
