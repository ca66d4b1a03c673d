Imports TorbeVia.BLL
Imports TorbeVia.Model
''' <summary>Adds or edits one bộ phận (name and note); i_ID 0 adds a new one.</summary>
Public Class FrmNewDepartment
    Inherits FrmNewItemBase
    ''' <summary>
    ''' Messages raised by b through _errorRaise reach the handler below because b is declared
    ''' WithEvents.
    ''' </summary>
    Private WithEvents b As New BDepartment

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmNewDepartment"
        Me.Text = "BỘ PHẬN"
        FuncID = 147
        AddField("Tên", "s_Name")
        AddField("Ghi chú", "s_Note")
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Sub LoadItem(ByVal ID As String)
        ' ID must convert with CDbl; a Nothing result leaves the fields as they are.
        Dim m As MOtherItem = b.getInfo(CDbl(ID))
        If m Is Nothing Then Exit Sub
        Fld("s_Name") = m.s_Name
        Fld("s_Note") = m.s_Note
    End Sub

    Protected Overrides Function SaveItem() As String
        If Not Required("s_Name", "tên") Then Return ""
        Dim m As New MOtherItem
        ' sID "" maps to i_ID "0" for a new department; any other sID edits that record.
        m.i_ID = If(sID = "", "0", sID)
        m.s_Name = Fld("s_Name")
        m.s_Note = Fld("s_Note")
        ' A duplicate name and any other failed update share this single message.
        If Not b.UPDATEDB(m) Then
            ShowMsg("Tên đã tồn tại hoặc không lưu được!", m_MsgCaption)
            Return ""
        End If
        Return m.i_ID
    End Function
End Class
