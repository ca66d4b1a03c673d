Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Desktop
Imports TorbeVia.Model

' Sản xuất hàng hóa opens the bill-of-materials list, whose edited compositions are saved.
<Collection("SqlServer")>
Public Class BillOfMaterialsTests
    Inherits MainWindowTestBase

    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ' From the main window, Sản xuất hàng hóa lists the finished product saved with its components; one quantity
    ' edited in its composition (FrmMakePro) is saved in PR_MakeProduct, where an assembly voucher reads it.
    <Fact>
    Public Sub MakeProduct_ListsTheFinishedProductAndSavesAnEditedQuantity()
        Dim nl1 = NewProduct("BM-NL1", "Cái"), nl2 = NewProduct("BM-NL2", "Cái")
        Dim tp As New MProduct With {.s_ID = "", .s_Product_ID = "BM-TP", .s_Name = "Hàng BM-TP", .s_Unit = "Cái", .b_IsEndProduct = True, .f_TemplNum = 1, .f_NumEndPro = 2,
            .ArrMakeProduct = New List(Of MPR_MakeProduct) From {New MPR_MakeProduct With {.s_Product_ID_1 = nl1, .f_Qty = 1, .s_Note = ""}, New MPR_MakeProduct With {.s_Product_ID_1 = nl2, .f_Qty = 2, .s_Note = ""}}}
        Assert.True(New BProduct().UPDATEDB(tp, False), LastError())
        ' In the composition form (FrmMakePro) the first material's quantity is made 3 and saved.
        Dim edit As Action(Of Form) = Sub(form)
                                          If Not TypeOf form Is FrmMakePro Then Return
                                          DirectCast(Member(form, "GridChooseMaterial"), UltraGrid).Rows.Cast(Of UltraGridRow)().Single(Function(r) CStr(r.Cells("s_Product_ID_1").Value) = nl1).Cells("f_Qty").Value = 3
                                          DirectCast(Member(form, "btnSave"), IButtonControl).PerformClick()
                                      End Sub
        Dim opened = InMain(edit, Function(main)
                                      Click(main, "MakeProduct")
                                      Dim list = main.MdiChildren.FirstOrDefault(Function(x) TypeOf x Is FrmEndProduct)
                                      If list IsNot Nothing Then
                                          DirectCast(Member(list, "Grid"), UltraGrid).Rows.Cast(Of UltraGridRow)().Single(Function(r) CStr(r.Cells("s_ID").Value) = tp.s_ID).Activate()
                                          DirectCast(Member(list, "HieuchinhcautaoToolStripMenuItem"), ToolStripMenuItem).PerformClick()
                                      End If
                                      Return list IsNot Nothing
                                  End Function)
        Assert.True(opened, String.Join(" | ", dialogs.Concat(errors)))
        Dim qty = Function(m As String) CDbl(Scalar("Select f_Qty from PR_MakeProduct where s_Product_ID=@p and s_Product_ID_1=@m", New SqlParameter("@p", tp.s_ID), New SqlParameter("@m", m)))
        Assert.Equal({3.0, 2.0}, {qty(nl1), qty(nl2)})
        Assert.Equal({3.0, 2.0}, New B_Ls_Import_EndProduct().getListMakeProduct(tp.s_ID).Rows.Cast(Of DataRow)().OrderBy(Function(r) CStr(r("ProID"))).Select(Function(r) CDbl(r("f_Qty"))))
    End Sub
End Class
