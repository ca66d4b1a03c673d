Imports TorbeVia.BLL
''' <summary>The list of mức giá: add, edit and delete through FrmNewPriceLevel.</summary>
Public Class frmPricelevel
    Inherits FrmListBase
    Private WithEvents b As New BPriceLevel

    Public Sub New()
        MyBase.New()
        Me.Name = "frmPricelevel"
        Me.Text = "DANH SÁCH MỨC GIÁ"
        FuncID = 68
        ' The key is a string here and goes to BPriceLevel unchanged, unlike the numeric key of
        ' frmPosition.
        KeyColumn = "s_ID"
        ' The field initializer has already created T_Select when this runs, though it is declared
        ' below the constructor, because VB field initializers run before the constructor body.
        T_Select.Name = "T_Select"
        T_Select.Text = "Chọn"
        ' It starts hidden and is inserted at index 0, so once a caller shows it, it sits above
        ' every item already in ctMenu.
        T_Select.Visible = False
        ctMenu.Items.Insert(0, T_Select)
    End Sub

    ''' <summary>Shown by the callers that pick a price level: picks the active row.</summary>
    Private WithEvents T_Select As New ToolStripMenuItem

    Private Sub T_Select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Select.Click
        PickActive()
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewPriceLevel
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewPriceLevel
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        Return b.CheckDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function
End Class
