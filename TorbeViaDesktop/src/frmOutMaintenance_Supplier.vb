Imports TorbeVia.BLL
''' <summary>
''' The list of phiếu nhận lại bảo hành (goods back from a supplier's warranty) of a period, of the
''' user's branch: add and edit through frmNewOutMaintenance_Supplier; deleting a voucher sets its
''' intake slip back to state 2 (B_OutMaintenance_Supplier.DeleteDB).
''' </summary>
Public Class frmOutMaintenance_Supplier
    Inherits FrmListBase
    Private WithEvents b As New B_OutMaintenance_Supplier

    Public Sub New()
        MyBase.New()
        Me.Name = "frmOutMaintenance_Supplier"
        Me.Text = "DANH SÁCH PHIẾU NHẬN LẠI BẢO HÀNH"
        FuncID = 164
        AddPeriod()
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    ''' <summary>Case 7 of getQueryDate: the days from dtFrom to dtTo; the branch as the sibling lists pass it.</summary>
    Protected Overrides Function GetList() As DataTable
        Return b.getList(7, dtFrom.Value.Date, dtTo.Value.Date, m_Machinhanh)
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New frmNewOutMaintenance_Supplier
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New frmNewOutMaintenance_Supplier
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DeleteDB(ID)
    End Function
End Class
