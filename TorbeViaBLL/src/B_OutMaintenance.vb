' Wraps a DAL_OutMaintenance instance and passes every call straight through to it, returning
' whatever it returns. The only logic of its own is relaying the DAL's _error event to callers as
' _errorRaise. Callers who need error messages must handle _errorRaise, because the methods add no
' checks of their own.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Imports System.Data.SqlClient
Public Class B_OutMaintenance
    ''' <summary>
    ''' WithEvents lets the Handles clause on cls__error subscribe to this instance. One DAL object
    ''' is created with each business object and reused by every call.
    ''' </summary>
    Private WithEvents cls As New DAL_OutMaintenance
    Public Event _errorRaise(ByVal messege As String)

#Region "Error raise"
    ''' <summary>
    ''' Passes the message on unchanged. If no caller handles _errorRaise, RaiseEvent does nothing
    ''' and the message is lost.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#End Region
    Public Function getOrdinal() As Integer
        ' Nothing is passed as the DAL's only argument, so how it is treated is decided there.
        Return cls.getOrdinal(Nothing)
    End Function
    Public Function IsDupplicate(ByVal NumberId As String, ByVal id As String) As Boolean
        Return cls.IsDupplicate(NumberId, id)
    End Function
    ''' <summary>
    ''' The record and the MLS_Order go to the DAL in a single call, so how the two are saved
    ''' together is left to that call.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As M_OutMaintenance, ByVal mXK As MLS_Order) As Boolean
        Return cls.UPDATEDB(m, mXK)
    End Function
    Public Function getInfo(ByVal id As String) As M_OutMaintenance
        Return cls.getInfo(id)
    End Function
    Public Function getList(ByVal iCase As Integer, ByVal dtFrom As DateTime, ByVal dtTo As DateTime, ByVal phone As String, ByVal Serial As String, ByVal Imei As String, ByVal CN As Integer) As DataTable
        Return cls.getList(iCase, dtFrom, dtTo, phone, Serial, Imei, CN)
    End Function
    ''' <summary>
    ''' Because sophieuxk is ByRef, any change the DAL makes to it through a ByRef parameter reaches
    ''' the caller's variable.
    ''' </summary>
    Public Function DeleteDB(ByVal id As String, ByRef sophieuxk As String) As Boolean
        Return cls.DeleteDB(id, sophieuxk)
    End Function
    Public Function Capnhattrahang(ByVal ID As String, ByVal trahang As Boolean) As Boolean
        Return cls.Capnhattrahang(ID, trahang)
    End Function
    'Report
    Public Function rptThongkesuachua(ByVal dtFrom As DateTime, ByVal dtTo As DateTime, ByVal nhanvien As String, ByVal CN As Integer) As DataTable
        Return cls.rptThongkesuachua(dtFrom, dtTo, nhanvien, CN)
    End Function
End Class
