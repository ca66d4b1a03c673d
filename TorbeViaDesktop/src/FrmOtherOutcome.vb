Imports TorbeVia.BLL
''' <summary>The list of phương thức chi khác: add, edit and delete through FrmNewOtherOutcome.</summary>
Public Class FrmOtherOutcome
    Inherits FrmListBase
    ''' <summary>
    ''' WithEvents lets the Handles clause below pick up errors this BLL object raises.
    ''' </summary>
    Private WithEvents b As New BOtherOutcome

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmOtherOutcome"
        Me.Text = "DANH SÁCH PHƯƠNG THỨC CHI KHÁC"
        FuncID = 21
        ' Rows here are keyed on s_ID, not the i_ID used by the income and payment lists.
        KeyColumn = "s_ID"
    End Sub
    ''' <summary>
    ''' Each BLL error becomes a message box under the shared m_MsgCaption title.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewOtherOutcome
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewOtherOutcome
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' This override returns the opposite of what b.CheckDelete reports.
        Return Not b.CheckDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function
End Class
