' Business-layer facade for import vouchers that passes each request to data-access objects and
' returns their results as they come. Most calls go to one DALLs_Imports instance,
' purchase-transfer details go to DALLS_PurchaseImport, and two methods build a short-lived data
' object per call. Error messages from the long-lived fields, and from the per-call object in
' getListObject, all funnel through one handler into _errorRaise, so a caller subscribes once to
' that event. A few wrappers convert string arguments to Boolean or Double before forwarding, and
' those conversions can throw before the data layer is reached.
Imports System
Imports System.Data
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class BImports
    Private WithEvents cls As DALLs_Imports = New DALLs_Imports()
    Private WithEvents clsPur As DALLS_PurchaseImport = New DALLS_PurchaseImport()
    ''' <summary>
    ''' Only used here as an error source: its _errorRaise is wired into the shared handler, and no
    ''' shown method calls it.
    ''' </summary>
    Private WithEvents clsPr As New BPR_Product_Store
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' One handler serves three event sources; the Handles list must be kept in step with the
    ''' WithEvents fields above, or messages from an omitted source are lost.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error, clsPur._error, clsPr._errorRaise
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function UpdateDuyet(ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        Return cls.UpdateDuyet(ID, trangthai)
    End Function

    ''' <summary>
    ''' ID defaults to an empty string when omitted and is forwarded as is.
    ''' </summary>
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Return cls.GetlistUpload(nCase, ID)
    End Function

    Public Function GetlistNonUpload(ByVal nCase As Integer) As DataTable
        Return cls.GetlistNonUpload(nCase)
    End Function

    Public Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        Return cls.UpdateIsSendHQ(ID)
    End Function
    Public Function getinfoPrint(ByVal ID As String, ByVal Xemgiamua As Boolean) As DataSet
        Return cls.getinfoPrint(ID, Xemgiamua)
    End Function
    Public Function UPDATEDB(ByVal m As MLs_Imports) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(ID, s_ID)
    End Function
    ''' <summary>
    ''' pChiTien is ByRef so the value the data layer writes into it reaches the caller; the same
    ''' pass-back applies to sPC, pXuatTra and s_Import_ID in the methods below.
    ''' </summary>
    Public Function checkDelete_Edit_1(ByVal SID As String, ByRef pChiTien As String) As Boolean
        Return cls.checkDelete_Edit_1(SID, pChiTien)
    End Function
    Public Function checkImportTrans(ByVal s_ID As String) As Boolean
        Return cls.checkImportTrans(s_ID)
    End Function
    Public Function getHisImport(ByVal Product_ID As String) As String
        Return cls.getHisImport(Product_ID)
    End Function
    Public Function getPriceNear(ByVal Product_ID As String, ByVal Object_ID As String) As MPR_ImportDetail
        Return cls.getPriceNear(Product_ID, Object_ID)
    End Function
    Public Function CheckPrepay(ByVal SID As String, ByRef sPC As String) As Boolean
        Return cls.CheckPrepay(SID, sPC)
    End Function
    Public Function checkDelete_Edit_2(ByVal SID As String, ByRef pXuatTra As String) As Boolean
        Return cls.checkDelete_Edit_2(SID, pXuatTra)
    End Function
    Public Function Tongtientrahang(ByVal SID As String, ByRef pXuatTra As String) As Double
        Return cls.Tongtientrahang(SID, pXuatTra)
    End Function
    Public Function TongtienDachi(ByVal SID As String, ByRef pXuatTra As String) As Double
        Return cls.TongtienDachi(SID, pXuatTra)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function getListStoreImport(ByVal Number_ID As String) As DataTable
        Return cls.getListStoreImport(Number_ID)
    End Function
    Public Function getInfo(ByVal ID As String) As MLs_Imports
        Return cls.getInfo(ID)
    End Function
    Public Function get_ImportDate(ByVal ID As String) As Date
        Return cls.get_ImportDate(ID)
    End Function
    Public Function getListUnitImport() As DataTable
        Return cls.getListUnitImport()
    End Function
    Public Function getListPaymentImport() As DataTable
        Return cls.getListPaymentImport()
    End Function
    ''' <summary>
    ''' Forwards to the data layer's getListStore, so the two names differ.
    ''' </summary>
    Public Function getListStoreForUser() As DataTable
        Return cls.getListStore()
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function
    Public Function getListObject() As DataTable
        Return cls.getListObject()
    End Function
    ''' <summary>
    ''' Builds a new DALLS_Objects for each call and attaches the shared handler with AddHandler, so
    ''' its errors also surface through _errorRaise; the second argument is always False.
    ''' </summary>
    Public Function getListObject(ByVal GroupObject As String) As DataTable
        Dim clsObj As New DALLS_Objects
        AddHandler clsObj._error, AddressOf cls__error
        Dim tbl As DataTable
        tbl = clsObj.getListObject(GroupObject, False)
        Return tbl
    End Function
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function
    Public Function countMaxSophieu(ByVal d_Date As Date) As Double
        Return cls.countMaxSophieu(d_Date)
    End Function
    Public Function getListImportDetail(ByVal ID As String, ByVal Xemgiamua As Boolean) As DataTable
        Return cls.getListImportDetail(ID, Xemgiamua)
    End Function
    Public Function getListImportDetail2(ByVal ID As String) As DataTable
        Return cls.getListImportDetail2(ID)
    End Function
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal sFilter As String) As DataTable
        Return cls.getList(cseTime, fromDate, toDate, uid, sFilter)
    End Function
    Public Function getListExportAll(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal lst As String) As DataTable
        Return cls.getListExportAll(cseTime, fromDate, toDate, uid, lst)
    End Function
    Public Function getNumberReturn(ByVal ID As String) As DataTable
        Return cls.getNumberReturn(ID)
    End Function
    Public Function getSrvDate() As Date
        Return cls.getSrvDate()
    End Function
    Public Function getPayment() As DataTable
        Return cls.getPayment()
    End Function
    Public Function getListPaymentTerm() As DataTable
        Return cls.getListPaymentTerm()
    End Function
    Public Function getPurchaseInfo(ByVal s_Purchase_ID As String, ByVal isCopy As Boolean) As MLs_Imports
        Return cls.getPurchaseInfo(s_Purchase_ID, isCopy)
    End Function
    Public Function getID(ByVal s_import_ID As String) As DataTable
        Return cls.getID(s_import_ID)
    End Function
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Return cls.getDebt(s_Object_ID)
    End Function
    ''' <summary>
    ''' CBool accepts "True"/"False" in any letter case, or numeric text where "0" gives False and
    ''' other numbers give True; any other text throws InvalidCastException before the data layer is
    ''' called.
    ''' </summary>
    Public Function getListPurchaseImportDetail_Transfer(ByVal s_ID As String, ByVal isCopy As String) As DataTable
        Return clsPur.getListPurchaseImportDetail_Transfer(s_ID, CBool(isCopy))
    End Function
    Public Function CheckOutcome(ByVal Order As String, ByVal total As Double) As Boolean
        Return cls.CheckOutcome(Order, total)
    End Function
    ''' <summary>
    ''' CDbl parses Qty with the current culture, so "1.5" and "1,5" can read differently; text that
    ''' is not a number throws InvalidCastException.
    ''' </summary>
    Public Function CheckQtyPurchase2Import(ByVal s_Import_ID As String, ByVal s_Purchase_ID As String, ByVal Qty As String) As Boolean
        Return cls.CheckQtyPurchase2Import(s_Import_ID, s_Purchase_ID, CDbl(Qty))
    End Function

    Public Function CheckDulSerial(ByVal s_ID As String, ByVal Serial As String) As Boolean
        Return cls.CheckDulSerial(s_ID, Serial)
    End Function

    Public Function checkDiscount(ByVal dt_Date As Date) As Boolean
        Return cls.checkDiscount(dt_Date)
    End Function
    Public Function getProductDiscount_DM(ByVal s_Product_ID As String, ByVal m_Revenue As Double, ByVal dt_Date As Date, ByRef fXists As Boolean) As DataTable
        Return cls.getProductDiscount_DM(s_Product_ID, m_Revenue, dt_Date, fXists)
    End Function
    Public Function getProductDiscount_Enclose(ByVal s_Product_ID As String, ByVal f_Quantity As Double, ByVal dt_Date As Date, ByVal f_Norm As Boolean) As DataTable
        Return cls.getProductDiscount_Enclose(s_Product_ID, f_Quantity, dt_Date, f_Norm)
    End Function
    Public Function CheckOKHQ() As Boolean
        Return cls.CheckOKHQ()
    End Function

    Public Function GetCongNo(ByVal ID As String) As MLs_Imports
        Return cls.GetCongNo(ID)
    End Function

    ''' <summary>
    ''' Creates a separate DALLS_Discount_Product per call with no handler attached, so errors it
    ''' raises are not forwarded to _errorRaise; the third argument is always False.
    ''' </summary>
    Public Function CheckIsNorms(ByVal s_Product_ID As String, ByVal dt_Date As Date) As Boolean
        Dim clsDiscountDetail As New DALLS_Discount_Product
        Return clsDiscountDetail.CheckIsNorms(s_Product_ID, dt_Date, False)
    End Function
    Public Function CheckDulicateChar_MultiImportExcel(ByVal s_Char As String, ByRef s_Import_ID As String) As Boolean
        Return cls.CheckDulicateChar_MultiImportExcel(s_Char, s_Import_ID)
    End Function
End Class
