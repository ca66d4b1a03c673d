Imports TorbeVia.BLL
Imports TorbeVia.Model
''' <summary>Adds or edits a product branch (LS_BranchProduct): code, name, note.</summary>
Public Class FrmNewBranchProduct
    Inherits FrmNewItemBase
    Private WithEvents b As New BBranchProduct
    Private m As New MBranchProduct

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmNewBranchProduct"
        Me.Text = "NGÀNH HÀNG"
        FuncID = 8
        AddField("Mã", "s_BranchProduct_ID")
        AddField("Tên", "s_Name")
        AddField("Ghi chú", "s_Note")
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Sub LoadItem(ByVal ID As String)
        m = b.getInfo(ID)
        ' When no record is found, a fresh model replaces Nothing and the fields stay as they
        ' were.
        If m Is Nothing Then m = New MBranchProduct : Exit Sub
        Fld("s_BranchProduct_ID") = m.s_BranchProduct_ID
        Fld("s_Name") = m.s_Name
        Fld("s_Note") = m.s_Note
    End Sub

    Protected Overrides Function SaveItem() As String
        If Not Required("s_BranchProduct_ID", "mã") OrElse Not Required("s_Name", "tên") Then Return ""
        ' The code is checked together with the current sID, and a False result stops the save
        ' with a duplicate-code message.
        If Not b.checkSave(Fld("s_BranchProduct_ID"), sID) Then
            ShowMsg("Mã đã tồn tại!", m_MsgCaption)
            Return ""
        End If
        ' m keeps the loaded record's other properties, and only these four are overwritten before
        ' UPDATEDB.
        m.s_ID = sID
        m.s_BranchProduct_ID = Fld("s_BranchProduct_ID")
        m.s_Name = Fld("s_Name")
        m.s_Note = Fld("s_Note")
        If Not b.UPDATEDB(m) Then Return ""
        ' The key is read from m after UPDATEDB, and "" is returned if the update failed.
        Return m.s_ID
    End Function
End Class
