Imports TorbeVia.BLL
''' <summary>The list of điều khoản thanh toán: add, edit and delete through FrmNewPaymentTerm.</summary>
Public Class FrmPaymentTerm
    Inherits FrmListBase
    ''' <summary>
    ''' WithEvents ties this BLL object to the b__errorRaise handler through its Handles clause.
    ''' </summary>
    Private WithEvents b As New BPaymentTerm

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmPaymentTerm"
        Me.Text = "DANH SÁCH ĐIỀU KHOẢN THANH TOÁN"
        FuncID = 24
        ' Rows are keyed on s_ID, as in the other-outcome list.
        KeyColumn = "s_ID"
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        ' getList is called with no argument, as in the income and outcome lists.
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewPaymentTerm
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewPaymentTerm
        f.LoadInfo(ID)
        ' The dialog is loaded with the record first, then shown with True.
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' The result of b.CheckDelete is inverted before it reaches the base class.
        Return Not b.CheckDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function
End Class
