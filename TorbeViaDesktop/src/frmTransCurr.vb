Imports TorbeVia.BLL
''' <summary>
''' The list of luân chuyển tiền of a period: add and edit through frmNewTransCurr; deleting a
''' transfer also removes its payment and receipt (B_TransCurr.DeleteDB).
''' </summary>
Public Class frmTransCurr
    Inherits FrmListBase
    Private WithEvents b As New B_TransCurr

    Public Sub New()
        MyBase.New()
        Me.Name = "frmTransCurr"
        Me.Text = "DANH SÁCH PHIẾU LUÂN CHUYỂN TIỀN"
        FuncID = 80
        AddPeriod()
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    ''' <summary>Case 7 of getQueryDate: the days from dtFrom to dtTo.</summary>
    Protected Overrides Function GetList() As DataTable
        Return b.getList(7, dtFrom.Value.Date, dtTo.Value.Date)
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New frmNewTransCurr
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New frmNewTransCurr
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DeleteDB(ID)
    End Function
End Class
