Imports TorbeVia.BLL
''' <summary>The list of ngành hàng: add, edit and delete through FrmNewBranchProduct.</summary>
Public Class FrmBranchProduct
    Inherits FrmListBase
    ''' <summary>
    ''' Declared WithEvents so that BBranchProduct's _errorRaise event reaches b__errorRaise below.
    ''' </summary>
    Private WithEvents b As New BBranchProduct

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmBranchProduct"
        Me.Text = "DANH SÁCH NGÀNH HÀNG"
        FuncID = 8
        KeyColumn = "s_ID"
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewBranchProduct
        Return f.ShowDialog(False)
    End Function
    ''' <summary>
    ''' LoadInfo runs before ShowDialog so the dialog opens filled with the chosen item.
    ''' </summary>
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewBranchProduct
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' Returns the negation of BBranchProduct.checkDelete, so the answer is True exactly when
        ' that check returns False.
        Return Not b.checkDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        ' Deletion goes through BBranchProduct.DeleteDB, and its Boolean result is returned
        ' unchanged.
        Return b.DeleteDB(ID)
    End Function
End Class
