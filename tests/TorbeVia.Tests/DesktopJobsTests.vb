Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.BLL
Imports TorbeVia.Desktop
Imports TorbeVia.Model

' Everyday jobs run from the main window after login, against the SQL stand-in.
<Collection("SqlServer")>
Public Class DesktopJobsTests
    Inherits MainWindowTestBase

    ''' <summary>
    ''' Every class in the SqlServer collection shares this fixture and so one database; the rows
    ''' saved here all carry a DJ- code or name, so they can't collide with the MJ- rows of
    ''' MasterJobsTests.
    ''' </summary>
    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ' With several branches in Ls_Chinhanh the main window offers the branch choice.
    <Fact>
    Public Sub MultiBranch_BranchChoiceShownWithSeveralBranches()
        Dim b As New B_Chinhanh
        Dim ids As New List(Of Integer)
        ' Two branches are added so the table holds at least two rows whatever it held before.
        For Each code In {"DJ-CN1", "DJ-CN2"}
            Dim m As New M_Chinhanh With {.Code = code, .Name = "Chi nhánh " & code}
            ' UpdateDB returns False on a failed save, and LastError() then becomes the
            ' assertion's message.
            Assert.True(b.UpdateDB(m), LastError())
            ' The save hands the new key back in m.ID; it is kept only for the deletes in Finally.
            ids.Add(m.ID)
        Next
        Try
            ' No form needs filling, so onDialog is Nothing and every modal window is just closed
            ' by InMain's timer; on failure the message lists every dialog and caught error.
            Assert.True(InMain(Nothing, Function(main) Item(main, "bntChinhanh").Visible), String.Join(" | ", dialogs.Concat(errors)))
        Finally
            ' Runs even when the assertion fails, so the two extra branches never stay behind for
            ' later tests.
            For Each id In ids
                b.DeleteDB(id)
            Next
            ' Called after the deletes, so the values ModMain loads globally are read again from
            ' the table without the two branches.
            ModMain.LoadVariablesGlobally()
        End Try
    End Sub

    ' A payment-order kind saved from its list (tool btnPTXK) closes its form and shows in the reloaded list.
    <Fact>
    Public Sub PaymentOrderKind_SavedAndListReloaded()
        ' InMain's timer hands each modal window here once; only the new-kind form is filled, and
        ' any other is left for the timer to close.
        Dim rows = InMain(Sub(f)
                              If f.GetType().Name <> "FrmNewPaymentOrder" Then Return
                              ' Controls.Find searches nested containers too; indexing (0) throws
                              ' if the box is not on the form.
                              f.Controls.Find("txts_IDKH", True)(0).Text = "DJ-PTX"
                              f.Controls.Find("txts_Name", True)(0).Text = "Chuyển khoản DJ"
                              ' After this handler the timer closes the form only if it is still
                              ' visible, so a save that closes the form ends the dialog by itself.
                              DirectCast(Member(f, "btnSave"), Button).PerformClick()
                          End Sub,
                          Function(main)
                              ' DoEvents lets the tool's handler finish building the MDI list
                              ' before First looks for it; First throws if the list never opened.
                              ShownItem(main, "btnPTXK").PerformClick() : Application.DoEvents()
                              Dim list = main.MdiChildren.First(Function(x) x.GetType().Name = "FrmPaymentOrder")
                              ' The click shows the new-kind form modally and returns only after
                              ' that form has been filled, saved and closed above, so the grid
                              ' read next already holds the reloaded list.
                              DirectCast(Member(list, "btnAdd"), ToolStripButton).PerformClick()
                              ' The names are copied into a List inside body, because the main
                              ' window and its grid are closed by the time InMain returns.
                              Return DirectCast(DirectCast(Member(list, "Grid"), UltraGrid).DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("s_Name"))).ToList()
                          End Function)
        Assert.Contains("Chuyển khoản DJ", rows)
    End Sub

    ' From the customer list (menu Định tuyến) two customers are assigned to an employee's route.
    <Fact>
    Public Sub RouteAssignment_TwoCustomersAssigned()
        Dim bo As New BObject
        Dim tb = bo.getListRouter()
        ' The new route row carries ID 0 and IsChange True for UpdateRouter to insert; here the
        ' table from getListRouter must already have an IsChange column.
        Dim nr = tb.NewRow() : nr("ID") = 0 : nr("Name") = "DJ-Tuyến" : nr("IsChange") = True : tb.Rows.Add(nr)
        Assert.True(bo.UpdateRouter(tb), LastError())
        ' UpdateRouter returns only success, so the route's key is found by its name; Single fails
        ' if a route of that name already existed.
        Dim route = CInt(bo.getListRouter().Select("Name='DJ-Tuyến'").Single()("ID"))
        ' An empty s_ID makes UPDATEDB insert; the key it fills in is what the employee combo is
        ' set to and what the final check reads by.
        Dim emp As New MLS_Employees With {.s_ID = "", .s_Employee_ID = "DJ-NV", .s_Name = "NV DJ", .b_IsActive = True}
        Assert.True(New BEmployees().UPDATEDB(emp), LastError())
        ' NewObject returns each customer's s_ID, the value the grid's s_ID cells hold.
        Dim cus = {NewObject("DJ-KHA"), NewObject("DJ-KHB")}
        InMain(Sub(f)
                   If f.GetType().Name <> "frmSet_Object_Employee_Router" Then Return
                   DirectCast(Member(f, "cboEmp"), ComboBox).SelectedValue = emp.s_ID
                   DirectCast(Member(f, "cboRouter"), ComboBox).SelectedValue = route
                   ' Clearing first leaves exactly the two customers selected, which the count of
                   ' 2 after InMain relies on.
                   DirectCast(Member(f, "gridObject"), UltraGrid).Selected.Rows.Clear() ' as a user's click, which selects only the rows clicked
                   For Each r In DirectCast(Member(f, "gridObject"), UltraGrid).Rows.Cast(Of UltraGridRow)().Where(Function(x) cus.Contains(CStr(x.Cells("s_ID").Value)))
                       r.Selected = True
                   Next
                   ' Add comes before Save, the order a user takes: the selected rows are added,
                   ' then the assignment is saved.
                   DirectCast(Member(f, "btnAdd"), Button).PerformClick()
                   DirectCast(Member(f, "btnSave"), Button).PerformClick()
               End Sub,
               Function(main)
                   ' Click opens the customer list; its Định tuyến menu item then opens the
                   ' assignment form modally, and that form reaches onDialog above.
                   Click(main, "Object")
                   DirectCast(Member(main.MdiChildren.First(Function(x) x.GetType().Name = "FrmObject"), "T_Dinhtuyen"), ToolStripMenuItem).PerformClick()
                   Return True
               End Function)
        ' Read back through BObject after the window has closed, so only what Save wrote to the
        ' database counts.
        Assert.True(2 = bo.getListByEmpId_RouterId(emp.s_ID, route).Rows.Count, String.Join(" | ", dialogs.Concat(errors)))
    End Sub

    ' Nhập dữ liệu từ Excel imports products, In mã vạch prints labels of the chosen ones,
    ' Truy vấn dữ liệu opens the search by condition and Dịch vụ sửa chữa the repair-service list.
    <Fact>
    Public Sub ExplorerItems_OpenTheirScreens()
        ' The group must exist first, because the imported row names its group by the code DJ-NH.
        Dim g As New MLS_ProductGroups With {.s_ID = "", .s_ProductGroup_ID = "DJ-NH", .s_Name = "Nhóm DJ"}
        Assert.True(New BProductGroup().UPDATEDB(g, False), LastError())
        ' Both are filled by onDialog while the screens are open and read only after InMain
        ' returns.
        Dim labels As New List(Of String)
        Dim services As DataTable = Nothing
        Dim opened = InMain(Sub(f)
                                Select Case f.GetType().Name
                                    Case "FrmImportData"
                                        Dim dt As New DataTable
                                        ' Seven columns c0 to c6 in the sheet's order: code, name,
                                        ' short name, unit, purchase price, sale price, group
                                        ' code.
                                        For i = 0 To 6 : dt.Columns.Add("c" & i) : Next
                                        dt.Rows.Add("DJ-SP1", "Hàng DJ", "DJ", "Cái", "1000", "2000", "DJ-NH")
                                        DirectCast(Member(f, "Grid"), UltraGrid).DataSource = dt
                                        DirectCast(Member(f, "btnSave"), Button).PerformClick()
                                    ' Opened by PrintBarcode; with both boxes checked and OK
                                    ' pressed, the label window Form1 follows, and its tLabel
                                    ' table is read in the next case.
                                    Case "frmOptionSelectProduct"
                                        DirectCast(Member(f, "ChSelectGroup"), CheckBox).Checked = True
                                        DirectCast(Member(f, "chSelectObj"), CheckBox).Checked = True
                                        DirectCast(Member(f, "bntOK"), Button).PerformClick()
                                    Case "Form1"
                                        ' The only barcode expected is DJ-SP1, the product
                                        ' imported earlier in this same run.
                                        labels.AddRange(DirectCast(Member(f, "tLabel"), DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Barcode"))))
                                    Case "FrmNewDVSC"
                                        f.Controls.Find("txtName", True)(0).Text = "Thay màn hình DJ"
                                        f.Controls.Find("txtPrice", True)(0).Text = "150000"
                                        DirectCast(Member(f, "btnSave"), Button).PerformClick()
                                End Select
                            End Sub,
                            Function(main)
                                Dim names As New List(Of String)
                                ' The order counts: the product imported by the first key is what
                                ' the label print then lists.
                                For Each key In {"ImportExcel", "PrintBarcode", "sqlText", "bntlistdvsc"}
                                    ' The children present before each click are remembered, so
                                    ' only screens that click opened are named; modal windows are
                                    ' not MDI children and never appear here.
                                    Dim before = main.MdiChildren.ToList()
                                    Click(main, key)
                                    names.AddRange(main.MdiChildren.Except(before).Select(Function(x) x.GetType().Name))
                                Next
                                ' FirstOrDefault leaves services as Nothing when the
                                ' repair-service list did not open.
                                Dim list = main.MdiChildren.FirstOrDefault(Function(x) x.GetType().Name = "frmListDVSC")
                                If list IsNot Nothing Then
                                    ' Opens FrmNewDVSC modally; onDialog fills and saves it, and
                                    ' the grid is read after it has closed.
                                    DirectCast(Member(list, "btnAdd"), ToolStripButton).PerformClick()
                                    services = DirectCast(DirectCast(Member(list, "Grid"), UltraGrid).DataSource, DataTable)
                                End If
                                Return names
                            End Function)
        ' ImportExcel and PrintBarcode open only modal windows, so just the two MDI screens are
        ' named, in click order.
        Assert.Equal({"frmSearchOption", "frmListDVSC"}, opened)
        Assert.Equal({"DJ-SP1"}, labels)
        ' Rows whose ID is DBNull are skipped; exactly one saved service must remain, and its name
        ' is the one typed in the form.
        Assert.Equal("Thay màn hình DJ", CStr(services.Rows.Cast(Of DataRow)().Single(Function(r) Not IsDBNull(r("ID")))("Name")))
    End Sub

    ' Nhập dữ liệu từ Excel stopped by a row with an unknown group: once the group is put right, saving again
    ' imports that row without stopping on the rows already saved.
    <Fact>
    Public Sub ImportExcel_SavedAgainAfterAWrongGroupIsPutRight()
        ' DJ-NHX exists and DJ-KHONG does not, so of the two rows below only the second has an
        ' unknown group.
        Dim g As New MLS_ProductGroups With {.s_ID = "", .s_ProductGroup_ID = "DJ-NHX", .s_Name = "Nhóm DJ X"}
        Assert.True(New BProductGroup().UPDATEDB(g, False), LastError())
        InMain(Sub(f)
                   If f.GetType().Name <> "FrmImportData" Then Return
                   Dim dt As New DataTable
                   For i = 0 To 6 : dt.Columns.Add("c" & i) : Next
                   dt.Rows.Add("DJ-SPX1", "Hàng X1", "X1", "Cái", "1000", "2000", "DJ-NHX")
                   dt.Rows.Add("DJ-SPX2", "Hàng X2", "X2", "Cái", "1000", "2000", "DJ-KHONG")
                   DirectCast(Member(f, "Grid"), UltraGrid).DataSource = dt
                   ' The first save stops at the second row's unknown group, with DJ-SPX1 already
                   ' in the database.
                   DirectCast(Member(f, "btnSave"), Button).PerformClick()
                   ' The group is put right in the same DataTable the grid shows, so the second
                   ' save runs over both rows again and must pass DJ-SPX1 by instead of stopping
                   ' on its code already saved.
                   dt.Select("c0='DJ-SPX2'").Single()("c6") = "DJ-NHX"
                   DirectCast(Member(f, "btnSave"), Button).PerformClick()
               End Sub,
               Function(main)
                   Click(main, "ImportExcel")
                   Return True
               End Function)
        Dim p As New BProduct
        ' Both codes must now resolve to a non-empty key through BProduct.getID.
        Assert.True({"DJ-SPX1", "DJ-SPX2"}.All(Function(c) p.getID(c) <> ""), String.Join(" | ", dialogs.Concat(errors)))
    End Sub
End Class
