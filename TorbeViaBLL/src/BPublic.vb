Imports System.Data.SqlClient
Imports TorbeVia.DAL
Imports TorbeVia.Model

''' <summary>
''' Shared services over one DAL_Public: document numbering (tblConfigNumber), closed books
''' (LS_CloseBook), record limits, automatic codes for products, customers and employees
''' (tblConfigCode), the "my desk" start page (LS_ConfigMyDesk features, PR_ConfigMyDesk the user's
''' choice, PR_ConfigMyDeskMode the page shown per module, UID '' being everyone's default),
''' documents awaiting approval, birthday alerts, head-office download marks (tblDownload) and the
''' business summary. _error is relayed as _errorRaise.
''' </summary>
Public Class BPublic
    Private WithEvents cls As New DAL_Public
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    ''' <summary>
    ''' Numbering types (i_TypeNumber of tblConfigNumber); screens use several names for one kind
    ''' of document.
    ''' </summary>
    Public Enum TypeNumber
        Import = 0 : [Imports] = 0 : HoaDonNhap = 0 : Purchase = 0 : NRT = 0
        PurchaseImport = 1 : Receive = 1 : SoLieuNhap = 1
        frmOrderReturn = 2 : NewOrderReturns = 2 : InvoiceOrderReturns = 2 : PhieuXuat = 2
        Outcome = 3 : PhieuChi = 3 : TypeChi = 3 : populate_version = 3 : PaymentReason = 3
        Order = 4 : BanLe = 4 : SO_Pre = 4 : Out_Product_Order = 4 : ht_Order = 4 : SaleSlip = 4
        PurchaseOrder = 5 : DonDatHang = 5 : PurchaseOrder_Bill = 5
        NhapTraHang = 6 : nhaphangtra = 6 : PhieuNhapTraNoiBo = 6
        Income = 7 : Incomes = 7 : PhieuThu = 7 : IncomeDelivery = 7 : MonyInOutCome = 7 : DebtIncome = 7 : GroupIncome = 7
        Quote = 8 : ImportProducts = 8
        Pn_ChuyenKho = 9 : CK = 9 : BoTrungTam = 9
        Other_Order = 10 : xuatkhac = 10 : Second = 10
        ImGoods = 11 : NKhac = 11 : OtherImport = 11
        DMHH = 13
        ORDERTOTAL = 14
        Install = 15
        UnInstall = 16 : UnInstallNumber = 16
        Curr = 18
        ID_OrderTotal = 19
        InMaintenance = 21
        OutMaintenance = 22
        _BHBT = 23
        BHBT = 24
        HoachtoanTamUng = 25
    End Enum

    ''' <summary>Message numbers of the language table for the usual input checks.</summary>
    Public Enum TextMsg
        NonFullNumID = 304
        NewAuto = 305
        NonSelectEmployee = 308
        NonSelectProduct = 309
        ChangeUserRight = 361
        NonSelectStore = 427
        NotObjectInDatabase = 457
        Ngayxuattraphailonhonngaychungtunhap = 482
        NonSelectObjectPur = 972
        NotEmployeeInDatabase = 1231
    End Enum

#Region "Numbers and codes"
    ''' <summary>{next number, suffix} for a numbering type; two empty strings when it has no setting.</summary>
    Public Function getNumberID(ByVal iType As Integer, ByVal dayMonth As Date) As String()
        Return cls.getNumberID(iType, dayMonth)
    End Function

    ''' <summary>s_ID of the document of type iType whose number is NumberID; "" when there is none.</summary>
    Public Function getNumberSID(ByVal iType As Integer, ByVal NumberID As String) As String
        Dim t() As String = DALSQL_MOBILE.getTableColumn(iType)
        If t(0) = "" Then Return ""
        Dim tb As DataTable = cls.getTableSQL("Select top 1 s_ID from [" & t(0) & "] where [" & t(1) & "]=@n", New SqlParameter("@n", NumberID))
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then Return ""
        Return tb.Rows(0)(0).ToString
    End Function

    ''' <summary>True when the documents of this type already reach the record limit (limit 0: none).</summary>
    Public Function CheckLimitRecord(ByVal iType As Integer, ByVal iLimit As Integer) As Boolean
        Dim t() As String = DALSQL_MOBILE.getTableColumn(iType)
        If t(0) = "" OrElse iLimit <= 0 Then Return False
        Dim tb As DataTable = cls.getTableSQL("Select count(*) as C from [" & t(0) & "]")
        If tb Is Nothing Then Return True
        Return CInt(tb.Rows(0)(0)) >= iLimit
    End Function

    Public ReadOnly Property getListConfigNumber() As DataTable
        Get
            Return cls.getTableSQL("Select * from tblConfigNumber Order by i_TypeNumber")
        End Get
    End Property

    Public Sub UpdateConfigNumber(ByVal tb As DataTable)
        If tb Is Nothing Then Exit Sub
        For Each r As DataRow In tb.Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            cls.execSQL("Update tblConfigNumber set s_Prefix=@p,s_Format=@f,i_PositionPrefix=@pos where i_TypeNumber=@t",
                        New SqlParameter("@t", r("i_TypeNumber")), New SqlParameter("@p", cls.IsNull(r("s_Prefix"), "")),
                        New SqlParameter("@f", cls.IsNull(r("s_Format"), "")), New SqlParameter("@pos", cls.IsNull(r("i_PositionPrefix"), 0)))
        Next
    End Sub

    Private Function ConfigCode(ByVal sType As String) As DataTable
        Return cls.getTableSQL("Select * from tblConfigCode where sType=@t", New SqlParameter("@t", sType))
    End Function
    Public Function getConfigProductCode() As DataTable
        Return ConfigCode("Product")
    End Function
    Public ReadOnly Property getConfigObjectCode() As DataTable
        Get
            Return ConfigCode("Object")
        End Get
    End Property
    Public ReadOnly Property getConfigEmployeeCode() As DataTable
        Get
            Return ConfigCode("Employee")
        End Get
    End Property

    Private Sub SaveConfigCode(ByVal sType As String, ByVal isAuto As Boolean, ByVal nType As Integer, ByVal Prefix As String, ByVal Pos As Integer, ByVal iLen As Integer,
                               Optional ByVal SortProduct As Boolean = False, Optional ByVal OptionSort As Integer = 0,
                               Optional ByVal LocationNum As Object = 0, Optional ByVal QtyNum As Object = 0)
        Dim sql As String = "Delete from tblConfigCode where sType=@t" & vbCrLf
        sql &= " Insert into tblConfigCode(sType,isAuto,nType,Prefix,Pos,iLen,b_SortProduct,i_OptionSort,i_LocationNum,i_QtyNum)"
        sql &= " values(@t,@a,@n,@p,@pos,@l,@s,@o,@ln,@q)"
        cls.execSQL(sql, New SqlParameter("@t", sType), New SqlParameter("@a", isAuto), New SqlParameter("@n", nType), New SqlParameter("@p", If(Prefix, "")),
                    New SqlParameter("@pos", Pos), New SqlParameter("@l", iLen), New SqlParameter("@s", SortProduct), New SqlParameter("@o", OptionSort),
                    New SqlParameter("@ln", Val(LocationNum)), New SqlParameter("@q", Val(QtyNum)))
    End Sub
    Public Sub SaveConfigProductCode(ByVal isAuto As Boolean, ByVal nType As Integer, ByVal Prefix As String, ByVal Pos As Integer, ByVal iLen As Integer,
                                     ByVal SortProduct As Boolean, ByVal OptionSort As Integer, ByVal LocationNum As Object, ByVal QtyNum As Object)
        SaveConfigCode("Product", isAuto, nType, Prefix, Pos, iLen, SortProduct, OptionSort, LocationNum, QtyNum)
    End Sub
    Public Sub SaveConfigObjectCode(ByVal isAuto As Boolean, ByVal nType As Integer, ByVal Prefix As String, ByVal Pos As Integer, ByVal iLen As Integer)
        SaveConfigCode("Object", isAuto, nType, Prefix, Pos, iLen)
    End Sub
    Public Sub SaveConfigEmployeeCode(ByVal isAuto As Boolean, ByVal nType As Integer, ByVal Prefix As String, ByVal Pos As Integer, ByVal iLen As Integer)
        SaveConfigCode("Employee", isAuto, nType, Prefix, Pos, iLen)
    End Sub

    ''' <summary>Next product code for a new product of group GroupCode; "" when codes are typed by hand.</summary>
    Public Function getProductCode(ByVal GroupCode As String) As String
        Return AutoCode("Product", "Ls_Products", "s_Product_ID", GroupCode)
    End Function
    ''' <summary>Next customer/supplier code for a new one of group GroupCode; "" when codes are typed by hand.</summary>
    Public Function getObjectCode(ByVal GroupCode As String) As String
        Return AutoCode("Object", "Ls_Objects", "s_Object_ID", GroupCode)
    End Function

    ''' <summary>
    ''' nType 0 numbers only, 1 puts the group code beside the number, 2 the chosen prefix; Pos 0
    ''' puts that text before the number, 1 after it.
    ''' </summary>
    Private Function AutoCode(ByVal sType As String, ByVal sTable As String, ByVal sCol As String, ByVal GroupCode As String) As String
        Dim cfg As DataTable = ConfigCode(sType)
        If cfg Is Nothing OrElse cfg.Rows.Count = 0 OrElse Not CBool(cls.IsNull(cfg.Rows(0)("isAuto"), False)) Then Return ""
        Dim r As DataRow = cfg.Rows(0)
        Dim sFix As String = ""
        Select Case CInt(cls.IsNull(r("nType"), 0))
            Case 1 : sFix = If(GroupCode, "")
            Case 2 : sFix = cls.IsNull(r("Prefix"), "").ToString
        End Select
        Dim iPos As Integer = CInt(cls.IsNull(r("Pos"), 0))
        Dim tb As DataTable = cls.getTableSQL("Select [" & sCol & "] from [" & sTable & "]")
        If tb Is Nothing Then Return ""
        Dim codes As New List(Of String)
        For Each c As DataRow In tb.Rows
            codes.Add(cls.IsNull(c(0), "").ToString)
        Next
        Return NextCode(sFix, iPos, CInt(cls.IsNull(r("iLen"), 0)), codes)
    End Function

    ''' <summary>
    ''' The code after the highest one made of sFix and a number: sFix before the number when iPos
    ''' is 0, after it otherwise; the number is padded with zeros to iLen digits. Example: "SP",
    ''' 0, 4 with SP0007 and SP0012 taken gives SP0013.
    ''' </summary>
    Public Shared Function NextCode(ByVal sFix As String, ByVal iPos As Integer, ByVal iLen As Integer, ByVal codes As IEnumerable(Of String)) As String
        Dim iMax As Long = 0
        For Each c As String In codes
            If c Is Nothing OrElse c.Length <= sFix.Length Then Continue For
            Dim sNum As String
            If iPos = 0 Then
                If Not c.StartsWith(sFix, StringComparison.OrdinalIgnoreCase) Then Continue For
                sNum = c.Substring(sFix.Length)
            Else
                If Not c.EndsWith(sFix, StringComparison.OrdinalIgnoreCase) Then Continue For
                sNum = c.Substring(0, c.Length - sFix.Length)
            End If
            Dim n As Long
            If sNum.All(AddressOf Char.IsDigit) AndAlso Long.TryParse(sNum, n) AndAlso n > iMax Then iMax = n
        Next
        Dim s As String = (iMax + 1).ToString.PadLeft(Math.Max(iLen, 1), "0"c)
        Return If(iPos = 0, sFix & s, s & sFix)
    End Function
#End Region

#Region "Close book"
    ''' <summary>
    ''' True when documents of this type dated DayMonth are locked: the type's book is closed up to
    ''' that day or later. Administrators may still change them.
    ''' </summary>
    Public Function CheckCloseBook(ByVal iType As Integer, ByVal DayMonth As Date, ByVal UID As String) As Boolean
        Dim sql As String = "Select top 1 ID from LS_CloseBook where ID=@t AND valid=1 AND toDate>=@d"
        sql &= " AND not exists(Select * from LS_USER where s_UID=@UID AND b_isAdmin=1)"
        Dim tb As DataTable = cls.getTableSQL(sql, New SqlParameter("@t", iType), New SqlParameter("@d", DayMonth.Date), New SqlParameter("@UID", If(UID, "")))
        Return tb IsNot Nothing AndAlso tb.Rows.Count > 0
    End Function

    Public ReadOnly Property getListCloseBook() As DataTable
        Get
            Return cls.getTableSQL("Select ID,Name,valid,toDate,Note from LS_CloseBook Order by ID")
        End Get
    End Property

    Public Function UpdateCloseBook(ByVal ID As Object, ByVal Name As Object, ByVal valid As Object, ByVal toDate As Object, ByVal Note As Object) As Boolean
        Return cls.execSQL("Update LS_CloseBook set Name=@Name,valid=@valid,toDate=@toDate,Note=@Note where ID=@ID", New SqlParameter("@ID", ID),
                           New SqlParameter("@Name", Name), New SqlParameter("@valid", valid), New SqlParameter("@toDate", toDate), New SqlParameter("@Note", Note))
    End Function

    ''' <summary>Whether the books close by themselves each day (tblConfig.AutoCloseBook).</summary>
    Public ReadOnly Property GetValidAutoCloseBook() As Boolean
        Get
            Dim tb As DataTable = cls.getTableSQL("Select top 1 isnull(AutoCloseBook,0) as A from tblConfig")
            Return tb IsNot Nothing AndAlso tb.Rows.Count > 0 AndAlso CBool(tb.Rows(0)(0))
        End Get
    End Property

    ''' <summary>
    ''' isRun (at login): when closing by itself is on, every book is closed up to toDate. Otherwise
    ''' isValid switches closing by itself on or off.
    ''' </summary>
    Public Function UpdateAutoCloseBook(ByVal isRun As Boolean, ByVal isValid As Boolean, ByVal toDate As Date) As Boolean
        If isRun Then
            If Not GetValidAutoCloseBook Then Return True
            Return cls.execSQL("Update LS_CloseBook set valid=1,toDate=@d", New SqlParameter("@d", toDate.Date))
        End If
        Return cls.execSQL("Update tblConfig set AutoCloseBook=@v", New SqlParameter("@v", isValid))
    End Function

    Public ReadOnly Property getServerDate() As Date
        Get
            Return cls.getDateSrv()
        End Get
    End Property
#End Region

#Region "My desk"
    ''' <summary>The features of one module (Home, DM, KH ...) a start page can list.</summary>
    Public Function getList(ByVal ModuleID As String) As DataTable
        Return cls.getTableSQL("Select s_ID,s_Key,s_Name from LS_ConfigMyDesk where s_ModuleID=@m Order by i_IDSort", New SqlParameter("@m", ModuleID))
    End Function

    ''' <summary>
    ''' The feature tree for the settings screens: top features with their children (relation
    ''' on s_ID/Uplevel), isSelect the user's choice and isDefault everyone's default.
    ''' </summary>
    Public Function GetListItem(ByVal UID As String) As DataSet
        Dim sql As String = "Select f.s_ID,f.s_Key,f.s_Name,f.Uplevel,f.i_IDSort,cast(isnull(f.isDefault,0) as bit) as isDefault"
        sql &= ",cast(case when exists(Select * from PR_ConfigMyDesk p where p.UID=@UID AND p.MyDeskID=f.s_ID AND p.isSelect=1) then 1 else 0 end as bit) as isSelect"
        sql &= " from LS_ConfigMyDesk f where "
        Dim tbTop As DataTable = cls.getTableSQL(sql & "isnull(f.Uplevel,0)=0 Order by f.i_IDSort", New SqlParameter("@UID", If(UID, "")))
        Dim tbSub As DataTable = cls.getTableSQL(sql & "isnull(f.Uplevel,0)<>0 Order by f.i_IDSort", New SqlParameter("@UID", If(UID, "")))
        If tbTop Is Nothing OrElse tbSub Is Nothing Then Return Nothing
        Dim ds As New DataSet
        tbTop.TableName = "Parent" : tbSub.TableName = "Child"
        ds.Tables.Add(tbTop) : ds.Tables.Add(tbSub)
        ds.Relations.Add("REF", tbTop.Columns("s_ID"), tbSub.Columns("Uplevel"), False)
        Return ds
    End Function

    ''' <summary>The features on the user's start page; everyone's default ones while the user has chosen none.</summary>
    Public Function GetCFMyDesk(ByVal UID As String) As DataTable
        Dim sql As String = "Select f.s_ID,f.s_Key,f.s_Name,isnull(f.Uplevel,0) as Uplevel from LS_ConfigMyDesk f"
        sql &= " where (exists(Select * from PR_ConfigMyDesk p where p.UID=@UID AND p.MyDeskID=f.s_ID AND p.isSelect=1))"
        sql &= " or (f.isDefault=1 AND not exists(Select * from PR_ConfigMyDesk p where p.UID=@UID)) Order by f.i_IDSort"
        Return cls.getTableSQL(sql, New SqlParameter("@UID", If(UID, "")))
    End Function

    Public Function DeleteMyDesk(ByVal UID As String) As Boolean
        Return cls.execSQL("Delete from PR_ConfigMyDesk where UID=@UID Delete from PR_ConfigMyDeskMode where UID=@UID", New SqlParameter("@UID", If(UID, "")))
    End Function
    Public Function UpdateMyDesk(ByVal m As MPR_ConfigMyDeskDetail) As Boolean
        Return cls.execSQL("Insert into PR_ConfigMyDesk(UID,MyDeskID,isSelect) values(@UID,@ID,@s)", New SqlParameter("@UID", m.UID),
                           New SqlParameter("@ID", m.MyDeskID), New SqlParameter("@s", m.isSelect))
    End Function

    Public Function getDefaultMode_User(ByVal UID As String) As DataTable
        Return cls.getTableSQL("Select s_ModuleID,i_Type,s_URL,i_List,im_Background from PR_ConfigMyDeskMode where UID=@UID", New SqlParameter("@UID", If(UID, "")))
    End Function
    Public Function getDefaultMode() As DataTable
        Return getDefaultMode_User("")
    End Function

    ''' <summary>What a module's page shows for a user: URL (i_Type 1), a feature list (2) or a picture (3).</summary>
    Private Function SaveMode(ByVal UID As String, ByVal m As MPR_ConfigMyDeskDetail) As Boolean
        ' Without a picture the column is left out: the query helpers would send "" for it.
        Dim hasImg As Boolean = m.im_Background IsNot Nothing
        Dim sql As String = "Delete from PR_ConfigMyDeskMode where UID=@UID AND s_ModuleID=@m" & vbCrLf
        sql &= " Insert into PR_ConfigMyDeskMode(UID,s_ModuleID,i_Type,s_URL,i_List" & If(hasImg, ",im_Background", "") & ") values(@UID,@m,@t,@u,@l" & If(hasImg, ",@img", "") & ")"
        Return cls.execSQL(sql, New SqlParameter("@UID", UID), New SqlParameter("@m", m.s_ModuleID), New SqlParameter("@t", m.i_Type),
                           New SqlParameter("@u", If(m.s_URL, "")), New SqlParameter("@l", m.MyDeskID),
                           If(hasImg, New SqlParameter("@img", SqlDbType.Image) With {.Value = m.im_Background}, Nothing))
    End Function
    Public Sub UpdateDefaultMode(ByVal m As MPR_ConfigMyDeskDetail)
        SaveMode(m.UID, m)
    End Sub
    ''' <summary>Everyone's default page of a module (whoever saves it).</summary>
    Public Sub UpdateDefaultMode_Center(ByVal m As MPR_ConfigMyDeskDetail)
        SaveMode("", m)
    End Sub

    ''' <summary>Clears everyone's default features and pages.</summary>
    Public Function DeletePublicDefault() As Boolean
        Return cls.execSQL("Update LS_ConfigMyDesk set isDefault=0 Delete from PR_ConfigMyDeskMode where UID=''")
    End Function
    Public Function UpdatePublicDefault_Left(ByVal m As MPR_ConfigMyDeskDetail) As Boolean
        Return cls.execSQL("Update LS_ConfigMyDesk set isDefault=@d where s_Key=@k", New SqlParameter("@d", m.isDefault), New SqlParameter("@k", If(m.s_Key, "")))
    End Function

    Public Function InsertModuleConfigMyDesk(ByVal m As MPR_ConfigMyDeskDetail) As Boolean
        Return cls.execSQL("Insert into LS_ConfigMyDesk(s_ID,s_Key,s_Name,Uplevel,i_IDSort,isDefault,s_ModuleID) values(@id,@k,@n,@u,@i,@d,@m)",
                           New SqlParameter("@id", m.s_ID), New SqlParameter("@k", If(m.s_Key, "")), New SqlParameter("@n", If(m.s_Name, "")),
                           New SqlParameter("@u", m.Uplevel), New SqlParameter("@i", m.i_IDSort), New SqlParameter("@d", m.isDefault),
                           New SqlParameter("@m", If(m.s_ModuleID, "")))
    End Function
    ''' <summary>Highest sort number among the features under Uplevel (0 when none).</summary>
    Public Function getIDSort(ByVal Uplevel As Integer) As Integer
        Dim tb As DataTable = cls.getTableSQL("Select isnull(max(i_IDSort),0) from LS_ConfigMyDesk where isnull(Uplevel,0)=@u", New SqlParameter("@u", Uplevel))
        If tb Is Nothing Then Return 0
        Return CInt(tb.Rows(0)(0))
    End Function
    Public Function getIDMax() As Integer
        Dim tb As DataTable = cls.getTableSQL("Select isnull(max(s_ID),0) from LS_ConfigMyDesk")
        If tb Is Nothing Then Return 0
        Return CInt(tb.Rows(0)(0))
    End Function
#End Region

#Region "Lists and alerts"
    ''' <summary>
    ''' Choices of one kind for a multiple pick (IsSelect, s_ID, ID the code, Name): 1 employees,
    ''' 2 customers, 3 suppliers, 4 product branches, 5 product groups, 6 customer groups,
    ''' 7 the stores the user may use, 8 sales routes.
    ''' </summary>
    Public Function getListType(ByVal UID As String, ByVal iType As Integer) As DataTable
        Dim sel As String = "Select cast(0 as bit) as IsSelect,"
        Dim sql As String
        Select Case iType
            Case 1 : sql = sel & "s_ID,s_Employee_ID as ID,s_Name as Name from Ls_Employees Order by s_Name"
            Case 2 : sql = sel & "s_ID,s_Object_ID as ID,s_Name as Name from Ls_Objects where b_Customer=1 Order by s_Name"
            Case 3 : sql = sel & "s_ID,s_Object_ID as ID,s_Name as Name from Ls_Objects where b_Supplier=1 Order by s_Name"
            Case 4 : sql = sel & "s_ID,s_ID as ID,s_Name as Name from LS_BranchProduct Order by s_Name"
            Case 5 : sql = sel & "s_ID,s_ProductGroup_ID as ID,s_Name as Name from LS_ProductGroups Order by s_Name"
            Case 6 : sql = sel & "s_ID,s_ObjectGroup_ID as ID,s_Name as Name from Ls_ObjectGroups Order by s_Name"
            Case 7
                sql = sel & "s_ID,s_Store_ID as ID,s_Name as Name from Ls_Stores"
                If Not cls.PhanquyenFullKho(UID) Then sql &= " where s_ID in " & cls.DanhSachKhoPhanQuyen(UID)
                sql &= " Order by s_Name"
            Case 8 : sql = sel & "cast(ID as nvarchar(50)) as s_ID,cast(ID as nvarchar(50)) as ID,Name from Ls_Router Order by Name"
            Case Else : Return Nothing
        End Select
        Return cls.getTableSQL(sql)
    End Function

    ''' <summary>
    ''' Customers whose birthday falls within the next AlertDOB days and who were not greeted yet
    ''' (s_ID, s_Name, DOB, Tuoi the age they reach).
    ''' </summary>
    Public Function getListDOB(ByVal AlertDOB As Integer) As DataTable
        Dim sql As String = "Select s_ID,s_Name,DOB,Tuoi from (Select s_ID,s_Name,DOB,datediff(year,DOB,getdate()) as Tuoi"
        sql &= ",datediff(day,getdate(),dateadd(year,datediff(year,DOB,getdate()),DOB)) as D from Ls_Objects"
        sql &= " where DOB>'1900-01-01' AND isnull(IsAlertDOB,0)=0) t where t.D between 0 and @n Order by t.D"
        Return cls.getTableSQL(sql, New SqlParameter("@n", AlertDOB))
    End Function

    ''' <summary>Marks one customer as greeted (isAlert), or with an empty ID clears every mark.</summary>
    Public Function UpdateIsAlertDOB(ByVal AlertDOB As Integer, ByVal s_ID As String, ByVal isAlert As Boolean) As Boolean
        If s_ID = "" Then Return cls.execSQL("Update Ls_Objects set IsAlertDOB=@a", New SqlParameter("@a", isAlert))
        Return cls.execSQL("Update Ls_Objects set IsAlertDOB=@a where s_ID=@ID", New SqlParameter("@a", isAlert), New SqlParameter("@ID", s_ID))
    End Function

    ''' <summary>Documents not yet approved, one table per kind, with an IsSelect column for approving.</summary>
    Public Function Danhsachphieuchuaduyet() As DataSet
        ' Kind, table and its approval flag (orders keep theirs in b_Col1, as DALLS_Order.UpdateDuyet writes it).
        Dim kinds As String(,) = {{"phieunhap", "Ls_Imports", "IsDuyet"}, {"xuattra", "LS_OrderReturns", "IsDuyet"}, {"phieuxuat", "V_FullOrder", "b_Col1"}, {"nhaptra", "Ls_ImportReturns", "IsDuyet"},
                                  {"nhapkhac", "Ls_Import_Other", "IsDuyet"}, {"xuatkhac", "Ls_Order_Other", "IsDuyet"}, {"phieuthu", "Ls_Income", "IsDuyet"}, {"phieuchi", "Ls_Outcome", "IsDuyet"}}
        Dim ds As New DataSet
        For i As Integer = 0 To kinds.GetUpperBound(0)
            Dim tb As DataTable = cls.getTableSQL("Select cast(0 as bit) as IsSelect,* from [" & kinds(i, 1) & "] where isnull(" & kinds(i, 2) & ",0)=0")
            If tb Is Nothing Then Return Nothing
            tb.TableName = kinds(i, 0)
            ds.Tables.Add(tb)
        Next
        Return ds
    End Function

    ''' <summary>
    ''' Business summary for the month of dDate: the topN best-selling products, the topN largest
    ''' sales, the topN products with most stock and the topN with least, each row keyed by s_ID.
    ''' </summary>
    Public Function TongHopKinhDoanh(ByVal dDate As Date, ByVal topN As Integer) As DataSet
        Dim p() As SqlParameter = {New SqlParameter("@from", New Date(dDate.Year, dDate.Month, 1)), New SqlParameter("@to", New Date(dDate.Year, dDate.Month, 1).AddMonths(1))}
        Dim top As String = "Select top " & Math.Max(topN, 1).ToString & " "
        Dim stock As String = "ls.s_ID,ls.s_Product_ID,ls.s_Name,sum(v.Exchange*(v.QImport-v.QOrder)) as Qty from V_Thekho v JOIN Ls_Products ls ON ls.s_ID=v.Product_ID Group by ls.s_ID,ls.s_Product_ID,ls.s_Name"
        Dim sqls() As String = {
            top & "ls.s_ID,ls.s_Product_ID,ls.s_Name,sum(dt.f_Quantity*dt.f_Convert) as Qty from v_fullorderDetails dt JOIN v_fullorder o ON dt.s_OrderID=o.s_ID" &
                " JOIN Ls_Products ls ON ls.s_ID=dt.s_Product_ID where o.dt_OrderDate>=@from AND o.dt_OrderDate<@to Group by ls.s_ID,ls.s_Product_ID,ls.s_Name Order by Qty desc",
            top & "o.s_ID,o.s_Order_ID,o.dt_OrderDate,ob.s_Name,o.m_OrderTotal from v_fullorder o LEFT JOIN Ls_Objects ob ON ob.s_ID=o.s_ObjectID" &
                " where o.dt_OrderDate>=@from AND o.dt_OrderDate<@to Order by o.m_OrderTotal desc",
            top & stock & " Order by Qty desc",
            top & stock & " Order by Qty asc"}
        Dim ds As New DataSet
        For Each sql As String In sqls
            Dim tb As DataTable = cls.getTableSQL(sql, New SqlParameter("@from", p(0).Value), New SqlParameter("@to", p(1).Value))
            If tb Is Nothing Then Return Nothing
            tb.TableName = "Table" & ds.Tables.Count.ToString
            ds.Tables.Add(tb)
        Next
        Return ds
    End Function

    Public Function execDeleteFromTblDownload(ByVal ID As String, ByVal iNghiepVu As Integer, ByVal iSukien As Integer) As Boolean
        Return cls.execSQL("Delete from tblDownload where ID=@ID AND iNghiepVu=@n AND iSukien=@s", New SqlParameter("@ID", ID), New SqlParameter("@n", iNghiepVu), New SqlParameter("@s", iSukien))
    End Function
    ''' <summary>Records that a change made at head office (iSukien: 0 delete, 1 edit, 2 new) was taken over here.</summary>
    Public Function execInsertFromTblDownload(ByVal iNghiepVu As Integer, ByVal dtDate As Date, ByVal ID As String, ByVal NghiepVu As String, ByVal iSukien As Integer) As Boolean
        Return cls.execSQL("Insert into tblDownload(ID,iNghiepVu,iSukien,dtDate,NghiepVu) values(@ID,@n,@s,@d,@nv)", New SqlParameter("@ID", ID),
                           New SqlParameter("@n", iNghiepVu), New SqlParameter("@s", iSukien), New SqlParameter("@d", dtDate), New SqlParameter("@nv", If(NghiepVu, "")))
    End Function
    ''' <summary>s_ID here of the record head office knows as ID (kept in s_NumberDownload); ID itself when none is marked.</summary>
    Public Function getIDByIDFromHQ(ByVal ID As String, ByVal sTable As String) As String
        Dim tb As DataTable = cls.getTableSQL("Select top 1 s_ID from [" & sTable.Replace("]", "]]") & "] where s_NumberDownload=@ID", New SqlParameter("@ID", ID))
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then Return ID
        Return tb.Rows(0)(0).ToString
    End Function
    ''' <summary>Head office has dealt with the deletions sent to it, so the local record of them is emptied.</summary>
    Public Sub delDataDelete()
        cls.execSQL("Delete from tblDataDelete")
    End Sub
#End Region

#Region "Maintenance"
    ''' <summary>Shows (True) or hides the functions an edition leaves out: price levels, barcode labels, production and discounts.</summary>
    Public Sub UpdateVisbleFunc(ByVal isVisible As Boolean)
        cls.execSQL("Update Ls_Fun set b_Valid=@v where i_ID in (33,34,43,68,71)", New SqlParameter("@v", isVisible))
    End Sub
    ''' <summary>Sets every identity back to the highest value in use. True when the tables could be listed.</summary>
    Public ReadOnly Property ResetIdentityAll() As Boolean
        Get
            Dim tb As DataTable = cls.getTableSQL("Select name from sys.tables where OBJECTPROPERTY(object_id,'TableHasIdentity')=1")
            If tb Is Nothing Then Return False
            For Each r As DataRow In tb.Rows
                cls.ResetIndentity(r(0).ToString)
            Next
            Return True
        End Get
    End Property
    ''' <summary>Rebuilds the debt views after the settings they read have changed (procedure sp_RepairtViewDebt).</summary>
    Public Sub RepairtViewDebt()
        cls.execSQL("exec sp_RepairtViewDebt")
    End Sub
#End Region
End Class
