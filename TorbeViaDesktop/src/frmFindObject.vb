Imports TorbeVia.BLL
''' <summary>
''' Picks a customer for the point of sale by code, name, address or phone; the search starts
''' with the name typed, or else the phone. ShowForm returns the customer's s_ID.
''' </summary>
Public Class frmFindObject
    Inherits FrmPickBase

    Public Sub New()
        MyBase.New()
        Me.Name = "frmFindObject"
        Me.Text = "Tìm khách hàng"
        SearchColumns = New String() {"s_Object_ID", "s_Name", "s_Address", "s_Phone1"}
    End Sub

    Public Function ShowForm(ByVal sName As Object, ByVal sPhone As Object) As String
        Dim s As String = IsNull(sName, "").ToString.Trim
        If s = "" Then s = IsNull(sPhone, "").ToString.Trim
        Return PickRow(New BObject().getListShort(), s)
    End Function
End Class
