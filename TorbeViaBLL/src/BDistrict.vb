' Business-layer wrapper for district records that forwards every call to one DALDistrict instance
' and returns its result unchanged, adding no checks of its own. Failures reported by the data
' layer through its _error event are re-raised as _errorRaise, so callers who need the message
' text must subscribe to _errorRaise.
Imports System
Imports System.Data
Imports TorbeVia.Model
Imports TorbeVia.DAL
''' <summary>
''' Tầng xử lý logic Đơn vị hành chính
''' </summary>
Public Class BDistrict
    ''' <summary>
    ''' Declared WithEvents so the Handles clause below binds to this instance's _error event;
    ''' assigning a new DALDistrict to the field rebinds the handler automatically.
    ''' </summary>
    Private WithEvents cls As New DALDistrict
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    ''' <summary>
    ''' Cập nhật HQ
    ''' </summary>
    Public Function UPDATEDB_HQ(ByVal m As MDistrict, ByVal isUpdateCodeSystem As Boolean) As Boolean
        ' The isUpdateCodeSystem flag is passed through untouched.
        Return cls.UPDATEDB_HQ(m, isUpdateCodeSystem)
    End Function
    
    Public Function UPDATEDB(ByVal m As MDistrict) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    ''' <summary>
    ''' ID and s_ID go to the data layer in this order; any duplicate rule is decided there.
    ''' </summary>
    Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(ID, s_ID)
    End Function
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Return cls.CheckDelete(ID)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function

    Public Function getList() As DataTable
        Return cls.getList()
    End Function
    Public Function getList(ByVal ID As String) As DataTable
        Return cls.getList(ID)
    End Function
    Public Function getInfo(ByVal ID As String) As MDistrict
        Return cls.getInfo(ID)
    End Function
    Public Function getListNation() As DataTable
        Return cls.getListNation()
    End Function
    Public Function getListProvince() As DataTable
        Return cls.getListProvince()
    End Function
    Public Function GetMaxOrderNo() As Integer
        Return cls.GetMaxOrderNo()
    End Function
    Public Function GetID(ByVal s_Province_ID As String) As String
        Return cls.GetID(s_Province_ID)
    End Function
    Function getCode(ByVal CodeID As String) As String
        Return cls.getCode(CodeID)
    End Function
End Class
