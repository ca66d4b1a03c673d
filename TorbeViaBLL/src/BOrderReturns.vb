' Passes order-return requests to a DALLS_OrderReturns instance and returns its results unchanged.
' Errors from that instance and from a DALMPr_Product_Store instance are funnelled into one
' _errorRaise event. One getListObject overload instead builds a DALLS_Objects on each call and
' hooks it to the same handler, so its errors surface through the same event. ByRef parameters
' carry messages and amounts set by the DAL back to the caller.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Imports System.Data
Public Class BOrderReturns
    Private WithEvents cls As New TorbeVia.DAL.DALLS_OrderReturns
    Private WithEvents clsPr As New TorbeVia.DAL.DALMPr_Product_Store
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' Bound to the two WithEvents fields through Handles and to each per-call DALLS_Objects
    ''' through AddHandler; with no subscriber the message goes nowhere.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error, clsPr._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function UpdateDuyet(ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        Return cls.UpdateDuyet(ID, trangthai)
    End Function
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Return cls.GetlistUpload(nCase, ID)
    End Function
    Public Function GetlistNonUpload(ByVal nCase As Integer) As DataTable
        Return cls.GetlistNonUpload(nCase)
    End Function
    Public Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        Return cls.UpdateIsSendHQ(ID)
    End Function

    Public Function getSrvDate() As DateTime
        Return cls.getSrvDate()
    End Function
    Public Function UPDATEDB(ByVal m As MLs_OrderReturns) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    ''' <summary>
    ''' Passes Nothing as the DAL's second argument, so callers of this layer supply only the ID.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID, Nothing)
    End Function
    ''' <summary>
    ''' pThuTien is ByRef and returns whatever text the DAL assigns, next to the Boolean result.
    ''' </summary>
    Public Function checkDelete_Edit(ByVal SID As String, ByRef pThuTien As String) As Boolean
        Return cls.checkDelete_Edit(SID, pThuTien)
    End Function
    Public Function CheckDulicate(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(s_Order_ID, s_ID)
    End Function
    Public Function getListObject() As DataTable
        Return cls.getListObject()
    End Function
    ''' <summary>
    ''' Overloads the parameterless getListObject above. This one calls DALLS_Objects instead of cls
    ''' and fixes the second argument to False. The handler is attached before the call, so an error
    ''' raised during getListObject reaches _errorRaise. The local object is not kept after the
    ''' method returns.
    ''' </summary>
    Public Function getListObject(ByVal GroupObject As String) As DataTable
        Dim obj As New DALLS_Objects
        AddHandler obj._error, AddressOf cls__error
        Dim tbl As DataTable = obj.getListObject(GroupObject, False)
        Return tbl
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function
    Public Function getListStore() As DataTable
        Return cls.getListStore()
    End Function
    Public Function getListUnitImport() As DataTable
        Return cls.getListUnitImport()
    End Function

    Public Function getListImport(ByVal s_Object_ID As String, ByVal NumberID As String) As DataTable
        Return cls.getListImport(s_Object_ID, NumberID)
    End Function
    Public Function getListImportDetail(ByVal ID As String) As IList(Of MPR_OrderDetailReturns)
        Return cls.getListImportDetail(ID)
    End Function
    Public Function DanhSachMatHangConLaiPhaiTra(ByVal ID As String) As IList(Of MPR_OrderDetailReturns)
        Return cls.DanhSachMatHangConLaiPhaiTra(ID)
    End Function
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Return cls.getDebt(s_Object_ID)
    End Function
    Public Function getInfo(ByVal s_ID As String) As MLs_OrderReturns
        Return cls.getInfo(s_ID)
    End Function
    Public Function getDate_OrderReturn(ByVal ID As String) As DateTime
        Return cls.getDate_OrderReturn(ID)
    End Function
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String) As DataTable
        Return cls.getList(cseTime, fromDate, toDate, uid)
    End Function
    Public Function getListOrderDetailReturn(ByVal ID As String) As DataTable
        Return cls.getListOrderDetailReturn(ID)
    End Function
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function
    ''' <summary>
    ''' The two CheckProductReturn overloads differ in parameter count and order. In both, sMsg
    ''' comes first and is ByRef so the DAL can return a message along with the Boolean. Number_ID
    ''' is the second argument here but the fourth in the next overload, so positional calls must
    ''' follow each signature.
    ''' </summary>
    Public Function CheckProductReturn(ByRef sMsg As String, ByVal Number_ID As String, ByVal Product_ID As String, ByVal Qty As Double, ByVal Object_ID As String, ByVal dayMonth As DateTime, ByVal Store_ID As String, ByVal m_b_isCheckBeforeTurnOut As Boolean) As Boolean
        Return cls.CheckProductReturn(sMsg, Number_ID, Product_ID, Qty, Object_ID, dayMonth, Store_ID, m_b_isCheckBeforeTurnOut)
    End Function
    Public Function CheckProductReturn(ByRef sMsg As String, ByVal s_Import_ID As String, ByVal Product_ID As String, ByVal Number_ID As String, ByVal Qty As Double, ByVal Store_ID As String) As Boolean
        Return cls.CheckProductReturn(sMsg, s_Import_ID, Product_ID, Number_ID, Qty, Store_ID)
    End Function
    ''' <summary>
    ''' tiencoc is ByRef, so the DAL can hand back an amount alongside the Boolean result.
    ''' </summary>
    Public Function CheckDebtReturn(ByVal Number_ID As String, ByVal s_Import_ID As String, ByVal Object_ID As String, ByVal TotalReturn As Double, ByRef tiencoc As Double) As Boolean
        Return cls.CheckDebtReturn(Number_ID, s_Import_ID, Object_ID, TotalReturn, tiencoc)
    End Function
End Class
