' A business-layer facade over the import-returns data layer. Almost every public method hands its
' arguments to one DALLS_ImportReturns instance, created in the constructor, and returns that
' call's result unchanged. The exception is getListObject(GroupObject), which queries a fresh
' DALLS_Order and removes the first row of the result. Error messages from either data object
' arrive on its _error event and are re-raised as _errorRaise, so callers must subscribe to
' _errorRaise to learn about data-layer errors.
Imports System.Data
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports TorbeVia.Reports

Public Class BImportReturns

    ''' <summary>
    ''' Because the field is declared WithEvents, the Handles clause on cls__error binds to whatever
    ''' instance it holds, so assigning a new instance moves the handler with it.
    ''' </summary>
    Private WithEvents cls As DALLS_ImportReturns
    ''' <summary>
    ''' Raised only from cls__error, with the data layer's message passed through unchanged.
    ''' </summary>
    Public Event _errorRaise(ByVal messege As String)

    ''' <summary>
    ''' Every method except getListObject(GroupObject) uses this instance, so it must be set before
    ''' any call.
    ''' </summary>
    Public Sub New()
        cls = New DALLS_ImportReturns
    End Sub
    ''' <summary>
    ''' Also attached by hand to the local DALLS_Order in getListObject(GroupObject), so errors from
    ''' both data objects reach the same event.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

#Region "--- B20160407 -- Hàng trả quốc tế ---"
    Public Function getListExport(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal lst As String) As DataTable
        Return cls.getListExport(cseTime, fromDate, toDate, uid, lst)
    End Function
#End Region

#Region "--- B20160305 --- Load tổng phiếu cũ ---"
    Public Function nophieucu(ByVal Order_ID As String) As Double
            Return cls.nophieucu(Order_ID)
    End Function
#End Region

#Region "--- B20160301 --- Check khi revert phiếu đã thu---"
    Public Function UpdateDuyet(ByVal ID As String, ByVal trangthai As Boolean) As Boolean
            Return cls.UpdateDuyet(ID, trangthai)
    End Function
#End Region

#Region "--- B20160218 --- Date export ---"
    Public Function UPDATEDB(ByVal m As MLS_ImportReturns) As Boolean
        Return cls.UPDATEDB(m)
    End Function
#End Region

#Region "--- B20160203 --- GetlistUpload ---"
    ''' <summary>
    ''' The empty-string default is passed through as is when the caller omits ID.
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
#End Region

#Region "--- B20150321 --- Thực thi thêm mới sửa contrac vào DB  ---"
    Public Function DELETEDB(ByVal ID As String) As Boolean
        ' The data call's second argument is always Nothing from this layer, so callers cannot
        ' supply it.
        Return cls.DELETEDB(ID, Nothing)
    End Function
#End Region

#Region "--- B20160111 --- Kiểm tra tồn tại phiếu trả hàng  ---"
    Public Function CheckDulicate(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(s_Order_ID, s_ID)
    End Function
#End Region

#Region "--- B20151211 --- Get List Object ID ---"
    Public Function getListObject() As DataTable
        Return cls.getListObject()
    End Function
    Public Function getListObject(ByVal GroupObject As String) As DataTable
        ' This local shadows the field and is not declared WithEvents, so its error event is
        ' attached by hand and passed on through _errorRaise.
        Dim cls As New DALLS_Order
        AddHandler cls._error, AddressOf cls__error
        ' The False flag is fixed here; callers of this overload cannot change it.
        Dim tb As DataTable = cls.getListObject(GroupObject, False)
        ' A Nothing or empty table is returned as it came, which guards RemoveAt against a missing
        ' or empty row collection.
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            ' Only the first row is dropped, whatever it holds. For example, a 5-row result comes
            ' back with 4 rows, starting at the original second row; a 1-row result comes back as
            ' an empty table, not Nothing.
            tb.Rows.RemoveAt(0)
        End If
        Return tb
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function

    Public Function getListStore() As DataTable
        Return cls.getListStore()
    End Function

    Public Function getListUnitSale() As DataTable
        Return cls.getListUnitSale()
    End Function
#End Region

#Region "--- Trả hàng bán ---"
    Public Function getListOrder(ByVal s_Object_ID As String, ByVal Number_ID As String) As DataTable
        Return cls.getListOrder(s_Object_ID, Number_ID)
    End Function
#End Region

#Region "Helper"
    Public Function getListOrderDetail(ByVal ID As String) As IList(Of Model.MPR_ImportDetailReturn)
        Return cls.getListOrderDetail(ID)
    End Function
    ' Return Slg chưa trả
    Public Function SlgChuatra(ByVal s_ID As String, ByVal OrderDetail_ID As String) As Double
        Return cls.SlgChuatra(s_ID, OrderDetail_ID)
    End Function
    ' Mặt hàng chưa thu của mã đơn hàng
    Public Function DanhSachMatHangConLaiPhaiThu(ByVal ID As String) As IList(Of Model.MPR_ImportDetailReturn)
        Return cls.DanhSachMatHangConLaiPhaiThu(ID)
    End Function

    'Lấy giá vốn  lúc xuất hàng để trả lại
    Public Function LayGiaHangTra(ByVal s_OrderID As String, ByVal s_ProductID As String) As Decimal
        Return cls.LayGiaHangTra(s_OrderID, s_ProductID)
    End Function
    'Cập nhật giá vốn lúc nhập kho
    Public Function CapnhatGiavonNhapkho(ByVal Number_ID As String) As Boolean
        Return cls.CapnhatGiavonNhapkho(Number_ID)
    End Function
#End Region

#Region "Báo cáo công nợ phải thu của khách"
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Return cls.getDebt(s_Object_ID)
    End Function
#End Region

#Region "-- B20151114  --Lấy thông tin hóa đơn  --"
    Public Function getInfo(ByVal s_ID As String) As MLS_ImportReturns
        ' The second argument is always True from this layer.
        Return cls.getInfo(s_ID, True)
    End Function
    Public Function getDate_ImportReturns(ByVal ID As String) As Date
        Return cls.getDate_ImportReturns(ID)
    End Function
#End Region

#Region " -- B20151113 --  Lấy danh sách "
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable
        Return cls.getList(cseTime, fromDate, toDate, uid)
    End Function

    Public Function getListImportDetailReturn(ByVal ID As String) As DataTable
        Return cls.getListImportDetailReturn(ID)
    End Function

#End Region

#Region " -- B20151116 -- Lấy ID hiển thị "

    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function

#End Region

#Region "Kiểm tra phiếu trả hàng"
    ''' <summary>
    ''' sMsg is ByRef and passed straight through, so any message the data layer writes into it
    ''' reaches the caller's variable. The optional flag defaults to False when the caller omits it.
    ''' </summary>
    Public Function CheckProductReturn(ByRef sMsg As String, ByVal Number_ID As String, ByVal Product_ID As String, ByVal Qty As Double, ByVal Object_ID As String, ByVal dayMonth As Date, ByVal Store_ID As String, Optional ByVal m_b_isCheckBeforeTurnOut As Boolean = False) As Boolean
        Return cls.CheckProductReturn(sMsg, Number_ID, Product_ID, Qty, Object_ID, dayMonth, Store_ID, m_b_isCheckBeforeTurnOut)
    End Function
#End Region

#Region "-- B20160323 Kiểm tra hàng nhập trả --"
    'Kiểm tra số tiền thu của khách hàng > số tiền thu trả
    Public Function CheckDebtReturn(ByVal Number_ID As String, ByVal s_Order_ID As String, ByVal Object_ID As String, ByVal TotalReturn As Double, ByRef tiencoc As Double) As Boolean
        ' tiencoc is ByRef on both calls, so a value written by the data layer reaches the
        ' caller's variable along with the Boolean result.
        Return cls.CheckDebtReturn(Number_ID, s_Order_ID, Object_ID, TotalReturn, tiencoc)
    End Function
#End Region

End Class
