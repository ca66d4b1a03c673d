Imports TorbeVia.BLL
''' <summary>The list of tài khoản ngân hàng: add, edit and delete through FrmNewBank.</summary>
Public Class FrmBank
    Inherits FrmListBase
    ''' <summary>
    ''' Declared WithEvents so that BBank's _errorRaise event reaches b__errorRaise below.
    ''' </summary>
    Private WithEvents b As New BBank

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmBank"
        Me.Text = "DANH SÁCH TÀI KHOẢN NGÂN HÀNG"
        FuncID = 23
        KeyColumn = "s_ID"
    End Sub
    ''' <summary>
    ''' Errors raised by BBank are shown in a message box with the program's caption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    ''' <summary>
    ''' The result of FrmNewBank.ShowDialog is returned unchanged.
    ''' </summary>
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewBank
        Return f.ShowDialog(False)
    End Function
    ''' <summary>
    ''' LoadInfo runs before ShowDialog so the dialog opens filled with the chosen account.
    ''' </summary>
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewBank
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    ''' <summary>
    ''' BBank.checkDelete's result is returned as it is, without being negated.
    ''' </summary>
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        Return b.checkDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function
End Class
