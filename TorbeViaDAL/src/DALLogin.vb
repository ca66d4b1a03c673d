Imports System.Data.SqlClient
''' <summary>
''' Login and connection settings: the connection file (Server, Database, UserName, Password and
''' SaveConfig come from DALSQL), the head-office address and store of tblConfig, the users of
''' LS_USER, the computers of tmp_Listcomputer and the database version of tblVersion.
''' </summary>
Public Class DALLogin
    Inherits DALSQL

    Private Function getConfigValue(ByVal sCol As String) As String
        Dim dt As DataTable = getTableSQL("Select top 1 [" & sCol & "] as V from tblConfig")
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return ""
        Return IsNull(dt.Rows(0)("V"), "").ToString
    End Function

    ''' <summary>
    ''' Address of the head-office service; "" when none is set.
    ''' </summary>
    Public Function getURLHQ() As String
        Return getConfigValue("URLHQ")
    End Function

    ''' <summary>
    ''' This store's code at head office; "" when none is set.
    ''' </summary>
    Public Function getStoreID() As String
        Return getConfigValue("StoreID")
    End Function

    ''' <summary>
    ''' The LS_USER row of this login name (empty table when there is none, Nothing when the query
    ''' fails).
    ''' </summary>
    Public Function getUser(ByVal UID As String) As DataTable
        Return getTableSQL("Select * from LS_USER where s_UID=@UID", New SqlParameter("@UID", UID))
    End Function

    ''' <summary>
    ''' Marks this computer's row of tmp_Listcomputer (s1 the computer name) with the address it
    ''' logs in from (s3), whether it is logged in (s4 1/0) and when (s2). Rows are only updated:
    ''' the list of computers itself belongs to the licence check.
    ''' </summary>
    Public Sub UpDateComputerLogin(ByVal ComputerName As String, ByVal UserName As String, ByVal isLogin As Boolean)
        execSQL("Update tmp_Listcomputer set s2=getdate(), s3=@s3, s4=@s4 where s1=@s1", New SqlParameter("@s1", ComputerName), New SqlParameter("@s3", UserName), New SqlParameter("@s4", If(isLogin, "1", "0")))
    End Sub

    ''' <summary>
    ''' Records the user logged in on this computer (s5 of its tmp_Listcomputer row).
    ''' </summary>
    Public Sub setUserLogin(ByVal UID As String)
        execSQL("Update tmp_Listcomputer set s5=@s5 where s1=@s1", New SqlParameter("@s1", My.Computer.Name), New SqlParameter("@s5", UID))
    End Sub

    ''' <summary>
    ''' The program version the database was last brought to (0 when none is recorded).
    ''' </summary>
    Public ReadOnly Property getInfoVersion() As Integer
        Get
            Dim dt As DataTable = getTableSQL("Select isnull(max(i_Version),0) as V from tblVersion")
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return 0
            Return CInt(dt.Rows(0)("V"))
        End Get
    End Property

    ''' <summary>
    ''' Records that the database now serves this program version.
    ''' </summary>
    Public Sub UpgrageVersion(ByVal iVersion As Integer)
        execSQL("if exists(Select top 1 1 from tblVersion) Update tblVersion set i_Version=@v else Insert into tblVersion(i_Version) values(@v)", New SqlParameter("@v", iVersion))
    End Sub

    ''' <summary>
    ''' True when the database belongs to this version name: the one recorded in tblVersion, or
    ''' any name while none is recorded (the name is then recorded).
    ''' </summary>
    Public Function CheckVersion_Name(ByVal sName As String) As Boolean
        Dim dt As DataTable = getTableSQL("Select top 1 isnull(s_Version_Name,'') as N from tblVersion")
        If dt Is Nothing Then Return False
        If dt.Rows.Count = 0 OrElse dt.Rows(0)("N").ToString = "" Then
            Return execSQL("if exists(Select top 1 1 from tblVersion) Update tblVersion set s_Version_Name=@n else Insert into tblVersion(i_Version,s_Version_Name) values(0,@n)", New SqlParameter("@n", sName))
        End If
        Return dt.Rows(0)("N").ToString = sName
    End Function
End Class
