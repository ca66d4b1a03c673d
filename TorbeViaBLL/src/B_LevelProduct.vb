''' <summary>
''' Forwards each level-product call, arguments unchanged, to one DAL_LevelProduct instance created
''' with the object and returns its result without added logic. Errors the data layer raises through
''' _error reach subscribers as _errorRaise with the same message.
''' </summary>
Public Class B_LevelProduct
    Private WithEvents cls As New TorbeVia.DAL.DAL_LevelProduct

    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function UPDATEDB(ByVal m As TorbeVia.Model.M_LevelProduct) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function CheckDelete(ByVal S_ID As String) As Boolean
        Return cls.CheckDelete(S_ID)
    End Function
    Public Function getInfo(ByVal s_ID As String) As Model.M_LevelProduct
        Return cls.getInfo(s_ID)
    End Function
    Public Function getLevelGroup(ByVal ID As String) As DataTable
        Return cls.getLevelGroup(ID)
    End Function

    ''' <summary>
    ''' Called with no argument, this runs with i_Level set to -1. A String argument instead selects
    ''' the Group_ID overload of getList further down.
    ''' </summary>
    Public Function getList(Optional ByVal i_Level As Integer = -1) As DataTable
        Return cls.getList(i_Level)
    End Function
    Public Function getListBrand() As DataTable
        Return cls.getListBrand()
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup()
    End Function

    ''' <summary>
    ''' Passing a BrandID selects this overload. The parameterless getListGroup above reaches the
    ''' data layer's version that takes no arguments.
    ''' </summary>
    Public Function getListGroup(ByVal BrandID As String) As DataTable
        Return cls.getListGroup(BrandID)
    End Function
    Public Function getList(ByVal Group_ID As String) As DataTable
        Return cls.getList(Group_ID)
    End Function
    Public Function DELETEDB(ByVal s_ID As String) As Boolean
        Return cls.DELETEDB(s_ID)
    End Function
    Public Function DELETEROOT(ByVal s_ID As String) As Boolean
        Return cls.DELETEROOT(s_ID)
    End Function

    Public Function getAllChild(ByVal s_ID As String) As DataTable
        Return cls.getAllChild(s_ID)
    End Function

    Public Function getListChild(ByVal s_ID As String) As DataTable
        Return cls.getListChild(s_ID)
    End Function
    Public Function getNextOrdinal(ByVal i_Level As Integer) As Integer
        Return cls.getNextOrdinal(i_Level)
    End Function
    Public Function CheckDuplicate(ByVal ID As String, ByVal s_ID As String, ByVal i_Level As Integer) As Boolean
        Return cls.CheckDuplicate(ID, s_ID, i_Level)
    End Function
    Public Function getContent(ByVal s_ID As String) As DataSet
        Return cls.getContent(s_ID)
    End Function
End Class
