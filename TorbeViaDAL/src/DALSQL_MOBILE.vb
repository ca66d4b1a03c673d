' Data access layer over SQL Server that reads clients, orders, products, users and report rows
' into model objects, and writes receipts, purchase orders and order state. Every query goes
' through getTableSQL or execSQL, which open a new connection per call from getConnectString and
' apply the shared command timeout. On failure they store the message in msgError, log the SQL
' through WriteLog and raise _error instead of throwing, so readers return Nothing or False and
' many list builders turn that into an empty list. Writes that span a header and its details are
' issued as separate calls on separate connections, with details deleted and reinserted after the
' header succeeds.
Imports System.Data
Imports System.Data.SqlClient
Imports TorbeVia.Model
Imports System.ComponentModel
Imports TorbeVia.Ulti
Imports System.Text

''' <summary>
''' Each instance holds its own connection settings, error text, logging switch and timeout, so
''' values set through the properties affect only the instance they are set on.
''' </summary>
Public Class DALSQL_MOBILE
    ' thiết lập biến và thuộc tính 
    Private strConn As String
    Private ser As String
    Private db As String
    Private uid As String
    Private pass As String
    ''' <summary>
    ''' Raised with the message of any failure caught in WriteLog, execSQL or getTableSQL, and when
    ''' getConnectString has no server or database; callers still get False, Nothing or an empty
    ''' string as the return value too.
    ''' </summary>
    Public Event _error(ByVal message As String)
    ''' <summary>
    ''' Last error message. execSQL and getTableSQL set it before calling WriteLog, so if the log
    ''' insert also fails it ends up holding the logging failure's message instead of the original
    ''' one.
    ''' </summary>
    Private msgerr As String
    Private uti As ClsUti
    ''' <summary>
    ''' Seconds applied to every command this class builds, the log insert included; 1500 holds
    ''' until CommandTimeOut is set.
    ''' </summary>
    Private iCommandTimeOut As Integer = 1500

    ''' <summary>
    ''' Stores an error text as a PR_Events row of type 1 on its own connection and returns True
    ''' when logging is off or the insert succeeds. A failure here only sets msgError, raises _error
    ''' and returns False; it does not call WriteLog again, so a database that cannot be reached
    ''' does not cause a logging loop.
    ''' </summary>
    Protected Function WriteLog(ByVal sError As String) As Boolean
        If Not m_isWriteLog Then
            Return True
        End If
        ' Created before the Try so the Catch can still read its State; if Open fails the
        ' connection stays closed and is not closed twice.
        Dim cnn As New SqlClient.SqlConnection(getConnectString)
        Try
            cnn.Open()
            ' The text is written into the statement itself, so single quotes are doubled first;
            ' the length check below therefore counts the doubled characters.
            sError = sError.Replace("'", "''")

            ' Example: a 5000-character message keeps its first 3990 characters, while one of
            ' exactly 4000 is kept whole.
            If sError.Length > 4000 Then
                sError = sError.Substring(0, 3990)
            End If
            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(String.Concat("Insert into PR_Events(i_TypeID,s_Desc)values(1,N'", sError, "')"), cnn)
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = iCommandTimeOut
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            If cnn.State = ConnectionState.Open Then
                cnn.Close()
            End If
            msgerr = ex.Message
            RaiseEvent _error(ex.Message)
            Return False
        End Try
        Return True
    End Function

    ' Phương thức luôn kèm cho mỗi lớp truy cập
    Public Sub SaveConfig()
        Try
            Dim dt As New DataTable
            dt.Columns.Add("srv")
            dt.Columns.Add("uid")
            dt.Columns.Add("pwd")
            dt.Columns.Add("db")
            Dim dr As DataRow = dt.NewRow
            dr("srv") = ser
            dr("db") = db
            dr("uid") = uid
            ' Only the password passes through uti.Encrypt1 before being stored; server, user and
            ' database are written as they are held.
            dr("pwd") = uti.Encrypt1(pass)
            dt.Rows.Add(dr)
            ' The table name becomes the element name in the written XML, so whatever reads this
            ' file back must look for ConfigConnect rows.
            dt.TableName = "ConfigConnect"
            Dim ds As New DataSet
            ds.Tables.Add(dt)
            ds.WriteXml(sPathFileConfig)
            strConn = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private m_isWriteLog As Boolean = True
    ''' <summary>
    ''' False makes WriteLog return True at once, so failures are still reported through msgError
    ''' and _error but no PR_Events row is written.
    ''' </summary>
    Property isWriteLog() As Boolean
        Get
            Return m_isWriteLog
        End Get
        Set(ByVal value As Boolean)
            m_isWriteLog = value
        End Set
    End Property
    ''' <summary>
    ''' Get and set pass straight through to sPathFileConfig, the path SaveConfig writes to.
    ''' </summary>
    Property PathFileConfig() As String
        Get

            Return sPathFileConfig
        End Get
        Set(ByVal value As String)
            sPathFileConfig = value
        End Set
    End Property
    ''' <summary>
    ''' Reads the explicit strConnect setting plus the server, database, userName and pass settings
    ''' from the application configuration. A missing key leaves its field Nothing, which
    ''' getConnectString treats as blank because VB string comparison counts Nothing equal to an
    ''' empty string.
    ''' </summary>
    Public Sub New()
        strConn = System.Configuration.ConfigurationSettings.AppSettings.Get("strConnect")
        msgerr = ""
        uti = New ClsUti
        ser = System.Configuration.ConfigurationManager.AppSettings.Get("server")
        db = System.Configuration.ConfigurationManager.AppSettings.Get("database")
        uid = System.Configuration.ConfigurationManager.AppSettings.Get("userName")
        pass = System.Configuration.ConfigurationManager.AppSettings.Get("pass")
    End Sub
    ''' <summary>
    ''' Setting a value with non-space text makes every later query use it unchanged, ignoring
    ''' Server, Database, UserName and Password until it is cleared.
    ''' </summary>
    <Description("Thiết lập Chuỗi kết nối theo cách của bạn.")> _
    Property connectString() As String
        Get
            Return strConn
        End Get
        Set(ByVal Value As String)
            strConn = Value
        End Set
    End Property
    <Description("Thiết lập tên server mà bạn sẽ kết nối.")> _
    Property Server() As String
        Get
            Return ser
        End Get
        Set(ByVal Value As String)
            ser = Value
        End Set
    End Property
    <Description("Thiết lập database sẽ sử dụng.")> _
    Property Database() As String
        Get
            Return db
        End Get
        Set(ByVal Value As String)
            db = Value
        End Set
    End Property
    <Description("Tên dùng để kết nối đến server.")> _
    Property UserName() As String
        Get
            Return uid
        End Get
        Set(ByVal Value As String)
            uid = Value
        End Set
    End Property
    <Description("Password dung để kết nối với server.")> _
    Property Password() As String
        Get
            Return pass
        End Get
        Set(ByVal Value As String)
            pass = Value
        End Set
    End Property

    ''' <summary>
    ''' Not cleared on success, so its value only describes the latest failure; read it after a call
    ''' has returned False or Nothing.
    ''' </summary>
    Public Property msgError() As String
        Get
            Return msgerr
        End Get
        Set(ByVal Value As String)
            msgerr = Value
        End Set
    End Property
    Public Property CommandTimeOut() As Integer
        Get
            Return iCommandTimeOut
        End Get
        Set(ByVal value As Integer)
            iCommandTimeOut = value
        End Set
    End Property
    'Functions use in all apps
    <Description("Lấy chuỗi kết nối.")> _
    Protected Function getConnectString() As String
        ' Reads as: strConn is neither Nothing nor only spaces.
        If (strConn Is Nothing OrElse strConn.Trim() = "") = False Then
            Return strConn
        End If
        ' Example: server set but database blank raises _error and returns an empty string; blank
        ' user or password are not checked and are appended as they are.
        If ser = "" Or db = "" Then
            RaiseEvent _error("Không lấy được thông tin kết nối")
            Return ""
        End If
        ' Example: server S, database D, user U and password P give data source=S;initial
        ' catalog=D;user id =U;password=P;.
        Return "data source=" & ser & ";initial catalog=" & db & _
                                ";user id =" & uid & ";password=" & pass & ";"
    End Function


    '------------------------------------------------------------
    Protected Function getNewID() As String
        ' GUID text used as the s_ID key for receipts, purchase orders and their detail rows
        ' inserted from this class.
        Dim strID As String = System.Guid.NewGuid.ToString
        Return strID
    End Function

    ''' <summary>
    ''' Reads the database server's clock, so the relative periods in getQueryDate follow the server
    ''' date rather than the clock of the machine running this code.
    ''' </summary>
    Protected Function getDateSrv() As Date
        Dim dt As DataTable = getTableSQL("Select getDate() as D")
        Return CDate(dt.Rows(0)("D"))
    End Function
    ''' <summary>
    ''' Runs a statement or batch that returns no rows on its own connection with the shared
    ''' timeout. On failure the connection is closed, the message goes to msgError, the SQL text and
    ''' message are logged, _error is raised and False is returned; no exception reaches the caller.
    ''' </summary>
    Protected Function execSQL(ByVal strSQL As String, ByVal ParamArray listParameter() As SqlClient.SqlParameter) As Boolean
        Dim cnn As SqlClient.SqlConnection = Nothing
        Try
            Dim connectString As String = getConnectString()
            cnn = New SqlClient.SqlConnection(connectString)
            cnn.Open()
            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, cnn)
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = iCommandTimeOut
            If Not IsNothing(listParameter) Then
                For Each p As SqlParameter In listParameter
                    ' Nothing slots are skipped, which lets callers size an array for every
                    ' possible parameter and leave some empty. Unlike getTableSQL, a parameter
                    ' holding DBNull is also dropped, so a statement that must store NULL writes
                    ' the literal null, as UPDATEDB_INCOME does.
                    If p IsNot Nothing AndAlso Not IsDBNull(p.Value) Then
                        cmd.Parameters.Add(p)
                    End If
                Next
            End If

            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            If Not cnn Is Nothing AndAlso cnn.State = ConnectionState.Open Then
                cnn.Close()
            End If
            msgerr = ex.Message
            ' The log row holds the failed SQL text followed by the message in parentheses;
            ' parameter values are not part of it.
            WriteLog(strSQL & ";(" & msgerr & ")")
            RaiseEvent _error(ex.Message)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Same connection, timeout and error path as execSQL, but the rows are filled into a new
    ''' DataTable. A query that matches nothing returns an empty table, while any failure returns
    ''' Nothing, so callers must test for Nothing before reading Rows. Only Nothing parameters are
    ''' skipped here; DBNull values are passed through.
    ''' </summary>
    Protected Function getTableSQL(ByVal strSQL As String, ByVal ParamArray listParameter() As SqlClient.SqlParameter) As DataTable
        Dim dt As New DataTable, cnn As SqlClient.SqlConnection = Nothing
        Try
            Dim connectString As String = getConnectString()
            cnn = New SqlClient.SqlConnection(connectString)
            cnn.Open()

            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, cnn)
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = iCommandTimeOut
            If Not IsNothing(listParameter) Then
                For Each p As SqlParameter In listParameter
                    If Not p Is Nothing Then
                        cmd.Parameters.Add(p)
                    End If
                Next
            End If
            ' The connection is already open, so Fill leaves it open and the explicit Close below
            ' is still needed.
            Dim adt As New System.Data.SqlClient.SqlDataAdapter(cmd)
            adt.Fill(dt)
            cnn.Close()
        Catch ex As Exception
            If Not cnn Is Nothing AndAlso cnn.State = ConnectionState.Open Then
                cnn.Close()
            End If
            msgerr = ex.Message
            WriteLog(strSQL & ";(" & msgerr & ")")
            RaiseEvent _error(ex.Message)
            Return Nothing
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Only DBNull is replaced; a Nothing argument comes back as Nothing. The result is Object, so
    ''' callers rely on implicit conversion, e.g. IsNull(row("i_IDSort"), 0) yields the stored
    ''' number or 0.
    ''' </summary>
    Function IsNull(ByVal Exp As Object, ByVal ExpReplace As Object) As Object
        If IsDBNull(Exp) Then
            Return ExpReplace
        Else
            Return Exp
        End If
    End Function

    ''' <summary>
    ''' Builds a fragment of the form AND col &gt;= 'from' AND col &lt; 'to' with dates as
    ''' yyyy-MM-dd and the upper bound exclusive. Codes 1 to 6 ignore fromDate and toDate and work
    ''' from the server date, code 7 uses the given range, and any other code returns an empty
    ''' string so the caller's WHERE clause is left unchanged. The server date is fetched for every
    ''' code, and ColDate is inserted into the text as given.
    ''' </summary>
    Public Function getQueryDate(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal ColDate As String) As String
        Dim query As String = "", sFormat As String = "yyyy-MM-dd", sFromDate As String = "", sToDate As String = "", fromDateObj As DateTime = getDateSrv()
        Select Case cseTime
            ' Today runs from the server date up to the next day and Yesterday from the day before
            ' up to today, each upper bound excluded.
            Case 1 'Today
                sFromDate = Format(fromDateObj, sFormat)
                sToDate = Format(fromDateObj.AddDays(1), sFormat)
            Case 2 'Yesterday
                sFromDate = Format(fromDateObj.AddDays(-1), sFormat)
                sToDate = Format(fromDateObj, sFormat)
            Case 3 'This Week
                ' DayOfWeek counts Sunday as 0, so weeks start on Sunday: on a Wednesday dow is 3,
                ' giving a range from three days back to four days ahead, Sunday up to the next
                ' Sunday.
                Dim dow As Integer = fromDateObj.DayOfWeek
                sFromDate = Format(fromDateObj.AddDays(-dow), sFormat)
                sToDate = Format(fromDateObj.AddDays(7 - dow), sFormat)
            Case 4 'Last Week
                ' Moving the server date back seven days first and then applying the same Sunday
                ' arithmetic yields the previous Sunday-to-Sunday week.
                fromDateObj = fromDateObj.AddDays(-7)
                Dim dow As Integer = fromDateObj.DayOfWeek
                sFromDate = Format(fromDateObj.AddDays(-dow), sFormat)
                sToDate = Format(fromDateObj.AddDays(7 - dow), sFormat)
            Case 5 'This Month

                ' Example: on the 17th, AddDays(1 - 17) goes back 16 days to the 1st; the upper
                ' bound is the 1st of the following month.
                fromDateObj = fromDateObj.AddDays(1 - fromDateObj.Day)
                sFromDate = Format(fromDateObj, sFormat)
                sToDate = Format(fromDateObj.AddMonths(1), sFormat)
            Case 6 'Last Month
                ' Moving to the 1st before subtracting a month keeps AddMonths from clamping a day
                ' such as the 31st, so the range always covers the whole previous month.
                fromDateObj = fromDateObj.AddDays(1 - fromDateObj.Day).AddMonths(-1)
                sFromDate = Format(fromDateObj, sFormat)
                sToDate = Format(fromDateObj.AddMonths(1), sFormat)
            Case 7 'Range
                sFromDate = Format(fromDate, sFormat)
                ' Adding one day to toDate makes the whole of toDate fall inside the range,
                ' because the upper comparison is strict.
                sToDate = Format(toDate.AddDays(1), sFormat)
        End Select

        ' An unknown code leaves both bounds empty, which is what yields the empty result.
        If sFromDate <> "" AndAlso sToDate <> "" Then
            query = " AND " & ColDate & ">='" & sFromDate & "' AND " & ColDate & "<'" & sToDate & "'"
        End If
        Return query
    End Function
    ''' <summary>
    ''' Same rule as code 7 but with no leading AND and no server round trip; equal fromDate and
    ''' toDate select that single day, col &gt;= day and col &lt; next day.
    ''' </summary>
    Public Function getQueryDate(ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal ColDate As String) As String
        Dim query As String = "", sFormat As String = "yyyy-MM-dd", sFromDate As String = "", sToDate As String = ""
        sFromDate = Format(fromDate, sFormat)
        sToDate = Format(toDate.AddDays(1), sFormat)
        query = ColDate & ">='" & sFromDate & "' AND " & ColDate & "<'" & sToDate & "'"
        Return query
    End Function

    ''' <summary>
    ''' Shared lookup from a document type number to its table or view and numbering column,
    ''' returned as {table, column}. The parameter is untyped, so Select Case compares whatever
    ''' value is passed; numbers outside 0 to 25 return two empty strings.
    ''' </summary>
    Public Shared Function getTableColumn(ByVal iTypeNumber) As String()
        Dim tblColumn As String() = New String(1) {}
        Dim tbl As String = "", col As String = ""
        Select Case iTypeNumber
            Case 0 'Imports
                col = "s_Import_ID"
                tbl = "ls_Imports"
            Case 1 'PurchaseOrders
                col = "s_Order_ID"
                tbl = "ls_PurchaseImports"
            Case 2 'OrderReturns
                col = "s_Order_ID"
                tbl = "ls_OrderReturns"
            Case 3  'Outcome
                col = "s_NumberID"
                tbl = "ls_Outcome"
            Case 4  'Orders
                col = "s_Order_ID"
                tbl = "v_fullorder"
            Case 5  'PurchaseOrders
                col = "s_Order_ID"
                tbl = "ls_PurchaseOrders"
            Case 6 'ImportReturns
                col = "s_Import_ID"
                tbl = "ls_ImportReturns"
            Case 7 'Income
                col = "s_NumberID"
                tbl = "ls_Income"
            Case 8 'Quote
                col = "s_Order_ID"
                tbl = "ls_Quote"
            Case 9 'Trans
                col = "s_NumberID"
                tbl = "LS_Trans"
            Case 10  'Order Others
                col = "s_Order_ID"
                tbl = "Ls_Order_Other"
            Case 11 'Import Others
                col = "s_Import_ID"
                tbl = "Ls_Import_Other"
            Case 13  'Products
                col = "s_Product_ID"
                tbl = "Ls_Products"
            Case 12 'Objects
                col = "s_Object_ID"
                tbl = "Ls_Objects"
            Case 14  'NumberOrderTotal
                col = "s_OrderTotal_ID"
                tbl = "Ls_OrderTotal"
            Case 15  'NumberImportEndProduct
                col = "s_Number_ID"
                tbl = "Ls_Import_EndProduct"
            Case 16  'NumberExportEndProduct
                col = "s_Number_ID"
                tbl = "Ls_Export_EndProduct"
            Case 17  'Check Orders
                col = "s_Order_ID"
                tbl = "Ls_CheckOrders"
            Case 18  'TransCurr
                col = "s_NumberID"
                tbl = "Ls_TransCurr"
            Case 19  'IncomeTotal
                col = "s_Number_ID"
                tbl = "Ls_IncomeTotal"
            Case 20  'ImportReturnTotal
                col = "s_OrderTotal_ID"
                tbl = "Ls_ImportReturnTotal"
            Case 21 : tbl = "Ls_InMaintenance" : col = "NumberId"
            Case 22 : tbl = "Ls_OutMaintenance" : col = "NumberId"
            Case 23 : tbl = "Ls_InMaintenance_Supplier" : col = "NumberId"
            Case 24 : tbl = "Ls_OutMaintenance_Supplier" : col = "NumberId"
            Case 25 : tbl = "Ls_HoachtoanTamUng" : col = "Number_ID"
        End Select
        tblColumn(0) = tbl
        tblColumn(1) = col
        Return tblColumn
    End Function


#Region "GetData"
    ''' <summary>
    ''' Proposes the next document number for a type and date. The tblConfigNumber row supplies a
    ''' prefix, a date format and the prefix position, which together form the suffix; the second
    ''' query looks at codes shaped number-suffix in the type's table and returns the largest number
    ''' plus 1. The result is {number, suffix}, or two empty strings when there is no config row or
    ''' the second query fails.
    ''' </summary>
    Public Function getNumberID(ByVal iTypeNumber As Integer, ByVal dayMonth As Date) As String()
        Dim dataReturn As String() = New String(1) {"", ""}
        Dim param As SqlClient.SqlParameter() = New SqlParameter(0) {}
        param(0) = New SqlParameter("@s_TypeNumber", iTypeNumber)

        Dim sSQL As String = "Select * from tblConfigNumber where i_TypeNumber=@s_TypeNumber"
        Dim dtConfig As DataTable = getTableSQL(sSQL, param)
        If dtConfig.Rows.Count = 0 Then
            Return dataReturn
        End If

        ' Missing config values default to no prefix, an empty format string and position 0, which
        ' puts the prefix in front.
        Dim sPrefix As String = IsNull(dtConfig.Rows(0)("s_Prefix"), ""), sFormatNumber As String = IsNull(dtConfig.Rows(0)("s_Format"), ""), iPosPrefix As Integer = IsNull(dtConfig.Rows(0)("i_PositionPrefix"), 0)
        ' Slashes are stripped, so a format producing text like 12/34 yields 1234; with prefix PO
        ' at position 0 the suffix becomes PO1234, and at any other position 1234PO.
        Dim sPartMonth As String = Format(dayMonth, sFormatNumber).Replace("/", String.Empty)
        If sPrefix <> "" Then
            If iPosPrefix = 0 Then
                sPartMonth = sPrefix & sPartMonth
            Else
                sPartMonth += sPrefix
            End If
        End If
        ' getTableColumn returns {table, column}, which is why index 1 is the column and index 0
        ' the table here.
        Dim tblColumn As String() = getTableColumn(iTypeNumber)
        Dim sCol As String = tblColumn(1), sTbl As String = tblColumn(0)

        ' A new SqlParameter is needed because the first one still belongs to the previous
        ' command's collection and cannot be added to another.
        param(0) = New SqlParameter("@Part2", sPartMonth)
        ' Example: codes 7-PO1234 and 12-PO1234 with suffix PO1234 give 12 + 1 = 13; a code like
        ' A7-PO1234 is skipped by the isnumeric test, and with no match isnull turns the NULL
        ' maximum into 0, giving 1.
        sSQL = "Select isnull(Max(cast(left([" & sCol & "],charindex('-',[" & sCol & "],1) -1)as numeric)),0)+1 as i_MaxNumber"
        sSQL &= " from [" & sTbl & "] where charindex('-',[" & sCol & "],1)>0 and isnumeric(left([" & sCol & "],charindex('-',[" & sCol & "],1) -1))=1 "
        sSQL &= " and Right([" & sCol & "],Len([" & sCol & "])-charindex('-',[" & sCol & "],1))=@Part2"
        dtConfig = getTableSQL(sSQL, param)
        If dtConfig Is Nothing Then
            Return dataReturn
        End If

        dataReturn(0) = dtConfig.Rows(0)("i_MaxNumber").ToString
        dataReturn(1) = sPartMonth
        Return dataReturn
    End Function
    ''' <summary>
    ''' Loads one LS_USER row together with the linked employee's name; the LEFT JOIN lets a user
    ''' with no employee still load, with EmpName empty. An unknown UID or a failed query returns an
    ''' MSecUser holding default values rather than Nothing.
    ''' </summary>
    Public Function getInfoUser(ByVal UID As String) As MSecUser
        Dim user As New MSecUser
        Dim sSQL As String = "Select u.*,e.s_Name as EmpName from LS_USER u Left JOIN Ls_Employees e ON u.s_Employee_ID=e.s_ID where s_UID=@UID"
        Dim dt As DataTable = getTableSQL(sSQL, New SqlParameter("@UID", UID))
        If dt IsNot Nothing Then
            If dt.Rows.Count > 0 Then
                user.isAdmin = IsNull(dt.Rows(0)("b_isAdmin"), False)
                user.UID = IsNull(dt.Rows(0)("s_UID"), "")
                user.OldID = user.UID
                user.Valid = IsNull(dt.Rows(0)("b_Valid"), False)
                ' A NULL creation date is replaced by the local time of this call.
                user.CreateDate = IsNull(dt.Rows(0)("dt_CreateDate"), Now)
                user.PWD = IsNull(dt.Rows(0)("s_PWD"), "")
                user.Note = IsNull(dt.Rows(0)("s_Note"), "")
                user.IDSort = IsNull(dt.Rows(0)("i_IDSort"), 0)
                user.GroupUser = IsNull(dt.Rows(0)("s_Group_ID"), "")
                user.Employees = IsNull(dt.Rows(0)("s_Employee_ID"), "")
                user.EmpName = IsNull(dt.Rows(0)("EmpName"), "")
            End If
        End If
        Return user
    End Function

    ''' <summary>
    ''' Returns one page of up to 20 clients on a route, numbered by s_Object_ID ascending.
    ''' indexCurrent is the number of rows the caller already holds: 0 gives rows 1 to 20 and 20
    ''' gives rows 21 to 40. The bounds are integers written into the SQL and the route id is a
    ''' parameter; a failed query or an empty page gives an empty list.
    ''' </summary>
    Public Function getListClientByRouterId(ByVal routerId As String, ByVal indexCurrent As Integer) As List(Of ClientModel)
        Dim first As Integer = indexCurrent + 1, last As Integer = indexCurrent + 20
        Dim listClient As New List(Of ClientModel)
        Dim sSQL As String = "select * from (select ROW_NUMBER() OVER(ORDER BY s_Object_ID ASC) AS STT,s_ID,s_Object_ID,s_Name,s_Phone1,s_Address from ls_Objects o"
        sSQL &= " where RouterId=@routerId )as t where t.STT>=" & first & " and t.STT<=" & last
        Dim param As SqlClient.SqlParameter() = New SqlParameter(0) {}
        param(0) = New SqlParameter("@routerId", routerId)
        Dim dtClient As DataTable = getTableSQL(sSQL, param)
        If IsNothing(dtClient) OrElse dtClient.Rows.Count <= 0 Then
            Return listClient
        End If
        Dim client As ClientModel
        For Each row As DataRow In dtClient.Rows
            client = New ClientModel
            client.ID = row("s_ID").ToString
            client.ClientCode = row("s_Object_ID").ToString
            client.FullName = row("s_Name").ToString
            client.Phone = row("s_Phone1").ToString
            client.Address = row("s_Address").ToString
            listClient.Add(client)
        Next
        Return listClient
    End Function
    ''' <summary>
    ''' Lay list khach hang theo nhan vien, tuyen
    ''' </summary>
    ''' <param name="routerId">Tuyen</param>
    ''' <param name="empId">Nhan vien</param>
    ''' <param name="indexCurrent">vi tri con tro hien tai</param>
    ''' <param name="iTypeClient">0-Tat cả KH,1-KH Có đơn hàng chưa giao,2-KH Có Dư nợ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getListClientByRouterId_EmpId(ByVal routerId As String, ByVal empId As String, ByVal indexCurrent As Integer, ByVal iTypeClient As Integer) As List(Of ClientModel)
        ' Same paging rule as getListClientByRouterId, applied after the router link and the
        ' iTypeClient join below, so positions count only clients that pass those filters;
        ' iTypeClient values other than 1 and 2 add no join and behave like 0.
        Dim first As Integer = indexCurrent + 1, last As Integer = indexCurrent + 20
        Dim listClient As New List(Of ClientModel)
        Dim sSQL As String = "select * from"
        sSQL &= " (select ROW_NUMBER() OVER(ORDER BY s_Object_ID ASC) AS STT,s_ID,s_Object_ID,s_Name,s_Phone1,s_Address"
        sSQL &= " from ls_Objects o"
        ' The inner join keeps only clients that Pr_Object_Router links to both this employee and
        ' this route.
        sSQL &= " inner join Pr_Object_Router pr on o.s_ID=pr.ObjectId and pr.EmpId=@empId and pr.RouterId=@routerId"
        Select Case iTypeClient
            Case 0 'Tat ca khach hang

            Case 1 'Khach hang co don chua giao
                ' Keeps clients having at least one v_fullOrder row whose iState is NULL, 0 or 2;
                ' Distinct stops a client with several such orders from appearing more than once.
                sSQL &= " JOIN (select Distinct s_ObjectID from v_fullOrder where isnull(iState,0)in(0,2)) as v ON v.s_ObjectID=o.s_ID"
            Case 2 'Khach hang Du no

                ' Keeps clients with a positive TotalNew in V_NumberIncomeNew, leaving out rows
                ' whose s_Order_ID equals the literal shown; Distinct again gives one row per
                ' client.
                sSQL &= " JOIN (select Distinct Object_ID from V_NumberIncomeNew where TotalNew>0 AND s_Order_ID<>N'Đầu kỳ') as v ON v.Object_ID=o.s_ID"
        End Select
        sSQL &= ")as t"
        sSQL &= " where t.STT>=" & first & " and t.STT<=" & last
        Dim param As SqlClient.SqlParameter() = New SqlParameter(1) {}
        param(0) = New SqlParameter("@routerId", routerId)
        param(1) = New SqlParameter("@empId", empId)
        Dim dtClient As DataTable = getTableSQL(sSQL, param)
        If IsNothing(dtClient) OrElse dtClient.Rows.Count <= 0 Then
            Return listClient
        End If
        Dim client As ClientModel
        For Each row As DataRow In dtClient.Rows
            client = New ClientModel
            client.ID = row("s_ID").ToString
            client.ClientCode = row("s_Object_ID").ToString
            client.FullName = row("s_Name").ToString
            client.Phone = row("s_Phone1").ToString
            client.Address = row("s_Address").ToString
            listClient.Add(client)
        Next
        Return listClient
    End Function
    ''' <summary>
    ''' Unpaged search over the employee's clients on a route, using the same iTypeClient joins as
    ''' the paged list. A keyword is matched as a substring of client code, name or first phone,
    ''' with single quotes doubled because it is written into the SQL. A Nothing keyword compares
    ''' equal to an empty string in VB, so it skips the filter and, like an empty one, returns every
    ''' linked client.
    ''' </summary>
    Public Function findClient(ByVal keyword As String, ByVal RouterId As Integer, ByVal empId As String, ByVal iTypeClient As Integer) As List(Of ClientModel)
        Dim listClient As New List(Of ClientModel)
        Dim sSQL As String = "select o.s_ID,o.s_Object_ID,o.s_Name,o.s_Phone1,o.s_Address from ls_Objects o"
        sSQL &= " inner join Pr_Object_Router pr on o.s_ID=pr.ObjectId AND pr.RouterId=@RouterId and pr.EmpId=@empId"
        Select Case iTypeClient
            Case 0 'Tat ca khach hang
            Case 1 'Khach hang co don chua giao
                sSQL &= " JOIN (select Distinct s_ObjectID from v_fullOrder where isnull(iState,0)in(0,2)) as v ON v.s_ObjectID=o.s_ID"
            Case 2 'Khach hang Du no
                sSQL &= " JOIN (select Distinct Object_ID from V_NumberIncomeNew where TotalNew>0 AND s_Order_ID<>N'Đầu kỳ') as v ON v.Object_ID=o.s_ID"
        End Select

        If keyword <> "" Then
            sSQL &= " where  "
            sSQL &= " (o.s_Object_ID like N'%" & keyword.Replace("'", "''") & "%'"
            sSQL &= " or o.s_Name like N'%" & keyword.Replace("'", "''") & "%'"
            sSQL &= " or o.s_Phone1 like '%" & keyword.Replace("'", "''") & "%')"
        End If
        Dim param As SqlClient.SqlParameter() = New SqlParameter(1) {}
        param(0) = New SqlParameter("@routerId", RouterId)
        param(1) = New SqlParameter("@empId", empId)

        Dim dtClient As DataTable = getTableSQL(sSQL, param)
        If IsNothing(dtClient) OrElse dtClient.Rows.Count <= 0 Then
            Return listClient
        End If
        Dim client As ClientModel
        For Each row As DataRow In dtClient.Rows
            client = New ClientModel
            client.ID = row("s_ID").ToString
            client.ClientCode = row("s_Object_ID").ToString
            client.FullName = row("s_Name").ToString
            client.Phone = row("s_Phone1").ToString
            client.Address = row("s_Address").ToString
            listClient.Add(client)
        Next
        Return listClient
    End Function

    ''' <summary>
    ''' Asks sp_GetIndexOrder which Ls_Orders_ table suffix holds orders for a date and returns the
    ''' first column of the first row. An empty string means no row came back or the call failed,
    ''' and callers treat it as having no orders table to use.
    ''' </summary>
    Private Function getIndexTable(ByVal dayMonth As Date) As String
        Dim dt As DataTable = getTableSQL("Exec sp_GetIndexOrder @dayMonth", New SqlParameter("@dayMonth", dayMonth))
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Return dt.Rows(0)(0)
        End If
        Return ""
    End Function


    ''' <summary>
    ''' Sets iState, Reason and s_Col2 (the employee) on one order in the table chosen by
    ''' getIndexTable for dtDate, then optionally replaces its photo. Returns False when no table is
    ''' found or either write fails; the two writes are separate calls, so a False from the photo
    ''' step comes after the new state has already been saved.
    ''' </summary>
    Public Function setStateOfOrder(ByVal empId As String, ByVal orderId As String, ByVal dtDate As DateTime, ByVal iState As Integer, ByVal reason As String, ByVal img As Byte()) As Boolean
        ' A Nothing reason becomes empty text so @reason carries a value, and Reason is stored as
        ' empty text rather than NULL.
        If reason Is Nothing Then
            reason = ""
        End If
        Dim strIndexTable As String = getIndexTable(dtDate)
        If strIndexTable = "" Then
            Return False
        End If
        ' Only the table suffix returned by the stored procedure is inserted into the text; every
        ' value is sent as a parameter.
        Dim sSQL As String = "Update [Ls_Orders_" & strIndexTable & "] set iState=@iState,Reason=@reason,s_Col2=@empId where s_ID=@orderId"
        Dim param As SqlClient.SqlParameter() = New SqlParameter(3) {}
        param(0) = New SqlParameter("@orderId", orderId)
        param(1) = New SqlParameter("@iState", iState)
        param(2) = New SqlParameter("@reason", reason)
        param(3) = New SqlParameter("@empId", empId)

        If Not execSQL(sSQL, param) Then
            Return False
        End If

        If Not img Is Nothing Then
            ' Delete then insert in one batch leaves a single photo row for the order; the new row
            ' holds only the image, so any Address and Pos stored by UpdateAddressOrder on the old
            ' row are removed.
            sSQL = "Delete from Pr_Order_Photo where OrderId=@orderId" & vbCrLf &
                " Insert into Pr_Order_Photo(ID,OrderId,Img)values(newid(),@orderId,@img)"

            ' Fresh parameter objects are required because the earlier ones remain owned by the
            ' first command's collection.
            param = New SqlParameter(1) {New SqlParameter("@orderId", orderId), New SqlParameter("@img", img)}
            If Not execSQL(sSQL, param) Then
                Return False
            End If
        End If
        Return True
    End Function

    Public Function UpdateAddressOrder(ByVal orderId As String, ByVal Address As String, ByVal Pos As String, ByVal img As Byte()) As Boolean
        Dim sSQL As String = ""
        sSQL = "if not exists(Select top 1 1 from Pr_Order_Photo where OrderId=@orderId)"
        sSQL &= " Insert into Pr_Order_Photo(ID,OrderId,Address,Pos)values(newid(),@orderId,@Address,@Pos)"
        sSQL &= " Else"
        sSQL &= " Update Pr_Order_Photo Set Address=@Address,Pos=@Pos"
        sSQL &= " where OrderId=@orderId"
        Dim param As SqlClient.SqlParameter() = New SqlParameter(3) {}
        param(0) = New SqlParameter("@orderId", orderId)
        param(1) = New SqlParameter("@Address", Address)
        param(2) = New SqlParameter("@Pos", Pos)
        If Not img Is Nothing AndAlso img.Length > 10 Then
            sSQL &= " Update Pr_Order_Photo Set img=@img where OrderId=@orderId"
            param(3) = New SqlParameter("@img", img)
        End If

        If Not execSQL(sSQL, param) Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Lists a client's orders from the Ls_Orders_ table chosen for dtDate, limited by getQueryDate
    ''' with equal bounds to a range from that day up to the next. When no table is found for the
    ''' date the list comes back empty.
    ''' </summary>
    Public Function getListOrderByClientId(ByVal clientId As String, ByVal dtDate As DateTime) As List(Of OrderModel)
        Dim listOrder As New List(Of OrderModel)

        Dim strIndexTable As String = getIndexTable(dtDate)
        If Not strIndexTable = "" Then
            Dim sSQL As String = "select s_ID,s_Order_ID,dt_OrderDate,m_OrderTotal from [Ls_Orders_" & strIndexTable & "]"
            sSQL &= " where s_ObjectID=@clientId AND " + getQueryDate(dtDate, dtDate, "dt_OrderDate")
            Dim param As SqlClient.SqlParameter() = New SqlParameter(1) {}
            param(0) = New SqlParameter("@clientId", clientId)
            param(1) = New SqlParameter("@dtDate", dtDate)
            Dim dtOrder As DataTable = getTableSQL(sSQL, param)
            If Not IsNothing(dtOrder) AndAlso dtOrder.Rows.Count > 0 Then
                dtOrder.DefaultView.Sort = "dt_OrderDate desc"
            End If
            Dim oj As OrderModel
            For Each row As DataRow In dtOrder.Rows
                oj = New OrderModel
                oj.ID = row("s_ID").ToString
                oj.Code = row("s_Order_ID").ToString
                oj.CreateDate = CDate(row("dt_OrderDate"))
                oj.Total = CDbl(row("m_OrderTotal"))
                listOrder.Add(oj)
            Next
        End If
        Return listOrder
    End Function
    Public Function getListOrderNotPay(ByVal clientId As String, ByVal indexCurrent As Integer) As List(Of OrderModel)
        ' Pages 20 at a time over a client's V_NumberIncomeNew rows with positive TotalNew,
        ' numbered by NumberID descending and leaving out rows whose s_Order_ID equals the literal
        ' shown. A NULL daymonth becomes the fixed fallback date written in the code.
        Dim first As Integer = indexCurrent + 1, last As Integer = indexCurrent + 20
        Dim listOrder As New List(Of OrderModel)
        Dim sSQL As String = ""
        sSQL = "select * from (select ROW_NUMBER() OVER(ORDER BY v.NumberID DESC) AS STT, v.NumberID,v.s_Order_ID,v.daymonth,v.TotalNew"
        sSQL &= " FROM V_NumberIncomeNew v "
        sSQL &= " WHERE v.TotalNew>0 and v.Object_ID=@clientId and v.s_Order_ID<>N'Đầu kỳ')as t where t.STT>=" & first & " and t.STT<=" & last

        Dim dtOrder As DataTable = getTableSQL(sSQL, New SqlParameter("@clientId", clientId))
        Dim oj As OrderModel
        If Not IsNothing(dtOrder) AndAlso dtOrder.Rows.Count > 0 Then
            dtOrder.DefaultView.Sort = "daymonth desc"
            For Each row As DataRow In dtOrder.Rows
                oj = New OrderModel
                oj.ID = row("NumberID").ToString
                oj.Code = row("s_Order_ID").ToString
                oj.CreateDate = CDate(IsNull(row("daymonth"), CDate("1900-1-1")))
                oj.Total = CDbl(row("TotalNew"))
                listOrder.Add(oj)
            Next
        End If
        Return listOrder
    End Function
    ''' <summary>
    ''' Pages 20 at a time over the client's V_FullOrder orders whose iState is NULL, 0 or 2,
    ''' numbered by s_ID descending.
    ''' </summary>
    Public Function getListOrderNotDelivery(ByVal clientId As String, ByVal dtDate As DateTime, ByVal indexCurrent As Integer) As List(Of OrderModel)
        Dim first As Integer = indexCurrent + 1, last As Integer = indexCurrent + 20
        Dim listOrder As New List(Of OrderModel)
        Dim sSQL As String = "select * from (select ROW_NUMBER() OVER(ORDER BY s_ID DESC) AS STT, s_ID,s_Order_ID,dt_OrderDate,m_OrderTotal"
        sSQL &= " from V_FullOrder where s_ObjectID=@clientId and isnull(iState,0) in(0,2))as t"
        sSQL &= " where t.STT>=" & first & " and t.STT<=" & last
        Dim param As SqlClient.SqlParameter() = New SqlParameter(1) {}
        param(0) = New SqlParameter("@clientId", clientId)
        param(1) = New SqlParameter("@dtDate", dtDate)
        Dim dtOrder As DataTable = getTableSQL(sSQL, param)
        If Not IsNothing(dtOrder) AndAlso dtOrder.Rows.Count > 0 Then
            dtOrder.DefaultView.Sort = "dt_OrderDate desc"
        End If
        Dim oj As OrderModel
        For Each row As DataRow In dtOrder.Rows
            oj = New OrderModel
            oj.ID = row("s_ID").ToString
            oj.Code = row("s_Order_ID").ToString
            oj.CreateDate = CDate(row("dt_OrderDate"))
            oj.Total = CDbl(row("m_OrderTotal"))
            listOrder.Add(oj)
        Next
        Return listOrder
    End Function
    ''' <summary>
    ''' Returns up to 10 of the client's V_NumberIncomeNew rows with positive TotalNew whose
    ''' s_Order_ID contains the keyword. The keyword travels as a parameter joined to % inside the
    ''' SQL, so no quote doubling is needed; a Nothing keyword becomes empty text, and '%%' then
    ''' matches every non-NULL code.
    ''' </summary>
    Public Function findOrderNotPay(ByVal clientId As String, ByVal keyword As String) As List(Of OrderModel)
        Dim listOrder As New List(Of OrderModel)
        Dim sSQL As String = ""
        sSQL = "select top 10 v.NumberID,v.s_Order_ID,v.daymonth,v.TotalNew"
        sSQL &= " FROM V_NumberIncomeNew v "
        sSQL &= " WHERE v.TotalNew>0 and v.Object_ID=@clientId and v.s_Order_ID like N'%' + @keyword + N'%'"

        Dim dtOrder As DataTable = getTableSQL(sSQL, New SqlParameter("@clientId", clientId), New SqlParameter("@keyword", If(keyword, "")))
        Dim oj As OrderModel
        If Not IsNothing(dtOrder) AndAlso dtOrder.Rows.Count > 0 Then
            dtOrder.DefaultView.Sort = "daymonth desc"
        End If
        For Each row As DataRow In dtOrder.Rows
            oj = New OrderModel
            oj.ID = row("NumberID").ToString
            oj.Code = row("s_Order_ID").ToString
            oj.CreateDate = CDate(row("daymonth"))
            oj.Total = CDbl(row("TotalNew"))
            listOrder.Add(oj)
        Next
        Return listOrder
    End Function

#End Region


#Region "InComeMV"

    ''' <summary>
    ''' Removes one receipt and the rows that depend on it in a single batch. The balance update
    ''' must come first because it reads the Ls_Income row: for i_PaymentReason 0 with i_PaymentDebt
    ''' 0 or 1 it adds m_Total minus m_Diff back to the client's m_PrepayCus, e.g. 500 and 20 add
    ''' 480. Payment-type rows and number-income links are deleted next, then the receipt itself.
    ''' </summary>
    Private Function DELETEDB_INCOME(ByVal ID As String) As Boolean
        Dim sSQL As String = ""
        sSQL = "Update Ls_Objects set m_PrepayCus=m_PrepayCus+(ls.m_Total -isnull(ls.m_Diff,0))" & vbCrLf
        sSQL &= " From Ls_Income ls where ls.i_PaymentReason = 0 AND ls.i_PaymentDebt IN (0,1)"
        sSQL &= " AND Ls_Objects.s_ID=ls.s_Object_ID AND ls.s_ID=@s_ID" & vbCrLf
        sSQL &= " Delete from PR_IncomePaymentType where s_Income_ID=@s_ID" & vbCrLf
        sSQL &= " Delete from PR_NumberIncome where s_IncomeID=@s_ID" & vbCrLf
        sSQL &= " Delete from LS_Income where [s_ID]=@s_ID"
        Return execSQL(sSQL, New SqlParameter("@s_ID", ID))
    End Function
    ''' <summary>
    ''' Finds one receipt whose s_IDDebt points at the given receipt; the table holds at most one
    ''' s_ID row, or is Nothing on failure.
    ''' </summary>
    Private Function getSIDDebt(ByVal SID As String) As DataTable
        Dim param As SqlClient.SqlParameter() = New SqlParameter(0) {New SqlParameter("@SID", SID)}
        Dim str As String = ""
        str = "Select TOP 1 s_ID from LS_Income Where s_IDDebt=@SID"
        Dim tblPurchase As DataTable = getTableSQL(str, param)
        Return tblPurchase
    End Function
    ''' <summary>
    ''' Saves a receipt by always inserting it. An empty s_ID marks a new receipt and receives a
    ''' GUID; a set s_ID first deletes the stored receipt and the receipt linked to it through
    ''' s_IDDebt, with the balance reversal DELETEDB_INCOME performs, and then inserts again under
    ''' the same s_ID. IsAdd ends True only in that replace case. Ls_Objects balance updates ride in
    ''' the same batch as the insert, while details are cleared and reinserted one call at a time,
    ''' so a False can arrive after the receipt itself is saved.
    ''' </summary>
    Public Function UPDATEDB_INCOME(ByVal m As MLS_Income) As Boolean
        Dim sSQLCol As String = ""
        Dim sSQLValue As String = ""
        Dim sSQL As String = ""
        Dim IsAdd As Boolean = True
        If m.s_ID = "" Then
            IsAdd = False
            m.s_ID = getNewID()
        Else
            ' The stored row is removed first so the INSERT below can reuse the same s_ID without
            ' a key clash.
            If Not DELETEDB_INCOME(m.s_ID) Then
                Return False
            End If
            Dim tblSIDDebt As DataTable = getSIDDebt(m.s_ID)
            Dim sIDDebt As String = ""
            ' Only one linked receipt is removed, because getSIDDebt reads TOP 1.
            If tblSIDDebt.Rows.Count > 0 Then sIDDebt = IsNull(tblSIDDebt.Rows(0)("s_ID"), "")
            If sIDDebt <> "" Then
                If Not DELETEDB_INCOME(sIDDebt) Then 'Xóa phần đặt trước của phiếu thu nếu có
                    Return False
                End If
            End If

        End If
        ' The column list and the value list are built side by side; every optional column
        ' appended to one must be appended to the other in the same position, or values land in
        ' the wrong columns.
        sSQL = "INSERT INTO [LS_Income]"
        sSQLCol = " IsDuyet,i_PaymentReason,s_CardType,s_CardNumber,f_PerCard,m_Diff,[s_ID], [s_NumberID], [dt_DayMonth], [m_Total], [m_Discount], [s_PaymentReason], "
        sSQLCol &= "[i_PaymentDebt], [b_isCash], [s_Note], [s_Word], [s_Payer], [s_Creator], [s_Editor], "
        sSQLCol &= "[dt_Create], [dt_Edit], [b_isCashFromOrder], [s_IDDebt], [m_PrepayNext] "
        sSQLValue = " @IsDuyet,@i_PaymentReason,@s_CardType,@s_CardNumber,@f_PerCard,@m_Diff,@s_ID, @s_NumberID, @dt_DayMonth, @m_Total, @m_Discount, @s_PaymentReason, "
        sSQLValue &= "@i_PaymentDebt, @b_isCash, @s_Note, @s_Word, @s_Payer,@s_Creator,  "
        ' For a replaced receipt the caller's s_Editor and dt_Create are kept and dt_Edit takes
        ' the server time; a new receipt gets a NULL editor, a creation time from the server and a
        ' NULL edit time.
        If IsAdd Then
            sSQLValue &= " @s_Editor,@dt_Create, GETDATE(), "
        Else
            sSQLValue &= " NULL,GETDATE(), Null, "
        End If
        sSQLValue &= "   @b_isCashFromOrder, @s_IDDebt, @m_PrepayNext"
        ' s_Object_ID and the group and item columns are always listed, with a literal null when
        ' the value is empty, because a parameter holding DBNull would be dropped by execSQL; the
        ' other optional columns are simply left out when empty.
        If Not m.s_Object_ID = "" Then
            sSQLCol &= ", [s_Object_ID]"
            sSQLValue &= ", @s_Object_ID"
        Else
            sSQLCol &= ", [s_Object_ID]"
            sSQLValue &= ", null"
        End If
        If Not m.s_Order_ID = "" Then
            sSQLCol &= ", [s_Order_ID]"
            sSQLValue &= ", @s_Order_ID"
        End If
        If Not m.i_GroupItem_ID = "" Then
            sSQLCol &= ",[i_GroupItem_ID]"
            sSQLValue &= ",@i_GroupItem_ID"
        Else
            sSQLCol &= ",[i_GroupItem_ID]"
            sSQLValue &= ",null"
        End If
        If Not m.i_Item_ID = "" Then
            sSQLCol &= ",[i_Item_ID]"
            sSQLValue &= ",@i_Item_ID"
        Else
            sSQLCol &= ",[i_Item_ID]"
            sSQLValue &= ",null"
        End If
        If Not m.s_Bank_ID = "" Then
            sSQLCol &= ",[s_Bank_ID]"
            sSQLValue &= ",@s_Bank_ID"
        End If
        If Not m.s_ConfirmConsignID = "" Then
            sSQLCol &= ",[s_ConfirmConsignID]"
            sSQLValue &= ",@s_ConfirmConsignID"
        End If
        If Not m.s_TransCurr = "" Then
            sSQLCol &= ",[s_TransCurr]"
            sSQLValue &= ",@s_TransCurr"
        End If
        If Not m.s_EmployeeID = "" Then
            sSQLCol &= ",[s_EmployeeID]"
            sSQLValue &= ",@s_EmployeeID"
        End If

        sSQL = sSQL & "(" & sSQLCol & ") VALUES (" & sSQLValue & ")"

        ' Example: m_Total 1000, m_Discount 50 and m_Diff 20 give T = 1030, the amount taken off
        ' m_PrepayCus for debt types 0 and 1.
        Dim Total As Double = System.Convert.ToDouble(m.m_Total + m.m_Discount - m.m_Diff)

        ' Balance updates apply only when i_PaymentReason is 0: types 0 and 1 take T off
        ' m_PrepayCus, 1 also takes m_Total off Instock_Deposit_Income, 2 adds m_Total to it, 3
        ' takes m_Total off Instock_Deposit_Outcome, and any other type changes no balance. isnull
        ' lets a NULL balance start from 0.
        If m.i_PaymentReason = 0 Then
            'Udpate lai so tien khach hang dat truoc (chuyen tu no khach hang)
            Select Case m.i_PaymentDebt
                Case 0 'Dat truoc
                    sSQL &= " Update Ls_Objects set m_PrepayCus=isnull(m_PrepayCus,0)-@T where s_ID=@s_Object_ID"
                Case 1 'Tra lien
                    sSQL &= " Update Ls_Objects set m_PrepayCus=isnull(m_PrepayCus,0)-@T where s_ID=@s_Object_ID"
                    sSQL &= " Update Ls_Objects set Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)-@m_Total where s_ID=@s_Object_ID"
                Case 2 'Dung no
                    sSQL &= " Update Ls_Objects set Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)+@m_Total where s_ID=@s_Object_ID"
                Case 3 'Tra truoc
                    sSQL &= " Update Ls_Objects set Instock_Deposit_Outcome=isnull(Instock_Deposit_Outcome,0)-@m_Total where s_ID=@s_Object_ID"
            End Select

        End If

        Dim param As SqlClient.SqlParameter() = New SqlParameter(35) {}
        param(0) = New SqlParameter("@s_ID", m.s_ID)
        param(1) = New SqlParameter("@s_NumberID", m.s_NumberID)
        param(2) = New SqlParameter("@dt_DayMonth", m.dt_DayMonth)
        param(3) = New SqlParameter("@s_Object_ID", m.s_Object_ID)
        param(4) = New SqlParameter("@i_Item_ID", m.i_Item_ID)
        param(5) = New SqlParameter("@m_Total", m.m_Total)
        param(6) = New SqlParameter("@m_Discount", m.m_Discount)
        param(7) = New SqlParameter("@s_PaymentReason", m.s_PaymentReason)
        param(8) = New SqlParameter("@i_PaymentDebt", m.i_PaymentDebt)
        param(9) = New SqlParameter("@s_Bank_ID", m.s_Bank_ID)
        param(10) = New SqlParameter("@b_isCash", m.b_isCash)
        param(11) = New SqlParameter("@s_Note", m.s_Note)
        param(12) = New SqlParameter("@s_Word", m.s_Word)
        param(13) = New SqlParameter("@s_Payer", m.s_Payer)
        param(14) = New SqlParameter("@s_ConfirmConsignID", m.s_ConfirmConsignID)
        param(15) = New SqlParameter("@s_Creator", m.s_Creator)
        param(16) = New SqlParameter("@s_Editor", m.s_Editor)
        param(17) = New SqlParameter("@dt_Create", m.dt_Create)
        param(18) = New SqlParameter("@dt_Edit", m.dt_Edit)
        param(19) = New SqlParameter("@b_isCashFromOrder", m.b_isCashFromOrder)
        param(20) = New SqlParameter("@m_OldPrepay", m.m_OldPrepay)
        param(21) = New SqlParameter("@m_BankMoney", m.m_BankMoney)
        param(22) = New SqlParameter("@m_OldBankMoney", m.m_OldBankMoney)
        param(23) = New SqlParameter("@s_IDDebt", m.s_IDDebt)
        param(24) = New SqlParameter("@m_PrepayNext", m.m_PrepayNext)
        param(25) = New SqlParameter("@s_Order_ID", m.s_Order_ID)
        param(26) = New SqlParameter("@i_GroupItem_ID", m.i_GroupItem_ID)
        param(27) = New SqlParameter("@s_TransCurr", m.s_TransCurr)
        param(28) = New SqlParameter("@m_Diff", m.m_Diff)
        param(29) = New SqlParameter("@s_CardType", m.s_CardType)
        param(30) = New SqlParameter("@s_CardNumber", m.s_CardNumber)
        param(31) = New SqlParameter("@f_PerCard", m.f_PerCard)
        param(32) = New SqlParameter("@s_EmployeeID", m.s_EmployeeID)
        param(33) = New SqlParameter("@i_PaymentReason", m.i_PaymentReason)
        param(34) = New SqlParameter("@IsDuyet", m.IsDuyet)
        param(35) = New SqlParameter("@T", Total)
        ' The receipt insert and balance updates succeed or fail as one call; detail deletes then
        ' run only for a replaced receipt, and each detail is linked to this s_ID before its own
        ' insert.
        If execSQL(sSQL, param) Then
            If IsAdd Then
                If Not DELETEDB_INCOME_DETAIL_PAYMENTTYPE(m.s_ID) Then
                    Return False
                End If
            End If
            ' One failed payment-type insert stops the loop and returns False, keeping the rows
            ' already written.
            If Not m.arrIncomePaymentType Is Nothing Then
                For Each detail_new As MPR_IncomePaymentType In m.arrIncomePaymentType
                    detail_new.s_Income_ID = m.s_ID
                    If Not UPDATE_INCOME_DETAIL_PAYMENTTYPE(detail_new) Then
                        Return False
                    End If
                Next
            End If

            If IsAdd Then
                If Not DELETEDB_INCOME_DETAIL(m.s_ID) Then
                    Return False
                End If
            End If
            If Not m.arrNumberIncome Is Nothing Then
                For Each detail_new As MPR_NumberIncome In m.arrNumberIncome
                    detail_new.s_IncomeID = m.s_ID
                    If Not UPDATE_INCOME_DETAIL(detail_new) Then
                        Return False
                    End If
                Next
            End If
            Return True
        Else
        End If
        Return False
    End Function
    ''' <summary>
    ''' Inserts one Pr_NumberIncome row under a new GUID, which is also written back to the s_ID of
    ''' the object passed in.
    ''' </summary>
    Private Function UPDATE_INCOME_DETAIL(ByVal m As MPR_NumberIncome) As Boolean
        m.s_ID = getNewID()
        Dim str As String
        str = "INSERT INTO [Pr_NumberIncome]([s_ID], [s_IncomeID], [s_NumberID], [m_Total], [s_Note]) "
        str += " VALUES (@s_ID, @s_IncomeID, @s_NumberID, @m_Total, @s_Note)"
        Dim param As SqlClient.SqlParameter() = New SqlParameter(4) {}
        param(0) = New SqlParameter("@s_ID", m.s_ID)
        param(1) = New SqlParameter("@s_IncomeID", m.s_IncomeID)
        param(2) = New SqlParameter("@s_NumberID", m.s_NumberID)
        param(3) = New SqlParameter("@m_Total", m.m_Total)
        param(4) = New SqlParameter("@s_Note", m.s_Note)
        Return execSQL(str, param)
    End Function
    ''' <summary>
    ''' Clears a receipt's number-income rows through sp_Delete_NumberIncome and returns execSQL's
    ''' success flag.
    ''' </summary>
    Private Function DELETEDB_INCOME_DETAIL(ByVal s_IncomeID As String) As Boolean
        Dim str As String = "Exec [sp_Delete_NumberIncome] @s_IncomeID"
        Dim param As SqlClient.SqlParameter() = New SqlParameter(0) {}
        param(0) = New SqlParameter("@s_IncomeID", s_IncomeID)
        Return execSQL(str, param)
    End Function

    '----------------------------PR_IncomePaymentType
    Private Function UPDATE_INCOME_DETAIL_PAYMENTTYPE(ByVal m As MPR_IncomePaymentType) As Boolean
        m.s_ID = getNewID()
        Dim str As String
        str = "INSERT INTO [PR_IncomePaymentType]([s_ID], [s_Income_ID], [m_Total], [i_Currency], [m_Exchange], [s_Note])"
        str += " VALUES(@s_ID, @s_Income_ID, @m_Total, @i_Currency, @m_Exchange, @s_Note)"
        Dim param As SqlClient.SqlParameter() = New SqlParameter(5) {}
        param(0) = New SqlParameter("@s_ID", m.s_ID)
        param(1) = New SqlParameter("@s_Income_ID", m.s_Income_ID)
        param(2) = New SqlParameter("@m_Total", m.m_Total)
        param(3) = New SqlParameter("@i_Currency", m.i_Currency)
        param(4) = New SqlParameter("@m_Exchange", m.m_Exchange)
        param(5) = New SqlParameter("@s_Note", m.s_Note)
        Return execSQL(str, param)
    End Function
    ''' <summary>
    ''' Clears a receipt's payment-type rows through sp_Delete_IncomePaymentType and returns
    ''' execSQL's success flag.
    ''' </summary>
    Private Function DELETEDB_INCOME_DETAIL_PAYMENTTYPE(ByVal s_IncomeID As String) As Boolean
        Dim str As String = "Exec [sp_Delete_IncomePaymentType] @s_Income_ID"
        Dim param As SqlClient.SqlParameter() = New SqlParameter(0) {}
        param(0) = New SqlParameter("@s_Income_ID", s_IncomeID)
        Return execSQL(str, param)
    End Function
    '--------------------------
#End Region

#Region "PurchaseOrderMV"

    ''' <summary>
    ''' Inserts a new purchase order or updates an existing one, then writes its details. An empty
    ''' s_ID gets a GUID and an INSERT stamped with server time for s_FullOrderDate and dt_Create;
    ''' otherwise an UPDATE by s_ID sets the editable fields plus s_Editor and dt_Edit. IsAdd is
    ''' True only for the update, and then the stored detail rows are deleted before each detail is
    ''' inserted again.
    ''' </summary>
    Public Function UPDATEDB_PO(ByVal m As MLS_PurchaseOrder) As Boolean
        Dim sSQLCol As String = ""
        Dim sSQLValue As String = ""
        Dim sSQL As String = ""
        Dim IsAdd As Boolean = False
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            sSQL = "INSERT INTO [LS_PurchaseOrders]"
            sSQLCol = " isMobile, [s_ID], [s_Order_ID], [s_Char],[dt_OrderDate], [s_EmployeeID], [s_Object_ID],"
            sSQLCol &= "[s_DeliverableAddress], [s_PayableAddress], [s_ContactID], [m_Ordertotal], [s_Note],"
            sSQLCol &= "[f_VAT], [m_VAT], [m_OrderTotalDiscount], [m_per], [f_Per], [s_Word], [s_GroupProduct],"
            sSQLCol &= "[s_FullOrderDate], [s_SymbolInvoice], [s_Invoice], [m_Exchange], [b_isFinish],"
            sSQLCol &= "[s_Quote_ID], [b_isPartially], [b_isEnough], [b_isOver], [s_State], [d_EndDate],"
            sSQLCol &= "[s_DiscountDetail_ID], [i_TermID], [s_Creator], [dt_Create],"
            sSQLCol &= "[s_StateID], [b_isTrackOrder], [s_StateFinish], [s_StateFinishID],[b_inspect],[s_IDFromHQ]"

            sSQLValue = " @isMobile, @s_ID, @s_Order_ID, @s_Char, @dt_OrderDate, @s_EmployeeID, @s_Object_ID,"
            sSQLValue &= "@s_DeliverableAddress, @s_PayableAddress, @s_ContactID, @m_Ordertotal, @s_Note,"
            sSQLValue &= "@f_VAT, @m_VAT, @m_OrderTotalDiscount, @m_per, @f_Per, @s_Word, @s_GroupProduct,"
            sSQLValue &= "GETDATE(), @s_SymbolInvoice, @s_Invoice, @m_Exchange, @b_isFinish, @s_Quote_ID,"
            sSQLValue &= "@b_isPartially, @b_isEnough, @b_isOver, @s_State, @d_EndDate, "
            sSQLValue &= "@s_DiscountDetail_ID,@i_TermID, @s_Creator, GETDATE(),"
            sSQLValue &= "@s_StateID, @b_isTrackOrder, @s_StateFinish, @s_StateFinishID,@b_inspect,@s_IDFromHQ"

            ' i_ItemID is written only when non-zero, so a zero leaves the column at its default
            ' on insert and unchanged on update.
            If Not m.i_ItemID = 0 Then
                sSQLCol &= ",[i_ItemID] "
                sSQLValue &= ",@i_ItemID "
            End If
            sSQL = sSQL & "(" & sSQLCol & ")values(" & sSQLValue & ")" & vbCrLf
        Else
            IsAdd = True
            sSQL = "UPDATE [LS_PurchaseOrders] SET [s_Order_ID]=@s_Order_ID, [s_Char]=@s_Char,"
            sSQL &= "[dt_OrderDate]=@dt_OrderDate, [s_EmployeeID]=@s_EmployeeID,"
            sSQL &= "[s_Object_ID]=@s_Object_ID, [s_DeliverableAddress]=@s_DeliverableAddress,"
            sSQL &= "[s_PayableAddress]=@s_PayableAddress, [s_ContactID]=@s_ContactID,"
            sSQL &= "[m_Ordertotal]=@m_Ordertotal, [s_Note]=@s_Note, [f_VAT]=@f_VAT, [m_VAT]=@m_VAT,"
            sSQL &= "[m_OrderTotalDiscount]=@m_OrderTotalDiscount, [m_per]=@m_per, [f_Per]=@f_Per,"
            sSQL &= "[s_Word]=@s_Word, [s_GroupProduct]=@s_GroupProduct,"
            sSQL &= "[s_SymbolInvoice]=@s_SymbolInvoice,"
            sSQL &= "[s_Invoice]=@s_Invoice, [m_Exchange]=@m_Exchange, [b_isFinish]=@b_isFinish,"
            sSQL &= "[s_Quote_ID]=@s_Quote_ID, [b_isPartially]=@b_isPartially, [b_isEnough]=@b_isEnough,"
            sSQL &= "[b_isOver]=@b_isOver, [s_State]=@s_State, [d_EndDate]=@d_EndDate,"
            sSQL &= "[s_DiscountDetail_ID]=@s_DiscountDetail_ID, [i_TermID]=@i_TermID,"
            sSQL &= "[s_Editor]=@s_Editor, [dt_Edit]=GETDATE(),"
            sSQL &= "[s_StateID]=@s_StateID ,[b_inspect]=@b_inspect"
            If Not m.i_ItemID = 0 Then
                sSQL &= ",[i_ItemID]=@i_ItemID"
            End If
            ' For a tracked, unfinished order whose s_StateFinishID is 2, the finish state is
            ' reset to empty and -1 and the state moves to the label with s_StateID 1. These
            ' changes are made on the caller's object before the parameters are built, so @s_State
            ' and @s_StateID, already in the SET list, carry the new values; the finish columns
            ' join the SET list only in this case.
            If m.b_isTrackOrder Then   'lv đẩy qua đặt hàng
                If m.b_isFinish Then
                Else
                    If (m.s_StateFinishID = 2) Then
                        m.s_StateFinish = ""
                        m.s_StateFinishID = -1
                        m.s_State = "Đang xuất"
                        m.s_StateID = 1
                        sSQL &= " , [s_StateFinish]=@s_StateFinish, [s_StateFinishID]=@s_StateFinishID "
                    End If
                End If
            End If
            sSQL &= " Where [s_ID]=@s_ID" & vbCrLf

        End If
        ' One array serves both statements; each statement names only the parameters it uses.
        Dim param As SqlClient.SqlParameter() = New SqlParameter(41) {}
        param(0) = New SqlParameter("@s_ID", m.s_ID)
        param(1) = New SqlParameter("@s_Order_ID", m.s_Order_ID)
        param(2) = New SqlParameter("@s_Char", m.s_Char)
        param(3) = New SqlParameter("@i_ItemID", m.i_ItemID)
        param(4) = New SqlParameter("@dt_OrderDate", m.dt_OrderDate)
        param(5) = New SqlParameter("@s_EmployeeID", m.s_EmployeeID)
        param(6) = New SqlParameter("@s_Object_ID", m.s_Object_ID)
        param(7) = New SqlParameter("@s_DeliverableAddress", m.s_DeliverableAddress)
        param(8) = New SqlParameter("@s_PayableAddress", m.s_PayableAddress)
        param(9) = New SqlParameter("@s_ContactID", m.s_ContactID)
        param(10) = New SqlParameter("@m_Ordertotal", m.m_Ordertotal)
        param(11) = New SqlParameter("@s_Note", m.s_Note)
        param(12) = New SqlParameter("@f_VAT", m.f_VAT)
        param(13) = New SqlParameter("@m_VAT", m.m_VAT)
        param(14) = New SqlParameter("@m_OrderTotalDiscount", m.m_OrderTotal_Discount)
        param(15) = New SqlParameter("@m_per", m.m_Per)
        param(16) = New SqlParameter("@f_Per", m.f_Per)
        param(17) = New SqlParameter("@i_IDSort", m.i_IDSort)
        param(18) = New SqlParameter("@s_Word", m.s_Word)
        param(19) = New SqlParameter("@s_GroupProduct", m.s_GroupProduct)
        param(20) = New SqlParameter("@s_FullOrderDate", m.s_FullOrderDate)
        param(21) = New SqlParameter("@s_SymbolInvoice", m.s_SymbolInvoice)
        param(22) = New SqlParameter("@s_Invoice", m.s_Invoice)
        param(23) = New SqlParameter("@m_Exchange", m.m_Exchange)
        param(24) = New SqlParameter("@b_isFinish", m.b_isFinish)
        param(25) = New SqlParameter("@s_Quote_ID", m.s_Quote_ID)
        param(26) = New SqlParameter("@b_isPartially", m.b_isPartially)
        param(27) = New SqlParameter("@b_isEnough", m.b_isEnough)
        param(28) = New SqlParameter("@b_isOver", m.b_isOver)
        param(29) = New SqlParameter("@s_State", m.s_State)
        param(30) = New SqlParameter("@d_EndDate", m.d_EndDate)
        param(31) = New SqlParameter("@s_DiscountDetail_ID", m.s_DiscountDetail_ID)
        param(32) = New SqlParameter("@i_TermID", m.i_TermID)
        param(33) = New SqlParameter("@s_Creator", m.s_Creator)
        param(34) = New SqlParameter("@s_Editor", m.s_Editor)
        param(35) = New SqlParameter("@s_StateID", m.s_StateID)
        param(36) = New SqlParameter("@b_isTrackOrder", m.b_isTrackOrder)
        param(37) = New SqlParameter("@s_StateFinish", m.s_StateFinish)
        param(38) = New SqlParameter("@s_StateFinishID", m.s_StateFinishID)
        param(39) = New SqlParameter("@b_inspect", m.b_inspect)
        param(40) = New SqlParameter("@s_IDFromHQ", m.s_IDFromHQ)
        param(41) = New SqlParameter("@isMobile", m.isMobile)
        ' Details are written one call at a time after the header, so a False can come after the
        ' order and some of its details are already saved.
        If execSQL(sSQL, param) Then
            If IsAdd Then
                If Not DELETEDB_PO_DETAIL(m.s_ID) Then
                    Return False
                End If
            End If
            If Not m.arrDetail Is Nothing Then
                For Each detail_new As MPR_PurchaseOrderDetail In m.arrDetail
                    detail_new.s_OrderID = m.s_ID
                    If Not UPDATE_PO_DETAIL(detail_new) Then
                        Return False
                    End If
                Next
            End If

            Return True
        Else
        End If

        Return False
    End Function

#Region "PurchaseOrderDetail"

    ''' <summary>
    ''' Inserts one PR_PurchaseOrderDetails row under a new GUID that is written back to the object
    ''' passed in; the s_Unit column receives the model's s_Unit_ID.
    ''' </summary>
    Private Function UPDATE_PO_DETAIL(ByVal m As MPR_PurchaseOrderDetail) As Boolean
        m.s_ID = getNewID()
        Dim str As String
        str = "INSERT INTO [PR_PurchaseOrderDetails]([s_ID], [s_OrderID], [s_Product_ID], [f_Quantity],"
        str = str & "[f_QuantitySend], [m_Price], [f_Discount], [m_Discount], [f_VAT], [s_Store_ID], [s_Unit],"
        str = str & "[f_Convert], [s_Note], [i_nDaySend],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5])"
        str = str & " VALUES (@s_ID, @s_OrderID, @s_Product_ID, @f_Quantity,"
        str = str & "@f_QuantitySend, @m_Price, @f_Discount, @m_Discount, @f_VAT, @s_Store_ID, @s_Unit,"
        str = str & "@f_Convert, @s_Note, @i_nDaySend,@f_QD1,@f_QD2,@f_QD3,@f_QD4,@f_QD5)"
        Dim param As SqlClient.SqlParameter() = New SqlParameter(24) {}
        param(0) = New SqlParameter("@s_ID", m.s_ID)
        param(1) = New SqlParameter("@s_OrderID", m.s_OrderID)
        param(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        param(3) = New SqlParameter("@f_Quantity", m.f_Quantity)
        param(4) = New SqlParameter("@f_QuantitySend", m.f_QuantitySend)
        param(5) = New SqlParameter("@m_Price", m.m_Price)
        param(6) = New SqlParameter("@f_Discount", m.f_Discount)
        param(7) = New SqlParameter("@m_Discount", m.m_Discount)
        param(8) = New SqlParameter("@f_VAT", m.f_VAT)
        param(9) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
        param(10) = New SqlParameter("@s_Unit", m.s_Unit_ID)
        param(11) = New SqlParameter("@f_Convert", m.f_Convert)
        param(12) = New SqlParameter("@s_Note", m.s_Note)
        param(13) = New SqlParameter("@i_nDaySend", m.i_nDaySend)
        param(14) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        param(15) = New SqlParameter("@b_isDiscountProduct", m.b_isDiscountProduct)
        param(16) = New SqlParameter("@s_DiscountDetail_ID", m.s_DiscountDetail_ID)
        param(17) = New SqlParameter("@s_DiscountProductDetail_ID", m.s_DiscountProductDetail_ID)
        param(18) = New SqlParameter("@s_DiscountProductDetail_Level_ID", m.s_DiscountProductDetail_Level_ID)
        param(19) = New SqlParameter("@b_isEnclose", m.b_isEnclose)
        param(20) = New SqlParameter("@f_QD1", m.f_QD1)
        param(21) = New SqlParameter("@f_QD2", m.f_QD2)
        param(22) = New SqlParameter("@f_QD3", m.f_QD3)
        param(23) = New SqlParameter("@f_QD4", m.f_QD4)
        param(24) = New SqlParameter("@f_QD5", m.f_QD5)
        Return execSQL(str, param)
    End Function

    ''' <summary>
    ''' Clears an order's detail rows through sp_Delete_PurchaseOrderDetails so UPDATEDB_PO can
    ''' insert the current set again.
    ''' </summary>
    Private Function DELETEDB_PO_DETAIL(ByVal s_Order_ID As String) As Boolean
        Dim str As String = "Exec sp_Delete_PurchaseOrderDetails @s_Order_ID"
        Dim param As SqlClient.SqlParameter() = New SqlParameter(0) {}
        param(0) = New SqlParameter("@s_Order_ID", s_Order_ID)
        Return execSQL(str, param)
    End Function

#End Region

#End Region

#Region "Report"
    ''' <summary>
    ''' Product groups the user may read: a group is included when Pr_FunRight_Ext holds a row with
    ''' R = 1 for the user whose FuncID is the group's s_ID. Rows come sorted by name, and NULL
    ''' columns become empty text or 0.
    ''' </summary>
    Public Function getListItemGroupByUserId(ByVal userId As String) As List(Of MLS_ProductGroups)
        Dim listItem As New List(Of MLS_ProductGroups)
        Dim sSQL As String = "select * from ls_ProductGroups g"
        sSQL &= " where exists(select FuncID from Pr_FunRight_Ext f where f.R=1 and f.UID=@userId and f.FuncID=g.s_ID)"
        sSQL &= " Order by s_Name"
        Dim param As SqlClient.SqlParameter() = New SqlParameter(0) {}
        param(0) = New SqlParameter("@userId", userId)
        Dim dtProductGroup As DataTable = getTableSQL(sSQL, param)
        If IsNothing(dtProductGroup) OrElse dtProductGroup.Rows.Count <= 0 Then
            Return listItem
        End If
        Dim oj As MLS_ProductGroups
        For Each row As DataRow In dtProductGroup.Rows
            oj = New MLS_ProductGroups
            oj.s_ID = IsNull(row("s_ID"), "")
            oj.s_ProductGroup_ID = IsNull(row("s_ProductGroup_ID"), "")
            oj.s_Name = IsNull(row("s_Name"), "")
            oj.s_Note = IsNull(row("s_Note"), "")
            oj.s_BranchID = IsNull(row("s_BranchID"), "")
            oj.i_Ordinal = IsNull(row("i_Ordinal"), 0)
            listItem.Add(oj)
        Next
        Return listItem
    End Function
    ''' <summary>
    ''' Purchase orders the user created between two dates, optionally for one client, each with the
    ''' client's name. dtTo moves one day on so that BETWEEN, which compares against midnight, takes
    ''' in the whole last day. Ordinal counts from 1 in the order the rows were returned; s_StateID
    ''' 0, 1 and 2 map to fixed labels and any other value leaves State unset.
    ''' </summary>
    Public Function getReportSalesByUserId(ByVal userId As String, ByVal clientId As String, ByVal dtFrom As Date, ByVal dtTo As Date) As List(Of RevenueModel)
        dtTo = dtTo.AddDays(1)
        Dim listDT As New List(Of RevenueModel)
        Dim sSQL As String = "select ls.s_Order_ID,ls.dt_OrderDate,ls.m_OrderTotal,ls.s_StateID,o.s_Name from ls_PurchaseOrders ls inner join ls_objects o on ls.s_Object_ID=o.s_ID"
        sSQL &= " where ls.s_Creator=@userId and (ls.dt_OrderDate between '" & dtFrom.ToString("yyyy-MM-dd") & "' and '" & dtTo.ToString("yyyy-MM-dd") & "')"
        ' @clientId is always added below; the SQL only refers to it when a client id was given.
        If Not clientId Is Nothing AndAlso clientId <> "" Then
            sSQL &= " and ls.s_Object_ID=@clientId"
        End If
        Dim param As SqlClient.SqlParameter() = New SqlParameter(1) {}
        param(0) = New SqlParameter("@userId", userId)
        param(1) = New SqlParameter("@clientId", clientId)
        Dim dtReport As DataTable = getTableSQL(sSQL, param)
        If Not IsNothing(dtReport) AndAlso dtReport.Rows.Count > 0 Then
            dtReport.DefaultView.Sort = "dt_OrderDate desc"
            Dim oj As RevenueModel
            For Each row As DataRow In dtReport.Rows
                oj = New RevenueModel
                oj.Ordinal = listDT.Count + 1
                oj.Code = row("s_Order_ID").ToString
                oj.ClientName = row("s_Name").ToString
                oj.SaleDate = CDate(row("dt_OrderDate"))
                oj.Total = CDbl(row("m_OrderTotal"))
                Select Case CInt(row("s_StateID"))
                    Case 0
                        oj.State = "Đang đặt hàng"
                    Case 1
                        oj.State = "Đang xuất"
                    Case 2
                        oj.State = "Đã hủy"
                End Select
                listDT.Add(oj)
            Next
        End If
        Return listDT
    End Function
    ''' <summary>
    ''' Orders in v_FullOrder for an employee between two dates that have at least one
    ''' PR_NumberIncome row, each with the client's name. A NULL iState counts as 0; states 0, 1 and
    ''' 2 get a label and are kept, while any other state gets a label but is not added, so Ordinal
    ''' stays consecutive over the kept rows. Example: states 0, 5, 1 give ordinals 1 and 2.
    ''' </summary>
    Public Function getReportSalesReal(ByVal empId As String, ByVal dtFrom As Date, ByVal dtTo As Date) As List(Of RevenueModel)
        dtTo = dtTo.AddDays(1)
        Dim listDT As New List(Of RevenueModel)
        Dim sSQL As String = "select ls.s_Order_ID,ls.dt_OrderDate,ls.m_OrderTotal,ls.iState,o.s_Name"
        sSQL &= " from v_FullOrder ls"
        sSQL &= " join ls_objects o on ls.s_ObjectID=o.s_ID"
        sSQL &= " where ls.s_EmployeeID=@empId and (ls.dt_OrderDate between '" & dtFrom.ToString("yyyy-MM-dd") & "' and '" & dtTo.ToString("yyyy-MM-dd") & "')"
        ' Exists keeps only orders that PR_NumberIncome references through s_NumberID.
        sSQL &= " AND Exists(Select TOP 1 1 from PR_NumberIncome pr where ls.s_ID=pr.s_NumberID)"

        Dim param As SqlClient.SqlParameter() = New SqlParameter(1) {}
        param(0) = New SqlParameter("@empId", empId)
        Dim dtReport As DataTable = getTableSQL(sSQL, param)
        If Not IsNothing(dtReport) AndAlso dtReport.Rows.Count > 0 Then
            dtReport.DefaultView.Sort = "dt_OrderDate desc"
            Dim oj As RevenueModel, state As Integer
            For Each row As DataRow In dtReport.Rows
                state = IsNull(row("iState"), 0)
                oj = New RevenueModel
                oj.Ordinal = listDT.Count + 1
                oj.Code = row("s_Order_ID").ToString
                oj.ClientName = row("s_Name").ToString
                oj.SaleDate = CDate(row("dt_OrderDate"))
                oj.Total = CDbl(row("m_OrderTotal"))
                Select Case state
                    Case 0
                        oj.State = "Chưa giao"
                        listDT.Add(oj)
                    Case 1
                        oj.State = "Trọn vẹn"
                        listDT.Add(oj)
                    Case 2
                        oj.State = "Giao 1 phần"
                        listDT.Add(oj)
                    Case Else
                        oj.State = "Rớt toa"
                End Select
            Next
        End If
        Return listDT
    End Function

    Public Function getListInDebt(ByVal userId As String, ByVal clientId As String, ByVal ngay As String) As List(Of InDebtModel)
        Dim listDT As New List(Of InDebtModel)
        Dim sSQL As String = "select i.s_NumberID,i.dt_daymonth,i.m_Total,o.s_Name "
        sSQL &= " from ls_Income i inner join ls_Objects o on i.s_Object_ID=o.s_ID where 1=1"
        If Not clientId Is Nothing AndAlso clientId <> "" Then
            sSQL &= " and i.s_Object_ID=@clientId"
        End If
        If Not userId Is Nothing AndAlso userId <> "" Then
            sSQL &= " and i.s_EmployeeID=@userId"
        End If
        If Not ngay Is Nothing AndAlso ngay <> "" Then

            sSQL &= " and datediff(day,dt_dayMonth,@ngay)=0"
        End If
        Dim param As SqlClient.SqlParameter() = New SqlParameter(2) {}
        param(0) = New SqlParameter("@clientId", clientId)
        param(1) = New SqlParameter("@userId", userId)
        param(2) = New SqlParameter("@ngay", If(ngay, ""))
        Dim dtReport As DataTable = getTableSQL(sSQL, param)
        If Not IsNothing(dtReport) AndAlso dtReport.Rows.Count > 0 Then
            Dim oj As InDebtModel
            For Each row As DataRow In dtReport.Rows
                oj = New InDebtModel
                oj.Code = row("s_NumberID").ToString
                oj.CreateDate = CDate(row("dt_daymonth"))
                oj.ClientName = row("s_Name").ToString
                oj.Total = CDbl(row("m_Total"))
                listDT.Add(oj)
            Next
        End If
        Return listDT
    End Function

    ''' <summary>
    ''' Pages 20 visible products at a time, numbered by product code, limited to groups the user
    ''' may read in Pr_FunRight_Ext and optionally to one group. The permission test sits inside the
    ''' numbered subquery, so products the user may not see never take up page positions.
    ''' </summary>
    Public Function getListItemByGroupId(ByVal userId As String, ByVal groupId As String, ByVal indexCurrent As Integer) As List(Of ItemModel)
        Dim first As Integer = indexCurrent + 1, last As Integer = indexCurrent + 20
        Dim listClient As New List(Of ItemModel)
        Dim sSQL As String = "select * from (select ROW_NUMBER() OVER(ORDER BY s_Product_ID ASC) AS STT,s_ID,s_Product_ID,s_Name,s_Unit,m_UnitPrice,m_UnitPurchase"
        sSQL &= " from Ls_Products p"
        sSQL &= " where p.b_Visible=1"
        If Not groupId Is Nothing AndAlso groupId <> "" Then
            sSQL &= " AND p.s_ProductGroupID=@groupId"
        End If
        sSQL &= " AND exists(select FuncID from Pr_FunRight_Ext where R=1 and [UID]=@userId and FuncID=p.s_ProductGroupID)"
        sSQL &= ")as t where t.STT>=" & first & " and t.STT<=" & last
        Dim param As SqlClient.SqlParameter() = New SqlParameter(1) {}
        param(0) = New SqlParameter("@groupId", groupId)
        param(1) = New SqlParameter("@userId", userId)
        Dim dtProduct As DataTable = getTableSQL(sSQL, param)
        If Not IsNothing(dtProduct) AndAlso dtProduct.Rows.Count > 0 Then
            Dim client As ItemModel
            For Each row As DataRow In dtProduct.Rows
                client = New ItemModel
                client.ItemId = row("s_ID").ToString
                client.ItemCode = row("s_Product_ID").ToString
                client.ItemName = row("s_Name").ToString
                client.ItemUnit = row("s_Unit").ToString
                client.ItemSale = CDbl(row("m_UnitPrice"))
                client.ItemBuy = CDbl(row("m_UnitPurchase"))
                listClient.Add(client)
            Next
        End If
        Return listClient
    End Function
    ''' <summary>
    ''' Up to 10 visible products the user may read whose name or code contains the keyword. Quotes
    ''' in the keyword are doubled because it is written into the SQL, and keyword must not be
    ''' Nothing since Replace is called on it directly.
    ''' </summary>
    Public Function findItem(ByVal keyword As String, ByVal userId As String) As List(Of ItemModel)
        Dim listItem As New List(Of ItemModel)
        Dim sSQL As String = "select top 10 s_ID,s_Product_ID,s_Name,m_UnitPrice,m_UnitPurchase,s_Unit from Ls_Products p"
        sSQL &= " where p.b_Visible=1 AND (p.s_Name like N'%" & keyword.Replace("'", "''") & "%' or p.s_Product_ID like N'%" & keyword.Replace("'", "''") & "%')"
        sSQL &= " and exists(select FuncID from Pr_FunRight_Ext f where f.R=1 and f.[UID]=@userId and f.FuncID=p.s_ProductGroupID)"
        Dim dtProduct As DataTable = getTableSQL(sSQL, New SqlParameter("@userId", userId))
        Dim oj As ItemModel
        If Not IsNothing(dtProduct) AndAlso dtProduct.Rows.Count > 0 Then
            For Each row As DataRow In dtProduct.Rows
                oj = New ItemModel
                oj.ItemId = row("s_ID").ToString
                oj.ItemCode = row("s_Product_ID").ToString
                oj.ItemName = row("s_Name").ToString
                oj.ItemUnit = row("s_Unit").ToString
                oj.ItemBuy = CDbl(row("m_UnitPurchase"))
                oj.ItemSale = CDbl(row("m_UnitPrice"))
                listItem.Add(oj)
            Next
        End If
        Return listItem
    End Function
    Public Function findItemByUserId_GroupId(ByVal keyword As String, ByVal userId As String, ByVal groupId As String) As List(Of ItemModel)
        Dim listItem As New List(Of ItemModel)
        Dim sSQL As String = "select top 10 s_ID,s_Product_ID,s_Name,m_UnitPrice,m_UnitPurchase,s_Unit from Ls_Products p"
        sSQL &= " where p.b_Visible=1 AND (p.s_Name like N'%" & keyword.Replace("'", "''") & "%' or p.s_Product_ID like N'%" & keyword.Replace("'", "''") & "%')"
        If Not groupId Is Nothing AndAlso groupId <> "" Then
            sSQL &= " and p.s_ProductGroupID=@groupId"
        End If

        sSQL &= " and exists(select FuncID from Pr_FunRight_Ext f where f.R=1 and f.[UID]=@userId and f.FuncID=p.s_ProductGroupID)"
        Dim param As SqlClient.SqlParameter() = New SqlParameter(1) {}
        param(0) = New SqlParameter("@groupId", groupId)
        param(1) = New SqlParameter("@userId", userId)
        Dim dtProduct As DataTable = getTableSQL(sSQL, param)
        If Not IsNothing(dtProduct) AndAlso dtProduct.Rows.Count > 0 Then
            Dim oj As ItemModel
            For Each row As DataRow In dtProduct.Rows
                oj = New ItemModel
                oj.ItemId = row("s_ID").ToString
                oj.ItemCode = row("s_Product_ID").ToString
                oj.ItemName = row("s_Name").ToString
                oj.ItemUnit = row("s_Unit").ToString
                oj.ItemBuy = CDbl(row("m_UnitPurchase"))
                oj.ItemSale = CDbl(row("m_UnitPrice"))
                listItem.Add(oj)
            Next
        End If
        Return listItem
    End Function

#End Region

    ''' <summary>
    ''' Every Ls_Router row ordered by ID, or Nothing when the query fails.
    ''' </summary>
    Public Function getListRouter() As DataTable
        Dim dt As DataTable = getTableSQL("Select * from Ls_Router Order by ID")
        Return dt
    End Function

End Class
