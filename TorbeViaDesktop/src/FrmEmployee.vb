Imports TorbeVia.BLL
''' <summary>
''' The list of employees: add and edit through FrmNewEmployee. ShowDialog(True, fAll) picks one:
''' all employees with fAll, else only those still working.
''' </summary>
Public Class FrmEmployee
    Inherits FrmListBase
    Private WithEvents b As New BEmployees
    Private fAll As Boolean = True

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmEmployee"
        Me.Text = "DANH SÁCH NHÂN VIÊN"
        FuncID = 27
        btnDel.Visible = False
        T_DEL.Visible = False
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    ''' <summary>
    ''' fAll is set before the call is handed to the one-argument ShowDialog. It stays set for any
    ''' later calls on this same form.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Select As Boolean, ByVal f_All As Boolean) As String
        fAll = f_All
        Return ShowDialog(f_Select)
    End Function

    Protected Overrides Function GetList() As DataTable
        ' fAll starts True, so a form shown without this overload lists b.getList(False).
        If fAll Then Return b.getList(False)
        Return b.getlistActive()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewEmployee
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewEmployee
        ' The record is loaded before the dialog opens, so the edit form opens filled in. AddItem
        ' passes False where this passes True.
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
End Class
