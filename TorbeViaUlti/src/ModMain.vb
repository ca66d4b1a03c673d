Imports System.Data.SqlClient
''' <summary>
''' Shared state and database helpers of the utility library. The connection comes from the
''' Config.dat that frmConnectDB writes (srv, db, uid and the Encrypt1 password), read again on
''' every call so a file just saved is used at once. The licence checks here only read: they make
''' no key and register nothing.
''' </summary>
Public Module ModMain
    Public Enum Language
        TiengViet = 1
    End Enum
    ''' <summary>
    ''' i_TypeID of PR_Events: 1 is an error entry (DALSQL.WriteLog), 2 a saved change.
    ''' </summary>
    Public Enum TypeEvents
        Event_Save_OK = 2
    End Enum

    ''' <summary>
    ''' The database in use: the one read from Config.dat, or the one the program sets.
    ''' </summary>
    Public m_DB As String = ""
    ''' <summary>
    ''' The machine key made by ClsSecAppKey once the database registration passed CheckAppServer;
    ''' empty until then.
    ''' </summary>
    Friend m_strSerial As String = ""
    ''' <summary>
    ''' Trial length counted from the first use recorded on this machine.
    ''' </summary>
    Private Const DEMO_DAYS As Integer = 30
    Private Const FILE_CONFIG As String = "Config.dat"
    Private Const KEY_BEGIN As String = "BeginUsing"
    Private Const FORMAT_BEGIN As String = "yyyy-MM-dd HH:mm:ss"

    ''' <summary>
    ''' Registration type: 2 when the database carries an AppServer registration (a row in
    ''' tmp_duphongdulieu, whose keys CheckAppServer then verifies), 0 when it carries none.
    ''' </summary>
    Friend ReadOnly Property nTypeReg() As Integer
        Get
            Dim dt As DataTable = getTableSQL("Select top 1 1 as c from sysobjects where xtype='U' and name='tmp_duphongdulieu'")
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return 0
            dt = getTableSQL("Select count(*) as c from tmp_duphongdulieu")
            If dt Is Nothing OrElse dt.Rows.Count = 0 OrElse CInt(dt.Rows(0)("c")) = 0 Then Return 0
            Return 2
        End Get
    End Property

    ''' <summary>
    ''' Checks the program's registry key (HKLM\SOFTWARE\Rentarel, through ClsUti): it must hold
    ''' the first-use stamp, which the first run writes there. False when the registry cannot be
    ''' written or read back.
    ''' </summary>
    Public Function CheckRegClasskey() As Boolean
        Dim clsu As New ClsUti
        Dim sBegin As String = clsu.GetKeyInRegister(KEY_BEGIN)
        If sBegin = "" Then
            clsu.CreateKeyInRegister(KEY_BEGIN, Format(Now, FORMAT_BEGIN))
            sBegin = clsu.GetKeyInRegister(KEY_BEGIN)
        End If
        Dim dBegin As Date
        Return Date.TryParseExact(sBegin, FORMAT_BEGIN, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dBegin)
    End Function

    ''' <summary>
    ''' True when registered (the machine key was made, see m_strSerial), or while the trial lasts:
    ''' DEMO_DAYS from the first-use stamp. A missing or unreadable stamp, or one in the future
    ''' (clock turned back), ends the trial.
    ''' </summary>
    Public Function CheckDemofromBeginUsing() As Boolean
        If m_strSerial IsNot Nothing AndAlso m_strSerial <> "" Then Return True
        Dim dBegin As Date
        If Not Date.TryParseExact(New ClsUti().GetKeyInRegister(KEY_BEGIN), FORMAT_BEGIN, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dBegin) Then Return False
        If dBegin > Now Then Return False
        Return Now < dBegin.AddDays(DEMO_DAYS)
    End Function

    Private Function getConnectString() As String
        If Not IO.File.Exists(FILE_CONFIG) Then Return ""
        Try
            Dim ds As New DataSet
            ds.ReadXml(FILE_CONFIG)
            If Not ds.Tables.Contains("ConfigConnect") Then Return ""
            Dim tb As DataTable = ds.Tables("ConfigConnect")
            Dim srv As String = "", db As String = "", uid As String = "", pwd As String = ""
            For Each row As DataRow In tb.Rows
                If tb.Columns.Contains("srv") Then srv = row("srv").ToString
                If tb.Columns.Contains("db") Then db = row("db").ToString
                If tb.Columns.Contains("uid") Then uid = row("uid").ToString
                If tb.Columns.Contains("pwd") Then pwd = row("pwd").ToString
                If pwd <> "<DEFAULT_PASSWORD>" Then pwd = New ClsUti().Decrypt1(pwd)
            Next
            If srv = "" OrElse db = "" Then Return ""
            m_DB = db
            Return MakeConnectString(srv, db, uid, pwd)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Function MakeConnectString(ByVal srv As String, ByVal db As String, ByVal uid As String, ByVal pwd As String) As String
        Dim b As New SqlConnectionStringBuilder
        b.DataSource = srv
        b.InitialCatalog = db
        b.UserID = uid
        b.Password = pwd
        Return b.ConnectionString
    End Function

    Private Function FillTable(ByVal sConn As String, ByVal strSQL As String, ByVal listParameter() As SqlParameter) As DataTable
        If sConn = "" Then Return Nothing
        Try
            Using cn As New SqlConnection(sConn)
                cn.Open()
                Dim com As New SqlCommand(strSQL, cn)
                If listParameter IsNot Nothing Then
                    For Each par As SqlParameter In listParameter
                        If par IsNot Nothing Then com.Parameters.Add(par)
                    Next
                End If
                Dim tb As New DataTable
                Dim da As New SqlDataAdapter(com)
                da.Fill(tb)
                Return tb
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs a query on the configured database; Nothing when there is no configuration or the
    ''' query fails.
    ''' </summary>
    Friend Function getTableSQL(ByVal strSQL As String, ByVal ParamArray listParameter() As SqlParameter) As DataTable
        Return FillTable(getConnectString(), strSQL, listParameter)
    End Function

    ''' <summary>
    ''' Runs a query on the given server and database (used before any configuration is saved).
    ''' </summary>
    Friend Function getTableSQL(ByVal strSQL As String, ByVal srv As String, ByVal db As String, ByVal uid As String, ByVal pwd As String) As DataTable
        Return FillTable(MakeConnectString(srv, db, uid, pwd), strSQL, Nothing)
    End Function

    Friend Function execSQL(ByVal strSQL As String, ByVal ParamArray listParameter() As SqlParameter) As Boolean
        Dim sConn As String = getConnectString()
        If sConn = "" Then Return False
        Try
            Using cn As New SqlConnection(sConn)
                cn.Open()
                Dim com As New SqlCommand(strSQL, cn)
                If listParameter IsNot Nothing Then
                    For Each par As SqlParameter In listParameter
                        If par IsNot Nothing Then com.Parameters.Add(par)
                    Next
                End If
                com.ExecuteNonQuery()
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens and closes a connection to test the login; strErr gets the reason on failure.
    ''' </summary>
    Friend Function testcnn(ByVal srv As String, ByVal uid As String, ByVal pwd As String, ByVal db As String, ByRef strErr As String) As Boolean
        Try
            Using cn As New SqlConnection(MakeConnectString(srv, db, uid, pwd))
                cn.Open()
            End Using
            strErr = ""
            Return True
        Catch ex As Exception
            strErr = ex.Message
            Return False
        End Try
    End Function
End Module
