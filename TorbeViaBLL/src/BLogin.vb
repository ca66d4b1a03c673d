Imports TorbeVia.DAL

''' <summary>
''' Login: the user row, the computer's login mark and the database version, over one DALLogin.
''' </summary>
Public Class BLogin
    ''' <summary>
    ''' One DALLogin serves every call; its _error event reaches callers only through _errorRaise.
    ''' </summary>
    Private WithEvents cls As New DALLogin
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Function getUser(ByVal UID As String) As DataTable
        Return cls.getUser(UID)
    End Function
    ''' <summary>
    ''' The arguments are passed through unchanged; as a Sub it returns nothing, so failures surface
    ''' only through _errorRaise.
    ''' </summary>
    Public Sub UpDateComputerLogin(ByVal ComputerName As String, ByVal UserName As String, ByVal isLogin As Boolean)
        cls.UpDateComputerLogin(ComputerName, UserName, isLogin)
    End Sub
    Public Sub setUserLogin(ByVal UID As String)
        cls.setUserLogin(UID)
    End Sub
    ''' <summary>
    ''' Although it is a property, each read calls the data layer again; the value is not cached.
    ''' </summary>
    Public ReadOnly Property getInfoVersion() As Integer
        Get
            Return cls.getInfoVersion
        End Get
    End Property
    ''' <summary>
    ''' iVersion is passed as given; getInfoVersion above reads the stored version.
    ''' </summary>
    Public Sub UpgrageVersion(ByVal iVersion As Integer)
        cls.UpgrageVersion(iVersion)
    End Sub
    Public Function CheckVersion_Name(ByVal sName As String) As Boolean
        Return cls.CheckVersion_Name(sName)
    End Function
End Class
