' Business-layer wrapper classes, each creating its own data-access object or objects when it is
' constructed and passing every call straight through to them, returning the data-access result
' unchanged. Control goes from a caller to a method here, then to the matching data-access method,
' then back with a DataTable, model object, Boolean or number. Errors take a separate path: each
' data-access object raises its _error event, a handler here catches it and raises this class's
' own error event with the same text. The only state kept is the data-access instances, one set
' per wrapper object. BPriceLevel.getPrice_Case is the one method that adds logic, reading an
' existence flag from the returned table.
Imports TorbeVia.DAL

Public Class BPaymentTerm
    ''' <summary>
    ''' Created by a field initializer, so it exists before the empty constructor body runs;
    ''' WithEvents is what lets the Handles clause below subscribe to its _error event.
    ''' </summary>
    Private WithEvents cls As New DALLS_PaymentTerm
    ''' <summary>
    ''' Sụ kiện thông báo lỗi
    ''' </summary>
    ''' <param name="messege">Nội dung lỗi cần hiển thị</param>
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' Sụ kiện thông báo lỗi
    ''' </summary>
    ''' <param name="message">Nội dung lỗi cần hiển thị</param>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        ' Passes the data-access error text on unchanged, so a caller listening to _errorRaise
        ' sees failures that occur inside the data layer; if nobody has subscribed, RaiseEvent
        ' does nothing.
        RaiseEvent _errorRaise(message)
    End Sub

    Public Sub New()
    End Sub
    Public Delegate Sub ERREventHandler(ByVal msg As String)
    Public Event ERR As ERREventHandler

    ''' <summary>
    ''' isUpdateCodeSystem goes to the data layer as given; this layer neither checks nor changes
    ''' the model before saving.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As Model.MLS_PaymentTerm, ByVal isUpdateCodeSystem As Boolean) As Boolean
        Return cls.UPDATEDB(m, isUpdateCodeSystem)
    End Function

    ''' <summary>
    ''' Overload chosen by the second argument's type: a Double or Integer ID picks this one
    ''' (Integer widens to Double), a String ID picks the next one.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_Name As String, ByVal i_ID As Double) As Boolean
        Return cls.CheckDulicate(s_Name, i_ID)
    End Function
    Public Function CheckDulicate(ByVal IDKH_s As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(IDKH_s, s_ID)
    End Function
    Public Function CheckDelete(ByVal i_TermID As String) As Boolean
        Return cls.CheckDelete(i_TermID)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function

    Public Function getList() As DataTable
        Return cls.getList()
    End Function
    Public Function getList(ByVal ID As String) As DataTable
        Return cls.getList(ID)
    End Function
    ''' <summary>
    ''' CStr turns the numeric ID into text, e.g. 12 becomes "12", so both getInfo overloads reach
    ''' the same String-keyed data-access method.
    ''' </summary>
    Public Function getInfo(ByVal ID As Double) As Model.MLS_PaymentTerm
        Return cls.getInfo(CStr(ID))
    End Function
    Public Function getInfo(ByVal ID As String) As Model.MLS_PaymentTerm
        Return cls.getInfo(ID)
    End Function
    ''' <summary>
    ''' Lấy giá trị lớn nhất của Thứ tự dữ liệu
    ''' </summary>
    Public Function GetMaxOrderNo() As Integer
        Return cls.GetMaxOrderNo()
    End Function
    Public Function countItem() As Integer
        Return cls.countItem
    End Function
End Class

Public Class BPosition
    ''' <summary>
    ''' Same pass-through pattern as BPaymentTerm, with its own data-access instance per BPosition
    ''' object; here the delete and lookup keys are Double rather than String.
    ''' </summary>
    Private WithEvents cls As New DALLS_Position
    ''' <summary>
    ''' Sụ kiện thông báo lỗi
    ''' </summary>
    ''' <param name="messege">Nội dung lỗi cần hiển thị</param>
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' Sụ kiện thông báo lỗi
    ''' </summary>
    ''' <param name="message">Nội dung lỗi cần hiển thị</param>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Sub New()
    End Sub

    Public Function UPDATEDB(ByVal m As Model.MOtherItem) As Boolean
        Return cls.UPDATEDB(m)
    End Function

    Public Function CheckDulicate(ByVal ID As String, ByVal i_ID As Double) As Boolean
        Return cls.CheckDulicate(ID, i_ID)
    End Function

    Public Function CheckDelete(ByVal ID As Double) As Boolean
        Return cls.CheckDelete(ID)
    End Function
    Public Function DELETEDB(ByVal ID As Double) As Boolean
        Return cls.DELETEDB(ID)
    End Function

    Public Function getList() As DataTable
        Return cls.getList()
    End Function
    Public Function getInfo(ByVal ID As Double) As Model.MOtherItem
        Return cls.getInfo(ID)
    End Function

End Class

Public Class BPR_Product_Store
    ''' <summary>
    ''' One data-access instance per BPR_Product_Store object; every stock and product query below
    ''' goes through it.
    ''' </summary>
    Private WithEvents cls As New DALMPr_Product_Store
    ''' <summary>
    ''' Sụ kiện thông báo lỗi
    ''' </summary>
    ''' <param name="messege">Nội dung lỗi cần hiển thị</param>
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' Sụ kiện thông báo lỗi
    ''' </summary>
    ''' <param name="message">Nội dung lỗi cần hiển thị</param>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Sub New()
    End Sub

    Public Function IsMultiStore() As Boolean
        Return cls.IsMultiStore()
    End Function

    Public Function UPDATEDB(ByVal m As Model.MPr_Product_Store) As Boolean
        ' Assigning to the function name instead of using Return gives the same result, because
        ' nothing runs after this line.
        UPDATEDB = cls.UPDATEDB(m)
    End Function

    Public Function getListForImportfromBMS() As DataTable
        ' The public name differs from the data-access method it calls (getListImport), so search
        ' for that name when tracing this list into the data layer.
        Return cls.getListImport
    End Function

    Public Function CheckUpdate(ByVal s_ID As String) As Boolean
        Return cls.CheckUpdate(s_ID)
    End Function

    Public Function GetTrans(ByVal s_ID As String) As Double
        Return cls.GetTrans(s_ID)
    End Function

    Public Function LoadInfo(ByVal Store_ID As String, ByVal Group As String) As DataTable
        Return cls.LoadInfo(Store_ID, Group)
    End Function

    Public Function DetailFIFO_ListProductInstock(ByVal m_CPUID As String, ByVal Store_ID As String, ByVal GroupID As String) As DataTable
        Return cls.DetailFIFO_ListProductInstock(m_CPUID, Store_ID, GroupID)
    End Function

    Public Function getListStore() As DataTable
        Return cls.getListStore
    End Function

    Public Function getListGroup() As DataTable
        Return cls.getListGroup
    End Function

    Public Function getListUnit() As DataTable
        Return cls.getListUnit
    End Function

    ''' <summary>
    ''' Overloaded with the one-argument CheckUpdate above; passing two strings selects this
    ''' version, which checks a product within a given store.
    ''' </summary>
    Public Function CheckUpdate(ByVal Product_ID As String, ByVal Store_ID As String) As Boolean
        Return cls.CheckUpdate(Product_ID, Store_ID)
    End Function

    Public Function getCode(ByVal Product_ID As String, ByVal Store_ID As String) As String
        Return cls.getCode(Product_ID, Store_ID)
    End Function

    Public Function TinhgiaVon(ByVal CPUID As String, ByVal dayMonth As Date) As Boolean
        ' The last two data-access arguments are fixed as empty strings here, so callers of this
        ' wrapper cannot supply them; anyone needing other values has to change this line.
        Return cls.TinhGiavonTrungBinh(CPUID, dayMonth, "", "")
    End Function

    Public Function Thongkechitiethangton(ByVal CPUID As String, ByVal fSelectGroup As Boolean) As DataTable
        Return cls.Thongkechitiethangton(CPUID, fSelectGroup)
    End Function

    Public Function LoadListInstock(ByVal Store_ID As String, ByVal GroupID As String, ByVal isViewAll As Boolean) As DataTable
        Return cls.LoadListInstock(Store_ID, GroupID, isViewAll)
    End Function

    Public Function getProInstock(ByVal Store_ID As String, ByVal Product_ID As String, ByVal NumberID As String, ByVal dayMonth As DateTime) As Double
        Return cls.getProInstock(Store_ID, Product_ID, NumberID, dayMonth)
    End Function

    Public Function LayDanhSachHangHoa(ByVal Store_ID As String, ByVal Nhom As String, ByVal IsInstock As Boolean, ByVal IsThanhPham As Boolean, ByVal Brach_ID As String, ByVal Allvalid As Boolean, ByVal showAllStore As Boolean, ByVal ShowOrder As Boolean, ByVal ShowPriceLevel As Boolean) As DataTable
        ' Nine arguments are passed in the same positional order; several are adjacent Booleans,
        ' so swapping two of them still compiles and silently changes the query.
        Return cls.LayDanhSachHangHoa(Store_ID, Nhom, IsInstock, IsThanhPham, Brach_ID, Allvalid, showAllStore, ShowOrder, ShowPriceLevel)
    End Function
    
    Public Function LayDanhSachHangHoa2(ByVal Nhom As String) As DataTable
        Return cls.LayDanhSachHangHoa2(Nhom)
    End Function

    Public Function LoadListInstock_Level(ByVal Store_ID As String, ByVal s_Level As String, ByVal iLevel As Integer) As DataTable
        Return cls.LoadListInstock_Level(Store_ID, s_Level, iLevel)
    End Function

    Public Function CheckPurchaseOrder() As Boolean
        Return cls.CheckPurchaseOrder()
    End Function
    Public Function CheckSingleStore() As Boolean
        Return cls.CheckSingleStore()
    End Function

End Class
Public Class BPR_PurchaseImport
    ''' <summary>
    ''' Main data-access object for purchase imports; six more are declared below, and their errors
    ''' all funnel through one handler.
    ''' </summary>
    Private WithEvents cls As New DALPR_PurchaseImport
    ''' <summary>
    ''' Sụ kiện thông báo lỗi
    ''' </summary>
    ''' <param name="msg">Nội dung lỗi cần hiển thị</param>
    Public Event errorRaise(ByVal msg As String)
    ''' <summary>
    ''' Sụ kiện thông báo lỗi
    ''' </summary>
    ''' <param name="msg">Nội dung lỗi cần hiển thị</param>
    Private Sub cls_error(ByVal msg As String) Handles cls._error, clsProUnit._error, clsDiscount._error, clsDiscountPro._error, clsProPrice._error, clsPurchase._error, clsPr._error
        RaiseEvent errorRaise(msg)
    End Sub

    Private WithEvents clsProUnit As New DALPR_Product_Units
    Private WithEvents clsDiscount As New DALLS_Discount
    Private WithEvents clsDiscountPro As New DALLS_Discount_Product
    Private WithEvents clsProPrice As New DALPR_Product_UnitPrices
    Private WithEvents clsPurchase As New DALLS_PurchaseOrder
    Private WithEvents clsPr As New DALMPr_Product_Store

    Public Function CheckDulicate(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(s_Order_ID, s_ID)
    End Function

    Public Function UPDATEDB(ByVal arrM As IList(Of Model.MPR_PurchaseImport)) As Boolean
        ' The second data-access argument is always Nothing through this wrapper; only the list of
        ' models comes from the caller.
        Return cls.UPDATEDB(arrM, Nothing)
    End Function

    Public Function DELETEDB(ByVal Order_ID As String) As Boolean
        ' As with UPDATEDB, the second data-access argument is always Nothing here.
        Return cls.DELETEDB(Order_ID, Nothing)
    End Function

    Public Function getList(ByVal Order_ID As String) As IList(Of Model.MPR_PurchaseImport)
        Return cls.getList(Order_ID)
    End Function

    Public Function getTable(ByVal Order_ID As String) As DataTable
        Return cls.getTable(Order_ID)
    End Function

    Public Function getListUnitSale() As DataTable
        ' Lookup lists from here down come from the unit, price and purchase-order data-access
        ' objects rather than from cls, so one wrapper supplies all the reference data a
        ' purchase-import caller needs.
        Return clsProUnit.getListUnitSale
    End Function

    Public Function getListPrice(ByVal s_Product_ID As String) As DataTable
        ' With a product ID the price list is limited to that product; the parameterless overload
        ' below asks the data layer for the list without that filter.
        Return clsProPrice.getListPrice(s_Product_ID)
    End Function
    Public Function getListPrice() As DataTable
        Return clsProPrice.getListPrice
    End Function

    Public Function getListPaymentTerm() As DataTable
        ' Payment terms are read through the purchase-order data-access object, not through
        ' DALLS_PaymentTerm, which BPaymentTerm above uses.
        Return clsPurchase.getListPaymentTerm
    End Function

    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Return cls.getDebt(s_Object_ID)
    End Function

    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function

    Public Function CheckOutputEnough(ByVal s_ID As String) As Integer
    End Function
End Class
Public Class BPriceLevel
    ''' <summary>
    ''' One price-level data-access instance per BPriceLevel object; getPrice_Case is the only
    ''' member that inspects a result rather than just forwarding it.
    ''' </summary>
    Private WithEvents cls As New DALLS_PriceLevel
    ''' <summary>
    ''' Sụ kiện thông báo lỗi
    ''' </summary>
    ''' <param name="messege">Nội dung lỗi cần hiển thị</param>
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' Sụ kiện thông báo lỗi
    ''' </summary>
    ''' <param name="message">Nội dung lỗi cần hiển thị</param>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Sub New()
    End Sub

    Public Function UpdateImportExcel(ByVal tb As DataTable, ByVal fUpdateGia As Boolean, ByVal UID As String) As Boolean
        ' Overloaded with the later UpdateImportExcel that takes a DataRow and returns an Integer;
        ' the first argument's type, DataTable or DataRow, decides which one runs.
        Return cls.UpdateImportExcel(tb, fUpdateGia, UID)
    End Function

    Public Function UPDATEDB(ByVal m As Model.MLS_PriceLevel, ByVal UID As String) As Boolean
        Return cls.UPDATEDB(m, UID)
    End Function

    Public Function CheckDelete(ByVal ID As String) As Boolean
        Return cls.CheckDelete(ID)
    End Function

    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function GetOld(ByVal ID As String) As DataTable
        ' The first data-access argument is always Nothing here; only the ID comes from the
        ' caller.
        Return cls.GetOld(Nothing, ID)
    End Function

    Public Function LoadPriceDetail(ByVal s_PriceLevel_ID As String) As DataTable
        ' Forwards to getInfo_table, returning the price level's details as a DataTable, while
        ' getInfo below returns a model object.
        Return cls.getInfo_table(s_PriceLevel_ID)
    End Function
    Public Function getInfo(ByVal ID As String) As Model.MLS_PriceLevel
        Return cls.getInfo(ID)
    End Function
    Public Function getInfoToObjects(ByVal ID As String) As Model.MLS_PriceLevel
        Return cls.getInfoToObjects(ID)
    End Function
    Public Function getInfoToObjects2() As Model.MLS_PriceLevel
        Return cls.getInfoToObjects2
    End Function

    Public Function getList() As DataTable
        Return cls.getList()
    End Function
    Public Function getListToObjects() As DataTable
        Return cls.getListToObjects
    End Function

    Public Function getListToObjects(ByVal Type As Integer) As DataTable
        Return cls.getListToObjects(Type)
    End Function

    Public Function getList_Product_forPriceLevel() As IList(Of Model.MPR_PriceLevel_Detail)
        Return cls.getList_Product_forPriceLevel()
    End Function
    Public Function getList_Product_forPriceLevel(ByVal s_ProductGroupID As String) As IList(Of Model.MPR_PriceLevel_Detail)
        Return cls.getList_Product_forPriceLevel(s_ProductGroupID)
    End Function
    Public Function getList_Product() As DataTable
        Return cls.getList_Product
    End Function

    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function

    Public Function GetPro_price_tb(ByVal ID As String) As DataTable
        Return cls.GetPro_price_tb(ID)
    End Function

    Public Function GetPro_price_Level(ByVal ID As String) As DataTable
        Return cls.GetPro_price_Level(ID)
    End Function


    Public Function GetPro_price_ObGroup(ByVal ID As String) As DataTable
        Return cls.GetPro_price_ObGroup(ID)
    End Function

    Public Function UPDATED_Price(ByVal m As Model.MPR_PriceLevel_Detail) As Boolean
        Return UPDATED_Price(m)
    End Function

    Public Function getListPrice() As DataTable
        Return cls.getListPrice
    End Function
    Public Function getInfo_PL_Group(ByVal IDGroup As String) As Model.MLS_PriceLevel
        Return cls.getInfo_PL_Group(IDGroup)
    End Function

    ''' <summary>
    ''' Load mức giá theo dạng case
    ''' </summary>
    ''' <param name="bExistsPriceLevel">False: Không tìm thấy</param>
    Public Function getPrice_Case(ByVal Object_ID_ObjectGroupID As String, ByVal Product_ID As String, _
                                ByVal iCase As CauHinhMucGia, ByRef bExistsPriceLevel As Boolean) As DataTable

        ' The flag is reset first so a value left in the caller's variable never leaks through. It
        ' stays False when the table is Nothing, has no rows, lacks a bExists column, or holds
        ' DBNull in its first row.
        bExistsPriceLevel = False
        Dim tbCamba As DataTable = cls.getPrice_Case(Object_ID_ObjectGroupID, Product_ID, iCase)
        ' AndAlso short-circuits left to right, so Rows is touched only when the table is not
        ' Nothing and Rows(0) only when at least one row exists. Reordering these tests could
        ' raise a NullReferenceException or IndexOutOfRangeException.
        If tbCamba IsNot Nothing AndAlso tbCamba.Rows.Count > 0 AndAlso tbCamba.Columns.Contains("bExists") Then
            If Not IsDBNull(tbCamba.Rows(0)("bExists")) Then
                ' Only the first row's flag is read. CBool maps a bit True or any non-zero number
                ' to True (e.g. 1 gives True, 0 gives False). The table itself is returned
                ' whatever the flag, so callers get the rows even when it is False.
                bExistsPriceLevel = CBool(tbCamba.Rows(0)("bExists"))
            End If
        End If
        Return tbCamba
    End Function


    Public Function UPDATED_LevelPrice(ByVal tb As DataTable, ByVal LevelID As String) As Boolean
        ' Result comes back through the function name, with the same effect as Return.
        UPDATED_LevelPrice = cls.UPDATED_LevelPrice(tb, LevelID)
    End Function

    Public Function getList_Price(ByVal tbl As DataTable, ByVal GroupID As String, ByRef LevelID As String) As DataTable
        ' LevelID is ByRef, so a value the data layer writes back through its own ByRef parameter
        ' reaches the caller's variable.
        Return cls.getList_Price(tbl, GroupID, LevelID)
    End Function
    ''' <summary>
    ''' CreateTableTmpData, the row-based UpdateImportExcel and UpdatetmpImportExecl2PriceLevel
    ''' forward separately; this layer enforces no call order between them, so callers must keep
    ''' whatever sequence the data layer expects.
    ''' </summary>
    Public Function CreateTableTmpData(ByVal LevelID As String) As Boolean
        Return cls.CreateTableTmpData(LevelID)
    End Function

    Public Function UpdateImportExcel(ByVal drData As DataRow, ByVal tbProductCode As DataTable, ByVal LevelID As String) As Integer
        Return cls.UpdateImportExcel(drData, tbProductCode, LevelID)
    End Function

    Public Function UpdatetmpImportExecl2PriceLevel(ByVal LevelID As String) As Boolean
        Return cls.UpdatetmpImportExecl2PriceLevel(LevelID)
    End Function
    'Hàm đếm giá trị
    Public Function countItem() As Integer
        Return cls.countItem
    End Function

    ''' <summary>
    ''' Passed as iCase to getPrice_Case and forwarded to the data layer. The numbers 0 to 4 are set
    ''' explicitly, so each member keeps its integer value even if members are reordered or
    ''' inserted.
    ''' </summary>
    Public Enum CauHinhMucGia
        ''' <summary>
        ''' Không áp dụng
        ''' </summary>
        KhongApDung = 0

        ''' <summary>
        ''' Theo nhóm khách hàng
        ''' </summary>
        TheoNhomKhachHang = 1

        ''' <summary>
        ''' Theo phiếu xuất
        ''' </summary>
        TheoPhieuXuat = 2

        ''' <summary>
        ''' Theo khách hàng
        ''' </summary>
        TheoKhachHang = 3

        ''' <summary>
        ''' Theo hàng hóa
        ''' </summary>
        TheoHangHoa = 4

    End Enum

End Class
