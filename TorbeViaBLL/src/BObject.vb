''' <summary>
''' Forwards object-record operations to the layers below. The areas covered are addresses, debts,
''' routers, contacts and saved search conditions. Every method except SaveContact hands its
''' arguments unchanged to the single DAL.DALLS_Objects instance in cls and returns that call's
''' result as is. No method here validates input or catches anything, so empty, null or duplicate
''' values get whatever handling the data layer gives them. Errors that the data layer reports
''' through its _error event reach subscribers of this class as _errorRaise, so a caller must attach
''' a handler before making calls to see those messages.
''' </summary>
Public Class BObject

    ''' <summary>
    ''' Created when the BObject is constructed and shared by every forwarding method, so all calls
    ''' on one BObject go through the same data-layer object. WithEvents is required for the Handles
    ''' clause on cls__error to attach to its _error event.
    ''' </summary>
    Private WithEvents cls As New DAL.DALLS_Objects

    ''' <summary>
    ''' Carries the data layer's message text exactly as received. It is the only error signal this
    ''' class adds, because the methods themselves just return what the data layer returns.
    ''' </summary>
    Public Event _errorRaise(ByVal messege As String)

    ''' <summary>
    ''' The Handles clause binds this handler to cls alone, so data-layer objects created elsewhere
    ''' in the class, such as the one in SaveContact, do not report through here.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    ''' <summary>
    ''' The values are written out explicitly, so each member's underlying number stays 0, 1 or 2
    ''' even if members are reordered; search methods pass the member straight through.
    ''' </summary>
    Public Enum TypeSearch
        Customer = 0
        Supplier = 1
        Product = 2
    End Enum
#Region "Save"
    Public Function getCodeByPhone(ByVal Phone As String) As String
        Return cls.getCodeByPhone(Phone)
    End Function
    Public Function getListInBHBT(ByVal s_ID As String) As DataTable
        Return cls.getListInBHBT(s_ID)
    End Function
    Public Function getListInBHBT_Supplier(ByVal s_ID As String) As DataTable
        Return cls.getListInBHBT_Supplier(s_ID)
    End Function
    Public Function ResetPwd(ByVal Object_ID As String) As Boolean
        Return cls.ResetPwd(Object_ID)
    End Function
    Public Function UpdateNameEng() As Boolean
        Return cls.UpdateNameEng()
    End Function
    Public Function getShort(ByVal iType As Integer, ByVal Group_ID As String) As DataTable
        Return cls.getShort(iType, Group_ID)
    End Function
    Public Function getListRouter() As DataTable
        Return cls.getListRouter
    End Function
    Public Function UpdateRouter(ByVal tb As DataTable) As Boolean
        Return cls.UpdateRouter(tb)
    End Function
    Public Function DeleteRouter(ByVal ID As Integer) As Boolean
        Return cls.DeleteRouter(ID)
    End Function
    ''' <summary>
    ''' The argument list picks the overload. A DataTable selects the UpdateRouter above, while a
    ''' string object id plus an integer router id selects this one, and each reaches the matching
    ''' data-layer call.
    ''' </summary>
    Public Function UpdateRouter(ByVal ObjectId As String, ByVal RouterId As Integer) As Boolean
        Return cls.UpdateRouter(ObjectId, RouterId)
    End Function
    Public Function CheckDeleteRouter(ByVal ID As Integer) As Boolean
        Return cls.CheckDeleteRouter(ID)
        
    End Function
    Public Function getListShort() As DataTable
        Return cls.getListShort()
        
    End Function
    Public Function getListByEmpId_RouterId(ByVal empId As String, ByVal routerId As Integer) As DataTable
        Return cls.getListByEmpId_RouterId(empId, routerId)
    End Function
    Public Function Update_Object_Emp_Router(ByVal empId As String, ByVal routerId As Integer, ByVal tbSelect As DataTable) As Boolean
        Return cls.Update_Object_Emp_Router(empId, routerId, tbSelect)
    End Function
    Public Function get_Group_ID(ByVal Object_ID As String) As String
        Return cls.get_Group_ID(Object_ID)
    End Function
    ''' <summary>
    ''' ID defaults to an empty string, so a caller passing only nCase still hands the data layer a
    ''' non-null ID.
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
    Public Function Add_KVL() As Boolean
        Return cls.Add_KVL
    End Function

    ''' <summary>
    ''' isUpdateCodeSystem defaults to False and is passed through untouched; CheckExist takes an
    ''' optional flag of the same name and default.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As Model.MLS_Objects, Optional ByVal isUpdateCodeSystem As Boolean = False) As Boolean
        Return cls.UPDATEDB(m, isUpdateCodeSystem)
        
    End Function
    Public Function ImportAddress(ByVal tb As DataTable) As Boolean
        Return cls.ImportAddress(tb)

    End Function
    Public Function UpdateAddress(ByVal ObjID As String, ByVal tb As DataTable) As Boolean
        Return cls.UpdateAddress(ObjID, tb)

    End Function
    Public Function getAddress(ByVal ObjID As String) As DataTable
        Return cls.getAddress(ObjID)

    End Function
    Public Function getFullAddress(ByVal ObjID As String) As DataTable
        Return cls.getFullAddress(ObjID)

    End Function

    ''' <summary>
    ''' Val is typed Object, so a value of any type can be passed; any conversion to the column's
    ''' type is left to the data layer along with the column name in Col.
    ''' </summary>
    Public Function UpdateInfo(ByVal s_ID As String, ByVal Col As String, ByVal Val As Object) As Boolean
        Return cls.UpdateInfo(s_ID, Col, Val)
    End Function

    Public Function UpdatePriceLevel(ByVal s_ID As String, ByVal s_PriceLevel_ID As String) As Boolean
        Return cls.UpdatePriceLevel(s_ID, s_PriceLevel_ID)
    End Function
    Public Function UpdateBeginDebt(ByVal ID As String, ByVal FirstIncome As Double, ByVal FirstOutcome As Double, ByVal BeginCommision As Double) As Boolean
        Return cls.UpdateBeginDebt(ID, FirstIncome, FirstOutcome, BeginCommision)
    End Function
    Public Function UpdateDebt(ByVal s_Object_ID As String, ByVal FirstIncome As Double, ByVal FirstOutcome As Double) As Boolean
        Return cls.UpdateDebt(s_Object_ID, FirstIncome, FirstOutcome)
    End Function
    ''' <summary>
    ''' The data layer's first argument is always Nothing here, so callers can supply only the two
    ''' ids and cannot set whatever that first parameter controls.
    ''' </summary>
    Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(Nothing, ID, s_ID)
    End Function
    ''' <summary>
    ''' s_ObjID_Name is ByRef, so if the data layer writes into it, the caller sees that text after
    ''' the call alongside the Boolean result.
    ''' </summary>
    Public Function CheckDuplicate_Phone(ByVal s_Phone As String, ByVal s_ID As String, ByRef s_ObjID_Name As String) As Boolean
        Return cls.CheckDuplicate_Phone(s_Phone, s_ID, s_ObjID_Name)
    End Function
    Public Function CheckDebt(ByVal s_Object_ID As String) As DataTable
        Return cls.CheckDebt(s_Object_ID)
    End Function

    Public Function Check_cus_Sup(ByVal S_Object_ID As String) As Integer
        Return cls.Check_cus_Sup(S_Object_ID)
    End Function
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Return cls.CheckDelete(ID)
    End Function

    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function

    Public Function getListAll(Optional ByVal isAdd As Boolean = False) As DataTable
        Return cls.getListAll(isAdd)
    End Function
    Public Function getListAll2(ByVal Group_ID As String, ByVal uid As String, ByVal isSinhNhat As Boolean, ByVal s_ID As String) As DataTable
        Return cls.getListAll2(Group_ID, uid, isSinhNhat, s_ID)
    End Function
    Public Function GetListOption(ByVal GroupObjectID As String, ByVal ncase As Integer, ByVal uid As String) As DataTable
        Return cls.GetListOption(GroupObjectID, ncase, uid)
    End Function
    ''' <summary>
    ''' This overload differs from the one above only in the type of its third argument. An Integer
    ''' selects this version, and a String selects the uid version, so callers must pass the right
    ''' type to reach the intended query.
    ''' </summary>
    Public Function GetListOption(ByVal ObjectGroupID As String, ByVal ncase As Integer, ByVal iType As Integer) As DataTable
        Return cls.GetListOption(ObjectGroupID, ncase, iType)
    End Function
    Public Function CheckExistGroup(ByVal ID As String) As Boolean
        Return cls.CheckExistGroup(ID)
    End Function
    Public Function getList(ByVal isCustomer As Boolean, Optional ByVal isSearch As Boolean = False) As DataTable
        Return cls.getList(isCustomer, isSearch)
    End Function
    Public Function getList2(ByVal Group_ID As String, ByVal isCustomer As Boolean, ByVal uid As String, ByVal isSinhNhat As Boolean) As DataTable
        Return cls.getList2(Group_ID, isCustomer, uid, isSinhNhat)
    End Function
    ''' <summary>
    ''' A string first argument selects this overload rather than the Boolean-first getList above.
    ''' IsSortOrdinal defaults to False when it is omitted.
    ''' </summary>
    Public Function getList(ByVal UID As String, ByVal Group_ID As String, ByVal CaseFilter As Integer, Optional ByVal IsSortOrdinal As Boolean = False) As DataTable
        Return cls.getList(UID, Group_ID, CaseFilter, IsSortOrdinal)

    End Function
    Public Function getInfo(ByVal ID As String, ByVal b_Full As Boolean) As Model.MLS_Objects
        Return cls.getInfo(ID, b_Full)
    End Function
    Public Function getListContact_Custom(ByVal Object_ID As String) As Generic.List(Of Model.MLS_Contacts)
        Return cls.getListContact_Custom(Object_ID)
    End Function
    Public Function getListNation() As DataTable
        Return cls.getListNation()
    End Function
    Public Function getListProvince() As DataTable
        Return cls.getListProvince()
    End Function
    Public Function getListDistrict() As DataTable
        Return cls.getListDistrict()
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function
    Public Function getListGroupAll() As DataTable
        Return cls.getListGroupAll()
    End Function
    Public Function getListEmployee() As DataTable
        Return cls.getListEmployee()
    End Function
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function
    Public Function getListPaymentTerm() As DataTable
        Return cls.getListPaymentTerm()
    End Function
    Public Function getListCurrency() As DataTable
        Return cls.getListCurrency()
    End Function
    Public Function getListPriceLevel() As DataTable
        Return cls.getListPriceLevel()
    End Function
    Public Function getListGroup_Supplier(ByVal Object_ID As String) As DataTable
        Return cls.getListGroup_Supplier(Object_ID)
    End Function
    Public Function getListProduct_Supplier(ByVal Object_ID As String) As DataTable
        Return cls.getListProduct_Supplier(Object_ID)
    End Function
    Public Function getCode(ByVal CodeID As String) As String
        Return cls.getCode(CodeID)
    End Function
    Public Function getInfoUploadObject(ByVal ID As String, ByVal HoaDon As String) As String
        Return cls.getInfoUploadObject(ID, HoaDon)
    End Function
    Public Function getCodeSupByName(ByVal Name As String) As String
        Return cls.getCodeSupByName(Name)
        
    End Function
#End Region
#Region "Search"
    Public Function getListTaskSearch(ByVal isType As TypeSearch) As DataTable
        Return cls.getListTaskSearch(isType)
    End Function
    Public Function getListField(ByVal isLoad As Boolean, ByVal s_SearchType As String, ByVal s_TaskSearchID As String) As DataTable
        Return cls.getListField(isLoad, s_SearchType, s_TaskSearchID)
    End Function
    Public Function getListDuLieuSoSanh(ByVal tblName As String, ByVal colName As String, ByVal isType As TypeSearch, Optional ByVal isAll As Boolean = False) As DataTable
        Return cls.getListDuLieuSoSanh(tblName, colName, isType, isAll)
    End Function
    ''' <summary>
    ''' sql is ByRef, so SQL text the data layer assigns can be read back by the caller after the
    ''' rows return. isDefault and isAll both default to False.
    ''' </summary>
    Public Function getListQuerySearch(ByVal strSQL() As String, ByVal ArrayTable() As String, ByVal isType As TypeSearch, ByRef sql As String, Optional ByVal isDefault As Boolean = False, Optional ByVal isAll As Boolean = False) As DataTable
        Return cls.getListQuerySearch(strSQL, ArrayTable, isType, sql, isDefault, isAll)
    End Function
    Public Function IsExistCondition(ByVal strName As String) As Boolean
        Return cls.IsExistCondition(strName)
    End Function
    ''' <summary>
    ''' s_ID is ByRef, so an id the data layer assigns while saving reaches the caller's variable.
    ''' </summary>
    Public Function SaveCondition(ByRef s_ID As String, ByVal s_Name As String, ByVal s_SearchFile As String, ByVal s_Type As String, ByVal s_Content As String, ByVal sCode As String, ByVal sDisplay As String, ByVal sTable As String) As Boolean
        Return cls.SaveCondition(s_ID, s_Name, s_SearchFile, s_Type, s_Content, sCode, sDisplay, sTable)
    End Function
    Public Function getListCondition(ByVal s_Type As String) As DataTable
        Return cls.getListCondition(s_Type)
        
    End Function
    Public Function DelCondition(ByVal s_ID As String) As Boolean
        Return cls.DelCondition(s_ID)
    End Function
    ''' <summary>
    ''' Both this method and ExcecSQLCondition pass the text on without change. This one returns
    ''' rows, while ExcecSQLCondition reports only a Boolean.
    ''' </summary>
    Public Function ExcecCondition(ByVal sql As String) As DataTable
        Return cls.ExcecCondition(sql)
    End Function
    Public Function ExcecSQLCondition(ByVal sql As String) As Boolean
        Return cls.ExcecSQLCondition(sql)
    End Function

    
#End Region
    Public Function UpdateSysvsoft(ByVal ID As Integer, ByVal m_DateUpdateDB As DateTime, ByVal m_NoteDB As String) As Boolean
        Return cls.UpdateSysvsoft(ID, m_DateUpdateDB, m_NoteDB)
    End Function

    Public Function CheckSysRentarel(ByVal m_DateUpdateDB As Date) As Boolean
        Return cls.CheckSysRentarel(m_DateUpdateDB)
    End Function
    Public Function SaveContact(ByVal arr As Generic.IList(Of Model.MLS_Contacts)) As Boolean
        ' Unlike every other method, this does not use cls. It builds a fresh
        ' DAL.DALPR_Object_Contact on each call and passes Nothing first and the whole contact
        ' list second. Because that object is a local without WithEvents, any error event it
        ' raises is not relayed as _errorRaise.
        Dim clsObjectContact As New DAL.DALPR_Object_Contact
        Return clsObjectContact.UPDATEDB(Nothing, arr)
    End Function
    Public Function getTransRecords(ByVal s_Object_ID As String) As DataTable
        Return cls.getTransRecords(s_Object_ID)
    End Function

    '-----------------------Hiển thị cột không dùng--------------------------------------
    Public Function CheckHide_Cus_Sup(ByVal s_ID As String) As Boolean
        Return cls.CheckHide_Cus_Sup(s_ID)
    End Function
    Public Function CheckHide_Cus(ByVal s_ID As String) As Boolean
        Return cls.CheckHide_Cus(s_ID)
    End Function
    Public Function CheckHide_Sup(ByVal s_ID As String) As Boolean
        Return cls.CheckHide_Sup(s_ID)
    End Function
    ' ---------------Check có tồn tại mã nhà cung cấp?
    Public Function CheckExist(ByVal ID As String, Optional ByVal isUpdateCodeSystem As Boolean = False) As Boolean
        ' isUpdateCodeSystem defaults to False, the same default UPDATEDB uses for its flag of
        ' that name.
        Return cls.CheckExist(ID, isUpdateCodeSystem)
    End Function
    Public Function countItem() As Integer
        Return cls.countItem
    End Function
    Public Function getList4rReport(ByVal isCustomer As Boolean, ByVal UID As String, ByVal GroupId As String, ByVal ObjectID As String, ByVal AllValid As Boolean) As DataTable
        Return cls.getList4rReport(isCustomer, UID, GroupId, ObjectID, AllValid)
    End Function
    Public Function getListByUser(ByVal isCustomer As Boolean, ByVal UID As String, ByVal GroupId As String, Optional ByVal ObjectID As String = "", Optional ByVal Allvalid As Boolean = False) As DataTable
        Return cls.getListByUser(isCustomer, UID, GroupId, ObjectID, Allvalid)
    End Function
    ''' <summary>
    ''' A call with exactly two strings resolves to this overload. The version above needs a Boolean
    ''' first, and its ObjectID and Allvalid arguments default to an empty string and False.
    ''' </summary>
    Public Function getListByUser(ByVal UID As String, ByVal GroupId As String) As DataTable
        Return cls.getListByUser(UID, GroupId)
    End Function
    Public Function getInfoByPhone(ByVal Phone As String) As Model.MLS_Objects

        Return cls.getInfoByPhone(Phone)
    End Function
    Public Function SearchObject(ByVal m As Model.MLS_Objects, ByVal uid As String) As DataTable
        Return cls.SearchObject(m, uid)
    End Function
    Public Function initObjCodeAuto() As String
        Return cls.initObjCodeAuto
    End Function

End Class
