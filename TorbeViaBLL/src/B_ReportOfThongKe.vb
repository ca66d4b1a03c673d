' Forwards three customer and product statistics to a private DAL_ReportOfThongKe and relays its
' _error event as _errorRaise. Each method passes a date range, plus iCase for the top-product
' query, and returns the DataTable unchanged.
Imports TorbeVia.DAL

Public Class B_ReportOfThongKe
    Private WithEvents cls As New TorbeVia.DAL.DAL_ReportOfThongKe
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#Region "Báo cáo khách hàng không mua hàng"
    Public Function rptThongKeKhachKoMuaHang(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.rptThongKeKhachKoMuaHang(fromDate, toDate)
    End Function
#End Region

#Region "Thống kê Top Khách mua hàng(lấy n khách mua nhiều nhất)"
    Public Function rptThongKeKhachMuaNhieuNhat(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.rptThongKeKhachMuaNhieuNhat(fromDate, toDate)
    End Function
#End Region

#Region "Thống kê Top Mặt Hàng cả lưu lượng mua và giá trị hàng mua cao nhất"
    ''' <summary>
    ''' iCase goes through unchanged; which ranking it selects is left to cls.
    ''' </summary>
    Public Function TopMatHangGiaTri_SoLuong_Cao(ByVal fromDate As Date, ByVal toDate As Date, ByVal iCase As Integer) As DataTable
        Return cls.TopMatHangGiaTri_SoLuong_Cao(fromDate, toDate, iCase)
    End Function
#End Region

End Class
