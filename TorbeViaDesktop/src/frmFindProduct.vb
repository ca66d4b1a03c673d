Imports TorbeVia.BLL
''' <summary>Picks a product for the point of sale by code or name; ShowForm returns its s_ID.</summary>
Public Class frmFindProduct
    Inherits FrmPickBase

    Public Sub New()
        MyBase.New()
        Me.Name = "frmFindProduct"
        Me.Text = "Tìm hàng hóa"
        SearchColumns = New String() {"s_Product_ID", "s_Name", "s_Barcode", "GroupName"}
    End Sub

    Public Function ShowForm(ByVal sGroup As String) As String
        Return PickRow(New BProduct().getList(""), "")
    End Function
End Class
