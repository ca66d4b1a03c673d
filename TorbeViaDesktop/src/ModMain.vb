Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Sockets
Imports TorbeVia.Model

''' <summary>
''' Program-wide state and helpers of the Desktop part: the login, the connection, the
''' configuration loaded after login, rights, messages and event logging.
''' </summary>
Public Module ModMain

#Region "Enums"
    Public Enum TypeEvents
        Add = 1
        Addnew = 1
        AddNewAdvances = 1
        AddNewReceiceOrder = 1
        After_insert = 1
        Insert = 1
        TACVU_THEMMOI = 1
        Thêm = 1
        NHẬP_PHIẾU = 1
        Edit = 2
        Edited = 2
        Update = 2
        Upd = 2
        Updated_Item = 2
        CapNhat = 2
        InsertOrUpdate = 2
        Suachungtu = 2
        AddNew_Edit_Delete = 2
        Delete = 3
        Delete_ = 3
        Deleted = 3
        DelData = 3
        DeleteData = 3
        DeleteInstall = 3
        Delete_UnInstall = 3
        DeleteReceipt = 3
        m_delete = 3
        xoa = 3
        D = 3
        [Error] = 4
        Errors = 4
        ErrorOccur = 4
        Err20 = 4
        Loi = 4
        SystemEvent = 5
        Events = 5
        CloseBookEvent = 5
        Quanly = 5
        Creator = 5
        View = 6
        Inspect = 6
        Order = 10
        Import = 11
        Income = 12
        Outcome = 13
        Store = 14
        Curr = 15
        Contract = 16
        InMaintenance = 17
        ImportGuarantee = 17
        XuatPhieuBT = 18
        UpdateOutHMBH = 18
        Enum_SMS = 19
        LoaiTheEvent = 20
    End Enum

    Public Enum OptionAddOrNew
        None = 0
        SelectAll = 1
        AddNew = 2
    End Enum

    Public Enum AddTypeEmp
        None = 0
        SelectAll = 1
    End Enum

    Public Enum FilterObject
        All = 0
        Customer = 1
        Supplier = 2
    End Enum

    Public Enum AddNewRowObject
        None = 0
        AddNew_New = 1
    End Enum

    Public Enum Customize
        Standard = 0
    End Enum

    '''<summary>A partner's debt by age and its trade by period (DAL_Public.getInfoDebtObject).</summary>
    Public Structure InfoDebtObject
        Public TotalIncome As Double
        Public TotalOutcome As Double
        Public Over_1_30 As Double
        Public Over_31_40 As Double
        Public Over_31_60 As Double
        Public Over_61_90 As Double
        Public Over_90 As Double
        Public Trade_Month As Double
        Public Trade_Year As Double
        Public Trade_Last_Year As Double
        Public Trade_All As Double
    End Structure
#End Region

#Region "Connection (handed on to DAL / Ulti)"
    Public m_Srv As String = ""
    Public m_UID As String = ""
    Public m_PWD As String = ""
    Public Property m_DB() As String
        Get
            Return TorbeVia.Ulti.ModMain.m_DB
        End Get
        Set(ByVal value As String)
            TorbeVia.Ulti.ModMain.m_DB = value
        End Set
    End Property
    ''' <summary>The logged-in user; DAL filters by the same value.</summary>
    Public Property m_UIDLogin() As String
        Get
            Return TorbeVia.DAL.ModFunction.m_UIDLogin
        End Get
        Set(ByVal value As String)
            TorbeVia.DAL.ModFunction.m_UIDLogin = value
        End Set
    End Property
    Public Property m_Machinhanh() As Integer
        Get
            Return TorbeVia.DAL.ModFunction.m_Machinhanh
        End Get
        Set(ByVal value As Integer)
            TorbeVia.DAL.ModFunction.m_Machinhanh = value
        End Set
    End Property
    Public ReadOnly Property m_SelectAll() As String
        Get
            Return TorbeVia.DAL.ModFunction.m_SelectAll
        End Get
    End Property
    Public ReadOnly Property m_AddNew() As String
        Get
            Return TorbeVia.DAL.ModFunction.m_AddNew
        End Get
    End Property

    ''' <summary>
    ''' Reads the connection as DALSQL does (ConnectBMS in the .config, else Config.dat) and keeps
    ''' server, user, password and database for the parts that take them separately (TransHQ).
    ''' </summary>
    Public Function LoadConnection() As Boolean
        If TorbeVia.DAL.ModFunction.sPathFileConfig = "" Then TorbeVia.DAL.ModFunction.sPathFileConfig = IO.Path.Combine(Application.StartupPath, "Config.dat")
        Dim d As New TorbeVia.DAL.DALSQL
        Dim cs As String = d.connectString
        If cs IsNot Nothing AndAlso cs.Trim <> "" Then
            Dim b As New SqlConnectionStringBuilder(cs)
            m_Srv = b.DataSource : m_DB = b.InitialCatalog : m_UID = b.UserID : m_PWD = b.Password
            Return d.TestConnectDB(cs)
        Else
            m_Srv = d.Server : m_DB = d.Database : m_UID = d.UserName : m_PWD = d.Password
        End If
        Return d.TestConnectDB()
    End Function
#End Region

#Region "Variables"
    Public m_Lang As Integer = 1
    Public m_MsgCaption As String = "Thông báo"
    Public Formtitle As String = "TorbeVia"
    Public m_sysColor As Color = Color.FromArgb(255, 216, 228, 248)
    Public m_strFormatCur As String = "#,##0"
    Public m_strFormatNum As String = "#,##0"
    Public m_CPUID As String = ""
    Public m_CompanyName As String = ""
    Public m_CompanyAddress As String = ""
    Public m_SysCur As String = ""
    Public m_KeySysCur As String = ""
    Public m_SysCurChar As String = "đồng"
    Public m_isSendHQ As Boolean = False
    Public m_IsSMS As Boolean = False
    Public m_StoreDefault As String = ""
    Public m_EmpLogin As String = ""
    Public m_IndexFilterAll As Integer = 0
    Public m_bIsBarcode As Boolean = False
    Public m_sVesion As String = "P"
    Public m_LangUnit As String = "ĐVT"
    Public m_LangUnitExchange As String = "Quy đổi"
    Public m_i_NumColExchange As Integer = 0
    Public m_s_PayTermHH As String = ""
    Public m_s_PayTermTU As String = ""
    Public m_s_PayTermCL As String = ""
    Public m_s_ThuTamUng As String = ""
    Public m_s_TransCurrInc As String = ""
    Public m_s_TransCurrOut As String = ""
    Public m_PaymentIncome As String = ""
    Public m_PaymentOutcome As String = ""
    Public m_s_PayImport As String = ""
    Public m_s_PayOrder As String = ""
    Public m_MultiBranch As Boolean = False
    Public m_CheckInstock As Boolean = False
    Public m_strLableStatus As String = "Tổng số dòng : "
    Public m_strLableList As String = "Danh sách"
    Public m_strLabelStatusSingle As String = "Số dòng : "
    Public m_strLabelStatusSingleBuy As String = "Số dòng : "
    Public m_strChooseProductTip As String = "Chọn hàng hóa"
    Public sAddressServer As String = ""
    Public m_strMyIPAddress As String = ""
    Public m_RecordLimit As Integer = 0
    Public m_SysDiscountBeforeTax As Boolean = False
    Public i_keyEnter As Integer = 0
    Public f_SecPrintOrder As Boolean = False
    Public m_IsBillVAT As Boolean = False
    Public m_b_ShowInstock As Boolean = False
    Public m_isAllowOrderOver As Boolean = False
    Public m_LoginSystem As Boolean = False
    Public m_nCheckKey As Integer = 0
    Public m_fDemo As Boolean = False
    Public m_isTrackPurchaseOrder As Boolean = False
    Public f_AskSave As Boolean = True
    Public m_NXSerial As Boolean = False
    Public isExist As Boolean = False
    Public IsVT2 As Boolean = False
    Public m_b_isCheckBeforeTurnOut As Boolean = False
    Public b_IsMemberGroup As Boolean = False
    Public fAskClose As Boolean = True
    Public tinhlaigia As Boolean = False
    Public m_isMultiStore As Boolean = False
    Public m_Cus As Integer = 0
    Public Is_Lamtrongia As Boolean = False
    Public bConnectDBSale As Boolean = False
    Public IsDemoOnline As Boolean = False
    Public b_money As Boolean = False
    Public b_ItemClick As Boolean = False
    Public m_FLogin As Boolean = False
    Public m_iVersion As Integer = 1
    Public UnikeyID As Integer = 0
    Public m_sModuleID As String = ""
    Public m_strMsgRei As String = ""
    Public m_PathDelFirst As String = "("
    Public m_PathDelLast As String = ")"
    Public m_isEmptyList As Integer = 0
    Public m_Upload2HQ As Boolean = False
    ''' <summary>Changing the VAT rate of a service invoice recalculates its line prices.</summary>
    Public m_ReCalPriceVAT As Boolean = True
    Public QuyenExportExcel As Boolean = False
    Public mCfSMS As MConfigSMS
    Public mCfEmail As M_ConfigEmail

    ' Messages
    Public m_MsgNotPermitUseThisFun As String = "Bạn không có quyền sử dụng chức năng này!"
    Public m_MsgNotPermitAddNew As String = "Bạn không có quyền thêm mới!"
    Public m_MsgSaveSuccess As String = "Đã lưu dữ liệu!"
    Public m_MsgAskDel As String = "Bạn có muốn xóa dữ liệu đã chọn không?"
    Public m_MsgAskSaveBeforeExit As String = "Dữ liệu đã thay đổi. Bạn có muốn lưu trước khi thoát không?"
    Public m_DelError As String = "Không xóa được dữ liệu!"
    Public m_DelErrorOneItems As String = "Không xóa được dòng dữ liệu!"
    Public m_SaveDataError As String = "Lỗi lưu dữ liệu!"
    Public m_strMsgDemo As String = "Phiên bản dùng thử không có chức năng này!"
    Public m_SendHQFail As String = "Không gửi được dữ liệu lên trung tâm!"
    Public m_DataRelation As String = "Dữ liệu đang được sử dụng"
    Public m_PhanquyenInphieuxuat As String = "Bạn không có quyền in phiếu xuất!"
    Public m_MsgAskSAveBeforeChange As String = "Dữ liệu đã thay đổi. Bạn có muốn lưu trước khi chuyển sang phiếu khác không?"
#End Region

#Region "Objects"
    Public clsu As New TorbeVia.Ulti.ClsUti
    Public clsuf As New TorbeVia.Ulti.ClsFormatUltraGrid
    Public clsLang As New clsFormatLang
    Public mbc As New MConfigProgram
    Public clsUploadHQ As TorbeVia.TransHQ.ClsUpload
    Public bEvent As TorbeVia.BLL.BEvent
    ''' <summary>The main window (frmMain), once it is created.</summary>
    Public fr_Main As Object
    Public frm_Chat As New frmChat
    Public www As New ServiceSMS.ServiceTransSMS
    Public www1 As New wsv1.BusinessService
    Public www3 As New wsv3.PortalService
    Public wwwVT As New wwwHDDTViettel.WebServiceViettel
    Public wwwDramevia As New wwwHDDTDramevia.Service1
    ''' <summary>Invoices whose tax-office code is still to be fetched (s_ID, sKey, SoHieuHD); frmMain works through it.</summary>
    Public tbNumberDownloadMCCQ As DataTable
#End Region

#Region "Messages"
    Public Sub ShowMsg(ByVal Msg As String, ByVal Caption As String)
        MessageBox.Show(Msg, Caption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub
    Public Sub ShowMsgInfo(ByVal Msg As String, ByVal Caption As String)
        MessageBox.Show(Msg, Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Public Function ShowMsgYesNo(ByVal Msg As String, Optional ByVal Caption As String = "") As DialogResult
        If Caption = "" Then Caption = m_MsgCaption
        Return MessageBox.Show(Msg, Caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function
    Public Function ShowMsgYesNoCancel(ByVal Msg As String, ByVal Caption As String) As DialogResult
        Return MessageBox.Show(Msg, Caption, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
    End Function
    Public Function ShowMsgOKExclamation(ByVal Msg As String, ByVal Caption As String) As DialogResult
        Return MessageBox.Show(Msg, Caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Function
    ''' <summary>Language 1 shows the Vietnamese text given; any other language its entry ID.</summary>
    Public Function TextMultiLang(ByVal Lang As Integer, ByVal Text As String, ByVal ID As Integer) As String
        If Lang = 1 Then Return Text
        Dim s As String = clsLang.getLang(Lang, ID)
        If s = "" Then Return Text
        Return s
    End Function
    Public Sub ShowMsgMultiLang(ByVal Msg As String, Optional ByVal mCode As Integer = 0)
        ShowMsg(TextMultiLang(m_Lang, Msg, mCode), m_MsgCaption)
    End Sub
    Public Sub ShowMsgInfoMultiLang(ByVal Msg As String, ByVal mCode As Integer)
        ShowMsgInfo(TextMultiLang(m_Lang, Msg, mCode), m_MsgCaption)
    End Sub
    Public Function ShowMsgMultiLangYesNo(ByVal Msg As String, ByVal mCode As Integer) As DialogResult
        Return ShowMsgYesNo(TextMultiLang(m_Lang, Msg, mCode), m_MsgCaption)
    End Function
    Public Function ShowMsgMultiLangYesNoCancel(ByVal Msg As String, ByVal mCode As Integer) As DialogResult
        Return ShowMsgYesNoCancel(TextMultiLang(m_Lang, Msg, mCode), m_MsgCaption)
    End Function
    Public Sub SetInfoTitle(ByVal frm As Form, Optional ByVal Title As String = "")
        If Title = "" Then
            frm.Text = Formtitle
        Else
            frm.Text = Title
        End If
    End Sub
    Public Sub OpenHelp(ByVal TopicID As Integer)
        Dim sFile As String = IO.Path.Combine(Application.StartupPath, "Help.chm")
        If IO.File.Exists(sFile) Then
            Help.ShowHelp(Nothing, sFile, HelpNavigator.TopicId, TopicID.ToString)
        Else
            ShowMsgMultiLang("Không tìm thấy file hướng dẫn!", 0)
        End If
    End Sub
    ''' <summary>Each call switches the wait state on or off; while on, the main window's status shows Msg.</summary>
    Public Sub ShowHideLoading(ByVal Msg As String)
        Application.UseWaitCursor = Not Application.UseWaitCursor
        If fr_Main IsNot Nothing Then CType(fr_Main, frmMain).UltraStatusBar1.Panels("HelpText").Text = If(Application.UseWaitCursor, Msg, "")
        Application.DoEvents()
    End Sub
    Public Sub ClearMemoryUses()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
#End Region

#Region "Values"
    Public Function IsNull(ByVal Exp As Object, ByVal ExpReplace As Object) As Object
        If Exp Is Nothing OrElse IsDBNull(Exp) Then Return ExpReplace
        Return Exp
    End Function
    Public Function IsNumber(ByVal s As String) As Boolean
        Return IsNumeric(s)
    End Function
    Public Function IsRound(ByVal d As Double) As Boolean
        Return d = Math.Round(d)
    End Function
    Public Function Text2Number(ByVal s As String) As Decimal
        If s Is Nothing OrElse Not IsNumeric(s) Then Return 0
        Return CDec(s)
    End Function
    Public Function ReplaceEnter(ByVal s As String) As String
        Return s.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ")
    End Function
    ''' <summary>Escapes a text for a DataView RowFilter LIKE pattern.</summary>
    Public Function ReplaceSpecialCharacter(ByVal s As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In s
            Select Case c
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[" & c & "]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString
    End Function
    ''' <summary>Splits a document number "number-suffix" into its two parts.</summary>
    Public Function SliptSophieu(ByVal s As String) As String()
        Dim i As Integer = s.IndexOf("-"c)
        If i < 0 Then Return New String() {s, ""}
        Return New String() {s.Substring(0, i), s.Substring(i + 1)}
    End Function
    Public Function DateDiffM(ByVal Interval As String, ByVal d1 As Date, ByVal d2 As Date) As Integer
        Select Case Interval.ToLower
            Case "day" : Return CInt(DateDiff(DateInterval.Day, d1, d2))
            Case "month" : Return CInt(DateDiff(DateInterval.Month, d1, d2))
            Case "year" : Return CInt(DateDiff(DateInterval.Year, d1, d2))
        End Select
        Return CInt(DateDiff(DateInterval.Day, d1, d2))
    End Function
    Public Function ArrByteToImage(ByVal arr As Byte()) As Image
        If arr Is Nothing OrElse arr.Length = 0 Then Return Nothing
        Return Image.FromStream(New IO.MemoryStream(arr))
    End Function
    Public Sub CopyRow(ByVal dt As DataTable, ByVal KeyCol As String, ByVal rSource As DataRow)
        Dim r() As DataRow = dt.Select("[" & KeyCol & "]='" & rSource(KeyCol).ToString.Replace("'", "''") & "'")
        Dim row As DataRow = If(r.Length > 0, r(0), dt.NewRow)
        For Each c As DataColumn In rSource.Table.Columns
            If dt.Columns.Contains(c.ColumnName) Then row(c.ColumnName) = rSource(c.ColumnName)
        Next
        If r.Length = 0 Then dt.Rows.Add(row)
    End Sub
    Public Function getColconfig(ByVal dt As DataTable, ByVal ColName As String) As Integer
        If dt Is Nothing Then Return -1
        For i As Integer = 0 To dt.Columns.Count - 1
            If String.Compare(dt.Columns(i).ColumnName, ColName, True) = 0 Then Return i
        Next
        Return -1
    End Function
#End Region

#Region "Server"
    Public Function ngayserver() As Date
        Return New TorbeVia.DAL.DALSQL().getDateSrv()
    End Function

    ''' <summary>This machine's address as the key server sees it: the IPv4 address of HostName on the server's subnet, else the first.</summary>
    Public Function HostName2IP(ByVal HostName As String, ByVal ServerAddress As String) As String
        Dim lst As New List(Of String)
        Try
            For Each ip As IPAddress In Dns.GetHostAddresses(HostName)
                If ip.AddressFamily = AddressFamily.InterNetwork Then lst.Add(ip.ToString)
            Next
        Catch ex As Exception
        End Try
        If lst.Count = 0 Then Return "127.0.0.1"
        Dim sNet As String = ServerAddress.Substring(0, Math.Max(0, ServerAddress.LastIndexOf("."c) + 1))
        For Each s As String In lst
            If sNet <> "" AndAlso s.StartsWith(sNet) Then Return s
        Next
        Return lst(0)
    End Function

    ''' <summary>Sends one text datagram to the key server (it answers on the client ports 1075/1175).</summary>
    Public Sub SendMessageSRV(ByVal Msg As String, ByVal ServerAddress As String)
        Try
            Using u As New UdpClient()
                Dim b As Byte() = System.Text.Encoding.Unicode.GetBytes(Msg)
                u.Send(b, b.Length, ServerAddress, 1074)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Public Sub SendMsgFunc(ByVal sFunc As String)
        SendMessageSRV(m_strMyIPAddress & ";func;" & sFunc, sAddressServer)
    End Sub
#End Region

#Region "Licence"
    ''' <summary>The licence key the AppServer wrote into the database must still be valid.</summary>
    Public Function CheckAppServer() As Boolean
        Dim c As New TorbeVia.Ulti.ClsSecAppKey
        If Not c.CheckAppServer() Then Return False
        m_CPUID = c.GetCPUID()
        Return Not String.IsNullOrEmpty(m_CPUID)
    End Function

    ''' <summary>
    ''' An unregistered copy may only be used while its trial runs; after that the key must be
    ''' entered (frmRegAppKey) or the program stops.
    ''' </summary>
    Public Function KiemTraThoigiansudung(ByVal UID As String) As Boolean
        If TorbeVia.Ulti.ModMain.CheckRegClasskey() AndAlso TorbeVia.Ulti.ModMain.CheckDemofromBeginUsing() Then Return True
        ShowMsg("Phần mềm đã hết thời gian dùng thử, vui lòng đăng ký bản quyền!", m_MsgCaption)
        Dim f As New TorbeVia.Ulti.frmRegAppKey
        Return f.ShowForm()
    End Function
#End Region

#Region "Rights"
    Private Function readRight(ByVal sSQL As String, ByVal ParamArray p() As SqlParameter) As MFuncRight
        Dim m As New MFuncRight
        Dim dt As DataTable = New TorbeVia.DAL.DALSQL().getTableSQL(sSQL, p)
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            m.R = CBool(IsNull(dt.Rows(0)("R"), False))
            m.U = CBool(IsNull(dt.Rows(0)("U"), False))
            m.A = CBool(IsNull(dt.Rows(0)("A"), False))
            m.D = CBool(IsNull(dt.Rows(0)("D"), False))
        End If
        Return m
    End Function
    Public Function getPermitFunc(ByVal UID As String, ByVal FuncID As Integer) As MFuncRight
        Return readRight("Select TOP 1 f.R,f.U,f.A,f.D from PR_FunRight f where f.FuncID=@FuncID AND f.UID=@UID", _
                         New SqlParameter("@FuncID", FuncID), New SqlParameter("@UID", UID))
    End Function
    ''' <summary>The logged-in user's right on a function that is shown (Ls_Fun.b_Valid); hidden functions give no right.</summary>
    Public Function getPermitFuncHide(ByVal FuncID As Integer) As MFuncRight
        Return readRight("Select TOP 1 f.R,f.U,f.A,f.D from PR_FunRight f JOIN Ls_Fun fn ON f.FuncID=fn.i_ID where fn.b_Valid=1 AND f.FuncID=@FuncID AND f.UID=@UID", _
                         New SqlParameter("@FuncID", FuncID), New SqlParameter("@UID", m_UIDLogin))
    End Function
    Public Function getPermitStore(ByVal UID As String, ByVal Store_ID As String) As MFuncRight
        Return readRight("Select TOP 1 f.R,f.U,f.A,f.D from PR_FunRight_EXT f where f.FuncID=@FuncID AND f.UID=@UID", _
                         New SqlParameter("@FuncID", Store_ID), New SqlParameter("@UID", UID))
    End Function
    ' Rights of single options that no list or entry screen carries (function numbers of Ls_Fun).
    Private Const FUNC_CHANGE_INV_DATE As Integer = 172
    Private Const FUNC_CHANGE_EMP_CREATE As Integer = 173
    Private Const FUNC_EXPORT_EXCEL As Integer = 174
    Private Const FUNC_VIEW_PURCHASE_PRICE As Integer = 175
    Private Const FUNC_APPROVE As Integer = 176
    ''' <summary>May approve documents.</summary>
    Public Function QuyenDuyetPhieu() As Boolean
        Return getPermitFunc(m_UIDLogin, FUNC_APPROVE).R
    End Function
    ''' <summary>May see purchase prices and costs.</summary>
    Public Function PhanquyenXemgiamua() As Boolean
        Return getPermitFunc(m_UIDLogin, FUNC_VIEW_PURCHASE_PRICE).R
    End Function
    ''' <summary>May change the date of a document.</summary>
    Public Function ChangeInvDate() As Boolean
        Return getPermitFunc(m_UIDLogin, FUNC_CHANGE_INV_DATE).R
    End Function
    ''' <summary>May change the employee who made a document.</summary>
    Public Function ChangeEmpCreateInv() As Boolean
        Return getPermitFunc(m_UIDLogin, FUNC_CHANGE_EMP_CREATE).R
    End Function
    ''' <summary>The stores the user may work in (all for admin).</summary>
    Public Function getListStoreForUser() As DataTable
        Return New TorbeVia.DAL.DALLs_Imports().getListStore()
    End Function
    ''' <summary>
    ''' True (with a message) when a stock closing (Ls_Chotso) lies on or after the document date,
    ''' so the document may no longer change.
    ''' </summary>
    Public Function KiemTraChotHangton(ByVal ID As String, ByVal dtDate As Date) As Boolean
        Dim dt As DataTable = New TorbeVia.DAL.DALSQL().getTableSQL("Select TOP 1 dtDate from Ls_Chotso where dtDate>=@d order by dtDate desc", New SqlParameter("@d", dtDate.Date))
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return False
        ShowMsgMultiLang("Dữ liệu đã chốt số tồn ngày " & Format(dt.Rows(0)("dtDate"), "dd/MM/yyyy") & ", không thể thay đổi!", 0)
        Return True
    End Function
#End Region

#Region "Events"
    Public Function UpdateEvent(ByVal UID As String, ByVal Desc As String, Optional ByVal TypeID As Integer = 0, _
                                Optional ByVal Note As String = "", Optional ByVal sTask As String = "") As Boolean
        Dim m As New MEvent
        m.UID = UID
        m.Desc = Desc
        m.TypeID = TypeID
        m.Note = Note
        m.sTask = sTask
        m.DayMonth = Now
        Return New TorbeVia.DAL.DALEvent().UPDATEDB(m)
    End Function
#End Region

#Region "Configuration"
    Private Function FormatString(ByVal nDec As Integer) As String
        If nDec <= 0 Then Return "#,##0"
        Return "#,##0." & New String("0"c, nDec)
    End Function

    ''' <summary>Loads the program configuration into the global variables after login or a change of settings.</summary>
    Public Sub LoadVariablesGlobally()
        mbc = New TorbeVia.BLL.B_ConfigProgram().getInfo()
        If mbc Is Nothing Then mbc = New MConfigProgram
        mCfSMS = New TorbeVia.BLL.B_SMS().getInfoConfig()
        If mCfSMS IsNot Nothing AndAlso mCfSMS.addressHost <> "" Then www.Url = mCfSMS.addressHost
        m_strFormatCur = FormatString(mbc.i_FormatCur)
        m_strFormatNum = FormatString(mbc.i_FormatNum)
        m_SysCur = IsNull(mbc.s_SysCur, "").ToString
        m_KeySysCur = New TorbeVia.DAL.DALLS_Income().getCurSys()
        m_SysCurChar = If(m_SysCur.ToUpper = "VND" OrElse m_SysCur = "", "đồng", m_SysCur)
        m_CompanyName = IsNull(mbc.s_CompanyName, "").ToString
        m_CompanyAddress = IsNull(mbc.s_Address, "").ToString
        m_SysDiscountBeforeTax = mbc.b_SysDiscountBeforeTax
        m_CheckInstock = mbc.b_CheckInstock
        m_isTrackPurchaseOrder = mbc.b_isTrackPurchaseOrder
        m_b_ShowInstock = mbc.b_ShowInstock
        m_b_isCheckBeforeTurnOut = mbc.b_isCheckBeforeTurnOut
        m_isMultiStore = mbc.b_isMultiStore
        m_i_NumColExchange = mbc.i_NumColExchange
        m_s_PayTermHH = IsNull(mbc.s_MethodHH, "").ToString
        m_s_PayTermTU = IsNull(mbc.s_MethodTU, "").ToString
        m_s_PayTermCL = IsNull(mbc.s_MethodCL, "").ToString
        m_s_ThuTamUng = IsNull(mbc.s_ThuTamUng, "").ToString
        m_s_TransCurrInc = IsNull(mbc.s_TransCurrInc, "").ToString
        m_s_TransCurrOut = IsNull(mbc.s_TransCurrOut, "").ToString
        m_PaymentIncome = IsNull(mbc.s_MethodOrder, "").ToString
        m_PaymentOutcome = IsNull(mbc.s_MethodImport, "").ToString
        m_s_PayImport = IsNull(mbc.s_MethodImport, "").ToString
        m_s_PayOrder = IsNull(mbc.s_MethodOrder, "").ToString
        m_isSendHQ = CBool(IsNull(mbc.isSendHQ, False))
        m_isAllowOrderOver = mbc.IsXuatvuot
        ' Several branches in Ls_Chinhanh: the user picks one (with one, FrmLogin takes it).
        Dim dtCN As DataTable = New TorbeVia.BLL.B_Chinhanh().getList()
        m_MultiBranch = dtCN IsNot Nothing AndAlso dtCN.Rows.Count > 1
        TorbeVia.DAL.ModFunction.m_Multichinhanh = m_MultiBranch
        ' A sales database (ipsrvkb...: the receipt list's Download) is offered when the server holds another user database beside this one.
        Dim dtDB As DataTable = New TorbeVia.DAL.DALSQL().getTableSQL("Select name from sysdatabases where name not in('master','tempdb','model','msdb')")
        bConnectDBSale = dtDB IsNot Nothing AndAlso dtDB.Rows.Count > 1
        m_bIsBarcode = My.Settings.useBarcode
        i_keyEnter = My.Settings.KeyEnter
        b_IsMemberGroup = My.Settings.IsMemberGroup
        QuyenExportExcel = getPermitFunc(m_UIDLogin, FUNC_EXPORT_EXCEL).R
    End Sub

    ''' <summary>Licence state and settings read once at start.</summary>
    Public Sub LoadKeyInfo()
        Dim c As New TorbeVia.Ulti.ClsSecAppKey
        m_nCheckKey = c.nCheckKey()
        m_fDemo = c.getDemo()
        m_sVesion = c.getVersion()
        m_RecordLimit = c.getLimitRecord()
        m_iVersion = My.Application.Info.Version.Major
        Formtitle = My.Application.Info.Title
    End Sub

    Public m_s_Version_Name As String = ""
    Public m_DateUpdateDB As Date = CDate("1900-1-1")
    Public m_NoteDB As String = ""
    ''' <summary>Runs the program's built-in upgrade script (My.Resources.UpdateDB, batches split on GO) on the database.</summary>
    Public Sub UpdateDB()
        Dim str As String = My.Resources.UpdateDB
        If str Is Nothing OrElse str.Trim = "" Then Exit Sub
        Dim b As New TorbeVia.BLL.BObject
        For Each s As String In str.Replace("GO" & vbCr, "~").Split("~"c)
            If s.Trim <> "" Then b.ExcecSQLCondition(s.Trim)
        Next
        b.UpdateSysvsoft(1, m_DateUpdateDB, m_NoteDB)
    End Sub

    Public Function getInfoChiNhanh() As M_Chinhanh
        Return New TorbeVia.BLL.B_Chinhanh().getInfo(m_Machinhanh)
    End Function
#End Region

#Region "Grids and combos"
    ''' <summary>While typing in a lookup combo: rows whose shown text contains the typed text, within Condition.</summary>
    Public Sub FilterOwnerCombo(ByVal cbo As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal Condition As String)
        Dim dt As DataTable = TryCast(cbo.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim f As String = Condition
        Dim txt As String = cbo.Text
        If txt <> "" AndAlso cbo.DisplayMember <> "" Then
            Dim sLike As String = "[" & cbo.DisplayMember & "] LIKE '%" & ReplaceSpecialCharacter(txt) & "%'"
            f = If(f = "", sLike, "(" & f & ") AND " & sLike)
        End If
        dt.DefaultView.RowFilter = f
    End Sub
    ''' <summary>After the combo closes: back to all rows within Condition.</summary>
    Public Sub FilterOwnerCombo_CloseUp(ByVal cbo As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal Condition As String)
        Dim dt As DataTable = TryCast(cbo.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        dt.DefaultView.RowFilter = Condition
    End Sub
    ''' <summary>Typing in a lookup combo filters it (AddHandler ... KeyUp).</summary>
    Public Sub Ultracombo_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        Select Case e.KeyCode
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down, Keys.Enter
            Case Else
                If Not cbo.IsDroppedDown Then cbo.ToggleDropdown()
                FilterOwnerCombo(cbo, "")
        End Select
    End Sub
    Public Sub Ultracombo_AfterCloseUp(ByVal sender As Object, ByVal e As EventArgs)
        FilterOwnerCombo_CloseUp(CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo), "")
    End Sub
    ''' <summary>Enter moves on to the next cell of a grid (AddHandler ... KeyDown).</summary>
    Public Sub GridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid).PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCellByTab)
            e.Handled = True
        End If
    End Sub
    ''' <summary>Up and Down move to the row above or below while a cell is being edited.</summary>
    Public Sub GridKeyDown2(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Select Case e.KeyCode
            Case Keys.Up
                g.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                g.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)
                e.Handled = True
            Case Keys.Down
                g.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                g.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                e.Handled = True
        End Select
    End Sub
    ''' <summary>Employees in a combo: those at work, and the one given (the document's) even if not.</summary>
    Public Sub FillEmployee(ByVal cbo As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal Employee_ID As String)
        cbo.DisplayMember = "s_Name"
        cbo.ValueMember = "s_ID"
        cbo.DataSource = New TorbeVia.BLL.BEmployees().getList(False)
        Dim f As String = "dt_Holidays is null"
        If Employee_ID <> "" Then f &= " OR s_ID='" & Employee_ID.Replace("'", "''") & "'"
        FilterOwnerCombo_CloseUp(cbo, f)
    End Sub
    ''' <summary>The employees, with an "all" row on top when asked for.</summary>
    Public Function DanhsachNhanvien(ByVal isAdd As Boolean, ByVal AddType As AddTypeEmp, ByVal Employee_ID As String) As DataTable
        Dim dt As DataTable = New TorbeVia.BLL.BEmployees().getList(isAdd)
        If dt IsNot Nothing AndAlso AddType = AddTypeEmp.SelectAll Then
            Dim r As DataRow = dt.NewRow
            r("s_ID") = ""
            r("s_Name") = m_SelectAll
            dt.Rows.InsertAt(r, 0)
        End If
        Return dt
    End Function
    ''' <summary>The number formats of a kind of document (tblFormatCurr); a format left empty keeps the caller's.</summary>
    Public Sub LoadFormatCurr(ByVal xtype As String, ByRef FormatPrice As String, ByRef FormatTotalRow As String, ByRef FormatTotal As String)
        Dim dt As DataTable = New TorbeVia.BLL.B_ConfigProgram().LoadFormatCurr(xtype)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        If IsNull(r("Price"), "").ToString <> "" Then FormatPrice = r("Price").ToString
        If IsNull(r("TotalRow"), "").ToString <> "" Then FormatTotalRow = r("TotalRow").ToString
        If IsNull(r("Total"), "").ToString <> "" Then FormatTotal = r("Total").ToString
    End Sub
    ''' <summary>While a number is typed in a grid cell, the cell's value follows the text, so totals see it at once.</summary>
    Public Sub UltraCellChange(ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs)
        Dim t As Type = e.Cell.Column.DataType
        If t Is GetType(Double) OrElse t Is GetType(Decimal) OrElse t Is GetType(Integer) OrElse t Is GetType(Single) Then
            If IsNumeric(e.Cell.Text) Then e.Cell.Value = CDec(e.Cell.Text)
        End If
    End Sub
    Public Sub SelectAll(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid)
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grid.Rows
            r.Selected = True
        Next
    End Sub
    Public Sub ExportExcel(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, Optional ByVal Caption As String = "")
        ExportExcel2(grid, Caption)
    End Sub
    Public Function ImportExcel() As DataTable
        Dim ds As DataSet = ImportExcel2()
        If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return Nothing
        Return ds.Tables(0)
    End Function
    ''' <summary>
    ''' The time filter of the list screens; the index (plus m_IndexFilterAll) is the period the
    ''' lists query: 0 all, 1 today, 2 yesterday, 3 this week, 4 last week, 5 this month, 6 last
    ''' month, 7 the dates chosen.
    ''' </summary>
    Public Sub SetFilterTime(ByVal cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        Dim s() As String = {"Tất cả", "Hôm nay", "Hôm qua", "Tuần này", "Tuần trước", "Tháng này", "Tháng trước", "Tùy chọn"}
        cbo.ValueList.ValueListItems.Clear()
        For i As Integer = m_IndexFilterAll To s.Length - 1
            cbo.ValueList.ValueListItems.Add(i, s(i))
        Next
    End Sub
    ''' <summary>The grid row that shows the table row is selected (a sorted grid's positions are not the table's).</summary>
    Public Function IsRowSelected(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal row As DataRow) As Boolean
        For Each gridRow As Infragistics.Win.UltraWinGrid.UltraGridRow In grid.Selected.Rows
            Dim view As DataRowView = TryCast(gridRow.ListObject, DataRowView)
            If view IsNot Nothing AndAlso view.Row Is row Then Return True
        Next
        Return False
    End Function
#End Region

#Region "Debt"
    ''' <summary>A partner's debt: row 0 what is owed to it (payable), row 1 what it owes (receivable).</summary>
    Public Function GetDebt(ByVal Object_ID As String) As DataTable
        Dim sql As String = "Select isnull((Select SUM(TotalNew) from V_NumberOutcomeNew where Object_ID=@ID),0) as Debt"
        sql &= " union all Select isnull((Select SUM(TotalNew) from V_NumberIncomeNew where Object_ID=@ID),0)"
        Return New TorbeVia.DAL.DALSQL().getTableSQL(sql, New SqlParameter("@ID", IsNull(Object_ID, "").ToString))
    End Function
    ''' <summary>The product is managed by serial number (Ls_Products.isSerial).</summary>
    Public Function CheckProductIsSerialNO(ByVal Product_ID As String) As Boolean
        Dim dt As DataTable = New TorbeVia.DAL.DALSQL().getTableSQL("Select TOP 1 isSerial from Ls_Products where s_ID=@ID", New SqlParameter("@ID", IsNull(Product_ID, "").ToString))
        Return dt IsNot Nothing AndAlso dt.Rows.Count > 0 AndAlso CBool(IsNull(dt.Rows(0)(0), False))
    End Function
    ''' <summary>
    ''' A quantity told in the product's units, largest first (DALSQL.Quidoile), e.g. "1 Thùng(24), 3 Lon";
    ''' the split goes into tbQD (s_Unit, Qty, Ex) when one is given.
    ''' </summary>
    Public Function QuidoiDVT(ByVal Product_ID As String, ByVal Qty As Double, ByVal Convert As Double, ByVal s_Unit As String, ByVal tbQD As DataTable) As String
        Dim d As New TorbeVia.DAL.DALSQL
        Dim sql As String = "Select s_Unit, f_ConvertedQuantity as Ex from PR_Product_Units where s_Product_ID=@ID"
        sql &= " union all Select s_Unit, 1 as Ex from Ls_Products where s_ID=@ID order by Ex desc"
        Dim tbUnit As DataTable = d.getTableSQL(sql, New SqlParameter("@ID", IsNull(Product_ID, "").ToString))
        If tbUnit Is Nothing OrElse tbUnit.Rows.Count = 0 Then Return ""
        If tbQD Is Nothing Then
            tbQD = New DataTable
            tbQD.Columns.Add("s_Unit")
            tbQD.Columns.Add("Qty", GetType(Double))
            tbQD.Columns.Add("Ex", GetType(Double))
        End If
        If Convert <= 0 Then Convert = 1
        Return d.Quidoile(Qty * Convert, tbUnit, tbQD)
    End Function
    ''' <summary>
    ''' A barcode printed by an electronic scale: the set prefix (kytunhandien), then the product
    ''' code (sokytumahang digits), then the quantity (kytusoluong digits, divided by
    ''' Quidoisoluong). Returns the product code and sets Soluong; "" when it is no scale code.
    ''' </summary>
    Public Function PhantichCan(ByVal Barcode As String, ByRef Soluong As Double) As String
        If Not mbc.Candientu OrElse mbc.kytunhandien = "" Then Return ""
        If Not Barcode.ToLower.StartsWith(mbc.kytunhandien.ToLower) Then Return ""
        Dim i As Integer = mbc.kytunhandien.Length
        If Barcode.Length < i + mbc.sokytumahang + mbc.kytusoluong Then Return ""
        Dim sCode As String = Barcode.Substring(i, mbc.sokytumahang)
        Dim sQty As String = Barcode.Substring(i + mbc.sokytumahang, mbc.kytusoluong)
        If Not IsNumeric(sQty) Then Return ""
        Soluong = CDbl(sQty) / If(mbc.Quidoisoluong > 0, mbc.Quidoisoluong, 1)
        Return sCode
    End Function
    ''' <summary>Quantity from the conversion columns (f_QD1 ...): the product of those entered.</summary>
    Public Function CongThucQD(ByVal arr As Double()) As Double
        Dim r As Double = 0
        For Each d As Double In arr
            If d > 0 Then r = If(r = 0, d, r * d)
        Next
        Return r
    End Function
    ''' <summary>
    ''' The detail lines of a document are sound: a product's quantity above 0 and its price,
    ''' discount and total not negative, its discount percent at most 100 (columns named "" are not
    ''' checked). The first wrong line is shown and activated.
    ''' </summary>
    Public Function KiemTradulieuHople(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal colName As String, ByVal colQty As String, ByVal colPrice As String, _
                                       ByVal colDiscount As String, ByVal colPercent As String, ByVal colTotal As String) As Boolean
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grid.Rows
            If IsNull(r.Cells(colName).Value, "").ToString = "" Then Continue For
            Dim sMsg As String = ""
            Dim sCol As String = colQty
            If CDbl(IsNull(r.Cells(colQty).Value, 0)) <= 0 Then
                sMsg = "Số lượng phải lớn hơn 0"
            Else
                For Each c As String In New String() {colPrice, colDiscount, colTotal}
                    If c <> "" AndAlso CDbl(IsNull(r.Cells(c).Value, 0)) < 0 Then sMsg = "Giá trị không được âm" : sCol = c : Exit For
                Next
                If sMsg = "" AndAlso colPercent <> "" AndAlso (CDbl(IsNull(r.Cells(colPercent).Value, 0)) < 0 OrElse CDbl(IsNull(r.Cells(colPercent).Value, 0)) > 100) Then
                    sMsg = "Phần trăm chiết khấu phải từ 0 đến 100" : sCol = colPercent
                End If
            End If
            If sMsg <> "" Then
                ShowMsg(sMsg & " (" & r.Cells(colName).Value.ToString & ")!", m_MsgCaption)
                grid.ActiveRow = r
                r.Cells(sCol).Activate()
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' A product's stock for a label: "Tồn: <total> <unit>" over the stores (or the store given),
    ''' and per store in sToolTip.
    ''' </summary>
    Public Function CheckStore(ByVal Store_ID As String, ByVal Product_ID As String, ByVal Doc_ID As String, ByVal s_Unit As String, ByRef sToolTip As String) As String
        Dim sql As String = "Select st.s_Name, ps.f_CurInstock from PR_Product_Store ps JOIN Ls_Stores st ON ps.s_Store_ID=st.s_ID where ps.s_Product_ID=@ID"
        If Store_ID <> "" Then sql &= " AND ps.s_Store_ID=@Store"
        Dim dt As DataTable = New TorbeVia.DAL.DALSQL().getTableSQL(sql, New SqlParameter("@ID", IsNull(Product_ID, "").ToString), New SqlParameter("@Store", IsNull(Store_ID, "").ToString))
        Dim total As Double = 0
        sToolTip = ""
        If dt IsNot Nothing Then
            For Each r As DataRow In dt.Rows
                total += CDbl(IsNull(r("f_CurInstock"), 0))
                sToolTip &= r("s_Name").ToString & ": " & Format(IsNull(r("f_CurInstock"), 0), m_strFormatNum) & vbCrLf
            Next
        End If
        Return "Tồn: " & Format(total, m_strFormatNum) & " " & s_Unit
    End Function
    ''' <summary>
    ''' The product list of the entry screens (BProduct.LayDanhSach) for a group or all, with the
    ''' stock of one store when one is given, and an "all" or "new" row on top when asked for.
    ''' </summary>
    Public Function DanhSachHangHoa(Optional ByVal Nhom As Object = "", Optional ByVal AddRow As OptionAddOrNew = OptionAddOrNew.None, Optional ByVal Store_ID As Object = "", _
                                    Optional ByVal ViewInstock As Boolean = False, Optional ByVal ShowOrder As Boolean = False, Optional ByVal s_ID As String = "", _
                                    Optional ByVal b7 As Boolean = False, Optional ByVal b8 As Boolean = False, Optional ByVal ShowPriceLevel As Boolean = False) As DataTable
        Dim dt As DataTable = New TorbeVia.BLL.BProduct().LayDanhSach(IsNull(Nhom, "").ToString, ViewInstock, ShowPriceLevel, ShowOrder, s_ID)
        If dt Is Nothing Then Return Nothing
        Dim sStore As String = IsNull(Store_ID, "").ToString
        If ViewInstock AndAlso sStore <> "" Then
            Dim st As DataTable = New TorbeVia.DAL.DALSQL().getTableSQL("Select s_Product_ID,f_CurInstock from PR_Product_Store where s_Store_ID=@Store", New SqlParameter("@Store", sStore))
            If st IsNot Nothing Then
                Dim q As New Dictionary(Of String, Double)
                For Each r As DataRow In st.Rows
                    q(r("s_Product_ID").ToString) = CDbl(IsNull(r("f_CurInstock"), 0))
                Next
                For Each r As DataRow In dt.Rows
                    r("f_CurInstock") = If(q.ContainsKey(r("s_ID").ToString), q(r("s_ID").ToString), 0)
                Next
            End If
        End If
        If AddRow <> OptionAddOrNew.None Then
            dt.PrimaryKey = Nothing
            Dim r As DataRow = dt.NewRow
            r("s_ID") = If(AddRow = OptionAddOrNew.SelectAll, "-1", "0")
            r("s_Product_ID") = ""
            r("s_Name") = If(AddRow = OptionAddOrNew.SelectAll, m_SelectAll, m_AddNew)
            dt.Rows.InsertAt(r, 0)
        End If
        Return dt
    End Function
    ''' <summary>Stock of a product in a store at a moment (DALLS_CheckStore.Hangtontaithoidiem).</summary>
    Public Function SlgHangTonKho(ByVal Store_ID As String, ByVal Product_ID As String, ByVal Doc_ID As String, ByVal dtDate As Date) As Double
        Return CDbl(IsNull(New TorbeVia.DAL.DALLS_CheckStore().Hangtontaithoidiem(IsNull(Store_ID, "").ToString, IsNull(Product_ID, "").ToString, dtDate), 0))
    End Function
    ''' <summary>The branches the user may see, with "all" (ID 0) on top, for the report screens.</summary>
    Public Sub FillComboChinhanh_Report(ByVal cbo As ComboBox)
        Dim dt As DataTable = New TorbeVia.BLL.B_Chinhanh().getListRight(m_UIDLogin)
        If dt Is Nothing Then Exit Sub
        Dim r As DataRow = dt.NewRow
        r("ID") = 0
        r("Name") = m_SelectAll
        dt.Rows.InsertAt(r, 0)
        cbo.DisplayMember = "Name"
        cbo.ValueMember = "ID"
        cbo.DataSource = dt
    End Sub
    ''' <summary>The rows a saved search condition found, kept beside the program (InfoSearch\ID.xml) to be shown again.</summary>
    Public Sub SaveDataGrid(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal ID As String, ByVal sName As String)
        Dim dt As DataTable = TryCast(grid.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim sDir As String = IO.Path.Combine(Application.StartupPath, "InfoSearch")
        IO.Directory.CreateDirectory(sDir)
        Dim t As DataTable = dt.Copy()
        t.TableName = "InfoSearch"
        t.WriteXml(IO.Path.Combine(sDir, ID & ".xml"), XmlWriteMode.WriteSchema)
    End Sub
    Public Function LoadDataInfoSearch(ByVal ID As String) As DataTable
        Dim sFile As String = IO.Path.Combine(Application.StartupPath, "InfoSearch", IsNull(ID, "").ToString & ".xml")
        If Not IO.File.Exists(sFile) Then Return Nothing
        Dim t As New DataTable
        t.ReadXml(sFile)
        Return t
    End Function
    ''' <summary>Chooses an image file and adds it to the product's photos.</summary>
    Public Function AddImageProduct(ByVal Product_ID As String) As Boolean
        Using dlg As New OpenFileDialog
            dlg.Filter = "Image files|*.jpg;*.jpeg;*.png;*.bmp;*.gif|All files|*.*"
            If dlg.ShowDialog() <> DialogResult.OK Then Return False
            Dim m As New MPR_PhotoProducts
            m.s_ID = Guid.NewGuid.ToString
            m.s_Product_ID = Product_ID
            m.im_Photo = IO.File.ReadAllBytes(dlg.FileName)
            Return New TorbeVia.BLL.BProduct().UpdateImage(m, True)
        End Using
    End Function
    ''' <summary>After a document is saved, the product's row in the product grid shows its stock in the store again.</summary>
    Public Sub CapNhatHangTon(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal Product_ID As String, ByVal Store_ID As String)
        If Not grid.DisplayLayout.Bands(0).Columns.Exists("f_CurInstock") Then Exit Sub
        Dim q As Double = New TorbeVia.DAL.DALSQL().Hangtonhientai(Product_ID, Store_ID)
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grid.Rows
            If IsNull(r.Cells("s_ID").Value, "").ToString = Product_ID Then r.Cells("f_CurInstock").Value = q
        Next
    End Sub
    ''' <summary>A sales slip was printed: the print count of its VAT invoice goes up.</summary>
    Public Sub UpdatePrintNumber(ByVal Number_ID As String, ByVal xType As String)
        Dim d As New TorbeVia.DAL.DALSQL
        d.execSQL("Update Ls_DanhsachHD set nPrint=isnull(nPrint,0)+1, IsPrint=1 where s_ID in (Select MaHD from PR_NumberVAT where Number_ID=@ID)", New SqlParameter("@ID", Number_ID))
    End Sub
    ''' <summary>
    ''' Narrows the product grid of an entry screen to what is typed: the exact code in the barcode
    ''' box, part of the code in the first box and part of the name in the second (without accents
    ''' when WithoutAccent).
    ''' </summary>
    Public Sub FilterProductNew(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal txtBarcode As Infragistics.Win.UltraWinEditors.UltraTextEditor, _
                                ByVal txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor, _
                                ByVal fTextChange As Boolean, ByVal WithoutAccent As Boolean)
        If Not fTextChange Then Exit Sub
        Dim dt As DataTable = TryCast(grid.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim f As New List(Of String)
        If txtBarcode.Text.Trim <> "" Then f.Add("[s_Product_ID]='" & txtBarcode.Text.Trim.Replace("'", "''") & "'")
        If txtFind1.Text.Trim <> "" Then f.Add("[s_Product_ID] LIKE '%" & ReplaceSpecialCharacter(txtFind1.Text.Trim) & "%'")
        If txtFind2.Text.Trim <> "" Then
            If WithoutAccent AndAlso dt.Columns.Contains("NameEng") Then
                f.Add("[NameEng] LIKE '%" & ReplaceSpecialCharacter(clsu.Unicode2None(txtFind2.Text.Trim)) & "%'")
            Else
                f.Add("[s_Name] LIKE '%" & ReplaceSpecialCharacter(txtFind2.Text.Trim) & "%'")
            End If
        End If
        dt.DefaultView.RowFilter = String.Join(" AND ", f.ToArray)
    End Sub
    ''' <summary>As FilterProductNew; the first box searches the names instead of the codes when ByName.</summary>
    Public Sub FilterProduct(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal txtBarcode As Infragistics.Win.UltraWinEditors.UltraTextEditor, _
                             ByVal txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor, _
                             ByVal ByName As Boolean, ByVal fTextChange As Boolean)
        If Not ByName Then
            FilterProductNew(grid, txtBarcode, txtFind1, txtFind2, fTextChange, False)
        Else
            FilterProductNew(grid, txtBarcode, txtFind2, txtFind1, fTextChange, False)
        End If
    End Sub
    ''' <summary>Edits pending in the grid go into its data before totals are counted.</summary>
    Public Sub UpdateDataGrid(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid)
        grid.UpdateData()
    End Sub
    ''' <summary>
    ''' The foot of an entry screen: from the lines' total (txtTotal), the discount by percent
    ''' (iLock 1: txtPercent sets txtMPercent) or by money (iLock 2: txtMPercent sets txtPercent),
    ''' the VAT by the rate in cboTax (iKeyTax 1; "-" is none) or as typed in txtTotalTax
    ''' (iKeyTax 2) on the total after discount when discount comes before tax, and the end total.
    ''' </summary>
    Public Sub SubTotalVAT_Dis(ByVal iLock As Integer, ByVal iKeyTax As Integer, ByVal txtTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor, _
                               ByVal txtPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal txtMPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor, _
                               ByVal cboTax As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal txtTotalTax As Infragistics.Win.UltraWinEditors.UltraTextEditor, _
                               ByVal txtEndTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal FormatTotal As String)
        Dim total As Double = Text2Number(txtTotal.Text)
        Dim per As Double = Text2Number(txtPercent.Text)
        Dim disc As Double = Text2Number(txtMPercent.Text)
        If iLock = 2 Then
            per = If(total <> 0, disc * 100 / total, 0)
            txtPercent.Text = Format(per, "#,##0.##")
        Else
            disc = total * per / 100
            txtMPercent.Text = Format(disc, FormatTotal)
        End If
        Dim tax As Double = Text2Number(txtTotalTax.Text)
        If iKeyTax <> 2 Then
            Dim rate As Double = If(IsNumeric(cboTax.Text), CDbl(cboTax.Text), 0)
            tax = If(m_SysDiscountBeforeTax, total - disc, total) * rate / 100
            txtTotalTax.Text = Format(tax, FormatTotal)
        End If
        txtEndTotal.Text = Format(total - disc + tax, FormatTotal)
    End Sub
    ''' <summary>
    ''' A product's price from the price levels, by the configured rule: the level chosen on the
    ''' document, else the partner's own, else its group's. m_UnitPrice is -1 and b_Visible False
    ''' when no level price applies.
    ''' </summary>
    Public Function GetPriceLevel(ByVal Product_ID As String, ByVal Level_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String) As MProduct
        Dim m As New MProduct
        m.m_UnitPrice = -1
        m.b_Visible = False
        If Not mbc.b_ApplyPrice Then Return m
        Dim sVal As String = ""
        Dim iCase As TorbeVia.BLL.BPriceLevel.CauHinhMucGia = TorbeVia.BLL.BPriceLevel.CauHinhMucGia.KhongApDung
        If mbc.b_PriceLevel_Order AndAlso IsNull(Level_ID, "").ToString <> "" Then
            iCase = TorbeVia.BLL.BPriceLevel.CauHinhMucGia.TheoPhieuXuat : sVal = Level_ID
        ElseIf mbc.b_PriceObject AndAlso IsNull(Object_ID, "").ToString <> "" Then
            iCase = TorbeVia.BLL.BPriceLevel.CauHinhMucGia.TheoKhachHang : sVal = Object_ID
        ElseIf mbc.b_PriceObGroup AndAlso IsNull(ObjectGroup_ID, "").ToString <> "" Then
            iCase = TorbeVia.BLL.BPriceLevel.CauHinhMucGia.TheoNhomKhachHang : sVal = ObjectGroup_ID
        Else
            Return m
        End If
        Dim bExists As Boolean = False
        Dim dt As DataTable = New TorbeVia.BLL.BPriceLevel().getPrice_Case(sVal, Product_ID, iCase, bExists)
        If bExists AndAlso dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            m.m_UnitPrice = CDbl(IsNull(dt.Rows(0)("Price"), -1))
            m.b_Visible = True
        End If
        Return m
    End Function
    ''' <summary>
    ''' Records the receipt (phiếu thu) of money taken for a sales slip, as the slip screens do:
    ''' numbered for its date, the amount applied to the slip less what goes to deposit
    ''' (PrepayNext); iKind 2 is a deposit receipt, which is not applied to the slip.
    ''' </summary>
    Public Function ThucHienThuTien(ByVal item As MLS_Order, ByVal Employee_ID As String, ByVal dDate As Date, ByVal Amount As Decimal, ByVal isCash As Boolean, _
                                    ByVal iKind As Integer, ByVal Bank_ID As String, ByVal sNote As String, ByVal PrepayNext As Decimal, ByVal sRef As String) As Boolean
        Dim m As New MLS_Income
        Dim NumberID() As String = New TorbeVia.BLL.BPublic().getNumberID(TorbeVia.BLL.BPublic.TypeNumber.Incomes, dDate)
        m.s_NumberID = NumberID(0) & "-" & NumberID(1)
        m.s_Order_ID = item.s_ID
        m.dt_DayMonth = dDate
        m.b_isCash = isCash
        m.s_PaymentReason = m_PaymentIncome
        m.i_PaymentDebt = iKind
        m.s_Object_ID = item.s_ObjectID
        m.m_Total = Amount
        m.m_PrepayNext = PrepayNext
        m.s_Word = clsu.convertMoney(Amount, m_SysCurChar)
        m.s_Note = If(sNote <> "", sNote, "Thu tiền từ phiếu xuất hàng số " & item.s_Order_ID)
        m.s_Creator = m_UIDLogin
        m.s_Editor = m_UIDLogin
        m.b_isCashFromOrder = True
        m.s_EmployeeID = IsNull(Employee_ID, "").ToString
        If Bank_ID <> "" Then m.s_Bank_ID = Bank_ID
        Dim x As New MPR_IncomePaymentType
        x.m_Total = Amount
        x.m_Exchange = getExchangeCurr(m_KeySysCur)
        x.i_Currency = m_KeySysCur
        m.arrIncomePaymentType = New List(Of MPR_IncomePaymentType) From {x}
        Dim arr As New List(Of MPR_NumberIncome)
        If iKind <> 2 Then
            Dim n As New MPR_NumberIncome
            n.s_IncomeID = ""
            n.s_NumberID = item.s_ID
            n.m_Total = Amount - PrepayNext
            arr.Add(n)
        End If
        m.arrNumberIncome = arr
        If Not New TorbeVia.BLL.BIncome().UPDATEDB(m) Then Return False
        UpdateEvent(m_UIDLogin, m.s_Note, TypeEvents.Add, "", "")
        Return True
    End Function
    ''' <summary>The sales slip exists (V_FullOrder), so it can be printed; otherwise a message.</summary>
    Public Function CheckOrderIsIncome(ByVal ID As String, ByVal Order_ID As String) As Boolean
        Dim dt As DataTable = New TorbeVia.DAL.DALSQL().getTableSQL("Select TOP 1 s_ID from V_FullOrder where s_ID=@ID", New SqlParameter("@ID", IsNull(ID, "").ToString))
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then Return True
        ShowMsgMultiLang("Không tìm thấy phiếu xuất " & Order_ID & "!", 0)
        Return False
    End Function
    ''' <summary>The labels to print (TorbeVia.Barcode.Form1): per product the three text lines and how many.</summary>
    Public Function createTableBarcode() As DataTable
        Dim tb As New DataTable
        tb.Columns.Add("ProductID")
        tb.Columns.Add("V1")
        tb.Columns.Add("V2")
        tb.Columns.Add("V3")
        tb.Columns.Add("Qty", GetType(Double))
        Return tb
    End Function
    Public Sub FillStrucBarcode(ByVal tb As DataTable, ByVal Product_ID As String, ByVal Qty As Double, ByVal V1 As String, ByVal V2 As String, ByVal V3 As String)
        tb.Rows.Add(Product_ID, V1, V2, V3, Qty)
    End Sub
    ''' <summary>The columns chosen for the three label lines (tblColBar, in order); "" when fewer are chosen.</summary>
    Public Sub ColPrintBar(ByRef Col1 As String, ByRef Col2 As String, ByRef Col3 As String)
        Col1 = "" : Col2 = "" : Col3 = ""
        Dim dt As DataTable = New TorbeVia.BLL.B_ConfigProgram().getCol_Bar()
        If dt Is Nothing Then Exit Sub
        If dt.Rows.Count > 0 Then Col1 = dt.Rows(0)("ID").ToString
        If dt.Rows.Count > 1 Then Col2 = dt.Rows(1)("ID").ToString
        If dt.Rows.Count > 2 Then Col3 = dt.Rows(2)("ID").ToString
    End Sub
    ''' <summary>The products of a group (and branch) for the report screens, with an "all" or "new" row on top when asked for.</summary>
    Public Function DanhSachHangHoaReport(ByVal AddRow As OptionAddOrNew, ByVal Group_ID As String, ByVal Branch_ID As String) As DataTable
        Dim dt As DataTable = New TorbeVia.BLL.BProduct().GetList4Report(IsNull(Group_ID, "").ToString, IsNull(Branch_ID, "").ToString)
        If dt IsNot Nothing AndAlso AddRow <> OptionAddOrNew.None Then
            Dim r As DataRow = dt.NewRow
            r("s_ID") = If(AddRow = OptionAddOrNew.SelectAll, "-1", "0")
            r("s_Name") = If(AddRow = OptionAddOrNew.SelectAll, m_SelectAll, m_AddNew)
            dt.Rows.InsertAt(r, 0)
        End If
        Return dt
    End Function
    ''' <summary>Customers or suppliers (FilterObject) for a combo, with a "new" row on top when asked for.</summary>
    Public Function getListObject(ByVal Group_ID As String, ByVal Filter As FilterObject, ByVal AddRow As AddNewRowObject) As DataTable
        Dim dt As DataTable = New TorbeVia.BLL.BObject().getList(Filter <> FilterObject.Supplier)
        If dt IsNot Nothing AndAlso Group_ID <> "" AndAlso dt.Columns.Contains("s_ObjectGroup_ID") Then
            dt.DefaultView.RowFilter = "s_ObjectGroup_ID='" & Group_ID.Replace("'", "''") & "'"
            dt = dt.DefaultView.ToTable
        End If
        If dt IsNot Nothing AndAlso AddRow = AddNewRowObject.AddNew_New Then
            Dim r As DataRow = dt.NewRow
            r("s_ID") = "0"
            r("s_Name") = m_AddNew
            dt.Rows.InsertAt(r, 0)
        End If
        Return dt
    End Function
    ''' <summary>The delivery routes (Ls_Router).</summary>
    Public ReadOnly Property getListRouter() As DataTable
        Get
            Return New TorbeVia.BLL.BObject().getListRouter()
        End Get
    End Property
    ''' <summary>Prints a sales slip through the print screen.</summary>
    Public Sub PrintOrder(ByVal s_ID As String, ByVal isView As Boolean)
        Dim f As New frmPrint_New("", s_ID)
        f.ShowDialog("ChungTuBanHang")
    End Sub
    ''' <summary>Prints a VAT invoice (Ls_DanhsachHD) through the print screen of its sales slip.</summary>
    Public Sub InHoadon(ByVal ID As String, ByVal sType As String)
        Dim dt As DataTable = New TorbeVia.DAL.DALSQL().getTableSQL("Select TOP 1 OrderID from Ls_DanhsachHD where s_ID=@ID", New SqlParameter("@ID", IsNull(ID, "").ToString))
        If dt Is Nothing OrElse dt.Rows.Count = 0 OrElse IsNull(dt.Rows(0)(0), "").ToString = "" Then
            ShowMsgMultiLang("Không tìm thấy phiếu xuất của hóa đơn!", 0)
            Exit Sub
        End If
        Dim f As New frmPrint_New("", dt.Rows(0)(0).ToString)
        f.ShowDialog("ChungTuBanHang")
    End Sub
    ''' <summary>Prints a total receipt through the print screen of receipts.</summary>
    Public Sub InPhieuThuTong(ByVal ID As String)
        Dim f As New frmPrint_New("", ID)
        f.ShowDialog("IncomeVotes")
    End Sub
    Public Function getInfoDebtObject(ByVal Object_ID As Object, ByVal isCustomer As Boolean) As InfoDebtObject
        Dim info As New InfoDebtObject
        Dim dt As DataTable = New TorbeVia.DAL.DAL_Public().getInfoDebtObject(Object_ID, isCustomer, ngayserver())
        If dt Is Nothing Then Return info
        Dim r As DataRow = dt.Rows(0)
        info.TotalIncome = CDbl(IsNull(r("TotalIncome"), 0))
        info.TotalOutcome = CDbl(IsNull(r("TotalOutcome"), 0))
        info.Over_1_30 = CDbl(IsNull(r("Over 1-30"), 0))
        info.Over_31_40 = CDbl(IsNull(r("Over 31-40"), 0))
        info.Over_31_60 = CDbl(IsNull(r("Over 31-60"), 0))
        info.Over_61_90 = CDbl(IsNull(r("Over 61-90"), 0))
        info.Over_90 = CDbl(IsNull(r("Over 90"), 0))
        info.Trade_Month = CDbl(IsNull(r("Trade Month"), 0))
        info.Trade_Year = CDbl(IsNull(r("Trade Year"), 0))
        info.Trade_Last_Year = CDbl(IsNull(r("Trade Last Year"), 0))
        info.Trade_All = CDbl(IsNull(r("Trade All"), 0))
        Return info
    End Function
#End Region

#Region "Currency"
    ''' <summary>Exchange rate of a currency (LS_Currency by its key, i_ID); 1 when it has none.</summary>
    Public Function getExchangeCurr(Optional ByVal CurrID As String = "") As Double
        If CurrID = "" Then CurrID = m_KeySysCur
        Dim dt As DataTable = New TorbeVia.DAL.DALSQL().getTableSQL("Select TOP 1 m_Exchange from LS_Currency where i_ID=@ID", New SqlParameter("@ID", CurrID))
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return 1
        Return CDbl(IsNull(dt.Rows(0)(0), 1))
    End Function
    Public Sub UpdateExchangeCurr(ByVal CurrID As String, ByVal Exchange As Double)
        Dim d As New TorbeVia.DAL.DALSQL
        d.execSQL("Update LS_Currency set m_Exchange=@r where i_ID=@ID", New SqlParameter("@r", Exchange), New SqlParameter("@ID", CurrID))
    End Sub
#End Region

#Region "Head office"
    ''' <summary>
    ''' Asks head office how many new documents of each kind wait for this store and records one
    ''' tblDownload entry (event 2, new) per kind that has some, for the alarm list.
    ''' </summary>
    Public Sub insertTblDownload()
        If clsUploadHQ Is Nothing Then clsUploadHQ = New TorbeVia.TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
        Dim tb As DataTable = clsUploadHQ.CountDownLoadAll()
        If tb Is Nothing OrElse Not tb.Columns.Contains("ten") Then Exit Sub
        Dim kinds() As String = {"baogia", "dathangxuat", "xuat", "xuathangtra", "dathangnhap", "nhapmuahang", "xuatck", "nhapck"}
        Dim names() As String = {"Báo giá", "Đặt hàng xuất", "Xuất bán hàng", "Xuất trả hàng", "Đặt hàng nhập", "Nhập mua hàng", "Xuất chuyển kho", "Nhập chuyển kho"}
        Dim b As New TorbeVia.BLL.BPublic
        For Each r As DataRow In tb.Rows
            Dim i As Integer = Array.IndexOf(kinds, r("ten").ToString)
            If i >= 0 Then
                b.execDeleteFromTblDownload("", i, 2)
                If CInt(IsNull(r("c"), 0)) > 0 Then b.execInsertFromTblDownload(i, CDate("1900-1-1"), "", names(i), 2)
            End If
        Next
    End Sub
#End Region

#Region "E-invoice tax code"
    ''' <summary>
    ''' The tax office code (MCCQT) of an issued VNPT invoice: s_ID the code, s_Product_ID the
    ''' invoice number, s_Note the service's error; all empty when the service gives nothing.
    ''' </summary>
    Public Function GetMCCQThueByFkeys(ByVal sKey As String, ByVal SoHieuHD As String) As MProduct
        Dim m As New MProduct
        Try
            Dim s As String = New RentarelVNPT.UploadDH_VNPT().GetMCCQThueByFkeys(mbc.s_TaxNo, mbc.Acc, mbc.PwdAcc, "", mbc.UID, mbc.Pwd, SoHieuHD, sKey)
            If s Is Nothing OrElse s = "" Then Return m
            If s.StartsWith("ERR") Then
                m.s_Note = s
            ElseIf s.StartsWith("OK:") Then
                Dim arr() As String = s.Substring(3).Split(";"c)
                m.s_ID = arr(0)
                If arr.Length > 1 Then m.s_Product_ID = arr(1)
            End If
        Catch ex As Exception
        End Try
        Return m
    End Function
    Public Function CapnhatMCCQThue(ByVal ID As String, ByVal MCCQThue As String, ByVal ErrThue As String) As Boolean
        Return New TorbeVia.BLL.B_VAT().UpdateMCCQThue(ID, MCCQThue, ErrThue)
    End Function
    Public Function FindMCCQThue(ByVal Number_ID As String) As String
        Return New TorbeVia.BLL.B_VAT().FindMCCQThue(Number_ID)
    End Function
    Public Sub AddItemDownloadMCCQ(ByVal s_ID As String, ByVal sKey As String, ByVal SoHieuHD As String)
        If tbNumberDownloadMCCQ Is Nothing Then
            tbNumberDownloadMCCQ = New DataTable
            tbNumberDownloadMCCQ.Columns.Add("s_ID")
            tbNumberDownloadMCCQ.Columns.Add("sKey")
            tbNumberDownloadMCCQ.Columns.Add("SoHieuHD")
        End If
        tbNumberDownloadMCCQ.Rows.Add(s_ID, sKey, SoHieuHD)
    End Sub
#End Region

    ''' <summary>
    ''' Handler for a report viewer's FormClosed: closes and disposes the report document it showed.
    ''' </summary>
    Public Sub ReportViewer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Dim doc As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(DirectCast(sender, FrmReport).rpt.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If doc Is Nothing Then Return
        doc.Close()
        doc.Dispose()
    End Sub

End Module
