Imports TorbeVia.BLL
''' <summary>The list of quốc gia: add, edit and delete through frmNewNationalities.</summary>
Public Class frmNationalities
    Inherits FrmListBase
    ''' <summary>
    ''' Declared WithEvents so b__errorRaise catches its _errorRaise event and shows business-layer
    ''' errors to the user.
    ''' </summary>
    Private WithEvents b As New BNationalities

    Public Sub New()
        MyBase.New()
        Me.Name = "frmNationalities"
        Me.Text = "DANH SÁCH QUỐC GIA"
        FuncID = 13
        KeyColumn = "s_ID"
    End Sub

    ''' <summary>The label under the list.</summary>
    Friend ReadOnly Property UltraLabel2 As Label
        Get
            Return LabelBottom
        End Get
    End Property
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New frmNewNationalities
        ' Whatever string the dialog returns goes back to the base list unchanged.
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New frmNewNationalities
        ' The dialog is loaded with the chosen record before it opens, and True opens it for
        ' editing where AddItem passes False.
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' Whether a record may be deleted is decided entirely by BNationalities.
        Return b.CheckDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function
End Class
