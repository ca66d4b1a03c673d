Imports System.Data.SqlClient
Imports TorbeVia.BLL
Imports TorbeVia.DAL
Imports TorbeVia.Model

' Jobs of payroll/HR (area 8), reports and look-ups (area 10) and system, users and rights
' (area 11) through their BLL classes, with the values their forms pass.
<Collection("SqlServer")>
Public Class SystemJobsTests
    Inherits DbTestBase

    ''' <summary>
    ''' The fixture comes from the xUnit collection SqlServer, whose tests run one after another
    ''' against one database, so rows and settings left by one test are seen by the next; each test
    ''' therefore uses its own codes and dates its documents in its own year.
    ''' </summary>
    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ''' <summary>
    ''' Runs a parameterised statement through DALSQL.execSQL and fails the test when it returns
    ''' False, showing LastError() so the data layer's own error message appears in the failure.
    ''' </summary>
    Private Sub Exec(ByVal sql As String, ByVal ParamArray pars() As SqlParameter)
        Assert.True(New DALSQL().execSQL(sql, pars), LastError())
    End Sub

    ''' <summary>A user saved the way FrmGroupUser saves one.</summary>
    Private Sub NewUser(ByVal uid As String, ByVal isAdmin As Boolean, Optional ByVal emp As String = Nothing)
        ' Every user gets the password "1" passed through ClsUti.Encrypt and a display name equal
        ' to the UID. CObj makes both branches of If Object, so a Nothing employee becomes
        ' DBNull.Value and is stored as NULL rather than leaving the parameter without a value.
        Exec("Insert into LS_USER(s_UID,s_PWD,s_Name,s_Employee_ID,b_isAdmin,b_Valid,s_Note,dt_CreateDate) values(@UID,@PWD,@UID,@Emp,@Admin,1,'',GETDATE())",
             New SqlParameter("@UID", uid), New SqlParameter("@PWD", New TorbeVia.Ulti.ClsUti().Encrypt("1")), New SqlParameter("@Emp", If(CObj(emp), DBNull.Value)), New SqlParameter("@Admin", isAdmin))
    End Sub

    ''' <summary>One right row the way FrmFuncRight saves it.</summary>
    Private Sub Grant(ByVal uid As String, ByVal func As Integer, ByVal r As Boolean, ByVal a As Boolean)
        ' Update and delete rights are always written False; only read (R) and add (A) vary. Tests
        ' later change R with an Update statement instead of calling Grant a second time for the
        ' same function.
        Exec("Insert into PR_FunRight(UID,FuncID,R,U,A,D) values(@UID,@FuncID,@R,@U,@A,@D)", New SqlParameter("@UID", uid), New SqlParameter("@FuncID", func),
             New SqlParameter("@R", r), New SqlParameter("@U", False), New SqlParameter("@A", a), New SqlParameter("@D", False))
    End Sub

    <Fact>
    Public Sub Rights_OnlyGrantedFunctionsOpenAndRight92DecidesTheStockCheck()
        ' An empty s_ID makes UPDATEDB add the employee; the id it assigns is read back from
        ' emp.s_ID and becomes the user's employee link two lines below.
        Dim emp As New MLS_Employees With {.s_ID = "", .s_Employee_ID = "NV-QU", .s_Name = "Trần Quyền", .b_IsActive = True}
        Assert.True(New BEmployees().UPDATEDB(emp), LastError())
        NewUser("thungan", False, emp.s_ID)
        ' getInfo returns the user joined to the linked employee, which is why EmpName matches the
        ' employee saved above.
        Dim u = New BSecUser().getInfo("thungan")
        Assert.Equal({"thungan", "Trần Quyền"}, {u.UID, u.EmpName})
        Assert.False(u.isAdmin)

        ' frmMain.CheckSecurity: read right opens the list, add right the new-voucher item.
        Grant("thungan", 40, True, False)
        ' getPermitFunc reads the R and A flags of one user and function; a function with no row
        ' (41) and a user with no rows at all both come back with R False.
        Dim transfers = TorbeVia.Desktop.ModMain.getPermitFunc("thungan", 40)
        Assert.Equal({True, False}, {transfers.R, transfers.A})
        Assert.False(TorbeVia.Desktop.ModMain.getPermitFunc("thungan", 41).R)
        Assert.False(TorbeVia.Desktop.ModMain.getPermitFunc("khach", 40).R)

        ' Function 92 lets a user take stock below zero: a row without its read right makes every
        ' save check the stock (KiemtraXuatAm); the right, no row or a hidden function does not.
        Dim d As New DALSQL
        ' With no row for function 92 the stock check is off. With a row whose R is 0 it is on;
        ' setting R to 1, or marking function 92 invalid in Ls_Fun, turns it off again.
        Assert.False(d.KiemtraXuatAm("thungan"))
        Grant("thungan", 92, False, False)
        Assert.True(d.KiemtraXuatAm("thungan"))
        Exec("Update PR_FunRight set R=1 where UID='thungan' and FuncID=92")
        Assert.False(d.KiemtraXuatAm("thungan"))
        Exec("Update PR_FunRight set R=0 where UID='thungan' and FuncID=92")
        Exec("Update Ls_Fun set b_Valid=0 where i_ID=92")
        Assert.False(d.KiemtraXuatAm("thungan"))
        ' Ls_Fun is shared by every test, so function 92 is made valid again before the test ends.
        Exec("Update Ls_Fun set b_Valid=1 where i_ID=92")
    End Sub

    <Fact>
    Public Sub CloseBook_LocksDocumentsUpToItsDayForAllButAdministrators()
        NewUser("ketoan", False)
        Dim b As New BPublic
        Dim books = b.getListCloseBook
        ' The filter compares ID with the number of the Imports book, and Single needs exactly one
        ' such row.
        Dim imp = books.Select("ID='" & CInt(BPublic.TypeNumber.Imports) & "'").Single()
        Assert.True(books.Rows.Count >= 13)
        ' frmCloseBook.btnSave: the row edited in the grid is saved as it stands.
        Assert.True(b.UpdateCloseBook(imp("ID"), imp("Name"), True, #2032-01-31#, ""), LastError())
        Try
            ' 17:00 on the closing day is still locked and 1 February is not, so the whole closing
            ' day counts. The Order book, not closed here, stays open, and the user admin is never
            ' blocked.
            Assert.True(b.CheckCloseBook(BPublic.TypeNumber.Imports, #2032-01-31 17:00#, "ketoan"))
            Assert.False(b.CheckCloseBook(BPublic.TypeNumber.Imports, #2032-02-01#, "ketoan"))
            Assert.False(b.CheckCloseBook(BPublic.TypeNumber.Order, #2032-01-10#, "ketoan"))
            Assert.False(b.CheckCloseBook(BPublic.TypeNumber.Imports, #2032-01-10#, "admin"))

            ' Closing by itself (frmCloseBook.chkAuto, then FrmLogin): every book up to the day given.
            Assert.True(b.UpdateAutoCloseBook(False, True, Now))
            Assert.True(b.GetValidAutoCloseBook)
            Assert.True(b.UpdateAutoCloseBook(True, True, #2032-03-05#))
            Assert.True(b.CheckCloseBook(BPublic.TypeNumber.Order, #2032-03-05#, "ketoan"))
        Finally
            ' Switches automatic closing off and invalidates every close-book row, so tests dated
            ' in 2032 or later are not locked; the check after the Try confirms the Order book is
            ' open again.
            Assert.True(b.UpdateAutoCloseBook(False, False, Now))
            Exec("Update LS_CloseBook set valid=0")
        End Try
        Assert.False(b.CheckCloseBook(BPublic.TypeNumber.Order, #2032-03-05#, "ketoan"))
    End Sub

    <Fact>
    Public Sub Config_SettingsSavedAreReadBack()
        Dim b As New B_ConfigProgram
        ' getInfo and UPDATEDB read and write the program settings as one object; only the company
        ' name is put back at the end, so the tax number and print count stay as set here.
        Dim m = b.getInfo()
        Dim old = m.s_CompanyName
        m.s_CompanyName = "Công ty Torbe"
        m.s_TaxNo = "0101234567"
        m.i_Countprint = 2
        Assert.True(b.UPDATEDB(m), LastError())
        Dim back = b.getInfo()
        Assert.Equal({"Công ty Torbe", "0101234567"}, {back.s_CompanyName, back.s_TaxNo})
        Assert.Equal(2, back.i_Countprint)
        Assert.True(b.CheckUpdate)
        back.s_CompanyName = old
        Assert.True(b.UPDATEDB(back))
    End Sub

    ''' <summary>A sale as FrmNewOrder saves it: one line of qty at price.</summary>
    Private Function Sale(ByVal cus As String, ByVal store As String, ByVal prod As String, ByVal qty As Double, ByVal price As Decimal, ByVal day As Date) As MLS_Order
        ' qty is Double and price Decimal; CDec keeps the product in Decimal, since Double times
        ' Decimal gives a Double. For 3 at 10000 the order total is 30000. TypeOrder 4 and the
        ' unit factor 1 are passed as given.
        Dim o As New MLS_Order With {.TypeOrder = 4, .s_ObjectID = cus, .Store_ID = store, .m_Ordertotal = CDec(qty) * price, .dt_OrderDate = day}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = prod, .f_Quantity = qty, .m_Price = price, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        ' UPDATEDB fills the order's ids, which callers read afterwards from the returned object
        ' (s_ID, s_Order_ID).
        Assert.True(New BOrder().UPDATEDB(o), LastError())
        Return o
    End Function

    Private Function Customer(ByVal code As String) As String
        ' An empty s_ID adds a new customer; the id assigned is returned, and documents refer to
        ' that id rather than to the code.
        Dim o As New MLS_Objects With {.s_ID = "", .s_Object_ID = code, .s_Name = "Khách " & code, .b_Customer = True}
        Assert.True(New BObject().UPDATEDB(o, False), LastError())
        Return o.s_ID
    End Function

    <Fact>
    Public Sub SalesStatistics_DailyTopCustomersBestItemsUnsoldItemsAndTheYearChart()
        Dim store = NewStore("K-TK33")
        Dim tea = NewProduct("TRA-33", "Cái"), milk = NewProduct("SUA-33", "Cái"), salt = NewProduct("MUOI-33", "Cái")
        Dim an = Customer("KH-AN33"), binh = Customer("KH-BINH33")
        ' February 2033 holds tea 3 x 10000 = 30000 for KH-AN33 and milk 10 x 20000 = 200000 for
        ' KH-BINH33; the March sale falls outside the report window.
        Sale(an, store, tea, 3, 10000D, #2033-02-03 09:00#)
        Sale(binh, store, milk, 10, 20000D, #2033-02-03 15:00#)
        Sale(an, store, milk, 1, 20000D, #2033-03-01#)
        Dim r As New B_ReportOfOrder
        Dim f = #2033-02-01#, t = #2033-02-28#

        Dim daily = r.rptTheodoibanhangTheongay("CPU-TK33", f, t)
        ' Two rows on the same day, one per order in time order, with the 09:00 sale first.
        Assert.Equal({30000.0, 200000.0}, daily.Rows.Cast(Of DataRow).Select(Function(x) CDbl(x("m_Total"))).ToArray())
        Dim top = r.rptThongkeTopMuahang(f, t, 1).Rows.Cast(Of DataRow).Single()
        ' Top 1 customer: KH-BINH33 with 200000 beats KH-AN33 with 30000, whose March purchase is
        ' not counted.
        Assert.Equal({"KH-BINH33", "200000"}, {CStr(top("s_Object_ID")), CDbl(top("Total")).ToString()})
        Dim best = r.rptThongkeTopHanghoa(f, t, 2, True)
        ' Milk leads tea whether ranked by quantity (10 against 3) or by value (200000 against
        ' 30000).
        Assert.Equal({"SUA-33", "TRA-33"}, best.Rows.Cast(Of DataRow).Select(Function(x) CStr(x("s_Product_ID"))).ToArray())
        Dim unsold = r.rptThongkeMathangkhongban(f, t)
        ' Salt, never sold, is the one product of this test on the unsold list; tea and milk are
        ' not on it.
        Assert.Single(unsold.Select("s_ID='" & salt & "'"))
        Assert.Empty(unsold.Select("s_ID in ('" & tea & "','" & milk & "')"))

        Dim year = r.rptChartYear(2033).Rows(0)
        ' Month columns are in millions: February 230000 gives 0.23, March 20000 gives 0.02, and
        ' April, with no sales, 0.
        Assert.Equal({0.23, 0.02, 0.0}, {CDbl(year("T2")), CDbl(year("T3")), CDbl(year("T4"))})
        Dim day = r.rptChitietNgay("CPU-TK33", f, t)
        ' The first table holds the two February orders.
        Assert.Equal(2, day.Tables(0).Rows.Count)
    End Sub

    ''' <summary>A receipt paying part of an order, as FrmNewIncome saves it.</summary>
    Private Function Receipt(ByVal cus As String, ByVal order As String, ByVal amount As Decimal, ByVal day As Date) As MLS_Income
        ' Six hex characters of a new Guid give each receipt its own number. The receipt has one
        ' payment line at exchange rate 1 and one line paying the given amount against the order's
        ' s_ID.
        Dim r As New MLS_Income With {.s_NumberID = "PT-" & Guid.NewGuid.ToString("N").Substring(0, 6), .s_Object_ID = cus, .m_Total = amount, .dt_DayMonth = day}
        r.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = amount, .m_Exchange = 1})
        r.arrNumberIncome.Add(New MPR_NumberIncome With {.s_NumberID = order, .m_Total = amount})
        Assert.True(New BIncome().UPDATEDB(r), LastError())
        Return r
    End Function

    <Fact>
    Public Sub PurchaseAndSalesSummaries_QuantitiesTurnoverCostAndMargin()
        Dim store = NewStore("K-BC34")
        Dim tea = NewProduct("TRA-34", "Cái")
        Dim imp As New MLs_Imports With {.s_Import_ID = "1-NK0234", .s_Object_ID = NewObject("NCC-BC34"), .dt_ImportDate = #2034-02-02#, .m_ImportTotal = 50000D}
        imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = tea, .s_Store_ID = store, .f_Quantity = 10, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 5000})
        ' Imports 10 tea at 5000, so 50000 in all, and sets the cost used by the sales summary
        ' below.
        Assert.True(New BImports().UPDATEDB(imp), LastError())
        Sale(Customer("KH-BC34"), store, tea, 4, 10000D, #2034-02-05#)
        Dim f = #2034-02-01#, t = #2034-02-28#

        ' frmReportOfImport: purchases by product, nothing chosen.
        Dim bought = New B_ReportOfImport().rptTotalProductImport("CPU-BC1", "", "", f, t, "", "", False, 0, "", 1, "admin", 0, "", False).Rows.Cast(Of DataRow).Single()
        ' Empty strings and zeros leave every filter unset, so the single row is the one imported
        ' product.
        Assert.Equal({10.0, 50000.0}, {CDbl(bought("Qty")), CDbl(bought("Total"))})
        ' frmReportOfTotal: sales by product with their cost at the import price.
        Dim sold = New B_ReportOfTotal().rptTongketBanHang_Mathang("CPU-BC2", f, t, "", "", False, 0, "", 1, False, False, False, "admin", 0, "").Rows.Cast(Of DataRow).Single()
        ' 4 sold at 10000 gives turnover 40000; the cost is 4 x 5000 = 20000 at the import price,
        ' and the margin is 40000 - 20000 = 20000.
        Assert.Equal({4.0, 40000.0, 20000.0, 20000.0}, {CDbl(sold("Qty")), CDbl(sold("Doanhthu")), CDbl(sold("Tienvon")), CDbl(sold("Laigop"))})
    End Sub

    <Fact>
    Public Sub EmployeeSalesAndReceipts_WhatEachSalespersonSoldAndWasPaid()
        Dim store = NewStore("K-NVKD")
        Dim emp As New MLS_Employees With {.s_ID = "", .s_Employee_ID = "NV-KD35", .s_Name = "Phạm Bán", .b_IsActive = True}
        Assert.True(New BEmployees().UPDATEDB(emp), LastError())
        Dim cus = Customer("KH-KD35")
        ' 6 x 10000 = 60000 is set both as the total and the discounted total, and the salesperson
        ' is linked through s_EmployeeID.
        Dim o As New MLS_Order With {.TypeOrder = 4, .s_ObjectID = cus, .Store_ID = store, .m_Ordertotal = 60000D, .m_OrderTotalDiscount = 60000D, .dt_OrderDate = #2035-03-03#, .s_EmployeeID = emp.s_ID}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = NewProduct("SP-KD35", "Cái"), .f_Quantity = 6, .m_Price = 10000, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Assert.True(New BOrder().UPDATEDB(o), LastError())
        ' 25000 of the 60000 is received the next day.
        Dim r = Receipt(cus, o.s_ID, 25000D, #2035-03-04#)
        Dim f = #2035-03-01#, t = #2035-03-31#

        ' FrmReportOfEmployeeSale report 1197 for the chosen salesperson.
        Dim row = New B_ReportOfEmployeeSale().rptSaleOfEmployee("CPU-KD1", emp.s_ID, "", f, t, "admin", 0).Rows.Cast(Of DataRow).Single()
        ' In this report the Store_Name column carries the order code, Total the order value
        ' (60000) and TotalOrder the amount received (25000).
        Assert.Equal({"Phạm Bán", o.s_Order_ID}, {CStr(row("employee")), CStr(row("Store_Name"))})
        Assert.Equal({60000.0, 25000.0}, {CDbl(row("Total")), CDbl(row("TotalOrder"))})
        ' frmReportOfIncomeOutcome: the receipts list.
        Dim inc = New B_ReportOfFund().rptListIncome("CPU-KD2", f, t, "admin", 0)
        ' The receipts list for March sums to the one 25000 receipt.
        Assert.Equal(25000.0, inc.Rows.Cast(Of DataRow).Sum(Function(x) CDbl(x("Income"))))
    End Sub

    <Fact>
    Public Sub PayrollReport_ListsTheMonthsSalaryOfEmployeesStillWorking()
        Dim month = #2035-04-10#
        ' The salary per day worked is 3000000 / 30 = 100000.
        Dim emp As New MLS_Employees With {.s_ID = "", .s_Employee_ID = "NV-BL35", .s_Name = "Lý Lương", .b_IsActive = True, .m_BasicSalary = 3000000D, .i_NofDay = 30}
        Assert.True(New BEmployees().UPDATEDB(emp), LastError())
        ' Adds a valid shift, so starting the month creates timesheet rows for the employee.
        Assert.True(New DAL_Shift().UPDATE(New MShift With {.s_ID = "", .s_Name = "Ca chiều", .b_Valid = True}), LastError())
        Dim s As New B_Salary
        ' KhoiTao must run before getInfoWorkers has rows for the month; UPDATEWORKER stores the
        ' edited sheet, and only then does UPDATESALARY compute from it.
        Assert.True(s.KhoiTao(month), LastError())
        Dim w = s.getInfoWorkers(month)
        ' Marks day 1 with "C" on the employee's first row.
        w.Select("Employee_ID='NV-BL35'").First()("D1") = "C"
        Assert.True(s.UPDATEWORKER(w), LastError())
        Assert.True(s.UPDATESALARY(month), LastError())
        ' frmReportOfEmployee: the month's payroll of every employee.
        Dim row = New B_ReportOfEmployee().rptPayroll(2035, 4, "", False).Select("Employee_ID='NV-BL35'").Single()
        ' One marked day gives n_Shift 1, so 1 x 100000 = 100000 salary, and the same amount in
        ' m_Instock.
        Assert.Equal({1.0, 100000.0, 100000.0}, {CDbl(row("n_Shift")), CDbl(row("m_Salary")), CDbl(row("m_Instock"))})
    End Sub

    <Fact>
    Public Sub Approval_ApprovedVouchersLeaveThePendingList()
        Dim store = NewStore("K-DUYET")
        Dim o = Sale(NewObject("KH-DUYET"), store, NewProduct("SP-DUYET", "Cái"), 1, 10000D, #2035-05-05#)
        Dim oi As New MLs_Imports With {.s_Import_ID = "1-NKD0535", .dt_ImportDate = #2035-05-05#, .s_Store_ID = store, .s_UserCreate = "admin", .s_UserEdit = "admin"}
        oi.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = NewProduct("SP-DUYET2", "Cái"), .s_Store_ID = store, .f_Quantity = 1, .s_Unit = "Cái", .f_Convert = 1})
        Assert.True(New BOtherImport().UPDATEDB(oi), LastError())
        Dim b As New BPublic
        ' Calls Danhsachphieuchuaduyet afresh each time, so the count reflects approvals made
        ' since the previous call.
        Dim pending = Function(kind As String, id As String) b.Danhsachphieuchuaduyet().Tables(kind).Select("s_ID='" & id & "'").Length
        ' Both new documents start in the pending list, each in its own table.
        Assert.Equal({1, 1}, {pending("phieuxuat", o.s_ID), pending("nhapkhac", oi.s_ID)})

        ' frmDanhsachPhieuchuaduyet.btnSave: each ticked row through its own BLL class.
        Dim row = b.Danhsachphieuchuaduyet().Tables("phieuxuat").Select("s_ID='" & o.s_ID & "'").Single()
        ' The order's table name comes from the pending row's s_TableName; the other import is
        ' approved through its own class with just its id.
        Assert.True(New BOrder().UpdateDuyet(CStr(row("s_TableName")), o.s_ID, True), LastError())
        Assert.True(New BOtherImport().UpdateDuyet(oi.s_ID, True), LastError())
        Assert.Equal({0, 0}, {pending("phieuxuat", o.s_ID), pending("nhapkhac", oi.s_ID)})
    End Sub

    <Fact>
    Public Sub BackupAndRestore_TheDatabaseComesBackAsItWasBackedUp()
        ' The folder is created first because a backup to a folder that does not exist fails, as
        ' the check after the loop shows.
        Dim file = Path.Combine(Fx.DataFolder, "bk", "TorbeVia_test.bak")
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Dim kept = NewStore("K-SAOLUU")
        Dim b As New B_BK_Restore_DB
        For i = 1 To 2
            ' A second backup to the same, now existing, file must succeed as well.
            Assert.True(b.BackupDB(TorbeVia.Ulti.ModMain.m_DB, file), LastError())
            Assert.True(New FileInfo(file).Length > 0)
        Next
        Assert.False(b.BackupDB(TorbeVia.Ulti.ModMain.m_DB, Path.Combine(Fx.DataFolder, "no-such-folder", "x.bak")))

        ' frmRestoreDB.SaveItem: what was saved after the backup is gone, what was before stays.
        Dim later = NewStore("K-SAULUU")
        Dim db = "[" & TorbeVia.Ulti.ModMain.m_DB & "]"
        ' SINGLE_USER WITH ROLLBACK IMMEDIATE ends the other connections so RESTORE can replace
        ' the database, which runs from master; MULTI_USER opens it again afterwards.
        Dim restore = "USE master; ALTER DATABASE " & db & " SET SINGLE_USER WITH ROLLBACK IMMEDIATE; RESTORE DATABASE " & db & " FROM DISK=@File WITH REPLACE; ALTER DATABASE " & db & " SET MULTI_USER"
        Assert.True(New DALSQL().execSQL(restore, New SqlParameter("@File", file)), LastError())
        Dim stores = New DALLS_Stores().getList()
        ' Both backups were taken after K-SAOLUU and before K-SAULUU, so whichever backup set the
        ' restore reads, the first store is back and the second is gone.
        Assert.Equal({1, 0}, {stores.Select("s_ID='" & kept & "'").Length, stores.Select("s_ID='" & later & "'").Length})
        ' A file that does not exist makes execSQL return False.
        Assert.False(New DALSQL().execSQL(restore, New SqlParameter("@File", file & ".none")))
    End Sub

    <Fact>
    Public Sub Birthdays_CustomersBornTodayAreAlertedUntilGreeted()
        ' Born exactly 30 years before today, so the customer is on today's list.
        Dim o As New MLS_Objects With {.s_ID = "", .s_Object_ID = "KH-SN", .s_Name = "Khách sinh nhật", .b_Customer = True, .DOB = Today.AddYears(-30)}
        Assert.True(New BObject().UPDATEDB(o, False), LastError())
        Dim b As New BPublic
        ' frmMain.Timer1 every IntervalAlertDOB minutes, then the alert link marks the customer.
        Dim row = b.getListDOB(3).Select("s_ID='" & o.s_ID & "'").Single()
        Assert.Equal(30, CInt(row("Tuoi")))
        ' Marking the customer as greeted removes it from the list; calling with an empty id and
        ' False brings it back.
        Assert.True(b.UpdateIsAlertDOB(3, o.s_ID, True))
        Assert.Empty(b.getListDOB(3).Select("s_ID='" & o.s_ID & "'"))
        Assert.True(b.UpdateIsAlertDOB(3, "", False))
        Assert.Single(b.getListDOB(3).Select("s_ID='" & o.s_ID & "'"))
    End Sub

    <Fact>
    Public Sub Birthdays_ACustomerBornOnFebruary29DoesNotStopTheBirthdayList()
        ' 29 February has no matching day in a non-leap year; the test only requires the list to
        ' come back rather than Nothing.
        Dim o As New MLS_Objects With {.s_ID = "", .s_Object_ID = "KH-SN29", .s_Name = "Khách 29/2", .b_Customer = True, .DOB = #2000-02-29#}
        Assert.True(New BObject().UPDATEDB(o, False), LastError())
        ' FrmObject.LoadList with cboStatus at index 3, which getListAll2 takes as its birthday filter.
        Assert.NotNull(New BObject().getListAll2("", "admin", True, ""))
    End Sub

    <Fact>
    Public Sub Dashboard_TheMonthsBestSellersAndLargestSales()
        Dim store = NewStore("K-DASH")
        Dim a = NewProduct("SP-DASH1", "Cái"), c = NewProduct("SP-DASH2", "Cái")
        Dim cus = Customer("KH-DASH")
        ' January holds a 2 x 90000 = 180000 and c 7 x 10000 = 70000; the February sale of 50 a
        ' lies outside the month.
        Dim big = Sale(cus, store, a, 2, 90000D, #2036-01-05#)
        Sale(cus, store, c, 7, 10000D, #2036-01-20#)
        Sale(cus, store, a, 50, 1000D, #2036-02-01#)
        ' frmTotal: top items by quantity and top sales by value of the month.
        Dim ds = New BPublic().TongHopKinhDoanh(#2036-01-15#, 1)
        ' By quantity c (7) beats a (2); were the 50 February units counted, a would lead with 52.
        Assert.Equal({"SP-DASH2", "7"}, {CStr(ds.Tables(0).Rows(0)("s_Product_ID")), CDbl(ds.Tables(0).Rows(0)("Qty")).ToString()})
        ' By value the 180000 order is the largest of the month.
        Assert.Equal(big.s_Order_ID, CStr(ds.Tables(1).Rows(0)("s_Order_ID")))
        Assert.Equal(180000.0, CDbl(ds.Tables(1).Rows(0)("m_OrderTotal")))
    End Sub

    <Fact>
    Public Sub HelpNotes_AFunctionsNoteIsSavedAndNewHelpEntriesNumberedAfterTheLast()
        Dim r As New BFuncRight
        ' The note for function 40 is read back both through BFuncList.getInfoHelp and through the
        ' help table of BFuncRight.getHelp; it stays changed after the test.
        Assert.True(r.UpdateNote(40, "Chuyển hàng giữa các kho"), LastError())
        Dim f As New BFuncList
        Assert.Equal("Chuyển hàng giữa các kho", f.getInfoHelp(40).Note)
        Assert.Single(r.getHelp.Tables(0).Select("i_ID=40 and s_Note='Chuyển hàng giữa các kho'"))
        ' FrmSecHelp: a new entry takes the next number and is refused a second time.
        Dim id = f.getNextIDHelp
        Assert.False(f.CheckDulHelp(id))
        Assert.True(f.UPDATEDBHelp(New MFuncList With {.ID = id, .Name = "Trợ giúp mới", .Note = "", .Uplevel = 40, .valid = True}, False), LastError())
        Assert.True(f.CheckDulHelp(id))
        Assert.Equal(id + 1, f.getNextIDHelp)
        Assert.True(f.DELETEDBHelp(id))
        Assert.False(f.CheckDulHelp(id))
    End Sub

    <Fact>
    Public Sub PendingSalesOrders_TheStatusBarCountsRecentOpenOnesOnly()
        Dim b As New BPurchaseOrder
        ' Counting from the current value keeps the test independent of open orders left by other
        ' tests.
        Dim before = b.CountAlert()
        Dim store = NewStore("K-DDH")
        Dim po As New MLS_PurchaseOrder With {.s_ID = "", .s_Order_ID = "1-DH" & Format(Now, "MMyy"), .dt_OrderDate = Now, .s_Object_ID = NewObject("KH-DDH"), .m_Ordertotal = 10000D, .s_Creator = "admin", .s_Editor = "admin"}
        po.arrDetail.Add(New MPR_PurchaseOrderDetail With {.s_Product_ID = NewProduct("SP-DDH", "Cái"), .f_Quantity = 1, .m_Price = 10000, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Assert.True(b.UPDATEDB(po), LastError())
        ' An order dated now raises the count by one.
        Assert.Equal(before + 1, b.CountAlert())
        Dim old As New MLS_PurchaseOrder With {.s_ID = "", .s_Order_ID = "2-DH" & Format(Now, "MMyy"), .dt_OrderDate = Now.AddDays(-10), .s_Object_ID = po.s_Object_ID, .s_Creator = "admin", .s_Editor = "admin"}
        Assert.True(b.UPDATEDB(old), LastError())
        ' An order dated ten days back falls outside what CountAlert counts.
        Assert.Equal(before + 1, b.CountAlert())
        Assert.True(b.DELETEDB(po.s_ID), LastError())
        ' Deleting the recent order brings the count back to its starting value.
        Assert.Equal(before, b.CountAlert())
    End Sub

    <Fact>
    Public Sub ReceiptsIssuesStock_BeginInOutAndLeftPerProductWithTotals()
        Dim store = NewStore("K-NXT")
        Dim prod = NewProduct("SP-NXT", "Cái")
        ' Imports 10 units on 1 April (before the window) and 5 on 10 April (inside it), at 1000
        ' each, with import numbers NXT-1 and NXT-10.
        For Each d In {#2036-04-01#, #2036-04-10#}
            Dim imp As New MLs_Imports With {.s_Import_ID = "NXT-" & d.Day, .dt_ImportDate = d}
            imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = If(d.Day = 1, 10, 5), .s_Unit = "Cái", .f_Convert = 1, .m_Price = 1000})
            Assert.True(New BImports().UPDATEDB(imp), LastError())
        Next
        Sale(Customer("KH-NXT"), store, prod, 3, 2000D, #2036-04-12#)
        ' FrmReportOfNXT2 for one store, no branch, group or product chosen.
        Dim tb = New B_Report().rptNXT2(store, "", "", "", #2036-04-05#, #2036-04-30#, False)
        Dim line = tb.Select("xType='P' and Product_ID='SP-NXT'").Single()
        ' Begin 10, in 5 and out 3 give 10 + 5 - 3 = 12 in stock at the end of April.
        Assert.Equal({10.0, 5.0, 3.0, 12.0}, {"QBegin", "QImport", "QOrder", "QInstock"}.Select(Function(c) CDbl(line(c))).ToArray())
        ' The total row (xType T) equals the product row, since the store holds only this product.
        Assert.Equal(12.0, CDbl(tb.Select("xType='T'").Single()("QInstock")))
    End Sub

    <Fact>
    Public Sub FreeQuery_SavedQueriesAreListedRunAndDeleted()
        Dim cus = Customer("KH-TRACUU")
        Dim b As New BObject
        Dim query = "Select s_Object_ID,s_Name from LS_Objects where s_Object_ID='KH-TRACUU'"
        ' frmSearchOption.btnSave, then running and deleting the chosen query.
        Assert.False(b.IsExistCondition("Khách tra cứu"))
        Dim id = ""
        ' The condition is saved under the kind SearchOption and listed by that kind; its
        ' s_Content holds the query text that ExcecCondition runs.
        Assert.True(b.SaveCondition(id, "Khách tra cứu", "", "SearchOption", query, "", "", ""), LastError())
        Assert.True(b.IsExistCondition("Khách tra cứu"))
        Dim saved = b.getListCondition("SearchOption").Select("s_Name='Khách tra cứu'").Single()
        Dim found = b.ExcecCondition(CStr(saved("s_Content")))
        Assert.Equal("Khách KH-TRACUU", CStr(found.Rows.Cast(Of DataRow).Single()("s_Name")))
        Assert.True(b.DelCondition(CStr(saved("s_ID"))), LastError())
        Assert.False(b.IsExistCondition("Khách tra cứu"))
        ' A query that fails comes back as Nothing rather than an empty table.
        Assert.Null(b.ExcecCondition("Select * from LS_NoSuchTable"))
        ' frmSearchOption asks for the system password before a query that writes a table or grants rights.
        Dim check = GetType(TorbeVia.Desktop.frmSearchOption).GetMethod("checkQueryChangeData", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim asks = OnUiThread(Function() {"Select * into LS_Copy from LS_Objects", "Grant select on LS_Objects to guest", query}.Select(Function(q) CBool(check.Invoke(New TorbeVia.Desktop.frmSearchOption, {q}))).ToArray())
        ' Select into and Grant ask for the password; the plain select does not.
        Assert.Equal({True, True, False}, asks)
    End Sub

    <Fact>
    Public Sub CustomerChart_OneCustomersSalesPerDayOfTheMonth()
        Dim store = NewStore("K-BDK")
        Dim prod = NewProduct("SP-BDK", "Cái")
        Dim an = Customer("KH-BDK1"), other = Customer("KH-BDK2")
        ' For KH-BDK1, 7 May holds 1500000 + 500000 = 2000000, shown as 2 million, and 20 May
        ' 3000000, shown as 3; the 9000000 sale belongs to another customer.
        Sale(an, store, prod, 1, 1500000D, #2036-05-07#)
        Sale(an, store, prod, 1, 500000D, #2036-05-07 18:00#)
        Sale(other, store, prod, 1, 9000000D, #2036-05-07#)
        Sale(an, store, prod, 1, 3000000D, #2036-05-20#)
        ' frmBieudokhach by day (type 0) for one customer: millions per day with sales.
        Dim row = New B_ReportOfOrder().rptChartKhachhang(#2036-05-01#, #2036-05-31#, "", an, 0).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"05/2036", "2", "3"}, {CStr(row("Name")), CDbl(row("D7")).ToString(), CDbl(row("D20")).ToString()})
        ' Name plus one column per day with sales, D7 and D20, makes 3 columns.
        Assert.Equal(3, row.Table.Columns.Count)
    End Sub

    <Fact>
    Public Sub PrintImport_PricesOnlyForUsersAllowedToSeeThem()
        Dim sup = NewObject("NCC-IN")
        Dim imp As New MLs_Imports With {.s_Import_ID = "1-NKIN", .s_Object_ID = sup, .dt_ImportDate = #2036-06-01#, .m_ImportTotal = 30000D}
        imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = NewProduct("SP-IN", "Cái"), .s_Store_ID = NewStore("K-IN"), .f_Quantity = 3, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 10000})
        Assert.True(New BImports().UPDATEDB(imp), LastError())
        ' frmPrint_New report 1184: the data handed to the report, with and without right 175.
        Dim b As New BImports
        ' True prints real prices: 3 x 10000 = 30000.
        Dim seen = b.getinfoPrint(imp.s_ID, True)
        Assert.Equal({"Khách NCC-IN", "1-NKIN"}, {CStr(seen.Tables("V_FullObjects").Rows(0)("s_Name")), CStr(seen.Tables("V_Imports").Rows(0)("s_Import_ID"))})
        Assert.Equal({3.0, 10000.0, 30000.0}, {CDbl(seen.Tables("v_ImportDetails").Rows(0)("f_Quantity")), CDbl(seen.Tables("v_ImportDetails").Rows(0)("m_Price")), CDbl(seen.Tables("V_Imports").Rows(0)("m_ImportTotal"))})
        ' False keeps quantities but gives 0 for the line price, the document total and the
        ' product's purchase price.
        Dim hidden = b.getinfoPrint(imp.s_ID, False)
        Assert.Equal({3.0, 0.0, 0.0}, {CDbl(hidden.Tables("v_ImportDetails").Rows(0)("f_Quantity")), CDbl(hidden.Tables("v_ImportDetails").Rows(0)("m_Price")), CDbl(hidden.Tables("V_Imports").Rows(0)("m_ImportTotal"))})
        Assert.Equal(0.0, CDbl(hidden.Tables("LS_Products").Rows(0)("m_UnitPurchase")))
    End Sub

    <Fact>
    Public Sub Employees_SavedEditedAndFoundByCodeWhileActive()
        Dim b As New BEmployees
        ' Counting from the current value keeps the check independent of other tests' employees.
        Dim n = b.countItem()
        Dim e As New MLS_Employees With {.s_ID = "", .s_Employee_ID = "NV-DS", .s_Name = "Đỗ Sơn", .b_IsActive = True}
        Assert.True(b.UPDATEDB(e), LastError())
        Assert.Equal(n + 1, b.countItem())
        Assert.Equal(e.s_ID, b.getCode("NV-DS"))
        ' FrmNewEmployee edit: the same row, renamed and no longer active.
        e.s_Name = "Đỗ Văn Sơn" : e.b_IsActive = False
        ' Saving with the same s_ID edits the row, so the count does not rise again.
        Assert.True(b.UPDATEDB(e), LastError())
        Assert.Equal(n + 1, b.countItem())
        Assert.Equal("Đỗ Văn Sơn", b.getName(e.s_ID))
        Assert.Empty(b.getlistActive().Select("s_ID='" & e.s_ID & "'"))
        ' getListShort(True) starts with a row whose s_ID is -1; with False the inactive employee
        ' is still listed.
        Assert.Equal({"-1", e.s_ID}, {CStr(b.getListShort(True).Rows(0)("s_ID")), CStr(b.getListShort(False).Select("s_Employee_ID='NV-DS'").Single()("s_ID"))})
    End Sub

    <Fact>
    Public Sub CustomerLookup_EveryDocumentOfTheCustomerAcrossTheDocumentViews()
        Dim cus = Customer("KH-TIM")
        Dim o = Sale(cus, NewStore("K-TIM"), NewProduct("SP-TIM", "Cái"), 2, 10000D, #2036-08-01#)
        Dim r = Receipt(cus, o.s_ID, 5000D, #2036-08-02#)
        Sale(Customer("KH-TIM2"), NewStore("K-TIM2"), NewProduct("SP-TIM2", "Cái"), 1, 10000D, #2036-08-01#)
        ' frmSearchCus.Search with "all documents" chosen: one condition over the five views.
        Dim views = {"V_SearchQuote", "V_SearchPurchaseOrder", "V_SearchOrder", "V_SearchImportReturn", "V_SearchIncome"}
        Dim sql = ""
        ' Customer returns the customer's s_ID, and the condition matches it against s_Object_ID
        ' in each of the five views.
        Dim found = New BObject().getListQuerySearch({" AND s_Object_ID=N'" & cus & "'"}, views, BObject.TypeSearch.Customer, sql, False, True)
        Assert.True(found IsNot Nothing, LastError())
        ' Only the order and the receipt of this customer are found; the order is sorted first so
        ' the check does not depend on row order, and the other customer's sale is left out.
        Assert.Equal({o.s_ID, r.s_ID}, found.Rows.Cast(Of DataRow).Select(Function(x) CStr(x("s_ID"))).OrderBy(Function(x) If(x = o.s_ID, 0, 1)).ToArray())
        Assert.Equal(2, found.Rows.Count)
    End Sub

    <Fact>
    Public Sub Shifts_OnlyValidShiftsGoIntoANewMonthsTimesheet()
        Dim b As New B_Shift
        Dim night As New MShift With {.s_ID = "", .s_Name = "Ca đêm", .b_Valid = True}
        Assert.True(b.UPDATE(night), LastError())
        ' The new shift's id is found by its name, which Single requires to be unique; the shift
        ' is deleted at the end so the next run finds one again.
        Dim id = CStr(b.getList().Select("s_Name='Ca đêm'").Single()("s_ID"))
        Assert.True(b.ChangeValid(id, False), LastError())
        Assert.True(b.UPDATE(New MShift With {.s_ID = "", .s_Name = "Ca ngày", .b_Valid = True}), LastError())
        Dim day = CStr(b.getList().Select("s_Name='Ca ngày'").Single()("s_ID"))
        Dim emp As New MLS_Employees With {.s_ID = "", .s_Employee_ID = "NV-CA", .s_Name = "Hồ Ca", .b_IsActive = True}
        Assert.True(New BEmployees().UPDATEDB(emp), LastError())
        ' frmNewWorkers: starting a month lists each active employee once per valid shift.
        Dim s As New B_Salary
        Assert.True(s.KhoiTao(#2036-09-01#), LastError())
        Dim shiftsOf = Function(m As Date) s.getInfoWorkers(m).Select("Employee_ID='NV-CA'").Select(Function(r) CStr(r("s_Shift_ID"))).ToArray()
        ' The September sheet, started while the night shift is invalid, holds the day shift but
        ' not the night shift.
        Assert.DoesNotContain(id, shiftsOf(#2036-09-01#))
        Assert.Contains(day, shiftsOf(#2036-09-01#))
        Assert.True(b.ChangeValid(id, True))
        Assert.True(s.KhoiTao(#2036-10-01#), LastError())
        ' After the shift is made valid again, a sheet started for October includes it.
        Assert.Contains(id, shiftsOf(#2036-10-01#))
        Assert.True(b.Delete(id))
        Assert.Empty(b.getList().Select("s_Name='Ca đêm'"))
    End Sub
End Class
