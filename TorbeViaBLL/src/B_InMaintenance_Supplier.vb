Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
''' <summary>
''' This handles supplier repair intake. It mirrors B_InMaintenance but has no phone, Serial or Emei
''' filters and no UpdateNote.
''' </summary>
Public Class B_InMaintenance_Supplier
  Private WithEvents cls As New DAL_InMaintenance_Supplier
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
  Public Function UPDATEDB(ByVal m As M_InMaintenance_Supplier) As Boolean
    Return cls.UPDATEDB(m)
  End Function

  Public Function getInfo(ByVal id As String, ByVal IsOut As Boolean) As M_InMaintenance_Supplier
    Return cls.getInfo(id, IsOut)
  End Function
  Public Function getInfoDetail(ByVal id As String) As IList(Of MPr_InMaintenance_Supplier_Detail)
    ' This forwards to getInfoDetail2, which returns typed detail objects instead of a DataTable.
    Return cls.getInfoDetail2(id)
  End Function
  ''' <summary>
  ''' lay danh sach
  ''' </summary>
  ''' <param name="iCase">iCase:0-all;iCase:1-by from-to date;</param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getList(ByVal iCase As Integer, ByVal iState As Integer, ByVal dtFrom As Date, ByVal dtTo As Date, _
                        ByVal CN As Integer) As DataTable
    ' iState and CN go through unchanged, and their meaning is decided by the data layer.
    Return cls.getList(iCase, iState, dtFrom, dtTo, CN)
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
    ' IsDelete is not called here first, so callers must check it themselves before deleting.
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

  Public Function IsPay(ByVal InMaintenance_SupplierId As String) As Boolean
    Return cls.IsPay(InMaintenance_SupplierId)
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
