' Business-layer facade for the summary and sales reports. Each public method passes its arguments
' unchanged to the same-named method on one DAL_ReportOfTotal instance and returns that result as
' is, so any computation happens in the data layer. The DAL instance lives as long as this object,
' and the two selection-option properties read and write its flags directly. Errors the DAL
' signals through its _error event are re-raised as _errorRaise, so callers must subscribe here to
' see them. Only the report-image calls go through a fresh B_Report instead.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports TorbeVia.Reports

Public Class B_ReportOfTotal
    ''' <summary>
    ''' Created with this object and shared by every call. WithEvents is what lets cls__error attach
    ''' to its _error event, so assigning a new instance here also moves the handler to it.
    ''' </summary>
    Dim WithEvents cls As New DAL_ReportOfTotal()
    ''' <summary>
    ''' Carries the DAL's message text unchanged.
    ''' </summary>
    Public Event _errorRaise(ByVal messege As String)

    ''' <summary>
    ''' Relays the DAL's error message. If nobody subscribes to _errorRaise, RaiseEvent does nothing
    ''' and the message is dropped.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

  

    ''' <summary>
    ''' Holds no value of its own: the flag is stored on the DAL instance, so it stays set for later
    ''' calls on this object until it is changed.
    ''' </summary>
    Public Property IsObjSelectOption() As Boolean
        Get
            Return cls.IsObjSelectOption
        End Get
        Set(ByVal value As Boolean)
            cls.IsObjSelectOption = value
        End Set

    End Property

    ''' <summary>
    ''' Same pass-through as IsObjSelectOption; the value lives on cls.
    ''' </summary>
    Public Property IsProSelectOption() As Boolean
        Get
            Return cls.IsProSelectOption
        End Get
        Set(ByVal value As Boolean)
            cls.IsProSelectOption = value
        End Set

    End Property
    ''' <summary>
    ''' Forwards the date range, FIFO switch and branch number as given. Nothing here checks that
    ''' fromDate precedes toDate.
    ''' </summary>
    Public Function FillOrderTotal(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal IsFiFo As Boolean, ByVal maChiNhanh As Integer) As DataTable
        Return cls.FillOrderTotal(CPUID, fromDate, toDate, IsFiFo, maChiNhanh)
    End Function


    ''' <summary>
    ''' The name differs from the DAL call it wraps: the list comes from cls.getListReport.
    ''' </summary>
    Public Function AddReportFunc() As DataTable
        Return cls.getListReport()
    End Function

    ''' <summary>
    ''' Passes all fifteen arguments in the same order. Unit, sUnit and Exchange travel together
    ''' with isUnitDefault, and none of them is validated or converted at this layer.
    ''' </summary>
    Public Function rptTongketBanHang_Mathang(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal isOther As Boolean, ByVal isReturn As Boolean, ByVal IsFiFo As Boolean, ByVal UID As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        Return cls.rptTongketBanHang_Mathang(CPUID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, isOther, isReturn, IsFiFo, UID, maChiNhanh, Branch_ID)
    End Function
    ''' <summary>
    ''' Takes only the product and unit filters. Unlike rptTongketBanHang_Mathang, it has no FIFO,
    ''' branch, user, isOther or isReturn arguments.
    ''' </summary>
    Public Function rptProductSale(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double) As DataTable
        Return cls.rptProductSale(CPUID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange)
    End Function

    Public Function rptTongketBanHang_Phieuxuat(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal ObjectID As String, ByVal ObjectGroup_ID As String, ByVal IsFiFo As Boolean, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptTongketBanHang_Phieuxuat(CPUID, fromDate, toDate, ObjectID, ObjectGroup_ID, IsFiFo, uid, maChiNhanh)
    End Function

    ''' <summary>
    ''' Uses a new B_Report for each call rather than cls, so any events that object raises are not
    ''' handled or relayed here.
    ''' </summary>
    Public Function UpdateImageReport(ByVal ID As String, ByVal ArrIM() As Byte) As Boolean
        Dim obj As New B_Report()
        Return obj.UpdateImageReport(ID, ArrIM)
    End Function

    ''' <summary>
    ''' Like UpdateImageReport, this uses a throwaway B_Report whose events are not relayed through
    ''' _errorRaise.
    ''' </summary>
    Public Function LoadImageReport(ByVal ID As String) As Byte()
        Dim obj As New B_Report()
        Return obj.LoadImageReport(ID)
    End Function
    ''' <summary>
    ''' Returns a DataSet rather than a DataTable, so one call can hand back several tables.
    ''' </summary>
    Public Function rptTongketBanHang_KhachHang_Mathang(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal isOther As Boolean, ByVal isReturn As Boolean, ByVal IsFiFo As Boolean, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String) As DataSet
        Return cls.rptTongketBanHang_KhachHang_Mathang(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, isOther, isReturn, IsFiFo, uid, maChiNhanh, Branch_ID)
    End Function

    ''' <summary>
    ''' Has no isOther, isReturn, FIFO or user arguments; MaChiNhanh and Branch_ID are both passed
    ''' through.
    ''' </summary>
    Public Function rptTotalOrder_ImportReturn(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal MaChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        Return cls.rptTotalOrder_ImportReturn(CPUID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, MaChiNhanh, Branch_ID)
    End Function
    ''' <summary>
    ''' Adds ObjectGroup_ID, Object_ID and uid to the filters of rptTotalOrder_ImportReturn,
    ''' forwarding fourteen arguments in order.
    ''' </summary>
    Public Function rptDetailOrder_ImportReturn(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal MaChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        Return cls.rptDetailOrder_ImportReturn(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, uid, MaChiNhanh, Branch_ID)
    End Function
    ''' <summary>
    ''' Calls cls.rptTongketBanHang_Nhanvien. The casing differs, but Visual Basic names are
    ''' case-insensitive, so this is the same member name.
    ''' </summary>
    Public Function rptTongketBanHang_NhanVien(ByVal CPUID As String, ByVal Employee_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isOther As Boolean, ByVal isReturn As Boolean, ByVal IsFiFo As Boolean, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptTongketBanHang_Nhanvien(CPUID, Employee_ID, fromDate, toDate, isOther, isReturn, IsFiFo, maChiNhanh)

    End Function
    ''' <summary>
    ''' The object and group come before the dates here, unlike rptTongketBanHang_Phieuxuat, where
    ''' they follow them.
    ''' </summary>
    Public Function rptTongketBanHang_KhachHang(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isOther As Boolean, ByVal isReturn As Boolean, ByVal IsFiFo As Boolean, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptTongketBanHang_KhachHang(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, isOther, isReturn, IsFiFo, uid, maChiNhanh)
    End Function

    ''' <summary>
    ''' báo cáo 0 VAT bán hàng
    ''' </summary>
    Public Function rptOrderVAT(ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataTable
        ' Unlike most reports in this class, no CPUID is passed; only these five values are
        ' forwarded.
        Return cls.rptOrderVAT(ObjectGroup_ID, Object_ID, fromDate, toDate, maChiNhanh)
    End Function

    ''' <summary>
    ''' báo cáo 0 VAT mua hàng
    ''' </summary>
    Public Function rptImportVAT(ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataTable
        ' Takes the same five arguments as rptOrderVAT and calls the matching DAL method.
        Return cls.rptImportVAT(ObjectGroup_ID, Object_ID, fromDate, toDate, maChiNhanh)
    End Function


    ''' <summary>
    ''' maChiNhanh is a String here, defaulting to empty. A further empty string is always appended
    ''' as the DAL's last argument, so callers cannot set that value through this method.
    ''' </summary>
    Public Function rptChitietHangxuat_NCC(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal ObjectID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal isOther As Boolean, Optional ByVal maChiNhanh As String = "") As DataTable
        Return cls.rptChitietHangxuat_NCC(CPUID, ObjectGroup_ID, ObjectID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, isOther, maChiNhanh, "")
    End Function
    ''' <summary>
    ''' Follows the same pattern as rptChitietHangxuat_NCC: a string maChiNhanh and a fixed empty
    ''' final argument.
    ''' </summary>
    Public Function rptTongHopHangxuat_NCC(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal ObjectID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isOther As Boolean, Optional ByVal maChiNhanh As String = "") As DataTable
        Return cls.rptTongHopHangxuat_NCC(CPUID, ObjectGroup_ID, ObjectID, fromDate, toDate, isOther, maChiNhanh, "")
    End Function
    ''' <summary>
    ''' Nganhhang and kho default to empty strings when omitted and are forwarded that way. Like
    ''' rptTongketBanHang_KhachHang_Mathang, it returns a DataSet.
    ''' </summary>
    Public Function rptTongHopKinhDoanh(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isOther As Boolean, ByVal isReturn As Boolean, ByVal IsHideInReport As Boolean, ByVal IsFiFo As Boolean, ByVal uid As String, ByVal maChiNhanh As Integer, Optional ByVal Nganhhang As String = "", Optional ByVal kho As String = "") As DataSet
        Return cls.rptTongHopKinhDoanh(CPUID, fromDate, toDate, isOther, isReturn, IsHideInReport, IsFiFo, uid, maChiNhanh, Nganhhang, kho)
    End Function


    ''' <summary>
    ''' Takes a single dayMonth instead of a range; TongVonKinhdoanh2 is the form that takes
    ''' fromDate and toDate.
    ''' </summary>
    Public Function TongVonKinhdoanh(ByVal CPUID As String, ByVal dayMonth As Date, ByVal IsFifo As Boolean, ByVal maChiNhanh As Integer) As DataTable
        Return cls.TongVonKinhdoanh(CPUID, dayMonth, IsFifo, maChiNhanh)
    End Function
    Public Function TongVonKinhdoanh2(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal IsFifo As Boolean, ByVal maChiNhanh As Integer) As DataTable
        Return cls.TongVonKinhdoanh2(CPUID, fromDate, toDate, IsFifo, maChiNhanh)
    End Function


    ''' <summary>
    ''' DG2 and DG3 below take these arguments plus s_EmployeeIDLogin. Their signatures are
    ''' identical, and they differ only in which DAL method they call.
    ''' </summary>
    Public Function rptTongketBanHang_PhieuxuatDG(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Object_ID As String, ByVal ObjectGroup_ID As String, ByVal s_EmployeeID As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptTongketBanHang_PhieuxuatDG(CPUID, fromDate, toDate, Object_ID, ObjectGroup_ID, s_EmployeeID, maChiNhanh)
    End Function

    Public Function rptTongketBanHang_PhieuxuatDG2(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Object_ID As String, ByVal ObjectGroup_ID As String, ByVal s_EmployeeID As String, ByVal s_EmployeeIDLogin As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptTongketBanHang_PhieuxuatDG2(CPUID, fromDate, toDate, Object_ID, ObjectGroup_ID, s_EmployeeID, s_EmployeeIDLogin, maChiNhanh)
    End Function
    Public Function rptTongketBanHang_PhieuxuatDG3(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Object_ID As String, ByVal ObjectGroup_ID As String, ByVal s_EmployeeID As String, ByVal s_EmployeeIDLogin As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptTongketBanHang_PhieuxuatDG3(CPUID, fromDate, toDate, Object_ID, ObjectGroup_ID, s_EmployeeID, s_EmployeeIDLogin, maChiNhanh)
    End Function

    ''' <summary>
    ''' Returns the DAL's Boolean result rather than a table.
    ''' </summary>
    Public Function rptTotalOrder(ByVal CPUID As String, ByVal s_ID As String) As Boolean
        Return cls.rptTotalOrder(CPUID, s_ID)
    End Function

End Class
