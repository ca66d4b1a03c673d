Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Desktop
Imports TorbeVia.Model

' The repair and customers-not-buying statistics, the routes and the bank accounts, each from the main window after login.
<Collection("SqlServer")>
Public Class StatisticsRoutesBankTests
    Inherits MainWindowTestBase

    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ' Thống kê sửa chữa lists the lines of two repair vouchers with cost and revenue, one technician's when chosen.
    <Fact>
    Public Sub RepairStatistics_ListsTheLinesAndOneTechniciansWhenChosen()
        ' Both vouchers fall on this one day, which later becomes both ends of the report's date
        ' range.
        Dim cus = NewObject("HB-KHS"), pro = NewProduct("HB-SPS", "Cái"), day = #2037-03-10#
        Dim techs = {"NV HB-KTV1", "NV HB-KTV2"} ' the names NewEmployee gives; the voucher lines keep the technician's name
        NewEmployee("HB-KTV1") : NewEmployee("HB-KTV2")
        ' Nothing goes where the route and bank tests pass a handler for each form that opens. The
        ' function's result comes back as shown.
        Dim shown = InMain(Nothing, Function(main)
                                        For i = 0 To 1 ' saved as frmNewOutMaintenance saves, in the user's branch
                                            Dim m As New M_OutMaintenance With {.s_ID = "", .NumberId = "HB-TBH" & i, .DayMonth = day, .ObjectId = cus, .Machinhanh = ModMain.m_Machinhanh}
                                            ' Voucher 0 has Qty 2 and is charged (tinhphi True).
                                            ' Voucher 1 has Qty 1 and is not charged, which is
                                            ' what gives it 0 revenue in the report.
                                            m.arrDetail.Add(New MPr_OutMaintenance_Detail With {.ProductId = pro, .Qty = 2 - i, .ChiphiNV = 50000, .Price = 200000, .tinhphi = (i = 0), .nhanviensua = techs(i), .DVSC = "Thay pin"})
                                            ' An empty MLS_Order goes with each voucher, and
                                            ' LastError() supplies the message if the save fails.
                                            Assert.True(New B_OutMaintenance().UPDATEDB(m, New MLS_Order), LastError())
                                        Next
                                        Click(main, "bnthongkesuachua")
                                        ' The button opens the report as an MDI child of the main
                                        ' window, found here by its form name.
                                        Dim f = main.MdiChildren.First(Function(x) x.Name = "frmThongkesuachua")
                                        Field(Of DateTimePicker)(f, "dtFrom").Value = day : Field(Of DateTimePicker)(f, "dtTo").Value = day
                                        ' Each call refreshes the grid and reads it again. It
                                        ' keeps only the HB-TBH vouchers, so other rows in the
                                        ' range don't count.
                                        Dim rows = Function()
                                                       Field(Of ToolStripButton)(f, "btnRefresh").PerformClick()
                                                       Return DirectCast(Field(Of UltraGrid)(f, "Grid").DataSource, DataTable).Select("NumberId like 'HB-TBH%'").Select(Function(r) r("nhanviensua") & " " & CDbl(r("Tongchiphi")) & " " & CDbl(r("Tongtien"))).ToList()
                                                   End Function
                                        Dim all = rows()
                                        ' The employee combo takes the technician's name, the same
                                        ' text the voucher lines store, not an ID.
                                        Field(Of ToolStripComboBox)(f, "cboEmp").SelectedItem = techs(1)
                                        Return {all, rows()}
                                    End Function)
        ' The first technician's line costs 2 × 50,000 = 100,000 and earns 2 × 200,000 = 400,000.
        ' The second costs 1 × 50,000 and earns 0 because it isn't charged.
        Assert.Equal({"NV HB-KTV1 100000 400000", "NV HB-KTV2 50000 0"}, shown(0))
        ' After choosing the second technician, only that technician's line remains.
        Assert.Equal({"NV HB-KTV2 50000 0"}, shown(1))
    End Sub

    ' Khách hàng không mua hàng lists a customer with no sale in the period (with the days since its last order) and leaves out one with a sale.
    <Fact>
    Public Sub CustomersNotBuying_ListsTheOneWithoutASale()
        ' The idle customer's last order comes 60 days before day, and the buyer's comes 5 days
        ' before.
        Dim idle = NewObject("HB-KH0"), buyer = NewObject("HB-KH1"), day = #2037-05-20#
        ' Both orders have the same TypeOrder and total and differ only in customer and date.
        For Each o In {New MLS_Order With {.TypeOrder = 4, .s_ObjectID = idle, .m_Ordertotal = 1000D, .dt_OrderDate = day.AddDays(-60)},
                       New MLS_Order With {.TypeOrder = 4, .s_ObjectID = buyer, .m_Ordertotal = 1000D, .dt_OrderDate = day.AddDays(-5)}}
            Assert.True(New BOrder().UPDATEDB(o), LastError())
        Next
        Dim shown = InMain(Nothing, Function(main)
                                        Click(main, "bntTKKhachKoMuaHang")
                                        Dim f = main.MdiChildren.First(Function(x) x.Name = "FrmReportOfTKKhachKoMuaHang")
                                        ' Only the end of the period is set, and the start keeps
                                        ' the form's default.
                                        Field(Of DateTimePicker)(f, "dtTo").Value = day
                                        Field(Of ToolStripButton)(f, "btnRefresh").PerformClick()
                                        ' Rows are narrowed to the two customers and paired with
                                        ' nDay, the days since the last order.
                                        Return DirectCast(Field(Of UltraGrid)(f, "Grid").DataSource, DataTable).Select("s_Object_ID in ('HB-KH0','HB-KH1')").Select(Function(r) CStr(r("s_Object_ID") & " " & r("nDay"))).ToList()
                                    End Function)
        ' HB-KH1 is absent because its sale falls inside the period. HB-KH0 shows 60, the gap
        ' between day and its order.
        Assert.Equal({"HB-KH0 60"}, shown)
    End Sub

    ' In Định tuyến, "all routes" (the row with ID 0 put first) lists the two customers a salesman has on route 1.
    <Fact>
    Public Sub Routes_AllRoutesListsTheSalesmansCustomers()
        Dim bo As New BObject
        Dim tb = bo.getListRouter()
        ' A new row with ID 0 and IsChange True is what UpdateRouter saves. The stored ID is not
        ' 0, so it is read back by name next.
        Dim nr = tb.NewRow() : nr("ID") = 0 : nr("Name") = "HB-Tuyến" : nr("IsChange") = True : tb.Rows.Add(nr)
        Assert.True(bo.UpdateRouter(tb), LastError())
        Dim route = CInt(bo.getListRouter().Select("Name='HB-Tuyến'").Single()("ID"))
        Dim emp = NewEmployee("HB-NVT")
        ' Update_Object_Emp_Router takes the customers as a one-column table of s_IDs.
        Dim cus As New DataTable : cus.Columns.Add("s_ID") : cus.Rows.Add(NewObject("HB-KHT1")) : cus.Rows.Add(NewObject("HB-KHT2"))
        Assert.True(bo.Update_Object_Emp_Router(emp, route, cus), LastError())
        Dim listed As New List(Of String)
        ' The handler runs for each form that opens, and only the routing form is checked.
        ' Choosing the salesman there fills GridSelect.
        InMain(Sub(f)
                   If f.Name <> "frmSet_Object_Employee_Router" Then Return
                   ' The route combo opens on the value 0, the "all routes" row.
                   Assert.Equal(0, CInt(Field(Of ComboBox)(f, "cboRouter").SelectedValue))
                   Field(Of ComboBox)(f, "cboEmp").SelectedValue = emp
                   listed.AddRange(DirectCast(Field(Of UltraGrid)(f, "GridSelect").DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("s_Object_ID"))))
               End Sub,
               Function(main)
                   ' The routing form opens from the T_Dinhtuyen menu of the customer list, so its
                   ' checks happen in the handler above.
                   Click(main, "Object")
                   Field(Of ToolStripMenuItem)(main.MdiChildren.First(Function(x) x.Name = "FrmObject"), "T_Dinhtuyen").PerformClick()
                   Return True
               End Function)
        ' The grid's order isn't part of the check, so the listed IDs are sorted before comparing.
        Assert.Equal({"HB-KHT1", "HB-KHT2"}, listed.OrderBy(Function(s) s))
    End Sub

    ' From the account list, an unused account's currency changes; a used account's stays locked, with its message.
    <Fact>
    Public Sub BankAccount_UnusedChangesCurrencyUsedStaysLocked()
        Dim bc As New BCurrency
        Dim cur = {"HB-C1", "HB-C2"}.Select(Function(c)
                                                ' Each currency gets the next order number and an
                                                ' exchange rate of 1. UPDATEDB fills m.s_ID, which
                                                ' the lambda returns.
                                                Dim m As New MOtherItem With {.s_ID = "", .s_IDKH = c, .s_Name = "Tiền " & c, .m_Exchange = 1, .OrderNo_i = bc.GetMaxOrderNo()}
                                                Assert.True(bc.UPDATEDB(m), LastError())
                                                Return m.s_ID
                                            End Function).ToArray()
        Dim banks = {"HB-TK0", "HB-TK1"}.Select(Function(c)
                                                    ' Both accounts start in the first currency.
                                                    Dim m As New MBank With {.s_ID = "", .s_Bank_ID = c, .s_Name = "TK " & c, .i_Currency = cur(0), .s_Note = ""}
                                                    Assert.True(New BBank().UPDATEDB(m), LastError())
                                                    Return m.s_ID
                                                End Function).ToArray()
        ' This receipt on the second account is what makes that account used; the first account
        ' has none.
        Dim r As New MLS_Income With {.s_NumberID = "HB-PT1", .s_Bank_ID = banks(1), .m_Total = 10000, .m_BankMoney = 10000, .dt_DayMonth = Now}
        r.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = 10000D, .m_Exchange = 1})
        Assert.True(New BIncome().UPDATEDB(r), LastError())
        Dim locked As New List(Of Boolean)
        ' For each FrmNewBank that opens, the handler records whether the currency box is
        ' disabled, picks the second currency anyway and saves.
        InMain(Sub(f)
                   If f.Name <> "FrmNewBank" Then Return
                   Dim box = Field(Of UltraCombo)(f, "cboCurrency")
                   locked.Add(Not box.Enabled)
                   box.Value = cur(1)
                   Field(Of Infragistics.Win.Misc.UltraButton)(f, "btnSave").PerformClick()
               End Sub,
               Function(main)
                   Click(main, "Account")
                   Dim list = main.MdiChildren.First(Function(x) x.Name = "FrmBank")
                   ' Accounts open for editing in order, unused first, so the locked list and the
                   ' later checks follow that order.
                   For Each id In banks
                       Field(Of UltraGrid)(list, "Grid").Rows.Cast(Of UltraGridRow)().First(Function(x) CStr(x.Cells("s_ID").Value) = id).Activate()
                       Field(Of ToolStripButton)(list, "btnEdit").PerformClick()
                   Next
                   Return True
               End Function)
        Assert.Equal({False, True}, locked)
        ' Only the unused account took the new currency. The used one keeps the first even though
        ' its box was given cur(1).
        Assert.Equal({cur(1), cur(0)}, banks.Select(Function(b) New BBank().getInfo(b).i_Currency))
        Assert.Contains("message Tài khoản đã phát sinh nghiệp vụ thu/chi !", dialogs)
    End Sub
End Class
