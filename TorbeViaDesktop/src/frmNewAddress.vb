Imports TorbeVia.BLL
''' <summary>
''' Adds a delivery address to a customer (PR_ObjectAddress): address, receiver, phone, note.
''' ShowForm returns the address added, or "" when nothing was saved.
''' </summary>
Public Class frmNewAddress
    Inherits FrmNewItemBase
    Private WithEvents b As New BObject
    ''' <summary>
    ''' Empty until ShowForm sets it, so the form must be opened through ShowForm for the new row to
    ''' belong to a customer.
    ''' </summary>
    Private sObjID As String = ""

    Public Sub New()
        MyBase.New()
        Me.Name = "frmNewAddress"
        Me.Text = "THÊM ĐỊA CHỈ"
        AddField("Địa chỉ", "Address")
        AddField("Người nhận", "Name")
        AddField("Điện thoại", "Phone")
        ' The note is kept under the key s_Note but written to the table's Note column in
        ' SaveItem.
        AddField("Ghi chú", "s_Note")
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Public Function ShowForm(ByVal ObjID As String) As String
        sObjID = ObjID
        Return ShowDialog(False)
    End Function

    Protected Overrides Function SaveItem() As String
        ' An empty address stops the save, and an empty return means nothing was saved.
        If Not Required("Address", "địa chỉ") Then Return ""
        Dim tb As DataTable = b.getAddress(sObjID)
        If tb Is Nothing Then Return ""
        Dim r As DataRow = tb.NewRow
        r("Object_ID") = sObjID
        r("Address") = Fld("Address")
        r("Name") = Fld("Name")
        r("Phone") = Fld("Phone")
        r("Note") = Fld("s_Note")
        ' Numbers the new row after the existing ones, so a customer with 3 addresses gets STT 4.
        r("STT") = tb.Rows.Count + 1
        tb.Rows.Add(r)
        ' The whole table, old rows plus the new one, is written back together.
        If Not b.UpdateAddress(sObjID, tb) Then Return ""
        Return Fld("Address")
    End Function
End Class
