' Business-layer wrapper for color records that forwards each create, update, delete, lookup and
' delete-check call to one DALLS_color instance and returns its result unchanged.
Imports System
Imports System.Data
Imports TorbeVia.DAL
Imports TorbeVia.Model

''' <summary>
''' Tầng xử lý logic LS_color
''' </summary>
Public Class BLS_color
    Private WithEvents cls As New DALLS_color
    ''' <summary>
    ''' No handler in this class relays cls errors into this event.
    ''' </summary>
    Public Event _errorRaise(ByVal messege As String)
    Public Function UPDATEDB(ByVal m As MLS_color) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function getList() As DataTable
        Return cls.getList()
    End Function
    Public Function getInfo(ByVal ID As String) As MLS_color
        Return cls.getInfo(ID)
    End Function
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Return cls.CheckDelete(ID)
    End Function
End Class
