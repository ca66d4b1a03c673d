Imports TorbeVia.BLL
''' <summary>The list of phương thức thanh toán nhập: add, edit and delete through FrmNewPaymentImport.</summary>
Public Class FrmPaymentImport
    Inherits FrmListBase
    ''' <summary>
    ''' Declared WithEvents so b__errorRaise can handle its _errorRaise event through Handles.
    ''' </summary>
    Private WithEvents b As New BPaymentImport

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmPaymentImport"
        Me.Text = "DANH SÁCH PHƯƠNG THỨC THANH TOÁN NHẬP"
        FuncID = 16
        KeyColumn = "i_ID"
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        ' Unlike the income and outcome lists, getList is called here with a False argument.
        Return b.getList(False)
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewPaymentImport
        ' The string returned by the dialog's ShowDialog(False) goes straight back to the base
        ' list form.
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewPaymentImport
        ' The item is loaded before the dialog is shown with True.
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' Inverted BLL check: True from b.CheckDelete yields False.
        Return Not b.CheckDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function
End Class
