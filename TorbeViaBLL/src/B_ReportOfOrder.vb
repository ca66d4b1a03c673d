''' <summary>
''' Exposes the order, sales, receipt, commission, discount and debt reports of the business layer.
''' Each call is forwarded, mostly argument for argument, to one private
''' TorbeVia.Reports.DAL_ReportOfOrder instance, and its DataTable or DataSet comes back unchanged.
''' No method here validates, parses or caches anything, so filtering, date handling and unit
''' conversion all happen behind cls. Errors travel the other way: cls raises _error and the private
''' handler re-raises it as _errorRaise, so a caller that wants failure messages must subscribe to
''' this class's event before running a report. The two option properties live on cls and persist
''' across later calls on the same instance, and only the image methods use a separate B_Report
''' object.
''' </summary>
Public Class B_ReportOfOrder
    ''' <summary>
    ''' Single data-access object shared by every report method of this instance. It is declared
    ''' WithEvents so its _error event can be handled below, and it is created with the instance, so
    ''' each new B_ReportOfOrder gets its own DAL object and its own option state.
    ''' </summary>
    Private WithEvents cls As New TorbeVia.Reports.DAL_ReportOfOrder
    ''' <summary>
    ''' Public relay of the messages cls reports; callers cannot subscribe to cls directly because
    ''' the field is private.
    ''' </summary>
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' Bound to cls._error through Handles; the text is passed on untouched, so a subscriber
    ''' receives exactly what the DAL produced.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#Region "Property"

    ''' <summary>
    ''' Pure pass-through: the flag is not stored in this class, so reading returns whatever cls
    ''' currently holds, and setting it changes cls for every later report call made on this
    ''' instance.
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
    ''' Same pass-through pattern as IsObjSelectOption, backed by a separate flag on cls.
    ''' </summary>
    Public Property IsProSelectOption() As Boolean
        Get
            Return cls.IsProSelectOption
        End Get
        Set(ByVal value As Boolean)
            cls.IsProSelectOption = value
        End Set
    End Property
#End Region

#Region "Top Hang hoa theo Doanh thu"
    ''' <summary>
    ''' Unlike the other reports, the dates arrive here as String and are forwarded without parsing,
    ''' so their format must be whatever cls accepts; n is passed on as given.
    ''' </summary>
    Public Function rptChartNhomhang(ByVal fromDate As String, ByVal toDate As String, ByVal n As Integer) As DataTable
        Return cls.rptChartNhomhang(fromDate, toDate, n)
    End Function
    ''' <summary>
    ''' iType is forwarded unchanged; which chart variant each value selects is decided behind cls.
    ''' </summary>
    Public Function rptChartKhachhang(ByVal fromDate As Date, ByVal toDate As Date, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal iType As Integer) As DataTable
        Return cls.rptChartKhachhang(fromDate, toDate, ObjectGroup_ID, Object_ID, iType)
    End Function
    ''' <summary>
    ''' Takes only a year number, with no date range or customer filter.
    ''' </summary>
    Public Function rptChartYear(ByVal iYear As Integer) As DataTable
        Return cls.rptChartYear(iYear)
    End Function
#End Region

#Region "Theo doi chi tiet hoa don ban hang theo ngay"
    ''' <summary>
    ''' Returns a DataSet, so one call may yield several tables, whereas rptTheodoibanhangTheongay
    ''' below takes the same three arguments and returns a single DataTable.
    ''' </summary>
    Public Function rptChitietNgay(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Return cls.rptChitietNgay(CPUID, fromDate, toDate)
    End Function
    Public Function rptTheodoibanhangTheongay(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.rptTheodoibanhangTheongay(CPUID, fromDate, toDate)
    End Function
    ''' <summary>
    ''' Only the date range is sent here, with no CPUID.
    ''' </summary>
    Public Function rptThongkeMathangkhongban(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.rptThongkeMathangkhongban(fromDate, toDate)
    End Function
#End Region

#Region "Thong ke khong mua hang trong thoi gian nhat dinh"
    ''' <summary>
    ''' Like rptThongkeMathangkhongban, only the two dates reach cls.
    ''' </summary>
    Public Function rptThongkeKhongmuahang(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.rptThongkeKhongmuahang(fromDate, toDate)
    End Function
#End Region

#Region "Top mat hang giai tri/ so luong cao "
    ''' <summary>
    ''' nItem is forwarded without any bounds check here, so zero or negative values reach cls as
    ''' given.
    ''' </summary>
    Public Function rptThongkeTopMuahang(ByVal fromDate As Date, ByVal toDate As Date, ByVal nItem As Integer) As DataTable
        Return cls.rptThongkeTopMuahang(fromDate, toDate, nItem)
    End Function
#End Region

#Region "Top mat hang theo gia tri/ so luong cao "
    ''' <summary>
    ''' Differs from rptThongkeTopMuahang only by the IsQty flag, which is passed straight through
    ''' to cls.
    ''' </summary>
    Public Function rptThongkeTopHanghoa(ByVal fromDate As Date, ByVal toDate As Date, ByVal nItem As Integer, ByVal IsQty As Boolean) As DataTable
        Return cls.rptThongkeTopHanghoa(fromDate, toDate, nItem, IsQty)
    End Function
#End Region

#Region "Image Report"
    ''' <summary>
    ''' Creates a fresh B_Report on each call instead of using cls. That object is not declared
    ''' WithEvents, so nothing it raises reaches this class's _errorRaise. The byte array is handed
    ''' over as is, with no size or null check here.
    ''' </summary>
    Public Function UpdateImageReport(ByVal ID As String, ByVal ArrIM As Byte()) As Boolean
        Dim clsRP As New B_Report
        Return clsRP.UpdateImageReport(ID, ArrIM)
    End Function
    ''' <summary>
    ''' Uses the same short-lived B_Report approach as UpdateImageReport; the returned array comes
    ''' straight from it, so an absent image surfaces however that class reports it.
    ''' </summary>
    Public Function LoadImageReport(ByVal ID As String) As Byte()
        Dim clsRP As New B_Report
        Return clsRP.LoadImageReport(ID)
    End Function
#End Region

#Region "Load danh sach report"
    ''' <summary>
    ''' The public name differs from the DAL call: this returns the result of cls.getListReport()
    ''' unchanged.
    ''' </summary>
    Public Function AddReportFunc() As DataTable
        Return cls.getListReport()
    End Function
#End Region

#Region "Báo cáo chi tiết bán hàng theo tháng"
    ''' <summary>
    ''' Passes all fourteen arguments in the same order. The unit group (isUnitDefault, Unit, sUnit,
    ''' Exchange) is not interpreted here, so any unit handling is done by cls.
    ''' </summary>
    Public Function rptChitietbanhang_theothang(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal machinhanh As Integer, ByVal Branch_ID As String) As DataSet
        Return cls.rptChitietbanhang_theothang(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, uid, machinhanh, Branch_ID)
    End Function
#End Region

#Region "Báo cáo chi tiết bán hàng theo Khách hàng"
    ''' <summary>
    ''' Per-customer variant of the monthly report, without product, unit or Branch_ID arguments; it
    ''' returns a DataSet.
    ''' </summary>
    Public Function rptChitietbanhang_theoKH(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal machinhanh As Integer) As DataSet
        Return cls.rptChitietbanhang_theoKH(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, machinhanh)
    End Function
#End Region

#Region "Theo doi tong tien da thu va chi"
    ''' <summary>
    ''' Forwards the CPUID, both object filters and the range in the same order and returns a single
    ''' DataTable.
    ''' </summary>
    Public Function rptTotalIncomeOutcome(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.rptTotalIncomeOutcome(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate)
    End Function
#End Region

#Region "Theo doi trang thai hoa don dat hang"
    ''' <summary>
    ''' isCancel and s_Object_ID go straight to cls; the result is a DataSet.
    ''' </summary>
    Public Function rptPurchaseOrder_Cancel(ByVal CPUID As String, ByVal isCancel As Boolean, ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Return cls.rptPurchaseOrder_Cancel(CPUID, isCancel, s_Object_ID, fromDate, toDate)
    End Function
#End Region
#Region "Báo cáo Thống kê đặt hàng "
    ''' <summary>
    ''' iStat has no ByVal, which in Visual Basic still means by value; it is forwarded as the last
    ''' argument.
    ''' </summary>
    Public Function rptThongkeDathang(ByVal CPUID As String, ByVal s_ObjectGroup_ID As String, ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, iStat As Integer) As DataSet
        Return cls.rptThongkeDathang(CPUID, s_ObjectGroup_ID, s_Object_ID, fromDate, toDate, uid, iStat)
    End Function
#End Region
#Region "Theo doi trang thai hoa don dat hang"
    ''' <summary>
    ''' Shares its region title with rptPurchaseOrder_Cancel but adds object-group, product-group,
    ''' product, unit and uid arguments; all thirteen are forwarded in order.
    ''' </summary>
    Public Function rptPurchaseOrder_Cancel123(ByVal CPUID As String, ByVal isCancel As Boolean, ByVal s_ObjectGroup_ID As String, ByVal s_Object_ID As String, ByVal s_ProductGroup_ID As String, ByVal s_Product_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String) As DataSet
        Return cls.rptPurchaseOrder_Cancel123(CPUID, isCancel, s_ObjectGroup_ID, s_Object_ID, s_ProductGroup_ID, s_Product_ID, fromDate, toDate, isUnitDefault, Unit, sUnit, Exchange, uid)
    End Function
#End Region

#Region "Thong ke so luong hang da dat theo nha cung cap"
    ''' <summary>
    ''' No CPUID is taken here. isFinish and isLack are two independent flags, so every combination
    ''' of the two reaches cls as given.
    ''' </summary>
    Public Function rptPurchaseOrder_isFinish(ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isFinish As Boolean, ByVal isLack As Boolean) As DataSet
        Return cls.rptPurchaseOrder_isFinish(s_Object_ID, fromDate, toDate, isFinish, isLack)
    End Function
#End Region

#Region "Chi tiet thu tien"
    ''' <summary>
    ''' iType travels last and unchanged; the result is one DataTable.
    ''' </summary>
    Public Function rptDetailIncome(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal iType As Integer) As DataTable
        Return cls.rptDetailIncome(CPUID, Object_ID, fromDate, toDate, iType)
    End Function
#End Region

#Region "SoQuyTienMat,tien gui ngan hang,pthu,pchi"
    ''' <summary>
    ''' Same four arguments as the start of rptDetailIncome but without iType, and this one returns
    ''' a DataSet.
    ''' </summary>
    Public Function rptDetailIncomeOutcome(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Return cls.rptDetailIncomeOutcome(CPUID, Object_ID, fromDate, toDate)
    End Function
#End Region

#Region "Tra cuu thu chi tien"
    ''' <summary>
    ''' The seven arguments reach cls in the order received, with uid before iType.
    ''' </summary>
    Public Function rptTotalIncome(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal iType As Integer) As DataTable
        Return cls.rptTotalIncome(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, iType)
    End Function
#End Region

#Region "So nguoi mua qua han"
    ''' <summary>
    ''' toDate is the only date. nDay and Comp travel with it unchanged, so any day-count arithmetic
    ''' against toDate happens in cls.
    ''' </summary>
    Public Function rptDebtIncomeOver(ByVal CPUID As String, ByVal s_ObjectGroup As String, ByVal Object_ID As String, ByVal toDate As Date, ByVal nDay As Integer, ByVal Comp As Integer, ByVal uid As String) As DataTable
        Return cls.rptDebtIncomeOver(CPUID, s_ObjectGroup, Object_ID, toDate, nDay, Comp, uid)
    End Function
#End Region

#Region "Theo doi chi tiet ban hang"
    ''' <summary>
    ''' The public name and the DAL name differ (Cailu here, Elmedor on cls). noconlai is ByRef and
    ''' is handed straight on, so if cls writes to it through a reference parameter, the caller's
    ''' variable holds that value after the call, alongside the returned DataSet.
    ''' </summary>
    Public Function rptChitietbanhang_Cailu(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByRef noconlai As Double) As DataSet
        Return cls.rptChitietbanhang_Elmedor(CPUID, Object_ID, fromDate, toDate, noconlai)
    End Function
#End Region

#Region "Theo dõi chi tiết mua hàng của khách hàng"
    ''' <summary>
    ''' Inserts an empty string between maChiNhanh and Branch_ID, the position
    ''' rptDetailProductOrder22 fills with its optional Nhanvien, so no caller of this entry point
    ''' can supply a value there. Parameters written without ByVal are still by value in Visual
    ''' Basic.
    ''' </summary>
    Public Function rptDetailProductOrder(CPUID As String, s_ObjectGroup As String, Object_ID As String, fromDate As Date, toDate As Date, Group_ID As String, Product_ID As String, isUnitDefault As Boolean, Unit As Integer, sUnit As String, Exchange As Double, uid As String, maChiNhanh As Integer, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
        Return cls.rptDetailProductOrder(CPUID, s_ObjectGroup, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, uid, maChiNhanh, "", Branch_ID, IsDefault)
    End Function
    ''' <summary>
    ''' Nhanvien and Branch_ID are Optional with empty-string defaults, so a caller that omits both
    ''' sends two empty strings. Unlike rptDetailProductOrder, there is no IsDefault argument.
    ''' </summary>
    Public Function rptDetailProductOrder22(CPUID As String, s_ObjectGroup As String, Object_ID As String, fromDate As Date, toDate As Date, Group_ID As String, Product_ID As String, isUnitDefault As Boolean, Unit As Integer, sUnit As String, Exchange As Double, uid As String, maChiNhanh As Integer, Optional ByVal Nhanvien As String = "", Optional ByVal Branch_ID As String = "") As DataTable
        Return cls.rptDetailProductOrder22(CPUID, s_ObjectGroup, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, uid, maChiNhanh, Nhanvien, Branch_ID)
    End Function
    ''' <summary>
    ''' Takes s_EmployeeID as its own argument between Exchange and uid and forwards all fifteen
    ''' values in the same order.
    ''' </summary>
    Public Function rptDetailProductOrder2(CPUID As String, s_ObjectGroup As String, Object_ID As String, fromDate As Date, toDate As Date, Group_ID As String, Product_ID As String, isUnitDefault As Boolean, Unit As Integer, sUnit As String, Exchange As Double, s_EmployeeID As String, uid As String, maChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        Return cls.rptDetailProductOrder2(CPUID, s_ObjectGroup, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, s_EmployeeID, uid, maChiNhanh, Branch_ID)
    End Function
#End Region
#Region "Theo dõi chi tiết mua hàng của mọi khách hàng (Xuất theo phiếu)"
    ''' <summary>
    ''' Same parameter list as rptDetailProductOrder, but every argument, including Branch_ID and
    ''' IsDefault, is forwarded with no inserted empty string.
    ''' </summary>
    Public Function rptTotalProductOrder(CPUID As String, ObjectGroup_ID As String, Object_ID As String, fromDate As Date, toDate As Date, Group_ID As String, Product_ID As String, isUnitDefault As Boolean, Unit As Integer, sUnit As String, Exchange As Double, uid As String, maChiNhanh As Integer, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
        Return cls.rptTotalProductOrder(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, uid, maChiNhanh, Branch_ID, IsDefault)
    End Function
    ''' <summary>
    ''' Narrower form without product or unit filters. ReturnData is passed through, and what it
    ''' switches is decided by cls.
    ''' </summary>
    Public Function rptTotalProductOrder2(CPUID As String, ObjectGroup_ID As String, Object_ID As String, fromDate As Date, toDate As Date, uid As String, maChiNhanh As Integer, ReturnData As Boolean) As DataTable
        Return cls.rptTotalProductOrder2(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, maChiNhanh, ReturnData)
    End Function
#End Region
#Region "Theo dõi chi tiết trả hàng của mọi khách hàng (Xuất theo phiếu)"
    ''' <summary>
    ''' Return-goods counterpart with the same fifteen parameters as rptTotalProductOrder, forwarded
    ''' in order.
    ''' </summary>
    Public Function rptDetailProductImportReturn(CPUID As String, s_ObjectGroup As String, Object_ID As String, fromDate As Date, toDate As Date, Group_ID As String, Product_ID As String, isUnitDefault As Boolean, Unit As Integer, sUnit As String, Exchange As Double, uid As String, maChiNhanh As Integer, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
        Return cls.rptDetailProductImportReturn(CPUID, s_ObjectGroup, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, uid, maChiNhanh, Branch_ID, IsDefault)
    End Function
#End Region

#Region "Chi tiết thu tiền: tất cả các loại sổ quỹ: có sử dụng chi nhánh"
    ''' <summary>
    ''' Forwards seven arguments in order, ending with uid and maChiNhanh, and returns a single
    ''' DataTable.
    ''' </summary>
    Public Function rptChitietThutien(ByVal CPUID As String, ByVal s_ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptChitietThutien(CPUID, s_ObjectGroup, Object_ID, fromDate, toDate, uid, maChiNhanh)
    End Function
#End Region
#Region "Chi tiết đơn hàng phát sinh công nợ"
    ''' <summary>
    ''' Appends an empty string as an eighth argument after maChiNhanh, so callers of this wrapper
    ''' cannot supply that value.
    ''' </summary>
    Public Function rptDetailDebt_Order(ByVal CPUID As String, ByVal s_ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataSet
        Return cls.rptDetailDebt_Order(CPUID, s_ObjectGroup, Object_ID, fromDate, toDate, uid, maChiNhanh, "")
    End Function
#End Region
#Region "Thống kê những khách hàng nợ quá hạn"
    ''' <summary>
    ''' The order changes on the way through: this method takes Emp_ID before toDate but sends
    ''' toDate before Emp_ID. Keep that swap in step when either signature is edited.
    ''' </summary>
    Public Function rptThongkeNoquaHan(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal Emp_ID As String, ByVal toDate As Date, ByVal uid As String) As DataTable
        Return cls.rptThongkeNoquaHan(CPUID, ObjectGroup_ID, Object_ID, toDate, Emp_ID, uid)
    End Function
#End Region
#Region "Chi tiết hoa hồng của nhân viên"
    ''' <summary>
    ''' Emp_ID comes second, before the customer filters; rptChitietChiHoaHong and
    ''' rptPhieuXuatPhaitraHoaHong below take no Emp_ID.
    ''' </summary>
    Public Function rptPhieuXuatHoaHong(ByVal CPUID As String, ByVal Emp_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptPhieuXuatHoaHong(CPUID, Emp_ID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, maChiNhanh)
    End Function
#End Region
#Region "Tổng hợp hoa hồng của nhân viên"
    ''' <summary>
    ''' Same eight arguments, in the same order, as rptPhieuXuatHoaHong, but routed to
    ''' cls.rptTonghopHoaHong.
    ''' </summary>
    Public Function rptTonghopHoaHong(ByVal CPUID As String, ByVal Emp_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptTonghopHoaHong(CPUID, Emp_ID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, maChiNhanh)
    End Function
#End Region
#Region "Chi tiết chi hoa hồng của nhân viên"
    Public Function rptChitietChiHoaHong(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptChitietChiHoaHong(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, maChiNhanh)
    End Function
#End Region
#Region "Chi tiết Phải chi hoa hồng nhân viên"
    Public Function rptPhieuXuatPhaitraHoaHong(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptPhieuXuatPhaitraHoaHong(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, maChiNhanh)
    End Function
#End Region


#Region "Chi tiết giảm giá"
    ''' <summary>
    ''' Forwards seven arguments in order, ending with uid and maChiNhanh.
    ''' </summary>
    Public Function rptPhieuxuatGiamgia(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptPhieuxuatGiamgia(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, maChiNhanh)
    End Function
#End Region

#Region "Tổng hợp giảm giá"
    ''' <summary>
    ''' Unlike rptPhieuxuatGiamgia, no uid is taken or sent.
    ''' </summary>
    Public Function rptTonghopGiamgia(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptTonghopGiamgia(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, maChiNhanh)
    End Function
#End Region

#Region "Thống kê tiền chiết khấu"
    Public Function rptThongkeTienCK(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptThongkeTienCK(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, maChiNhanh)
    End Function
#End Region

#Region "Thống kê hàng khuyến mại"
    ''' <summary>
    ''' Same fourteen-argument shape as rptChitietbanhang_theothang, with the unit group again
    ''' passed through uninterpreted.
    ''' </summary>
    Public Function rptThongkeHangKM(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        Return cls.rptThongkeHangKM(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, uid, maChiNhanh, Branch_ID)
    End Function
#End Region

#Region "Báo cáo chênh lệch hàng trả"
    ''' <summary>
    ''' Mirrors rptThongkeHangKM argument for argument, routed to cls.rptChenhLechHangtra.
    ''' </summary>
    Public Function rptChenhLechHangtra(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        Return cls.rptChenhLechHangtra(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, uid, maChiNhanh, Branch_ID)
    End Function

#End Region

#Region "Thông kê thu gói đầu"
    ''' <summary>
    ''' Seven arguments go through in order; the result is one DataTable.
    ''' </summary>
    Public Function rptThongkethugoidau(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptThongkethugoidau(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, maChiNhanh)
    End Function
#End Region

#Region "Chi tiết hoạch toán doanh số thu gói đầu"
    Public Function rptChitietHoachToanTienGoidau(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataSet
        Return cls.rptChitietHoachToanTienGoidau(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid)
    End Function
#End Region

#Region "Thông tin báo cáo tổng quan hệ thống"
    ''' <summary>
    ''' Takes no customer or employee filter, only CPUID, a date range and maChiNhanh.
    ''' </summary>
    Public Function getTotalInfo(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataTable
        Return cls.getTotalInfo(CPUID, fromDate, toDate, maChiNhanh)
    End Function
#End Region

#Region "rptDoiChieuCongNo_Multi"
    ''' <summary>
    ''' maChiNhanh is a String here, unlike the Integer used by the other wrappers; m_SysCurChar and
    ''' iForm are forwarded untouched.
    ''' </summary>
    Public Function rptDoiChieuCongNo_Multi(ByVal CPUID As String, ByVal s_ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal m_SysCurChar As String, ByVal maChiNhanh As String, ByVal iForm As Integer) As DataTable
        Return cls.rptDoiChieuCongNo_Multi(CPUID, s_ObjectGroup, Object_ID, fromDate, toDate, uid, m_SysCurChar, maChiNhanh, iForm)
    End Function
#End Region
#Region "Báo cáo tổng doanh thu theo khách hàng"
    ''' <summary>
    ''' Takes only CPUID, the date range and maChiNhanh, with no customer filter.
    ''' </summary>
    Public Function rptTotalRevenue(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataTable
        Return cls.rptTotalRevenue(CPUID, fromDate, toDate, maChiNhanh)
    End Function

    ''' <summary>
    ''' Takes a single dtDate rather than a range; b_EmpLogin and m_SysCur are passed through as
    ''' given.
    ''' </summary>
    Public Function rptBaoCaoDoanhThuTheoNgay(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal ObjectID As String, ByVal EmpID As String, ByVal dtDate As Date, ByVal b_EmpLogin As Boolean, ByVal m_SysCur As String, ByVal uid As String) As DataTable
        Return cls.rptBaoCaoDoanhThuTheoNgay(CPUID, ObjectGroup, ObjectID, EmpID, dtDate, b_EmpLogin, m_SysCur)
    End Function
    ''' <summary>
    ''' Same parameters as rptBaoCaoDoanhThuTheoNgay, routed to cls.rptBaoCaoDoanhThuTheoNgay_Mau2
    ''' with all eight values in order.
    ''' </summary>
    Public Function rptBaoCaoDoanhThuTheoNgay_Mau2(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal ObjectID As String, ByVal EmpID As String, ByVal dtDate As Date, ByVal b_EmpLogin As Boolean, ByVal m_SysCur As String, ByVal uid As String) As DataTable
        Return cls.rptBaoCaoDoanhThuTheoNgay_Mau2(CPUID, ObjectGroup, ObjectID, EmpID, dtDate, b_EmpLogin, m_SysCur, uid)
    End Function
#End Region
End Class
