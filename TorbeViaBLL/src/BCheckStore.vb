''' <summary>
''' Exposes stock-check operations by forwarding every public function, with its arguments and
''' result unchanged, to one DALLS_CheckStore object created with each instance. That object's
''' _error event is caught and re-raised as _errorRaise, so a caller that wants the error text must
''' handle _errorRaise here; the Boolean, DataTable, Double and model results carry no message.
''' Nothing is checked at this level, so Nothing or empty arguments reach the data layer exactly as
''' given.
''' </summary>
Public Class BCheckStore
    ''' <summary>
    ''' Created once per BCheckStore and declared WithEvents so the Handles clause below can attach
    ''' to its _error event; every call in this class shares this one object.
    ''' </summary>
    Private WithEvents cls As New TorbeVia.DAL.DALLS_CheckStore
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' Passes the data-layer message on unchanged; with no handler attached to _errorRaise,
    ''' RaiseEvent does nothing and the text is lost.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

#Region " Function "
    Public Function UpdateCheckStoreBarcode(ByVal Product_ID As String, ByVal Qty As Double) As Boolean
        Return cls.UpdateCheckStoreBarcode(Product_ID, Qty)
    End Function
    Public Function getListCheckStoreBarcode() As DataTable
        Return cls.getListCheckStoreBarcode()
    End Function
    Public Function UpdateQtyCheckStore(ByVal Product_ID As String, ByVal Qty As Double) As Boolean
        Return cls.UpdateQtyCheckStore(Product_ID, Qty)
    End Function
    Public Function DeleteCheckStore() As Boolean
        Return cls.DeleteCheckStore()
    End Function
    ''' <summary>
    ''' Overload of the parameterless DeleteCheckStore that also passes a Product_ID; the compiler
    ''' picks the overload by the arguments given.
    ''' </summary>
    Public Function DeleteCheckStore(ByVal Product_ID As String) As Boolean
        Return cls.DeleteCheckStore(Product_ID)
    End Function
    Public Function UPDATEDB(ByVal m As Model.MLS_CheckStore) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function DELDB(ByVal ID As String) As Boolean
        Return cls.DELDB(ID)
    End Function
    Public Function Hangtontaithoidiem(ByVal Store As String, ByVal DayMonth As Date) As DataTable
        Return cls.Hangtontaithoidiem(Store, DayMonth)
    End Function
    ''' <summary>
    ''' Same name as the overload above, but it takes a Product_ID as well and returns a single
    ''' Double instead of a DataTable.
    ''' </summary>
    Public Function Hangtontaithoidiem(ByVal Store As String, ByVal Product_ID As String, ByVal DayMonth As Date) As Double
        Return cls.Hangtontaithoidiem(Store, Product_ID, DayMonth)
    End Function
    Public Function LoadInfoProduct(ByVal ID As String, ByVal s_StoreID As String, ByVal m_strFormatNum As String) As DataTable
        Return cls.LoadInfoProduct(ID, s_StoreID, m_strFormatNum)
    End Function
    Public Function getListUnit() As DataTable
        Return cls.getListUnit()
    End Function
    Public Function getListStore() As DataTable
        Return cls.getListStore()
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function
    Public Function getList() As DataTable
        Return cls.getList()
    End Function
    Public Function getList(ByVal Store_ID As String, ByVal isAll As Boolean, _
        ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.getList(Store_ID, isAll, fromDate, toDate)
    End Function
    Public Function getInfo(ByVal ID As String) As Model.MLS_CheckStore
        Return cls.getInfo(ID)
    End Function
    Public Function LoadNewProduct(ByVal ID As String, ByVal s_StoreID As String, ByVal m_strFormatNum As String) As DataTable
        Return cls.LoadNewProduct(ID, s_StoreID, m_strFormatNum)
    End Function
    Public Function GetInStock(ByVal Store As String, ByVal DayMonth As Date) As DataTable
        Return cls.GetInStock(Store, DayMonth)
    End Function
    Public Function Update_for_ObjectOld(ByVal s_ID As String, ByVal Daymonth As Date, ByVal Store As String) As Boolean
        Return cls.Update_for_ObjectOld(s_ID, Daymonth, Store)
    End Function
    Public Function CheckUpdate(ByVal s_ID As String, ByVal Store_ID As String, ByVal dayMonth As Date) As Boolean
        Return cls.CheckUpdate(s_ID, Store_ID, dayMonth)
    End Function
    Public Function UpdateFromOtherOrder(ByVal s_ID As String, ByVal isEditIncrease As Integer, _
        ByVal isEditDecrease As Integer, ByVal s_IOOther_ID As String) As Boolean
        ' The two trailing arguments are fixed here as False and Nothing, so callers of this
        ' wrapper cannot supply them.
        Return cls.UpdateFromOtherOrder(s_ID, isEditIncrease, isEditDecrease, s_IOOther_ID, False, Nothing)
    End Function
    Public Function IsDelete(ByVal CheckId As String) As Boolean
        Return cls.IsDelete(CheckId)
    End Function
#End Region
End Class
