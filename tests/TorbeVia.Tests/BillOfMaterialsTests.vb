Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Desktop
Imports TorbeVia.Model

' Issue 26: Sản xuất hàng hóa opens the bill-of-materials list, whose edited compositions are saved.
<Collection("SqlServer")>
Public Class BillOfMaterialsTests
    Inherits DbTestBase

    ' Text of each message box and name of each other dialog the closer met.
    Private ReadOnly dialogs As New List(Of String)
    Private ReadOnly seen As New HashSet(Of Form)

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
        Dim opened = OnUiThread(Function()
                                    Dim closer As New Windows.Forms.Timer With {.Interval = 150}
                                    AddHandler closer.Tick, Sub() CloseDialogs(nl1)
                                    closer.Start()
                                    Dim cwd = Environment.CurrentDirectory
                                    Environment.CurrentDirectory = Fx.DataFolder
                                    Try
                                        ModMain.LoadKeyInfo()
                                        Assert.True(ModMain.LoadConnection())
                                        Dim login As New FrmLogin
                                        login.Show()
                                        DirectCast(login.Controls.Find("btnAccept", True)(0), IButtonControl).PerformClick()
                                        Assert.True(ModMain.m_FLogin, "login: " & String.Join(" | ", dialogs))
                                        Dim main As New frmMain : ModMain.fr_Main = main
                                        main.Show() : Application.DoEvents()
                                        Dim item = DirectCast(Member(main, "uExplorerBar"), UltraExplorerBar).Groups("NVLQKhoHang").Items("MakeProduct")
                                        Dim link = DirectCast(Member(item, "Link"), LinkLabel)
                                        link.GetType().GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(Nothing)})
                                        Application.DoEvents()
                                        Dim list = main.MdiChildren.FirstOrDefault(Function(x) TypeOf x Is FrmEndProduct)
                                        If list IsNot Nothing Then
                                            DirectCast(Member(list, "Grid"), UltraGrid).Rows.Cast(Of UltraGridRow)().Single(Function(r) CStr(r.Cells("s_ID").Value) = tp.s_ID).Activate()
                                            DirectCast(Member(list, "HieuchinhcautaoToolStripMenuItem"), ToolStripMenuItem).PerformClick()
                                        End If
                                        main.Close() : Application.DoEvents()
                                        ' The program ends with its main window; this process goes on to open others, which show the chat again.
                                        If ModMain.frm_Chat.IsDisposed Then ModMain.frm_Chat = New frmChat
                                        Return list IsNot Nothing
                                    Finally
                                        closer.Stop()
                                        Environment.CurrentDirectory = cwd
                                    End Try
                                End Function)
        Assert.True(opened, String.Join(" | ", dialogs))
        Dim qty = Function(m As String) CDbl(Scalar("Select f_Qty from PR_MakeProduct where s_Product_ID=@p and s_Product_ID_1=@m", New SqlParameter("@p", tp.s_ID), New SqlParameter("@m", m)))
        Assert.Equal({3.0, 2.0}, {qty(nl1), qty(nl2)})
        Assert.Equal({3.0, 2.0}, New B_Ls_Import_EndProduct().getListMakeProduct(tp.s_ID).Rows.Cast(Of DataRow)().OrderBy(Function(r) CStr(r("ProID"))).Select(Function(r) CDbl(r("f_Qty"))))
    End Sub

    ' The closer: in the composition form the material's quantity is made 3 and saved; message boxes answer No.
    ' A form still loading shows its messages from its Load; it is handled once they are closed.
    Private Sub CloseDialogs(ByVal material As String)
        Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
        Dim boxOpen = open.Any(Function(x) x.GetType().Name = "MessageBoxForm")
        For Each f In open.Where(Function(x) x.GetType().Name = "MessageBoxForm" OrElse Not boxOpen)
            If Not seen.Add(f) Then Continue For
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            dialogs.Add(If(text IsNot Nothing, "message " & CStr(text.GetValue(f)), f.GetType().Name))
            Dim form = f
            f.BeginInvoke(Sub()
                              If TypeOf form Is FrmMakePro Then
                                  DirectCast(Member(form, "GridChooseMaterial"), UltraGrid).Rows.Cast(Of UltraGridRow)().Single(Function(r) CStr(r.Cells("s_Product_ID_1").Value) = material).Cells("f_Qty").Value = 3
                                  DirectCast(Member(form, "btnSave"), IButtonControl).PerformClick()
                              End If
                              If form.IsDisposed OrElse Not form.Visible Then Return
                              If text IsNot Nothing Then form.DialogResult = DialogResult.No Else form.Close()
                          End Sub)
        Next
    End Sub
End Class
