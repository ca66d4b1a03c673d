' Business-layer wrapper for product groups. Each call goes to one shared DALLS_ProductGroups
' object, whose result is returned unchanged and whose _error event is re-raised as _errorRaise.
' The exception is getListProduct, which reads through a new BOrder instead, so errors there do
' not pass through this class's event.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Public Class BProductGroup
    ''' <summary>
    ''' Declared WithEvents so that cls__error receives its _error event. It is shared by every
    ''' method of the instance except getListProduct.
    ''' </summary>
    Private WithEvents cls As New DALLS_ProductGroups
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function getList() As DataTable
        Return cls.getList
    End Function
    Public Function getList2(ByVal Branch_ID As String) As DataTable
        Return cls.getList2(Branch_ID)
    End Function
    Public Function getList2() As DataTable
        Return cls.getList2
    End Function
    ''' <summary>
    ''' Creates a separate BOrder on each call and returns its getListGroup result. Nothing here
    ''' subscribes to that object's events.
    ''' </summary>
    Public Function getListProduct() As DataTable
        Dim b As New BOrder
        Return b.getListGroup()
    End Function
    Public Function CheckExist(ByVal s_ID As String, ByVal isCode As Boolean) As Boolean
        Return cls.CheckExist(s_ID, isCode)
    End Function

    ''' <summary>
    ''' isUpdateCodeSystem defaults to False, and the data layer always receives an empty string as
    ''' its third argument, which callers cannot change.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_ProductGroups, Optional ByVal isUpdateCodeSystem As Boolean = False) As Boolean
        Return cls.UPDATEDB(m, isUpdateCodeSystem, "")
    End Function
    Public Function DeleteDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function getInfo(ByVal ID As String) As MLS_ProductGroups
        Return cls.getInfo(ID)
    End Function
    Public Function checkSave(ByVal ProductGroup_ID As String, ByVal s_ID As String) As Boolean
        Return cls.checkSave(ProductGroup_ID, s_ID)
    End Function
    Public Function checkDelete(ByVal ID As String) As Boolean
        Return cls.checkDelete(ID)
    End Function
    Public Function checkDelete_2(ByVal ID As String) As Boolean
        Return cls.checkDelete_2(ID)
    End Function
    Public Function getListBranch() As DataTable
        Return cls.getListBranch()
    End Function
    Public Function getID(ByVal s_GroupID As String) As String
        Return cls.getID(s_GroupID)
    End Function

    Public Function getCode(ByVal CodeID As String) As String
        Return cls.getCode(CodeID)
    End Function
    Public Function SetInfo(ByVal dr As DataRow, ByVal tb As DataTable) As MLS_ProductGroups
        Return cls.SetInfo(dr, tb)
    End Function

    Public Function countItem() As Integer
        Return cls.countItem
    End Function
End Class
