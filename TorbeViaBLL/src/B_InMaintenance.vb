Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
''' <summary>
''' This handles customer repair intake. It wraps one DAL_InMaintenance and re-raises its errors as
''' _errorRaise.
''' </summary>
Public Class B_InMaintenance
  Private WithEvents cls As New DAL_InMaintenance
  ''' <summary>
  ''' iCase is passed unchanged, and the data layer decides which note it selects.
  ''' </summary>
  Public Function UpdateNote(ByVal iCase As Integer, ByVal s_ID As String, ByVal Note As String) As Boolean
    Return cls.UpdateNote(iCase, s_ID, Note)
  End Function
  Public Function getOrdinal() As Integer
    ' This always passes Nothing to the data layer's getOrdinal, so no argument can be supplied
    ' from here.
    Return cls.getOrdinal(Nothing)
  End Function
  ''' <summary>
  ''' kiem tra sai trung of InMaintenance
  ''' </summary>
  ''' <param name="NumberId">so id</param>
  ''' <param name="id">nu id rong thi la add new nguoc lai la update</param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function IsDupplicate(ByVal NumberId As String, ByVal id As String) As Boolean
    Return cls.IsDupplicate(NumberId, id)
  End Function
  Public Function UPDATEDB(ByVal m As M_InMaintenance) As Boolean
    Return cls.UPDATEDB(m)
  End Function

  Public Function getInfo(ByVal id As String, ByVal IsOut As Boolean) As M_InMaintenance
    Return cls.getInfo(id, IsOut)
  End Function
  Public Function getInfoDetail(ByVal id As String) As IList(Of MPr_InMaintenance_Detail)
    ' This forwards to getInfoDetail2, which returns typed detail objects rather than a DataTable.
    Return cls.getInfoDetail2(id)
  End Function
  ''' <summary>
  ''' lay danh sach
  ''' </summary>
  ''' <param name="iCase">iCase:0-all;iCase:1-by from-to date;</param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getList(ByVal iCase As Integer, ByVal iState As Integer, ByVal dtFrom As Date, ByVal dtTo As Date, _
                        ByVal phone As String, ByVal Serial As String, ByVal Emei As String, ByVal CN As Integer) As DataTable
    ' phone, Serial and Emei are extra filters that the supplier variant lacks, and all eight
    ' values go through unchanged.
    Return cls.getList(iCase, iState, dtFrom, dtTo, phone, Serial, Emei, CN)
  End Function
  ''' <summary>
  ''' kiem tra dang nhap cua 1 phieu nhap bao duong
  ''' co the xoa duoc hay ko
  ''' </summary>
  ''' <param name="id"></param>
  ''' <returns>true bar doi</returns>
  ''' <remarks></remarks>
  Public Function IsDelete(ByVal id As String) As Boolean
    Return cls.IsDelete(id)
  End Function
  ''' <summary>
  ''' xoas phieu
  ''' </summary>
  ''' <param name="id"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function DeleteDB(ByVal id As String) As Boolean
    ' IsDelete is not called here first, so callers must check it before deleting.
    Return cls.DeleteDB(id)
  End Function
  ''' <summary>
  ''' Update trang thai
  ''' </summary>
  ''' <param name="id"></param>
  ''' <param name="iState">iState=1-change to=2;iState=2=change to 1</param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function UpdateState(ByVal id As String, ByVal iState As Integer) As Boolean
    Return cls.UpdateState(id, iState)
  End Function
  Public Function getListByObjectId(ByVal ObjectId As String, ByVal IdLoaiTru As String) As DataTable
    Return cls.getListByObjectId(ObjectId, IdLoaiTru)
  End Function

  Public Function IsPay(ByVal InMaintenanceId As String) As Boolean
    Return cls.IsPay(InMaintenanceId)
  End Function
#Region "ErrorProcess"
  Public Event _errorRaise(ByVal messege As String)
  Private Sub cls__error(ByVal message As String) Handles cls._error
    ' This is the only channel for failure messages, because the Boolean results of UPDATEDB,
    ' DeleteDB and UpdateState carry no reason.
    RaiseEvent _errorRaise(message)
  End Sub
#End Region
End Class
