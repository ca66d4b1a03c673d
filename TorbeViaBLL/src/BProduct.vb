' Business-layer wrapper over product data. Nearly every public method passes its arguments
' unchanged to one shared DALLS_Products instance and returns that object's result as is, so
' handling of empty, missing or duplicate input is decided in the data layer. Errors that object
' reports through its _error event are re-raised as _errorRaise. These methods add no error
' handling of their own, so callers must subscribe to that event to see the messages. Two methods,
' DELETEMakeProduct and getCode2, instead create a short-lived DALPR_MakeProduct whose events are
' not wired to _errorRaise. Apart from the shared data-access object, the class keeps no state.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Public Class BProduct
    ''' <summary>
    ''' Created with the instance and reused by every call that goes through cls. It is declared
    ''' WithEvents so that cls__error receives its _error event. Assigning a new object to it would
    ''' move that handler to the new object.
    ''' </summary>
    Private WithEvents cls As New DALLS_Products
    Public Event _errorRaise(ByVal message As String)
    ''' <summary>
    ''' Relays the data layer's error text unchanged. If nothing subscribes to _errorRaise, the
    ''' message is dropped and the caller sees only what the data-layer method returned.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function GetList4Report(ByVal Nhom As String, ByVal Brach_ID As String) As DataTable
        Return cls.GetList4Report(Nhom, Brach_ID)
    End Function
    Public Function GiaMuaBQ(ByVal Product_ID As String, ByVal Store_ID As String) As MPR_OrderDetail
        Return cls.GiaMuaBQ(Product_ID, Store_ID)
    End Function
    Public Function DonGiaDVSC(ByVal Name As String) As MProduct
        Return cls.DonGiaDVSC(Name)
    End Function
    Public Function DanhmucDVSC() As DataTable
        Return cls.DanhmucDVSC()
    End Function
    Public Function DanhmucDVSC2() As DataTable
        Return cls.DanhmucDVSC2()
    End Function
    Public Function DelDanhmucDVSC(ByVal ID As Integer) As Boolean
        Return cls.DelDanhmucDVSC(ID)
    End Function
    ''' <summary>
    ''' Overload without an ID. It calls UpdateDanhmucDVSC with Nothing for the connection argument,
    ''' so no caller-supplied connection is used. The overload that takes an ID goes to a different
    ''' data-layer method, UpdateDanhmucDVSC2.
    ''' </summary>
    Public Function UpdateDanhmucDVSC(ByVal Price As Integer, ByVal Name As String, ByVal ChiphiNV As Double) As Boolean
        Dim con As M_Connection = Nothing
        Return cls.UpdateDanhmucDVSC(con, Price, Name, ChiphiNV)
    End Function
    ''' <summary>
    ''' Picked by the four-argument call form and routed to UpdateDanhmucDVSC2 rather than
    ''' UpdateDanhmucDVSC. Price stays an Integer while ChiphiNV is a Double, in both overloads.
    ''' </summary>
    Public Function UpdateDanhmucDVSC(ByVal ID As Integer, ByVal Price As Integer, ByVal Name As String, ByVal ChiphiNV As Double) As Boolean
        Return cls.UpdateDanhmucDVSC2(ID, Price, Name, ChiphiNV)
    End Function
    Public Function getMaxImport(ByVal Product_ID As String) As DataTable
        Return cls.getMaxImport(Product_ID)
    End Function
    Public Function UpdateNameEng() As Boolean
        Return cls.UpdateNameEng()
    End Function
    Public Function getName2(ByVal ID As String) As String
        Return cls.getName2(ID)
    End Function
    Public Function UpdateInfo(ByVal tb As DataTable, ByVal sCol As String) As Boolean
        Return cls.UpdateInfo(tb, sCol)
    End Function
    Public Function UpdateGroup(ByVal s_ID As String, ByVal s_ProductGroupID As String) As Boolean
        Return cls.UpdateGroup(s_ID, s_ProductGroupID)
    End Function
    Public Function Laygiavon(ByVal Product_ID As String, ByVal toDate As Date, ByVal Number_ID As String) As Double
        Return cls.Laygiavon(Product_ID, toDate, Number_ID)
    End Function
    ''' <summary>
    ''' All three Boolean flags and s_ID are forwarded unchanged. Nothing here checks how they
    ''' combine; that is left to the data layer.
    ''' </summary>
    Public Function LayDanhSach(ByVal Nhom As String, ByVal ViewInstock As Boolean, ByVal ShowPriceLevel As Boolean, ByVal ShowOrder As Boolean, ByVal s_ID As String) As DataTable
        Return cls.LayDanhSach(Nhom, ViewInstock, ShowPriceLevel, ShowOrder, s_ID)
    End Function
    Public Function getList(ByVal Nhom As String) As DataTable
        Return cls.getList(Nhom)
    End Function
    Public Function getList2() As DataTable
        Return cls.getList2
    End Function
    Public Function GetUnit(ByVal s_Name As String) As String
        Return cls.GetUnit(s_Name)
    End Function
    Public Function DelUnit(ByVal ID As String) As Boolean
        Return cls.DelUnit(ID)
    End Function
    Public Function InserUnitfromProducts() As Boolean
        Return cls.InserUnitfromProducts()
    End Function
    Public Function getListUnits() As DataTable
        Return cls.getListUnits()
    End Function
    Public Function CheckDupUnit(ByVal s_ID As String, ByVal Name As String) As Boolean
        Return cls.CheckDupUnit(s_ID, Name)
    End Function

    Public Function InserUnit(ByVal ID As String, ByVal Name As String, ByVal Ordinal As Integer, ByVal Note As String) As Boolean
        Return cls.InserUnit(ID, Name, Ordinal, Note)
    End Function
    Public Function GetOnlyListUnit() As DataTable
        Return cls.GetOnlyListUnit()
    End Function
    Public Function getOrdinal() As Integer
        Return cls.getOrdinal
    End Function
    Public Function UpdateStateUpload(ByVal ID As String, ByVal State As Boolean) As Boolean
        Return cls.UpdateStateUpload(ID, State)
    End Function
    Public Function CheckExistGroup(ByVal ID As String) As Boolean
        Return cls.CheckExistGroup(ID)
    End Function

    ''' <summary>
    ''' IsCheckCode is forwarded unchanged. Any check it controls runs in the data layer, not here.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MProduct, ByVal IsCheckCode As Boolean) As Boolean
        Return cls.UPDATEDB(m, IsCheckCode)
    End Function

    Public Function UpdateProID2() As Boolean
        Return cls.UpdateProID2
    End Function
    ''' <summary>
    ''' When ID is omitted, the data layer receives an empty string rather than Nothing. nCase is
    ''' passed through without any range check. GetListLevelPrice below follows the same rule.
    ''' </summary>
    Public Function GetListProductUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Return cls.GetListProductUpload(nCase, ID)
    End Function
    Public Function GetListLevelPrice(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Return cls.GetListLevelPrice(nCase, ID)
    End Function
    ''' <summary>
    ''' The mapping from a DataRow to MProduct is done entirely by the data layer, so changes to the
    ''' row's columns have to be reflected there.
    ''' </summary>
    Public Function SetInfo(ByVal dr As DataRow) As MProduct
        Return cls.SetInfo(dr)
    End Function
    Public Function UpdateMakeProduct(ByVal m As MProduct) As Boolean
        Return cls.UpdateMakeProduct(m)
    End Function




    ''' <summary>
    ''' Supplies Nothing for the data layer's leading argument, which this class never lets callers
    ''' set. Product_IDNew and s_ID follow in the given order.
    ''' </summary>
    Public Function CheckDulicate(ByVal Product_IDNew As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(Nothing, Product_IDNew, s_ID)
    End Function

    Public Function CheckExistItemCode(ByVal ItemCodeNew As String, ByVal s_ID As String) As Boolean
        Return cls.CheckExistItemCode(ItemCodeNew, s_ID)
    End Function

    Public Function CheckMakeproduct(ByVal IDNL As String, ByVal IDTP As String) As Boolean
        Return cls.CheckMakeproduct(IDNL, IDTP)
    End Function
    ''' <summary>
    ''' As with CheckDulicate, the leading data-layer argument is always Nothing here.
    ''' </summary>
    Public Function CheckDel(ByVal ID As String) As Boolean
        Return cls.CheckDel(Nothing, ID)
    End Function

    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    ''' <summary>
    ''' Works through a new DALPR_MakeProduct instead of cls. UpdateProMake runs only after DELETEDB
    ''' returns True, and the method then returns True whatever UpdateProMake returns. If DELETEDB
    ''' does not return True, nothing else runs and the result is False. This object is not declared
    ''' WithEvents, so its errors do not reach _errorRaise.
    ''' </summary>
    Public Function DELETEMakeProduct(ByVal ID As String) As Boolean
        Dim iMake As New DALPR_MakeProduct
        If iMake.DELETEDB(ID, Nothing) = True Then
            iMake.UpdateProMake(ID)
            Return True
        End If
        Return False
    End Function
    Public Function GetLevelDefault() As IList(Of MPR_PriceLevel_Detail)
        Return cls.GetLevelDefault
    End Function
    Public Function getInfo(ByVal ID As String, ByVal FullInfo As Boolean) As MProduct
        Return cls.getInfo(ID, FullInfo)
    End Function


    ''' <summary>
    ''' Returns the first photo in the order getProductPhoto lists them, or Nothing when that list
    ''' is empty. Count is read without a Nothing check, so the data layer is expected to return a
    ''' list object, possibly empty.
    ''' </summary>
    Public Function LoadIMG(ByVal Product_ID As String) As MPR_PhotoProducts
        Dim l As List(Of MPR_PhotoProducts) = cls.getProductPhoto(Product_ID)
        If l.Count > 0 Then Return l.Item(0)
        Return Nothing
    End Function
    Public Function getProductPhoto(ByVal Product_ID As String) As List(Of MPR_PhotoProducts)
        Return cls.getProductPhoto(Product_ID)
    End Function
    Public Function DELETEDB_Photo(ByVal ID As String) As Boolean
        Return cls.DELETEDB_Photo(ID)
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function
    Public Function getListGroupSERIAL() As DataTable
        Return cls.getListGroupSERIAL()
    End Function
    Public Function getListProductSerial() As DataTable
        Return cls.getListProductSerial()
    End Function
    Public Function getListObject() As DataTable
        Return cls.getListObject()
    End Function
    Public Function getListColor() As DataTable
        Return cls.getListColor
    End Function
    Public Function getListLevel(ByVal ID As String) As DataSet
        Return cls.getListLevel(ID)
    End Function
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function
    Public Function getListIsMaterial() As DataTable
        Return cls.getListIsMaterial()
    End Function

    Public Function UpdateChangePrice(ByVal tbProduct As DataTable) As Boolean
        Return cls.UpdateChangePrice(tbProduct)
    End Function
    Public Function getListMakeProduct(ByVal ProductID As String) As DataTable
        Return cls.getListMakeProduct(ProductID)
    End Function
    Public Function getListProductStock(ByVal ProductID As String) As DataTable
        Return cls.getListProductStock(ProductID)
    End Function
    Public Function getListImport(ByVal ProductID As String) As DataTable
        Return cls.getListImport(ProductID)
    End Function
    Public Function getListOrder(ByVal ProductID As String) As DataTable
        Return cls.getListOrder(ProductID)
    End Function

    Public Function getimports() As DataSet
        Return cls.getimports
    End Function
    Public Function UpdateMake(ByVal m As MPR_MakeProduct) As Boolean
        Return cls.UpdateMake(m)
    End Function

    ''' <summary>
    ''' Uses a fresh DALPR_MakeProduct rather than cls, so any error it reports bypasses
    ''' _errorRaise. Both product IDs are passed in the order given.
    ''' </summary>
    Public Function getCode2(ByVal s_Product_ID As String, ByVal s_Product_ID_1 As String) As String
        Dim iMake As New DALPR_MakeProduct
        Return iMake.getCode(s_Product_ID, s_Product_ID_1)
    End Function
    Public Function UpdateMTP(ByVal ID As String, ByVal sltp As Double) As Boolean
        Return cls.UpdateMTP(ID, sltp)
    End Function
    Public Function UpdateProMake(ByVal ID As String, ByVal sotp As Double) As Boolean
        Return cls.UpdateProMake(ID, sotp)
    End Function
    Public Function getListUnit() As DataTable
        Return cls.getListUnit()
    End Function
    Public Function getListUnit(ByVal Product_ID As String) As DataTable
        Return cls.getListUnit(Product_ID)
    End Function
    ''' <summary>
    ''' Unit is ByRef, so a value the data layer writes to it reaches the caller's variable. When
    ''' the argument is omitted, VB passes a temporary initialised to an empty string and any
    ''' write-back is lost. getID below follows the same rule.
    ''' </summary>
    Public Function getCode(ByVal CodeID As String, Optional ByRef Unit As String = "") As String
        Return cls.getCode(CodeID, Unit)
    End Function
    Public Function getID(ByVal CodeID As String, Optional ByRef Unit As String = "") As String
        Return cls.getID(CodeID, Unit)
    End Function
    Public Function UpdateUnit(ByVal arrUnit As IList(Of MPR_Product_Units)) As Boolean
        Return cls.UpdateUnit(arrUnit)
    End Function
    Public Function CheckUnit(ByVal ProductID As String, ByVal s_Unit As String) As Boolean
        Return cls.CheckUnit(ProductID, s_Unit)
    End Function
    Public Function CheckIsSerial(ByVal Product_ID As String) As Boolean
        Return cls.CheckIsSerial(Product_ID)
    End Function
    Public Function getListPro_Level(ByVal s_Level As String, ByVal iLevel As Integer) As DataTable
        Return cls.getListPro_Level(s_Level, iLevel)
    End Function
    ''' <summary>
    ''' The SQL text reaches the data layer exactly as the caller built it; no checks or changes are
    ''' made here. The Boolean returned is the data layer's.
    ''' </summary>
    Public Function executeSQL(ByVal sql As String) As Boolean
        Return cls.executeSQL(sql)
    End Function
    Public Function getSecTemp() As DataTable
        Return cls.getSecTemp()
    End Function
    Public Function getListCol_InBarcode() As DataTable
        Return cls.getListCol_InBarcode()
    End Function
    Public Function getListDuplicate() As DataTable
        Return cls.getListDuplicate()
    End Function
    Public Function getListCode() As DataTable
        Return cls.getListCode()
    End Function
    Public Function UpdateImage(ByVal m As MPR_PhotoProducts, ByVal isAdd As Boolean) As Boolean
        Return cls.UpdateImage(m, isAdd)
    End Function
    Public Function getListUnitSale(ByVal BranchID As String, ByVal GroupID As String, ByVal ProID As String) As DataTable
        Return cls.getListUnitSale(BranchID, GroupID, ProID)
    End Function
    Public Function getListUnitImport(ByVal BranchID As String, ByVal GroupID As String, ByVal ProID As String) As DataTable
        Return cls.getListUnitImport(BranchID, GroupID, ProID)
    End Function

    Public Function DanhsachDVT(ByVal Product_ID As String) As DataTable
        Return cls.DanhsachDVT(Product_ID)
    End Function
    Public Function countItem() As Integer
        Return cls.countItem
    End Function
    Public Function ChangeIDProduct(ByVal tb As DataTable) As String
        Return cls.ChangeIDProduct(tb)
    End Function
    ''' <summary>
    ''' When storeId is omitted, an empty string is forwarded. strFilter and isFileByCode are passed
    ''' unchanged.
    ''' </summary>
    Public Function getListByCounterId(ByVal strFilter As String, ByVal isFileByCode As Boolean, Optional ByVal storeId As String = "") As DataTable
        Return cls.getListByCounterId(strFilter, isFileByCode, storeId)
    End Function
    Public Function rptInMau2(ByVal CPUID As String, ByVal NhomHangID As String) As Boolean
        Return cls.rptInMau2(CPUID, NhomHangID)
    End Function

End Class
