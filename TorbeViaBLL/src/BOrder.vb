' Gives callers a business-layer entry point for order data by passing each request to a
' DALLS_Order instance and returning its result unchanged. A few members differ: they fill in
' fixed arguments, call a differently named DAL member or combine two lookups. Errors raised by
' that instance and by a DALMPr_Product_Store instance go into one _errorRaise event, so a caller
' subscribes once per BOrder. The only state is the two DAL objects created with the instance, so
' calls need no particular order. ByRef parameters hand values assigned by the DAL back to the
' caller.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Imports TorbeVia.Reports
Imports System.Data
Imports System.Data.SqlClient
Public Class BOrder
    ''' <summary>
    ''' Declared WithEvents so the Handles clause below can bind to its _error event. The instance
    ''' is created with each BOrder and lives as long as it does. Assigning a new object to the
    ''' field would move the handler to that object.
    ''' </summary>
    Private WithEvents cls As New TorbeVia.DAL.DALLS_Order
    ''' <summary>
    ''' Serves here as a second error source: its _error event is wired to the same handler as cls.
    ''' </summary>
    Private WithEvents clsPr As New TorbeVia.DAL.DALMPr_Product_Store
    ''' <summary>
    ''' Single error channel for callers; the message text is whatever the DAL object raised, passed
    ''' on unchanged.
    ''' </summary>
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' One handler serves both DAL fields, so the event alone does not tell a subscriber which
    ''' object raised the message. If nobody has subscribed to _errorRaise, RaiseEvent does nothing
    ''' and the message goes nowhere.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error, clsPr._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Function getHisSale(ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal Object_ID As String) As DataTable
        Return cls.getHisSale(fromDate, toDate, Object_ID)
    End Function
    Public Function FillQuidoiDVT(ByVal Number_ID As String, ByVal iType As Integer) As Boolean
        Return cls.FillQuidoiDVT(Number_ID, iType)
    End Function
    Public Function RemoveQuidoiDVT(ByVal Number_ID As String) As Boolean
        Return cls.RemoveQuidoiDVT(Number_ID)
    End Function
    Public Function getUserCreate(ByVal s_ID As String) As String
        Return cls.getUserCreate(s_ID)
    End Function
    Public Function KiemtraphieuDathuDuTien(ByVal Order_ID As String) As Boolean
        Return cls.KiemtraphieuDathuDuTien(Order_ID)
    End Function
    Public Function UpdateDuyet(ByVal s_TableName As String, ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        Return cls.UpdateDuyet(s_TableName, ID, trangthai)
    End Function
    Public Function getInfoIncomeDetailPayment(ByVal Order_ID As String) As DataTable
        Return cls.getInfoIncomeDetailPayment(Order_ID)
    End Function
    ''' <summary>
    ''' s_Order_ID is passed ByRef, so any value the DAL assigns to it is visible to the caller
    ''' after the call; the Boolean is the DAL's answer as is.
    ''' </summary>
    Public Function CheckDulicateInvoice_MultiImportExcel(ByVal s_Invoice As String, ByRef s_Order_ID As String) As Boolean
        Return cls.CheckDulicateInvoice_MultiImportExcel(s_Invoice, s_Order_ID)
    End Function
    Public Function getListExport(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String, ByVal lst As String) As DataTable
        Return cls.getListExport(cseTime, fromDate, toDate, uid, lst)
    End Function
    Public Function UpdateMoneyBack(ByVal dt_OrderDate As DateTime, ByVal s_ID As String, ByVal Money As Double) As Boolean
        Return cls.UpdateMoneyBack(dt_OrderDate, s_ID, Money)
    End Function
    Public Function UPDATEDB(ByVal m As MLS_Order) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function UpdateExchangeCurr(ByVal Curr As String, ByVal Exchange As Double) As Boolean
        Return cls.UpdateExchangeCurr(Curr, Exchange)
    End Function
    Public Function getExchangeCurr(ByVal Curr As String) As Double
        Return cls.getExchangeCurr(Curr)
    End Function
    ''' <summary>
    ''' ID defaults to an empty string when omitted and is forwarded either way, so omitting it and
    ''' passing "" explicitly produce the same DAL call.
    ''' </summary>
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Return cls.GetlistUpload(nCase, ID)
    End Function
    Public Function GetlistNonUpload(ByVal nCase As Integer) As DataTable
        Return cls.GetlistNonUpload(nCase)
    End Function
    ''' <summary>
    ''' Takes a table name that is forwarded with the ID; the returns layer's UpdateIsSendHQ has no
    ''' such parameter.
    ''' </summary>
    Public Function UpdateIsSendHQ(ByVal ID As String, ByVal sTable As String) As Boolean
        Return cls.UpdateIsSendHQ(ID, sTable)
    End Function
    Public Function getOrderDebt(ByVal OrderID As String) As DataTable
        Return cls.getOrderDebt(OrderID)
    End Function
    Public Function CheckDelete_couter(ByVal SID As String) As DataTable
        Return cls.CheckDelete_couter(SID)
    End Function
    ''' <summary>
    ''' The DAL method takes an extra leading argument, which is passed as Nothing here, so callers
    ''' of this layer cannot supply it.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(Nothing, s_Order_ID, s_ID)
    End Function
    Public Function checkDel_OrderTotal(ByVal SID As String) As Boolean
        Return cls.checkDel_OrderTotal(SID)
    End Function
    ''' <summary>
    ''' This check and CheckTraHang and checkChiHH below each return a Boolean and also pass a text
    ''' value back through their ByRef parameter (s_Number, pnhapTra, Phieuchi), holding whatever
    ''' the DAL assigns to it.
    ''' </summary>
    Public Function checkPrepay(ByVal SID As String, ByRef s_Number As String) As Boolean
        Return cls.checkPrepay(SID, s_Number)
    End Function
    Public Function checkDelete2(ByVal SID As String) As Boolean
        Return cls.checkDelete2(SID)
    End Function
    Public Function CheckTraHang(ByVal SID As String, ByRef pnhapTra As String) As Boolean
        Return cls.CheckTraHang(SID, pnhapTra)
    End Function
    Public Function checkChiHH(ByVal SID As String, ByRef Phieuchi As String) As Boolean
        Return cls.checkChiHH(SID, Phieuchi)
    End Function
    ''' <summary>
    ''' Forwards all five arguments and adds Nothing as the DAL's sixth, so this layer never
    ''' supplies that last value; isDelPrePay is passed through untouched.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String, ByVal s_Ind As String, ByVal s_Quote_ID As String, ByVal s_Purchase_ID As String, ByVal isDelPrePay As Boolean) As Boolean
        Return cls.DELETEDB(ID, s_Ind, s_Quote_ID, s_Purchase_ID, isDelPrePay, Nothing)
    End Function
    Public Function getIndexOrder(ByVal s_Order_ID As String) As String
        Return cls.getIndexOrder(s_Order_ID)
    End Function
    Public Function getInfoByCode(ByVal ID As String) As MLS_Order
        Return cls.getInfoByCode(ID)
    End Function
    ''' <summary>
    ''' isNext is optional and defaults to False, so a two-argument call is the same as passing
    ''' False explicitly; fullInfo is always required.
    ''' </summary>
    Public Function getInfo(ByVal ID As String, ByVal fullInfo As Boolean, Optional ByVal isNext As Boolean = False) As MLS_Order
        Return cls.getInfo(ID, fullInfo, isNext)
    End Function
    Public Function getOrderDate(ByVal ID As String) As DateTime
        Return cls.getOrderDate(ID)
    End Function
    Public Function setInfoOrderDowLoad(ByVal dr As DataRow) As MLS_Order
        Return cls.setInfoOrderDowLoad(dr)
    End Function
    Public Function getExportVAT(ByVal lstNum As String) As DataTable
        Return cls.getExportVAT(lstNum)
    End Function
    Public Function getNumberReturn(ByVal ID As String) As DataTable
        Return cls.getNumberReturn(ID)
    End Function
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String, ByVal sFilter As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String) As DataTable
        Return cls.getList(cseTime, fromDate, toDate, uid, sFilter, ObjectGroup_ID, Object_ID)
    End Function
    Public Function getLatestOrder(ByVal s_Product_ID As String, ByVal d_OrderDate As DateTime) As DataTable
        Return cls.getLatestOrder(s_Product_ID, d_OrderDate)
    End Function
    Public Function getListPOS(ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal CounterID As String) As DataTable
        Return cls.getListPOS(fromDate, toDate, CounterID)
    End Function
    Public Function getListCounter() As DataTable
        Return cls.getListCounter()
    End Function
    Public Function getListOldOrderDetail(ByVal s_ID As String) As DataTable
        Return cls.getListOldOrderDetail(s_ID)
    End Function
    Public Function getListOrderDetail(ByVal s_ID As String) As DataTable
        Return cls.getListOrderDetail(s_ID)
    End Function
    Public Function getQuoteInfo(ByVal s_Quote_ID As String) As MLS_Order
        Return cls.getQuoteInfo(s_Quote_ID)
    End Function
    Public Function getQuoteID(ByVal s_ID As String) As String
        Return cls.getQuoteID(s_ID)
    End Function
    Public Function getListQuote(ByVal dt_OrderDate As DateTime) As DataTable
        Return cls.getListQuote(dt_OrderDate)
    End Function
    Public Function slgDatchuaxuat(ByVal Purchase_ID As String, ByVal ID As String) As Double
        Return cls.slgDatchuaxuat(Purchase_ID, ID)
    End Function
    Public Function getPurchaseInfo(ByVal s_Purchase_ID As String, ByVal isCopy As Boolean) As MLS_Order
        Return cls.getPurchaseInfo(s_Purchase_ID, isCopy)
    End Function
    Public Function getPurchaseInfo_Detail(ByVal s_Purchase_ID As String, ByVal isCopy As Boolean) As DataTable
        Return cls.getPurchaseInfo_Detail(s_Purchase_ID, isCopy)
    End Function
    Public Function getPurchaseInfo_GroupDetail(ByVal s_Purchase_ID As String) As DataTable
        Return cls.getPurchaseInfo_GroupDetail(s_Purchase_ID)
    End Function
    Public Function getListUnitSale() As DataTable
        Return cls.getListUnitSale()
    End Function
    Public Function getListGroupObject() As DataTable
        Return cls.getListGroupObject()
    End Function
    Public Function getListPaymentTerm() As DataTable
        Return cls.getListPaymentTerm
    End Function
    ''' <summary>
    ''' The public name differs from the DAL member it calls, getListStore, so callers of this class
    ''' must use getListStore00.
    ''' </summary>
    Public Function getListStore00() As DataTable
        Return cls.getListStore()
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function
    Public Function getListObject(ByVal ObjectGroupID As String, ByVal b_Valid As Boolean) As DataTable
        Return cls.getListObject(ObjectGroupID, b_Valid)
    End Function
    Public Function getListEmploye2e() As DataTable
        Return cls.getListEmploye2e()
    End Function
    Public Function getListCurrency() As DataTable
        Return cls.getListCurrency()
    End Function
    Public Function getListOrderMethod() As DataTable
        Return cls.getListOrderMethod()
    End Function
    ''' <summary>
    ''' Overloaded with the parameterless getListPrice below; this one forwards s_Product_ID, the
    ''' other calls the DAL's parameterless overload.
    ''' </summary>
    Public Function getListPrice(ByVal s_Product_ID As String) As DataTable
        Return cls.getListPrice(s_Product_ID)
    End Function
    Public Function getListPrice() As DataTable
        Return cls.getListPrice()
    End Function
    Public Function getCounterName(ByVal CounterID As String) As String
        Return cls.getCounterName(CounterID)
    End Function
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function
    ''' <summary>
    ''' Unlike getIDItem above, IDSort is an Integer here, so a caller holding a Double sort value
    ''' must convert it before using this variant.
    ''' </summary>
    Public Function getIDItemPOS(ByVal IDSort As Integer, ByVal nCase As Integer) As String
        Return cls.getIDItemPOS(IDSort, nCase)
    End Function
    Public Function countMaxSophieu(ByVal d_Date As DateTime) As Double
        Return cls.countMaxSophieu(d_Date)
    End Function
    Public Function checkProductDiscount(ByVal s_Product_ID As String, ByVal f_Quantity As Double, ByVal dt_Date As DateTime) As Boolean
        Return cls.checkProductDiscount(s_Product_ID, f_Quantity, dt_Date)
    End Function
    Public Function getDiscount_PX(ByVal m_Revenue As Double, ByVal dt_Date As DateTime) As DataTable
        Return cls.getDiscount_PX(m_Revenue, dt_Date)
    End Function
    Public Function getDiscountProduct(ByVal m_Revenue As Double, ByVal dt_Date As DateTime) As DataTable
        Return cls.getDiscountProduct(m_Revenue, dt_Date)
    End Function
    ''' <summary>
    ''' fExists is ByRef, so the DAL can report a flag alongside the returned table; the caller's
    ''' variable holds whatever the DAL assigned.
    ''' </summary>
    Public Function getProductDiscount_DM(ByVal s_Product_ID As String, ByVal m_Revenue As Double, ByVal dt_Date As DateTime, ByVal isSale As Boolean, ByRef fExists As Boolean) As DataTable
        Return cls.getProductDiscount_DM(s_Product_ID, m_Revenue, dt_Date, isSale, fExists)
    End Function
    Public Function getProductDiscount_Enclose(ByVal s_Product_ID As String, ByVal f_Quantity As Double, ByVal dt_Date As DateTime, ByVal f_Norm As Boolean, ByVal isSale As Boolean) As DataTable
        Return cls.getProductDiscount_Enclose(s_Product_ID, f_Quantity, dt_Date, f_Norm, isSale)
    End Function
    Public Function checkDiscount(ByVal dt_Date As DateTime) As Boolean
        Return cls.checkDiscount(dt_Date)
    End Function
    ''' <summary>
    ''' Three getDebt overloads map one-to-one onto DAL overloads with the same parameter lists; VB
    ''' picks the one whose argument count and types match the call.
    ''' </summary>
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Return cls.getDebt(s_Object_ID)
    End Function
    Public Function getDebt(ByVal s_Object_ID As String, ByVal Curr As String) As DataTable
        Return cls.getDebt(s_Object_ID, Curr)
    End Function
    Public Function getDebt(ByVal s_ID As String, ByVal s_Object_ID As String, ByVal dayMonth As DateTime, ByVal IDSort As Integer) As DataTable
        Return cls.getDebt(s_ID, s_Object_ID, dayMonth, IDSort)
    End Function
    Public Function UpdateDebtOld(ByVal OrderID As String, ByVal Phaithu As Double) As Boolean
        Return cls.UpdateDebtOld(OrderID, Phaithu)
    End Function
    Public Function getListCurr() As DataTable
        Return cls.getListCurr()
    End Function
    Public Function LaySophieuthu(ByVal ID As String) As String
        Return cls.LaySophieuthu(ID)
    End Function
    Public Function TienconlaiChuathu(ByVal NumberID As String) As Double
        Return cls.TienconlaiChuathu(NumberID)
    End Function
    Public Function DateDiffSrv(ByVal Part As String, ByVal dayMonth As DateTime) As Integer
        Return cls.DateDiffSrv(Part, dayMonth)
    End Function
    Public Function GetPrice(ByVal ID_Pro As String, ByVal buy As Boolean) As Double
        Return cls.GetPrice(ID_Pro, buy)
    End Function
    Public Function GetSerialInstock(ByVal NumberID As String, ByVal Product_ID As String, ByVal Store_ID As String) As DataTable
        Return cls.GetSerialInstock(NumberID, Product_ID, Store_ID)
    End Function
    Public Function GetListInstockProductIsSerial(ByVal Store_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.GetListInstockProductIsSerial(Store_ID, Product_ID)
    End Function

    Public Function CheckSerialNO(ByVal NumberID As String, ByVal Product_ID As String, ByVal SerialNO As String, ByVal Store_ID As String) As Boolean
        Return cls.CheckSerialNO(NumberID, Product_ID, SerialNO, Store_ID)
    End Function
    Public Function getProduct(ByVal SerialNo As String) As DataTable
        Return cls.getProduct(SerialNo)
    End Function
    ''' <summary>
    ''' isPer is ByRef and comes back holding whatever the DAL assigned, next to the returned
    ''' amount.
    ''' </summary>
    Public Function getValueGift(ByVal OrderID As String, ByVal GiftID As String, ByRef isPer As Boolean) As Double
        Return cls.getValueGift(OrderID, GiftID, isPer)
    End Function
    Public Function LoadChiTietHangXuat(ByVal dtFrom As DateTime, ByVal dtTo As DateTime) As DataTable
        Return cls.LoadChiTietHangXuat(dtFrom, dtTo)
    End Function
    Public Function LoadDanhSachGiaoSau(ByVal dtFrom As DateTime, ByVal dtTo As DateTime) As DataTable
        Return cls.LoadDanhSachGiaoSau(dtFrom, dtTo)
    End Function
    Public Function UpdateNvGiao(ByVal s_ID As String, ByVal tbName As String, ByVal Emp As String) As Boolean
        Return cls.UpdateNvGiao(s_ID, tbName, Emp)
    End Function
    Public Function UpdateDelivery2(ByVal s_ID As String, ByVal dt_OrderDate As DateTime, ByVal Delivery As Boolean) As Boolean
        Return cls.UpdateDelivery2(s_ID, dt_OrderDate, Delivery)
    End Function
    ''' <summary>
    ''' Tries cls.Load_PriceNear first and falls back to Load_PriceNearHis only when that message is
    ''' empty or exactly equals the literal tested below. The five trailing parameters are ByRef, so
    ''' the DAL's outputs reach the caller. When a caller omits them, VB supplies the default values
    ''' and the outputs are discarded.
    ''' </summary>
    Public Function Load_PriceNear(ByVal IDProduct As String, ByVal IDObject As String, ByVal formatCus As String, ByVal sysCus As String, Optional ByRef dtNear As String = "", Optional ByRef PriceNear As Double = 0, Optional ByRef DisNear As Double = 0, Optional ByRef QtyNear As Double = 0, Optional ByRef DisNear2 As Double = 0) As String
        Dim msg As String = cls.Load_PriceNear(IDProduct, IDObject, formatCus, sysCus, dtNear, PriceNear, DisNear, QtyNear, DisNear2)
        ' Example: if the first call returns "", the fallback runs, its message becomes the result
        ' and it may overwrite dtNear, PriceNear, DisNear and QtyNear. Any other message is
        ' returned as is, with the first call's outputs. DisNear2 is not passed to the fallback,
        ' so it always keeps the value from the first call.
        If msg = "" OrElse msg = "Chưa phát sinh" Then
            msg = cls.Load_PriceNearHis(IDProduct, IDObject, formatCus, sysCus, dtNear, PriceNear, DisNear, QtyNear)
        End If
        Return msg
    End Function
    ''' <summary>
    ''' Unlike the rest of the class, this does not use cls: it creates a fresh
    ''' DALLS_Discount_Product on each call and passes True as the third argument. No handler is
    ''' attached to that object here.
    ''' </summary>
    Public Function CheckIsNorms(ByVal s_Product_ID As String, ByVal dt_Date As DateTime) As Boolean
        Dim clsD As New TorbeVia.DAL.DALLS_Discount_Product
        Return clsD.CheckIsNorms(s_Product_ID, dt_Date, True)
    End Function
    ''' <summary>
    ''' tongtien is ByRef, so a second amount set by the DAL comes back alongside the returned
    ''' Double.
    ''' </summary>
    Public Function nophieucu(ByVal Order_ID As String, ByRef tongtien As Double) As Double
        Return cls.nophieucu(Order_ID, tongtien)
    End Function
    Public Function nophieucu2(ByVal Order_ID As String) As Double
        Return cls.nophieucu2(Order_ID)
    End Function
    Public Function GoidauConlai(ByVal Order_ID As String) As Double
        Return cls.GoidauConlai(Order_ID)
    End Function
    Public Function DaThanhToan(ByVal Order_ID As String) As Double
        Return cls.DaThanhToan(Order_ID)
    End Function
    Public Function getListItemSale(ByVal dtFrom As DateTime, ByVal dtTo As DateTime) As DataTable
        Return cls.getListItemSale(dtFrom, dtTo)
    End Function

    ''' <summary>
    ''' The members from here to the end work with the DAL's tmp/Temp variants. UpdateTmp forwards
    ''' to UPDATEDBtmp, not to UPDATEDB, so it is a different DAL call from UPDATEDB above.
    ''' </summary>
    Public Function UpdateTmp(ByVal m As MLS_Order) As Boolean
        Return cls.UPDATEDBtmp(m)
    End Function
    Public Function removeOrderTempById(ByVal orderId As String) As Boolean
        Return cls.removeOrderTempById(orderId)
    End Function
    Public Function getListTmp(ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
        Return cls.getListTmp(fromDate, toDate)
    End Function
    Public Function getListOrderDetailTmp(ByVal s_ID As String) As DataTable
        Return cls.getListOrderDetailTmp(s_ID)
    End Function
    ''' <summary>
    ''' Unlike getInfo above, isNext is required here and there is no fullInfo flag.
    ''' </summary>
    Public Function getInfotmp(ByVal ID As String, ByVal isNext As Boolean) As MLS_Order
        Return cls.getInfotmp(ID, isNext)
    End Function
    Public Function getOrdinalTemp() As Integer
        Return cls.getOrdinalTemp()
    End Function

End Class
