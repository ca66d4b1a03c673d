Imports TorbeVia.BLL
Imports TorbeVia.Model
''' <summary>Adds or edits one phương thức thanh toán nhập: code, name, note.</summary>
Public Class FrmNewPaymentImport
    Inherits FrmNewItemBase
    Private WithEvents b As New BPaymentImport
    ''' <summary>
    ''' Filled by LoadItem and reused by SaveItem, so saving after a load writes back the same
    ''' object that getInfo returned.
    ''' </summary>
    Private m As New MOtherItem

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmNewPaymentImport"
        Me.Text = "PHƯƠNG THỨC THANH TOÁN NHẬP"
        FuncID = 16
        AddField("Mã", "s_IDKH")
        AddField("Tên", "s_Name")
        AddField("Ghi chú", "s_Note")
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Sub LoadItem(ByVal ID As String)
        m = b.getInfo(ID)
        ' If getInfo finds nothing, a new object replaces Nothing so SaveItem can still fill it,
        ' and the fields keep whatever they held.
        If m Is Nothing Then m = New MOtherItem : Exit Sub
        Fld("s_IDKH") = m.s_IDKH
        Fld("s_Name") = m.s_Name
        Fld("s_Note") = m.s_Note
    End Sub

    Protected Overrides Function SaveItem() As String
        ' OrElse stops at the first failed check, so the name is checked only after the code
        ' passes.
        If Not Required("s_IDKH", "mã") OrElse Not Required("s_Name", "tên") Then Return ""
        m.i_ID = sID
        m.s_IDKH = Fld("s_IDKH")
        m.s_Name = Fld("s_Name")
        m.s_Note = Fld("s_Note")
        ' Only a new item, with an empty sID, gets an order number from GetMaxOrderNo. An edit
        ' keeps the number it was loaded with.
        If sID = "" Then m.OrderNo_i = b.GetMaxOrderNo()
        If Not b.UPDATEDB(m) Then
            ShowMsg("Mã đã tồn tại hoặc không lưu được!", m_MsgCaption)
            Return ""
        End If
        ' The caller reads an empty string as a failed save.
        Return m.i_ID
    End Function
End Class
