Imports TorbeVia.BLL
''' <summary>The list of đơn vị tiền tệ: add, edit and delete through FrmNewCurrency.</summary>
Public Class FrmCurrency
    Inherits FrmListBase
    ''' <summary>
    ''' Declared WithEvents so that BCurrency's _errorRaise event reaches b__errorRaise below.
    ''' </summary>
    Private WithEvents b As New BCurrency

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmCurrency"
        Me.Text = "DANH SÁCH ĐƠN VỊ TIỀN TỆ"
        FuncID = 25
        ' The key column is i_ID here, where the bank and branch lists key on s_ID.
        KeyColumn = "i_ID"
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewCurrency
        Return f.ShowDialog(False)
    End Function
    ''' <summary>
    ''' LoadInfo runs before ShowDialog so the dialog opens filled with the chosen currency.
    ''' </summary>
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewCurrency
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    ''' <summary>
    ''' Returns True only when both BCurrency checks return False; AndAlso skips CheckCurrSystem
    ''' when CheckDelete already returns True.
    ''' </summary>
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' The system currency (tblConfig.s_SysCur) stays as well.
        Return Not b.CheckDelete(ID) AndAlso Not b.CheckCurrSystem(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function
End Class
