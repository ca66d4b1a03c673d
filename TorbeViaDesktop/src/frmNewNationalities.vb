Imports TorbeVia.BLL
Imports TorbeVia.Model
''' <summary>Adds or edits a country (LS_Nationalities): code, name, short name, note.</summary>
Public Class frmNewNationalities
    Inherits FrmNewItemBase
    Private WithEvents b As New BNationalities
    ''' <summary>
    ''' m holds the record that LoadItem fetched, and SaveItem writes into this same object, so an
    ''' edit keeps any fields the form does not show.
    ''' </summary>
    Private m As New MLS_Nationalities

    Public Sub New()
        MyBase.New()
        Me.Name = "frmNewNationalities"
        Me.Text = "QUỐC GIA"
        FuncID = 13
        AddField("Mã", "s_Nation_ID")
        AddField("Tên", "s_Name")
        AddField("Tên tắt", "s_SName")
        AddField("Ghi chú", "s_Note")
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Sub LoadItem(ByVal ID As String)
        m = b.getInfo(ID)
        ' When no record is found, m becomes a blank object and the form's fields are left as they
        ' were.
        If m Is Nothing Then m = New MLS_Nationalities : Exit Sub
        Fld("s_Nation_ID") = m.s_Nation_ID
        Fld("s_Name") = m.s_Name
        Fld("s_SName") = m.s_SName
        Fld("s_Note") = m.s_Note
    End Sub

    Protected Overrides Function SaveItem() As String
        ' An empty string is the failure result. Every path that stops the save returns it.
        If Not Required("s_Nation_ID", "mã") OrElse Not Required("s_Name", "tên") Then Return ""
        If b.CheckDulicate(Fld("s_Nation_ID"), sID) Then
            ShowMsg("Mã đã tồn tại!", m_MsgCaption)
            Return ""
        End If
        m.s_ID = sID
        m.s_Nation_ID = Fld("s_Nation_ID")
        m.s_Name = Fld("s_Name")
        m.s_SName = Fld("s_SName")
        m.s_Note = Fld("s_Note")
        ' Only a new record, with an empty sID, gets an ordinal. Edited records keep their
        ' existing order.
        If sID = "" Then m.i_Ordinal = b.GetMaxOrderNo()
        If Not b.UPDATEDB(m) Then Return ""
        Return m.s_ID
    End Function
End Class
