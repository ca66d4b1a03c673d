Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports TorbeVia.BLL
Imports TorbeVia.Desktop
Imports TorbeVia.Model

' The report screens: each lists its reports and runs every one of them from the screen
' (grid and print) on data entered through the program's BLL, and the totals its report code gives
' agree with that data; a sales document prints through its template; the dashboard fills.
<Collection("SqlServer")>
Public Class ReportJobsTests
    Inherits DbTestBase

    ' Raised, logged (PR_Events) or shown while a report runs.
    Private ReadOnly errors As New List(Of String)
    ''' <summary>
    ''' Names of the modal forms that CloseDialogs noted, or "message " plus a message box's text.
    ''' It is cleared before each report run and after login. Entries containing any Allowed
    ''' fragment are dropped before a run is judged.
    ''' </summary>
    Private ReadOnly dialogs As New List(Of String)
    ''' <summary>
    ''' Forms already noted. A dialog that survives several timer ticks is recorded in dialogs once,
    ''' although its close is requested on every tick.
    ''' </summary>
    Private ReadOnly closing As New HashSet(Of Form)
    ' Messages that ask for a choice or say there is nothing to show, and the known limit of the grid-layout store.
    Private Shared ReadOnly Allowed As String() = {"HETHONG.mdb", "Không có thông tin", "Chọn mặt hàng", "Chọn ngày kiểm kho", "Bạn muốn in"}
    ' The month the data is entered in, which no other test uses.
    Private Shared ReadOnly Day As Date = #2033-05-10#
    ''' <summary>
    ''' Every report is run over this range. Day falls inside it, so each document that Data_ enters
    ''' is in the period.
    ''' </summary>
    Private Shared ReadOnly FromDay As Date = #2033-05-01#, ToDay As Date = #2033-05-31#
    ''' <summary>
    ''' Shared across the tests of this class. It stays Nothing until Data_ has entered every
    ''' record, and from then on it holds the IDs the records got.
    ''' </summary>
    Private Shared data As Dictionary(Of String, String)

    ''' <summary>
    ''' The fixture comes from the "SqlServer" collection, and the base class exposes it as Fx. Its
    ''' DataFolder serves as the working folder and as the place for export files.
    ''' </summary>
    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ' Store reports: the stock left is what was bought less what was sold (18 - 4).
    <Fact>
    Public Sub ReportOfStore_ListsAndRunsItsReports()
        ' OnUiThread runs the function on a thread that can show forms. The first entry of the
        ' returned list is the comma-joined list of IDs the screen offered, and each further entry
        ' is one failed run.
        Dim res = OnUiThread(Function() RunScreen(New frmReportOfStore))
        ' The ID string must match exactly, in this order, so an added, removed or reordered
        ' report fails here as well as a report that raised or showed something.
        AssertRan(res, "1001,1002,1003,1004,1005,1006,1007,1008,1009,1010,1011,1012,1013,1014,1015,1016,1017,1018,1019,1020,2013,2014,3010,3011,3012")
        ' Single also requires that the product gives exactly one row. The data received 18 on the
        ' import and sold 4 on the sale, so 18 - 4 = 14 remain.
        Dim left = New B_Report().rptInstock_NEW("CPU-RJ", D("store"), "", ToDay, 0, False, False, "", "", D("prod")).Rows.Cast(Of DataRow).Single()
        Assert.Equal(14.0, CDbl(left("Qty")))
    End Sub

    ' Purchase reports: the supplier owes-paid split (1052) reads the payment, and the purchase
    ' order's received and outstanding quantities (1062) come from its receipt.
    <Fact>
    Public Sub ReportOfImport_ListsAndRunsItsReportsAndSupplierDebtIsSplit()
        ' The purchase screen picks the supplier in CmbObject, which RunScreen switches from
        ' customer to supplier for frmReportOfImport.
        Dim res = OnUiThread(Function() RunScreen(New frmReportOfImport))
        AssertRan(res, "1051,1052,1053,1054,1055,1056,1057,1058,1059,1060,1062,1063,1064,2021,2022,2030,2040")
        Dim b As New B_ReportOfImport
        ' Debt is the import total of 180,000, and Pay is the 100,000 payment allocated to that
        ' import, so 180,000 - 100,000 = 80,000 is still owed.
        Dim sup = b.rptTotalOutcome("CPU-RJ", "", D("sup"), FromDay, ToDay, "admin", 0).Rows.Cast(Of DataRow).Single()
        Assert.Equal({180000.0, 100000.0, 80000.0}, {CDbl(sup("Debt")), CDbl(sup("Pay")), CDbl(sup("Instock"))})
        ' Tables(1) holds the order lines. The supplier order asked for 20, the import line linked
        ' to it by piLine brought 18, and 20 - 18 = 2 are outstanding.
        Dim line = b.rptPurchaseImport_isFinish(D("sup"), FromDay, ToDay, False, False).Tables(1).Rows.Cast(Of DataRow).Single()
        Assert.Equal({20.0, 18.0, 2.0}, {CDbl(line("Qty")), CDbl(line("QtySend")), CDbl(line("QtyInStock"))})
    End Sub

    ' Sales reports: the customer's paid and owed (1022), the sales order's sent quantity (1040).
    <Fact>
    Public Sub ReportOfOrder_ListsAndRunsItsReportsAndCustomerDebtIsSplit()
        Dim res = OnUiThread(Function() RunScreen(New frmReportOfOrder))
        AssertRan(res, "1021,1022,1023,1024,1025,1026,1027,1028,1029,1030,1031,1032,1034,1035,1036,1037,1038,1040,1041,1042,1043,2031,3007,3014,3015,3016")
        Dim b As New B_ReportOfOrder
        ' The sale totals 80,000 (4 × 20,000). The receipt allocated to it is 50,000, so 80,000 -
        ' 50,000 = 30,000 is owed.
        Dim cus = b.rptTotalIncome("CPU-RJ", "", D("cus"), FromDay, ToDay, "admin", 0).Rows.Cast(Of DataRow).Single()
        Assert.Equal({80000.0, 50000.0, 30000.0}, {CDbl(cus("Debt")), CDbl(cus("Pay")), CDbl(cus("Instock"))})
        ' The customer order asked for 10. The sale line linked to it through poLine sent 4, which
        ' leaves 10 - 4 = 6.
        Dim line = b.rptPurchaseOrder_isFinish(D("cus"), FromDay, ToDay, False, False).Tables(1).Rows.Cast(Of DataRow).Single()
        Assert.Equal({10.0, 4.0, 6.0}, {CDbl(line("Qty")), CDbl(line("QtySend")), CDbl(line("QtyInStock"))})
    End Sub

    ' Sales-staff reports: the receipt is counted to the employee who collected it.
    <Fact>
    Public Sub ReportOfEmployeeSale_ListsAndRunsItsReports()
        Dim res = OnUiThread(Function() RunScreen(New FrmReportOfEmployeeSale))
        AssertRan(res, "1175,1176,1177,1178,1180,1181,1196,1197,1198,1199")
        ' The receipt was entered with s_EmployeeID set to the seeded employee, so it is the
        ' single Pay row of 50,000 in the Child table.
        Dim ds = New B_ReportOfEmployeeSale().rptDebtIncome("CPU-RJ", D("emp"), "", "", FromDay, ToDay, "admin", 0)
        Assert.Equal(50000.0, CDbl(ds.Tables("Child").Rows.Cast(Of DataRow).Single()("Pay")))
    End Sub

    ' Staff reports, with the advance and salary payment kinds configured.
    <Fact>
    Public Sub ReportOfEmployee_ListsAndRunsItsReports()
        ' The configure action runs after Login and before the screen is shown. The screen
        ' therefore opens with these three payment kind codes in ModMain, which are the same codes
        ' the advance test enters its vouchers under.
        Dim res = OnUiThread(Function() RunScreen(New frmReportOfEmployee, Sub()
                                                                                    ModMain.m_s_PayTermTU = "RJ-TU" : ModMain.m_s_PayTermCL = "RJ-CL" : ModMain.m_s_ThuTamUng = "RJ-TTU"
                                                                                End Sub))
        AssertRan(res, "1107,1108,1109,1110,1111,1112,2025,2026,2027")
    End Sub

    ' Cash reports: the cash book (1080) shows the receipt in and the payment out.
    <Fact>
    Public Sub ReportOfIncomeOutcome_ListsAndRunsItsReportsAndTheCashBookAddsUp()
        Dim res = OnUiThread(Function() RunScreen(New frmReportOfIncomeOutcome))
        AssertRan(res, "1080,1081,1082,1083,1084,1085,1086,1087,2024,2033,3013")
        ' Fund "1" is read over the data month. The receipt of 50,000 and the supplier payment of
        ' 100,000 are both cash, so both appear here.
        Dim book = New B_ReportOfFund().rptDetailFund("CPU-RJ", "1", FromDay, ToDay, 0).Rows.Cast(Of DataRow).ToList()
        ' Income sums to 50,000 and Outcome to 100,000. The last row carries the running balance,
        ' 50,000 - 100,000 = -50,000.
        Assert.Equal({50000.0, 100000.0, -50000.0}, {book.Sum(Function(r) CDbl(r("Income"))), book.Sum(Function(r) CDbl(r("Outcome"))), CDbl(book.Last()("Instock"))})
        ' The receipt was collected by the employee named "NV RJ", and that name must reach the
        ' Note column of at least one line.
        Assert.Contains(book, Function(r) CStr(r("Note")).Contains("NV RJ"))
    End Sub

    ' Summary reports: the customer's ledger (2029) carries the sale and the receipt by kind.
    <Fact>
    Public Sub ReportOfTotal_ListsAndRunsItsReportsAndTheLedgerAddsUp()
        Dim res = OnUiThread(Function() RunScreen(New frmReportOfTotal))
        AssertRan(res, "1152,1153,1154,1155,1156,1159,1160,2001,2003,2028,2029,2032,2036,2037,9999")
        Dim rows = New B_ReportOfOrder().rptDetailIncomeOutcome("CPU-RJ", D("cus"), FromDay, ToDay).Tables(0).Rows.Cast(Of DataRow).ToList()
        ' IsNull turns a DBNull Debt or Pay into 0, so a line that carries only one of them still
        ' sums. The totals are 80,000 debt and 50,000 paid, and the last running balance is
        ' 30,000.
        Assert.Equal({80000.0, 50000.0, 30000.0}, {rows.Sum(Function(r) CDbl(IsNull(r("Debt")))), rows.Sum(Function(r) CDbl(IsNull(r("Pay")))), CDbl(rows.Last()("Instock"))})
    End Sub

    ' Counter reports: the sale's line under its product group.
    <Fact>
    Public Sub ReportOfCounter_ListsAndRunsItsReports()
        Dim res = OnUiThread(Function() RunScreen(New FrmReportOfCounter))
        AssertRan(res, "2015,2016,2017,2018,2019,2020")
        ' Tables(1) must hold one line only, the seeded sale, with Total 4 × 20,000 = 80,000.
        Dim ds = New B_Report().rptDetailOrderCounter("CPU-RJ", D("store"), "", FromDay, ToDay, 0, "")
        Assert.Equal(80000.0, CDbl(ds.Tables(1).Rows.Cast(Of DataRow).Single()("Total")))
        ' Printed, report 2016 carries the lines it fetched.
        Dim printed = OnUiThread(Function()
                                     ' This path does not go through RunScreen, so it logs in
                                     ' itself. The data is already entered by the call to D above.
                                     Login()
                                     ' Clicking print on report 2016 is expected to leave a
                                     ' FrmReport open with the report loaded.
                                     Dim f = RunCounterReport("2016", "bntPrint")
                                     ' Single fails if no report window opened, or if more than
                                     ' one did.
                                     Dim shown = Application.OpenForms.OfType(Of FrmReport)().Single()
                                     ' The export file is written in the fixture's data folder, so
                                     ' each test run writes to its own place.
                                     Dim file = IO.Path.Combine(Fx.DataFolder, "counter-rj.txt")
                                     ' The report document behind the viewer named "rpt" is
                                     ' exported to disk, and its content is then read back as
                                     ' text.
                                     DirectCast(DirectCast(shown.Controls.Find("rpt", True)(0), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, file)
                                     ' Both forms are closed on the UI thread before the lines are
                                     ' returned, so none stays open into the next test.
                                     shown.Close() : f.Close()
                                     Return IO.File.ReadAllLines(file)
                                 End Function)
        ' The exported file is read as lines split on tabs. One field must be the seeded product's
        ' name, which shows that the printed report carries the lines it fetched.
        Assert.Contains(printed, Function(l) l.Split(vbTab(0)).Contains("Hàng RJ"))
    End Sub

    ' Counter report 2019 on screen: the checked sales of the chosen dates only.
    <Fact>
    Public Sub ReportOfCounter_CheckedSalesViewKeepsToTheChosenDates()
        Dim shown = OnUiThread(Function()
                                   ' Makes sure the shared data exists, because RunCounterReport
                                   ' does not enter it.
                                   Data_()
                                   ' Removing earlier rows with the RJ-KS prefix lets a rerun
                                   ' start from exactly the two rows inserted below.
                                   Scalar("Delete from LS_CheckOrders where s_Order_ID like 'RJ-KS%'")
                                   ' One row is dated Day, inside the month. The other is dated
                                   ' two months after ToDay, outside the chosen range.
                                   For Each kv In {"RJ-KS-IN=" & Day, "RJ-KS-OUT=" & ToDay.AddMonths(2)}
                                       ' Each pair is split on "=" into the order number and the
                                       ' date. Scalar serves here only to execute the insert.
                                       Scalar("Insert into LS_CheckOrders(s_ID,dt_OrderDate,m_Ordertotal,s_Order_ID) values(@id,@d,1000,@no)",
                                              New SqlParameter("@id", Guid.NewGuid.ToString), New SqlParameter("@d", CDate(kv.Split("="c)(1))), New SqlParameter("@no", kv.Split("="c)(0)))
                                   Next
                                   Login()
                                   ' A snapshot of the open forms, so the data view opened by the
                                   ' refresh can be told apart from forms that were already open.
                                   Dim before = Application.OpenForms.Cast(Of Form)().ToList()
                                   Dim f = RunCounterReport("2019", "bntRefresh")
                                   ' Single requires that the refresh opened exactly one new
                                   ' frmDataView.
                                   Dim view = Application.OpenForms.Cast(Of Form)().Except(before).OfType(Of frmDataView)().Single()
                                   ' Grid is a non-public instance property of the view, so it is
                                   ' read through reflection.
                                   Dim grid = view.GetType().GetProperty("Grid", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(view)
                                   Dim tb = DirectCast(grid.GetType().GetProperty("DataSource").GetValue(grid), DataTable)
                                   ' Only rows with the RJ-KS prefix are kept, so checked sales
                                   ' entered by other tests do not affect the result.
                                   Dim nos = tb.Rows.Cast(Of DataRow).Select(Function(r) r("s_Order_ID").ToString()).Where(Function(x) x.StartsWith("RJ-KS")).ToArray()
                                   view.Close() : f.Close()
                                   Return nos
                               End Function)
        ' Only the row dated inside the month may show. The later one must be left out by the date
        ' filter.
        Assert.Equal({"RJ-KS-IN"}, shown)
    End Sub

    ''' <summary>
    ''' Tax reports are checked only for being listed and for running from both buttons. No total is
    ''' compared.
    ''' </summary>
    <Fact>
    Public Sub ReportOfTax_ListsAndRunsItsReports()
        Dim res = OnUiThread(Function() RunScreen(New frmReportOfTax))
        AssertRan(res, "3001,3002,3003,3004,3005,3006")
    End Sub

    ' The sale printed from its print screen, on a new install and with no template chosen, through the first
    ' template of its kind: the stand-in's export names the template's file and the document.
    <Fact>
    Public Sub PrintNew_ASalesDocumentPrintsThroughItsTemplate()
        Dim export = OnUiThread(Function()
                                    ' Logs in on the UI thread that will host the modal print
                                    ' screen.
                                    Login()
                                    ' A new install remembers no template (0).
                                    Dim settings = GetType(frmPrint_New).Assembly.GetType("TorbeVia.Desktop.My.MySettings").GetProperty("Default").GetValue(Nothing)
                                    ' ReportPrint is set to 0, the value of a new install, so the
                                    ' print screen has to fall back to the first template of the
                                    ' kind.
                                    settings.GetType().GetProperty("ReportPrint").SetValue(settings, 0)
                                    ' The form takes the seeded sale's number and its ID.
                                    Dim f As New frmPrint_New(D("orderNo"), D("order"))
                                    Dim shown As FrmReport = Nothing
                                    ' ShowDialog blocks, so the clicks are scheduled on a form
                                    ' timer. The timer ticks inside the modal message loop 300 ms
                                    ' after it starts.
                                    Dim once As New Windows.Forms.Timer With {.Interval = 300}
                                    AddHandler once.Tick, Sub()
                                                      ' Stopping the timer first makes the body run only
                                                      ' once, even if it takes longer than the interval.
                                                      once.Stop()
                                                      ' With this box checked, the test expects the print
                                                      ' click to leave a FrmReport open for it to find.
                                                      DirectCast(f.Controls.Find("chkViewBefore", True)(0), CheckBox).Checked = True
                                                      DirectCast(f.Controls.Find("btnPrint", True)(0), IButtonControl).PerformClick()
                                                      ' FirstOrDefault leaves shown as Nothing if no
                                                      ' report window opened. The assertion after
                                                      ' ShowDialog reports that case.
                                                      shown = Application.OpenForms.OfType(Of FrmReport)().FirstOrDefault()
                                                      ' Closing the print screen ends ShowDialog, so
                                                      ' control returns to the lines below.
                                                      f.Close()
                                                  End Sub
                                    once.Start()
                                    ' The print screen is opened modally with the argument
                                    ' "ChungTuBanHang". CloseDialogs leaves frmPrint_New open, so
                                    ' only the timer closes it.
                                    f.ShowDialog("ChungTuBanHang")
                                    ' When no report opened, the failure message lists whatever
                                    ' dialogs and errors were noted instead.
                                    Assert.True(shown IsNot Nothing, String.Join(" | ", dialogs.Concat(errors)))
                                    Dim file = IO.Path.Combine(Fx.DataFolder, "print-rj.txt")
                                    ' The report document is exported the same way as in the
                                    ' counter test, and the file is read back as lines.
                                    DirectCast(DirectCast(shown.Controls.Find("rpt", True)(0), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, file)
                                    shown.Close()
                                    Return IO.File.ReadAllLines(file)
                                End Function)
        ' The first line of the export names the template file that was loaded, rptOrder.rpt.
        Assert.Equal("Report: rptOrder.rpt", export(0))
        ' A line "4 = <order ID>" must appear, which shows that the template received the seeded
        ' sale's ID.
        Assert.Contains("4 = " & D("order"), export)
    End Sub

    ' A cash receipt of 50,000 and a cash payment of 100,000 saved as FrmNewIncome and FrmNewOutcome
    ' save them in the system currency: the fund total (1081) shows them in and out, the cash book (1080) as two lines.
    <Fact>
    Public Sub ReportOfIncomeOutcome_CashInAndOutShowInTheSystemCurrency()
        ' This day lies in a month that no other data here uses. With the CR23- prefix it isolates
        ' the two vouchers.
        Dim day = #2043-11-12#
        Dim shown = OnUiThread(Function()
                                   ' Logs in first, because ModMain's system currency key and
                                   ' exchange rate are read on the lines below.
                                   Login()
                                   Dim inc As New MLS_Income With {.s_NumberID = "CR23-PT", .dt_DayMonth = day, .b_isCash = True, .m_Total = 50000}
                                   ' The payment line is entered in the system currency at the
                                   ' current exchange rate, as the income screen would enter it.
                                   inc.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = 50000, .i_Currency = ModMain.m_KeySysCur, .m_Exchange = ModMain.getExchangeCurr()})
                                   ' UPDATEDB returns False on failure, and LastError supplies the
                                   ' message.
                                   Assert.True(New BIncome().UPDATEDB(inc), LastError())
                                   ' The payment is entered the same way, with its one payment
                                   ' line set in the object initialiser.
                                   Dim pay As New MLS_Outcome With {.s_NumberID = "CR23-PC", .dt_DayMonth = day, .b_isCash = True, .m_Total = 100000,
                                       .arrOutcomePaymentType = New List(Of MPR_OutcomePaymentType) From {New MPR_OutcomePaymentType With {.m_Total = 100000, .i_Currency = ModMain.m_KeySysCur, .m_Exchange = ModMain.getExchangeCurr()}}}
                                   Assert.True(New BOutcome().UPDATEDB(pay), LastError())
                                   Dim f As New frmReportOfIncomeOutcome
                                   f.Show() : Application.DoEvents()
                                   Dim out As New List(Of DataRow)
                                   ' Report 1081 runs first and 1080 second, and their rows are
                                   ' appended in that order. This ordering gives the expected
                                   ' list.
                                   For Each id In {"1081", "1080"}
                                       DirectCast(f.Controls.Find("lstFunc", True)(0), ListBox).SelectedValue = id
                                       ' The range covers the whole month of the two vouchers.
                                       DirectCast(f.Controls.Find("dtFrom", True)(0), DateTimePicker).Value = #2043-11-01#
                                       DirectCast(f.Controls.Find("dtTo", True)(0), DateTimePicker).Value = #2043-11-30#
                                       DirectCast(f.Controls.Find("bntRefresh", True)(0), Infragistics.Win.Misc.UltraButton).PerformClick()
                                       Application.DoEvents()
                                       ' SingleOrDefault gives Nothing when no view opened, and
                                       ' the assertion then shows the dialogs noted for that
                                       ' report.
                                       Dim view = Application.OpenForms.OfType(Of frmDataView)().SingleOrDefault()
                                       Assert.True(view IsNot Nothing, id & ": " & String.Join(" | ", dialogs))
                                       ' Select keeps only the CR23- rows and sorts them by
                                       ' NumberID, so within each report CR23-PC comes before
                                       ' CR23-PT.
                                       out.AddRange(DirectCast(Field(Of Infragistics.Win.UltraWinGrid.UltraGrid)(view, "Grid").DataSource, DataTable).Select("NumberID like 'CR23-%'", "NumberID"))
                                       view.Close()
                                   Next
                                   f.Close()
                                   ' Each row becomes "number income outcome". With 0 for the side
                                   ' a voucher does not touch, this gives "CR23-PT 50000 0".
                                   Return out.Select(Function(r) CStr(r("NumberID")) & " " & CDbl(r("Income")) & " " & CDbl(r("Outcome"))).ToList()
                               End Function)
        ' Each of the two reports must show the payment as 100,000 out and the receipt as 50,000
        ' in, which gives four entries in all.
        Assert.Equal({"CR23-PC 0 100000", "CR23-PT 50000 0", "CR23-PC 0 100000", "CR23-PT 50000 0"}, shown)
    End Sub

    ' The dashboard loads a second after it opens and fills its four lists; this month's sale is among the best
    ' sellers, and a double-click on one opens the product.
    <Fact>
    Public Sub Total_TheDashboardFillsItsFourLists()
        ' The order is dated Now, so it falls in whatever current period the dashboard reads. It
        ' totals 99 × 10,000 = 990,000 under a new customer.
        Dim o As New MLS_Order With {.TypeOrder = 4, .s_ObjectID = NewObject("RJ-KHDB"), .Store_ID = D("store"), .m_Ordertotal = 990000D, .dt_OrderDate = Now}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = D("prod"), .f_Quantity = 99, .m_Price = 10000, .s_Store_ID = D("store"), .s_Unit = "Cái", .f_Convert = 1})
        Assert.True(New BOrder().UPDATEDB(o), LastError())
        Dim counts = OnUiThread(Function()
                                    Login()
                                    Dim f As New frmTotal
                                    f.Show()
                                    ' Messages are pumped for three seconds, so the timed load can
                                    ' run and bind the grids before they are read.
                                    Dim until = Now.AddSeconds(3)
                                    While Now < until
                                        Application.DoEvents() : Thread.Sleep(50)
                                    End While
                                    ' The first of the four grids is the best-seller list, and
                                    ' later lines use it as grids(0).
                                    Dim grids = {"gridProSaleMax", "gridOrderMax", "gridStockMax", "gridStockMin"}.Select(Function(n) DirectCast(f.Controls.Find(n, True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)).ToList()
                                    ' Each grid counts its rows, or 0 if its DataSource is not a
                                    ' DataTable.
                                    Dim n_ = grids.Select(Function(g) If(TypeOf g.DataSource Is DataTable, DirectCast(g.DataSource, DataTable).Rows.Count, 0)).ToList()
                                    Dim best = DirectCast(grids(0).DataSource, DataTable)
                                    ' A fifth count is 1 if the seeded product code RJ-SP is among
                                    ' the best sellers, else 0.
                                    n_.Add(If(best IsNot Nothing AndAlso best.Rows.Cast(Of DataRow).Any(Function(r) CStr(r("s_Product_ID")) = "RJ-SP"), 1, 0))
                                    ' A double-click on a best seller opens that product.
                                    dialogs.Clear()
                                    ' Activating the first row makes the double-click act on that
                                    ' row's product.
                                    grids(0).Rows(0).Activate()
                                    ' OnDoubleClick is protected on Control, so it is invoked
                                    ' through reflection to raise the grid's DoubleClick.
                                    GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grids(0), {EventArgs.Empty})
                                    ' CloseDialogs records a modal form by its type name, so a
                                    ' count of FrmNewProduct shows that the product form opened.
                                    n_.Add(dialogs.Where(Function(x) x = "FrmNewProduct").Count())
                                    f.Close()
                                    Return n_
                                End Function)
        ' All six counts must be positive: four non-empty grids, the seeded product among the best
        ' sellers, and the product form opened.
        Assert.True(counts.All(Function(c) c > 0), String.Join(",", counts))
    End Sub

    ' The advance detail (2027) shows an advance paid out under Debt and its repayment under Pay,
    ' as the summary (2026) and the running balance count them.
    <Fact>
    Public Sub ReportOfEmployee_TheAdvanceDetailShowsAdvancesAsDebtAndRepaymentsAsPay()
        ' s_ID starts empty. UPDATEDB fills it, and the two vouchers below link to the employee by
        ' that ID.
        Dim e As New MLS_Employees With {.s_ID = "", .s_Employee_ID = "RJ32-NV", .s_Name = "NV RJ32", .b_IsActive = True}
        Assert.True(New BEmployees().UPDATEDB(e), LastError())
        ' The advance is a cash payment of 300,000 to the employee under the RJ-TU kind.
        Dim adv As New MLS_Outcome With {.s_NumberID = "RJ32-PC", .s_Object_ID = e.s_ID, .i_Item_ID = "RJ-TU", .m_Total = 300000, .dt_DayMonth = #2044-03-05#, .b_isCash = True,
            .arrOutcomePaymentType = New List(Of MPR_OutcomePaymentType) From {New MPR_OutcomePaymentType With {.m_Total = 300000D, .m_Exchange = 1}}}
        Assert.True(New BOutcome().UPDATEDB(adv), LastError())
        ' The repayment is a cash receipt of 100,000 from the same employee under the RJ-TTU kind,
        ' later in the same month.
        Dim rep As New MLS_Income With {.s_NumberID = "RJ32-PT", .s_Object_ID = e.s_ID, .i_Item_ID = "RJ-TTU", .m_Total = 100000, .dt_DayMonth = #2044-03-20#, .b_isCash = True}
        rep.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = 100000, .m_Exchange = 1})
        Assert.True(New BIncome().UPDATEDB(rep), LastError())
        ' The detail takes the repayment kind first and the advance kind second, over that month.
        Dim rows = New B_ReportOfEmployee().rptChiTietThuChiTamUng("CPU-RJ32", e.s_ID, "RJ-TTU", "RJ-TU", #2044-03-01#, #2044-03-31#).Rows.Cast(Of DataRow).ToList()
        ' The advance is counted as Debt (300,000) and the repayment as Pay (100,000). The last
        ' running balance is 300,000 - 100,000 = 200,000.
        Assert.Equal({300000.0, 100000.0, 200000.0}, {rows.Sum(Function(r) CDbl(IsNull(r("Debt")))), rows.Sum(Function(r) CDbl(IsNull(r("Pay")))), CDbl(rows.Last()("Instock"))})
    End Sub

    ' The reconciliation of every supplier (2040 with no supplier chosen) keeps a supplier that has an
    ' opening balance but nothing in the period, instead of failing as a whole.
    <Fact>
    Public Sub ReportOfImport_TheReconciliationOfAllSuppliersShowsOneWithOnlyAnOpeningBalance()
        ' Enters the shared data, so the seeded supplier RJ-NCC, which has activity in the period,
        ' exists as well.
        Data_()
        ' The new supplier has only an opening balance of 70,000 and no documents at all.
        Dim sup As New MLS_Objects With {.s_Object_ID = "RJ32-NCC", .s_Name = "NCC RJ32", .b_valid = True, .b_Customer = False, .b_Supplier = True, .m_FirstOutcome = 70000D}
        Assert.True(New BObject().UPDATEDB(sup, False), LastError())
        ' An empty supplier argument asks for every supplier at once.
        Dim tbl = New B_ReportOfImport().rptDoiChieuCongNoNCC_Multi("CPU-RJ32", "", "", FromDay, ToDay, "admin", "VND", 0)
        ' A Nothing result means the whole report failed, and LastError then explains why.
        Assert.True(tbl IsNot Nothing, LastError())
        ' With nothing in the period, the supplier's closing balance equals its opening 70,000.
        Assert.Equal(70000.0, CDbl(tbl.Rows.Cast(Of DataRow).Single(Function(r) CStr(r("s_Object_ID")) = "RJ32-NCC")("Instock")))
        ' The supplier with activity in the period must still appear next to the one with only an
        ' opening balance.
        Assert.Contains(tbl.Rows.Cast(Of DataRow), Function(r) CStr(r("s_Object_ID")) = "RJ-NCC")
    End Sub

    ''' <summary>
    ''' Maps DBNull to 0 and returns any other value unchanged, so CDbl can be applied to report
    ''' cells that may be empty.
    ''' </summary>
    Private Shared Function IsNull(ByVal v As Object) As Object
        Return If(IsDBNull(v), 0, v)
    End Function

    ''' <summary>
    ''' Looks up an ID entered by Data_, entering all the data on first use. A missing key throws
    ''' KeyNotFoundException.
    ''' </summary>
    Private Function D(ByVal key As String) As String
        Return Data_()(key)
    End Function

    ''' <summary>
    ''' What the screens are run on, entered once through the BLL as the document screens save it,
    ''' in May 2033: a purchase of 180,000 with 100,000 paid (against a supplier order of 20 of which
    ''' 18 came), a sale of 80,000 with 50,000 received by an employee, and a customer order of 10 of
    ''' which 4 were sent.
    ''' </summary>
    Private Function Data_() As Dictionary(Of String, String)
        ' The lock is on the class's type, and the cache is checked inside it, so tests running at
        ' the same time enter the data only once.
        SyncLock GetType(ReportJobsTests)
            If data IsNot Nothing Then Return data
            Dim d As New Dictionary(Of String, String)
            ' NewStore creates the store and returns the ID the reports filter on.
            d("store") = NewStore("RJ-K")
            ' s_ID starts empty and UPDATEDB fills it, so g.s_ID can be used as the product's
            ' group right after.
            Dim g As New MLS_ProductGroups With {.s_ID = "", .s_ProductGroup_ID = "RJ-NH", .s_Name = "Nhóm RJ"}
            Assert.True(New BProductGroup().UPDATEDB(g, False), LastError())
            Dim p As New MProduct With {.s_ID = "", .s_Product_ID = "RJ-SP", .s_Name = "Hàng RJ", .s_Unit = "Cái", .s_ProductGroupID = g.s_ID, .m_UnitPrice = 20000D}
            Assert.True(New BProduct().UPDATEDB(p, False), LastError())
            ' The product's generated s_ID is kept, not its code RJ-SP, because the reports take
            ' IDs.
            d("prod") = p.s_ID
            Dim bob As New BObject
            Dim cus As New MLS_Objects With {.s_Object_ID = "RJ-KH", .s_Name = "Khách RJ", .b_valid = True, .b_Customer = True}
            Assert.True(bob.UPDATEDB(cus, False), LastError())
            Dim sup As New MLS_Objects With {.s_Object_ID = "RJ-NCC", .s_Name = "NCC RJ", .b_valid = True, .b_Customer = False, .b_Supplier = True}
            Assert.True(bob.UPDATEDB(sup, False), LastError())
            ' One BObject instance saves both objects, and their generated IDs are kept.
            d("cus") = cus.s_ID : d("sup") = sup.s_ID
            Dim e As New MLS_Employees With {.s_ID = "", .s_Employee_ID = "RJ-NV", .s_Name = "NV RJ", .b_IsActive = True}
            Assert.True(New BEmployees().UPDATEDB(e), LastError())
            d("emp") = e.s_ID
            Dim k As New MBank With {.s_ID = "", .s_Bank_ID = "RJ-NH", .s_Name = "NH RJ", .i_Currency = "1", .s_Note = ""}
            Assert.True(New BBank().UPDATEDB(k), LastError())
            d("bank") = k.s_ID

            ' The supplier order asks for 20 at 10,000, a total of 200,000, in state 1.
            Dim pi As New MLS_PurchaseImport With {.s_ID = "", .s_Order_ID = "1-RJNM", .dt_OrderDate = Day, .s_Object_ID = sup.s_ID, .s_StateID = 1, .m_Ordertotal = 200000D}
            pi.ArrPRPurchaseImport = New List(Of MPR_PurchaseImport) From {New MPR_PurchaseImport With {.s_Product_ID = p.s_ID, .f_Quantity = 20, .m_Price = 10000D, .s_Unit = "Cái", .f_Convert = 1}}
            Assert.True(New BLS_PurchaseImport().UPDATEDB(pi), LastError())
            ' The ID of the order line is read back, so that the import line can point at it. This
            ' link is what gives QtySend 18 in the purchase test.
            Dim piLine = CStr(Scalar("Select s_ID from PR_PurchaseImportDetails where s_OrderID=@id", New SqlParameter("@id", pi.s_ID)))
            ' The import brings 18 × 10,000 = 180,000 and refers to the supplier order.
            Dim imp As New MLs_Imports With {.s_Import_ID = "1-RJNK", .s_Object_ID = sup.s_ID, .m_ImportTotal = 180000D, .dt_ImportDate = Day, .s_Purchase_ID = pi.s_ID}
            imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = p.s_ID, .s_Store_ID = d("store"), .f_Quantity = 18, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 10000, .s_Purchase_ID = piLine})
            Assert.True(New BImports().UPDATEDB(imp), LastError())
            ' The payment of 100,000 is allocated to the import through arrNumberOutcome. This
            ' allocation is what splits the supplier's 180,000 into paid and owed.
            Dim pay As New MLS_Outcome With {.s_NumberID = "1-RJPC", .s_Object_ID = sup.s_ID, .m_Total = 100000, .dt_DayMonth = Day, .b_isCash = True,
                .arrOutcomePaymentType = New List(Of MPR_OutcomePaymentType) From {New MPR_OutcomePaymentType With {.m_Total = 100000D, .m_Exchange = 1}},
                .arrNumberOutcome = New List(Of MPR_NumberOutcome) From {New MPR_NumberOutcome With {.s_NumberID = imp.s_ID, .m_Total = 100000D}}}
            Assert.True(New BOutcome().UPDATEDB(pay), LastError())

            ' The customer order asks for 10 at 20,000, a total of 200,000, with order tracking on
            ' and the seeded employee.
            Dim po As New MLS_PurchaseOrder With {.s_ID = "", .s_Order_ID = "1-RJDH", .dt_OrderDate = Day, .s_Object_ID = cus.s_ID, .s_EmployeeID = e.s_ID, .m_Ordertotal = 200000D, .b_isTrackOrder = True, .s_StateID = 1}
            po.arrDetail = New List(Of MPR_PurchaseOrderDetail) From {New MPR_PurchaseOrderDetail With {.s_Product_ID = p.s_ID, .f_Quantity = 10, .m_Price = 20000D, .s_Store_ID = d("store"), .s_Unit = "Cái", .f_Convert = 1}}
            Assert.True(New BPurchaseOrder().UPDATEDB(po), LastError())
            ' As with the supplier order, the line ID lets the sale line count against the order,
            ' which gives the 4 sent.
            Dim poLine = CStr(Scalar("Select s_ID from PR_PurchaseOrderDetails where s_OrderID=@id", New SqlParameter("@id", po.s_ID)))
            ' The sale is 4 × 20,000 = 80,000, linked to the customer order, from the seeded
            ' store.
            Dim o As New MLS_Order With {.TypeOrder = 4, .s_ObjectID = cus.s_ID, .s_EmployeeID = e.s_ID, .Store_ID = d("store"), .m_Ordertotal = 80000D, .dt_OrderDate = Day, .s_PurchaseID = po.s_ID, .s_Creator = "admin"}
            o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = p.s_ID, .f_Quantity = 4, .m_Price = 20000, .s_Store_ID = d("store"), .s_Unit = "Cái", .f_Convert = 1, .s_PurchaseID = poLine})
            Assert.True(New BOrder().UPDATEDB(o), LastError())
            ' Both the sale's generated ID and its order number are kept, because the print screen
            ' takes both.
            d("order") = o.s_ID : d("orderNo") = o.s_Order_ID
            ' The receipt is collected by the seeded employee and refers to the sale.
            Dim inc As New MLS_Income With {.s_NumberID = "1-RJPT", .s_Order_ID = o.s_ID, .dt_DayMonth = Day, .b_isCash = True, .s_Object_ID = cus.s_ID, .s_EmployeeID = e.s_ID, .m_Total = 50000}
            inc.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = 50000, .m_Exchange = 1})
            ' The 50,000 is allocated to the sale. This allocation gives the customer 50,000 paid
            ' and 30,000 owed.
            inc.arrNumberIncome.Add(New MPR_NumberIncome With {.s_NumberID = o.s_ID, .m_Total = 50000})
            Assert.True(New BIncome().UPDATEDB(inc), LastError())
            ' The cache is set only after every save has passed. A failed assertion leaves it
            ' Nothing, so a later call enters the data again.
            data = d
            Return d
        End SyncLock
    End Function

    ''' <summary>The IDs the screen listed, then each listed report that did not run clean.</summary>
    Private Shared Sub AssertRan(ByVal res As List(Of String), ByVal ids As String)
        ' The first entry is the exact comma-joined list of IDs that the screen offered.
        Assert.Equal(ids, res(0))
        ' Any entry after the first is a report run that failed, and those entries form the
        ' failure message one per line.
        Assert.True(res.Count = 1, String.Join(vbLf, res.Skip(1)))
    End Sub

    ''' <summary>
    ''' Logs in, opens the screen, and runs every report it lists with the data's store, customer
    ''' (supplier on the purchase screen), employee and bank picked and the data's month: first the
    ''' listed IDs, then "id button: what it raised, logged or showed" for each that did not run clean.
    ''' </summary>
    ''' <summary>Opens the counter report screen, picks report id for the test month and clicks btn.</summary>
    Private Function RunCounterReport(ByVal id As String, ByVal btn As String) As FrmReportOfCounter
        ' This helper neither logs in nor enters data, so callers must do both first.
        Dim f As New FrmReportOfCounter
        f.Show() : Application.DoEvents()
        ' Setting SelectedValue chooses the report the same way a click in the list would.
        DirectCast(f.Controls.Find("lstFunc", True)(0), ListBox).SelectedValue = id
        DirectCast(f.Controls.Find("dtFrom", True)(0), DateTimePicker).Value = FromDay
        DirectCast(f.Controls.Find("dtTo", True)(0), DateTimePicker).Value = ToDay
        ' Lets the selection and date handlers run before the button is clicked.
        Application.DoEvents()
        DirectCast(f.Controls.Find(btn, True)(0), Infragistics.Win.Misc.UltraButton).PerformClick()
        Application.DoEvents()
        ' The screen is returned still open, and the caller closes it after reading the results.
        Return f
    End Function

    ''' <summary>
    ''' The screen is shown here and closed before the method returns. Windows that a report opened
    ''' are closed after each run.
    ''' </summary>
    Private Function RunScreen(ByVal f As Form, Optional ByVal configure As Action = Nothing) As List(Of String)
        ' Enters the data before login, so every ID that D returns below already exists.
        Data_()
        Login()
        If configure IsNot Nothing Then configure()
        f.Show() : Application.DoEvents()
        Dim lst = DirectCast(f.Controls.Find("lstFunc", True)(0), ListBox)
        ' IDs are read through the DefaultView, so they come out in the order and filtering the
        ' list shows.
        Dim ids = DirectCast(lst.DataSource, DataTable).DefaultView.Cast(Of DataRowView).Select(Function(r) CStr(r("ID"))).ToList()
        Dim out As New List(Of String) From {String.Join(",", ids)}
        For Each id In ids
            ' Each report runs twice, once to the grid and once to print, and each run is judged
            ' on its own.
            For Each btn In {"bntRefresh", "bntPrint"}
                ' Errors and dialogs from the previous run must not count against this one.
                errors.Clear() : dialogs.Clear()
                Dim before = Application.OpenForms.Cast(Of Form)().ToList()
                ' Logged failures are counted before the run. The difference afterwards tells
                ' whether this run logged any.
                Dim logged = CInt(Scalar("Select count(*) from PR_Events where i_TypeID=1"))
                Try
                    lst.SelectedValue = id
                    Application.DoEvents()
                    ' Clearing every customer group widens the list to all customers, so the
                    ' seeded customer can be picked even when it is not in the first group.
                    For Each g In f.Controls.Find("cboObjectGroup", True) ' every customer group (the screen starts on the first group there is)
                        g.GetType().GetProperty("Value").SetValue(g, "")
                    Next
                    ' Screens name these pickers differently, in two casings. A name missing on
                    ' this screen, or disabled for the chosen report, is skipped.
                    For Each c In {"cmbStore=store", "CmbObject=cus", "cboKhachHang=cus", "CmbEmployee=emp", "cmbEmployee=emp", "cboBank=bank", "CboObject=cus"}
                        Dim found = f.Controls.Find(c.Split("="c)(0), True)
                        If found.Length = 0 OrElse Not found(0).Enabled Then Continue For
                        ' On the purchase screen, CmbObject holds suppliers, so the seeded
                        ' supplier is set there instead of the customer.
                        Dim v = D(If(TypeOf f Is frmReportOfImport AndAlso c.StartsWith("CmbObject"), "sup", c.Split("="c)(1)))
                        ' The pickers are of different control types, so Value is set through
                        ' reflection.
                        found(0).GetType().GetProperty("Value").SetValue(found(0), v)
                    Next
                    For Each dt In {"dtFrom=" & FromDay, "dtTo=" & ToDay}
                        Dim found = f.Controls.Find(dt.Split("="c)(0), True)
                        ' Screens without one of the pickers simply keep their own date.
                        If found.Length > 0 Then DirectCast(found(0), DateTimePicker).Value = CDate(dt.Split("="c)(1))
                    Next
                    Application.DoEvents()
                    DirectCast(f.Controls.Find(btn, True)(0), Infragistics.Win.Misc.UltraButton).PerformClick()
                Catch ex As Exception
                    ' An exception thrown while selecting, filling or clicking is recorded against
                    ' this run, and the loop moves on.
                    errors.Add(ex.ToString())
                End Try
                ' Lets any work started by the click finish, and gives the closer's timer a chance
                ' to tick.
                Application.DoEvents()
                logged = CInt(Scalar("Select count(*) from PR_Events where i_TypeID=1")) - logged
                ' Only the newest logged description is added, however many events were logged
                ' during the run.
                If logged > 0 Then errors.Add(CStr(Scalar("Select top 1 s_Desc from PR_Events where i_TypeID=1 order by dt_DayMonth desc")))
                ' Every form opened during this run is closed, so the next run starts from the
                ' same set of open forms.
                For Each w In Application.OpenForms.Cast(Of Form)().Except(before).ToList()
                    w.Close()
                Next
                ' Messages that ask for a choice or report nothing to show are not failures.
                dialogs.RemoveAll(Function(x) Allowed.Any(Function(a) x.Contains(a)))
                If errors.Count > 0 OrElse dialogs.Count > 0 Then
                    ' Only the first three lines of each exception are kept, so each failed run
                    ' stays one readable entry.
                    out.Add(id & " " & btn & ": " & String.Join(" | ", errors.Select(Function(x) String.Join(" ", x.Split({vbLf}, 4, StringSplitOptions.None).Take(3))).Concat(dialogs)))
                End If
            Next
        Next
        ' The screen itself is closed after all its reports have run.
        f.Close()
        Return out
    End Function

    ''' <summary>Logs admin in on this thread as the program starts, with the dialog closer running.</summary>
    Private Sub Login()
        ' Exceptions in UI event handlers then reach ThreadException and are recorded, instead of
        ' ending the test run.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        AddHandler Application.ThreadException, Sub(s, e) errors.Add(e.Exception.ToString())
        ' The timer ticks every 150 ms on this UI thread and closes any modal form that the code
        ' opens.
        Dim closer As New Windows.Forms.Timer With {.Interval = 150}
        AddHandler closer.Tick, AddressOf CloseDialogs
        closer.Start()
        ' Switching to the data folder makes files that the program opens by relative path resolve
        ' inside the fixture's folder.
        Environment.CurrentDirectory = Fx.DataFolder
        ' LoginAsAdmin receives the noted dialogs and errors, evaluated lazily, since Concat
        ' builds its sequence on demand.
        LoginAsAdmin(dialogs.Concat(errors))
        ' Anything noted during login is discarded, so it does not count against the first report.
        dialogs.Clear() : errors.Clear()
    End Sub

    ' The closer: every modal form but the print screen (message boxes, dialogs) is noted and closed.
    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' The selection is copied with ToList, because closing forms changes Application.OpenForms
        ' while the loop runs.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible AndAlso TypeOf x IsNot frmPrint_New).ToList()
            If closing.Add(f) Then
                ' A form that has a private msgbox_text field is recorded with that text. Any
                ' other form is recorded by its type name.
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                dialogs.Add(If(text IsNot Nothing, "message " & CStr(text.GetValue(f)), f.GetType().Name))
            End If
            Dim form = f
            ' BeginInvoke defers the close until the tick handler has returned, so the form's own
            ' message loop can end normally.
            f.BeginInvoke(Sub()
                              ' A MessageBoxForm is dismissed by answering No through its
                              ' DialogResult. Any other modal form is closed.
                              If form.GetType().Name = "MessageBoxForm" Then form.DialogResult = DialogResult.No Else form.Close()
                          End Sub)
        Next
    End Sub
End Class
