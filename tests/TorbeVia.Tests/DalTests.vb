Imports System.Data.SqlClient
Imports TorbeVia.DAL
Imports TorbeVia.Model

' The program's own data layer against the SQL Server stand-in.
<Collection("SqlServer")>
Public Class DalTests
    Inherits DbTestBase

    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    <Fact>
    Public Sub Bank_CreateReadUpdateDelete()
        Dim d As New DALBank
        ' An empty s_ID marks a new bank, so UPDATEDB is expected to insert it and fill m.s_ID
        ' with the new key.
        Dim m As New MBank With {.s_ID = "", .s_Bank_ID = "VCB-T1", .s_Name = "Vietcombank", .s_Address = "Hà Nội", .m_Begin = 1500000D, .i_Currency = "0", .s_Note = ""}
        Assert.True(d.UPDATEDB(m))
        Assert.NotEqual("", m.s_ID)
        Dim r = d.getList().Select("s_ID='" & m.s_ID & "'").Single()
        Assert.Equal("Hà Nội", CStr(r("s_Address")))
        Assert.Equal(1500000D, CDec(r("m_Begin")))

        m.s_Name = "VCB Ba Đình"
        Assert.True(d.UPDATEDB(m))
        Assert.Equal("VCB Ba Đình", d.getInfo(m.s_ID).s_Name)
        ' The code was saved as "VCB-T1", so the lower-case lookup is expected to find it
        ' regardless of case.
        Assert.True(d.CheckExist("vcb-t1", True))

        Assert.True(d.DELETEDB(m.s_ID))
        Assert.Equal(0, d.getList(m.s_ID).Rows.Count)
    End Sub

    <Fact>
    Public Sub Transaction_FailedStatementRollsBackTheEarlierWritesAndLogsTheError()
        Dim d As New DALSQL
        Dim raised As String = Nothing
        ' _error hands over the message of a failed statement. It is caught here to prove that the
        ' failure was reported, not only returned as False.
        AddHandler d._error, Sub(msg) raised = msg
        Dim cn = d.CreateTransaction()
        Assert.True(d.execSQL(cn, "Insert into LS_Banks(s_ID,s_Bank_ID,s_Name) values(@id,'RB','Rollback')", New SqlParameter("@id", "rb-1")))
        ' The second statement fails on a missing table. The expected result is that the error is
        ' raised, the connection's m_Transaction is cleared, and the earlier rb-1 insert is gone.
        ' A failure inside a transaction therefore rolls back all of it, not just the failing
        ' statement.
        Assert.False(d.execSQL(cn, "Insert into LS_NoSuchTable(x) values(1)"))
        Assert.NotNull(raised)
        Assert.Null(cn.m_Transaction)
        Assert.Equal(0, d.getTableSQL("Select * from LS_Banks where s_ID='rb-1'").Rows.Count)
        Assert.Contains("LS_NoSuchTable", LastError())
        ' A query that fails is expected to give Nothing rather than throw.
        Assert.Null(d.getTableSQL("Select * from LS_NoSuchTable"))

        ' Once a rollback has cleared the transaction, a fresh one must be made before further
        ' writes. Committing it makes cm-1 readable outside the transaction.
        cn = d.CreateTransaction()
        Assert.True(d.execSQL(cn, "Insert into LS_Banks(s_ID,s_Bank_ID,s_Name) values(@id,'CM','Commit')", New SqlParameter("@id", "cm-1")))
        cn.Commit()
        Assert.Equal(1, d.getTableSQL("Select * from LS_Banks where s_ID='cm-1'").Rows.Count)
    End Sub

    <Fact>
    Public Sub Order_SavedThenSplitIntoUnitsThroughTheViewAndDeleted()
        Dim store = NewStore("K-ORD")
        ' Lon is the base unit and 1 Thùng holds 24 Lon, which is the ratio the split into units
        ' below relies on.
        Dim prod = NewProduct("BIA-ORD", "Lon", "Thùng", 24)
        Dim cus = NewObject("KH-ORD")
        Dim o As New MLS_Order With {.TypeOrder = 4, .s_ObjectID = cus, .Store_ID = store, .m_Ordertotal = 270000D, .dt_OrderDate = Now}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = prod, .f_Quantity = 27, .m_Price = 10000, .s_Store_ID = store, .s_Unit = "Lon", .f_Convert = 1})
        Dim d As New DALLS_Order
        Assert.True(d.UPDATEDB(o), LastError())
        Assert.EndsWith("-BH" & Format(Now, "MMyy"), o.s_Order_ID)
        ' The store starts with nothing, so selling 27 is expected to leave f_CurInstock at -27. A
        ' sale lowers stock even below zero.
        Assert.Equal(-27.0, CDbl(Scalar("Select f_CurInstock from PR_Product_Store where s_Product_ID=@p and s_Store_ID=@s", New SqlParameter("@p", prod), New SqlParameter("@s", store))))

        Assert.True(New DALSQL().FillQuidoiDVT(o.s_ID, 1), LastError())
        Dim q = New DALSQL().getTableSQL("Select Q1,U1,Q2,U2 from TmpQuidoiDVT where Number_ID=@n", New SqlParameter("@n", o.s_ID))
        Assert.Equal(1, q.Rows.Count)
        ' 27 Lon = 1 × 24 + 3, so FillQuidoiDVT gives 1 Thùng in Q1/U1 and 3 Lon in Q2/U2.
        Assert.Equal({1.0, 3.0}, {CDbl(q.Rows(0)("Q1")), CDbl(q.Rows(0)("Q2"))})
        Assert.Equal({"Thùng", "Lon"}, {CStr(q.Rows(0)("U1")), CStr(q.Rows(0)("U2"))})

        Dim info = d.getInfo(o.s_ID, True)
        Assert.Equal(o.s_Order_ID, info.s_Order_ID)
        Assert.Equal(27.0, info.arrDetail.Single().f_Quantity)
        ' Orders sit in per-period tables, so the delete needs the table index from the order's
        ' date, as at the transfer test's Ls_Orders_ update below. Deleting gives back the 27,
        ' bringing the stock to 0.
        Assert.True(d.DELETEDB(o.s_ID, d.getIndexTable(o.dt_OrderDate), "", "", True, Nothing), LastError())
        Assert.Equal(0.0, CDbl(Scalar("Select f_CurInstock from PR_Product_Store where s_Product_ID=@p", New SqlParameter("@p", prod))))
    End Sub

    <Fact>
    Public Sub Order_AFractionalQuantityIsSplitIntoUnits()
        Dim store = NewStore("K-ORDF")
        Dim prod = NewProduct("BIA-ORDF", "Lon", "Thùng", 24)
        Dim o As New MLS_Order With {.TypeOrder = 4, .s_ObjectID = NewObject("KH-ORDF"), .Store_ID = store, .m_Ordertotal = 10000D, .dt_OrderDate = Now}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = prod, .f_Quantity = 25 + 1 / 3, .m_Price = 10000, .s_Store_ID = store, .s_Unit = "Lon", .f_Convert = 1})
        Assert.True(New DALLS_Order().UPDATEDB(o), LastError())
        Assert.True(New DALSQL().FillQuidoiDVT(o.s_ID, 1), LastError())
        Dim q = New DALSQL().getTableSQL("Select Q1,Q2 from TmpQuidoiDVT where Number_ID=@n", New SqlParameter("@n", o.s_ID)).Rows(0)
        ' 1 Thùng and 1 1/3 Lon, the fraction kept in the Lon slot.
        Assert.Equal({1.0, 1.333333}, {CDbl(q("Q1")), Math.Round(CDbl(q("Q2")), 6)})
    End Sub
End Class

' A round trip through the program's own DAL for a table of each area.
<Collection("SqlServer")>
Public Class DalAreaTests
    Inherits DbTestBase

    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    <Fact>
    Public Sub Login_AdminPassesWithPasswordOneOnly()
        ' FrmLogin.btnAccept_Click: the database version must not be above the program's (a login raises it to the program's), then
        ' the user's s_PWD is compared with ClsUti.Encrypt of the typed password.
        Dim l As New TorbeVia.BLL.BLogin
        Assert.InRange(l.getInfoVersion, 0, TorbeVia.Desktop.ModMain.m_iVersion)
        Dim u = l.getUser("admin")
        Dim enc As New TorbeVia.Ulti.ClsUti
        ' The stored s_PWD is compared with a freshly computed Encrypt("1"), so Encrypt has to
        ' give the same text every time for a login to succeed.
        Assert.Equal(enc.Encrypt("1"), CStr(u.Rows(0)("s_PWD")))
        Assert.NotEqual(enc.Encrypt("2"), CStr(u.Rows(0)("s_PWD")))
        ' An unknown user gives an empty table, not Nothing.
        Assert.Equal(0, l.getUser("nobody").Rows.Count)
    End Sub

    <Fact>
    Public Sub Discount_SavedWithItsLevelsAndAnOverlappingOneRefused()
        Dim d As New DALLS_Discount
        ' One discount with two levels: 5% from a revenue of 1,000,000 and 8% from 5,000,000.
        Dim m As New MLS_Discount With {.s_ID = "", .s_Name = "Tết", .d_FromDate = #2030-01-01#, .d_ToDate = #2030-01-31#, .b_Valid = True}
        m.arrDiscount = New List(Of MPR_DiscountDetail) From {
            New MPR_DiscountDetail With {.s_ID = "", .m_MinRevenue = 1000000D, .f_Percentage = 5},
            New MPR_DiscountDetail With {.s_ID = "", .m_MinRevenue = 5000000D, .f_Percentage = 8}}
        Assert.True(d.UPDATEDB(m), LastError())
        Dim back = d.getInfo(m.s_ID)
        Assert.Equal("Tết", back.s_Name)
        Assert.Equal(2, back.arrDiscount.Count)

        ' An order looks up the level its revenue reaches on its date (sp_getDiscount_forNumber).
        Dim o As New DALLS_Order
        Dim per = Function(rev As Double, day As Date) o.getDiscount_PX(rev, day).Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("Per"))).ToArray()
        ' 6,000,000 reaches both levels, yet only the higher one, 8, comes back. 18:00 on the
        ' discount's last day still counts, so the end day holds until the day is over.
        Assert.Equal({8.0}, per(6000000, #2030-01-31 18:00#))
        Assert.Equal({5.0}, per(2000000, #2030-01-10#))
        ' 500,000 is below the lowest level, and the day after the end date is outside the period,
        ' so neither gets a discount.
        Assert.Empty(per(500000, #2030-01-10#))
        Assert.Empty(per(6000000, #2030-02-01#))
        Assert.True(o.checkDiscount(#2030-01-10#))

        Dim clash As New MLS_Discount With {.s_ID = "", .s_Name = "Trùng", .d_FromDate = #2030-01-15#, .d_ToDate = #2030-02-15#}
        ' This period starts inside the saved one and runs past its end. Overlapping another
        ' discount is enough to have the save refused.
        Assert.False(d.UPDATEDB(clash))
        Assert.True(d.DELETEDB(m.s_ID))
        ' A deleted discount reads back as an object with an empty s_ID, not as Nothing.
        Assert.Equal("", d.getInfo(m.s_ID).s_ID)
    End Sub

    <Fact>
    Public Sub Payroll_ShiftsWorkedBecomeTheMonthsSalary()
        Dim month = #2030-03-10#
        ' Saved as FrmNewEmployee does: no leaving date (dt_Holidays) set.
        Dim e As New MLS_Employees With {.s_ID = "", .s_Employee_ID = "NV-SAL", .s_Name = "Lê Lương", .b_IsActive = True, .m_BasicSalary = 3000000D, .i_NofDay = 30}
        Assert.True(New TorbeVia.BLL.BEmployees().UPDATEDB(e), LastError())
        ' The employee has no leaving date, and it appears exactly once in the order screen's
        ' employee list.
        Assert.Single(New DALLS_Order().getListEmployee().DefaultView.Cast(Of DataRowView), Function(v) CStr(v("s_ID")) = e.s_ID)
        Assert.True(New DAL_Shift().UPDATE(New MShift With {.s_ID = "", .s_Name = "Ca sáng", .b_Valid = True}), LastError())
        Dim s As New DAL_Salary
        ' The month is passed as any day inside it. KhoiTao sets up the month before its worker
        ' sheet can be read and edited.
        Assert.True(s.KhoiTao(month), LastError())
        Dim w = s.getInfoWorkers(month)
        Dim row = w.Select("Employee_ID='NV-SAL'").Single()
        ' Two day columns are marked "C". After the sheet is saved and the salary computed,
        ' n_Shift is expected to be 2.
        row("D1") = "C" : row("D2") = "C"
        Assert.True(s.UPDATEWORKER(w), LastError())
        ' The salary is computed only after UPDATEWORKER has saved the marks, so it sees the two
        ' shifts.
        Assert.True(s.UPDATESALARY(month), LastError())
        Dim sal = s.getInfoSalary(month).Select("s_Employee_ID='" & e.s_ID & "'").Single()
        ' Two shifts at a day's salary (3,000,000 over 30 days).
        Assert.Equal({2.0, 100000.0, 200000.0}, {CDbl(sal("n_Shift")), CDbl(sal("m_FixSalary")), CDbl(sal("m_Salary"))})
    End Sub

    <Fact>
    Public Sub Warranty_ReceivedItemSavedWithItsLines()
        Dim d As New DAL_InMaintenance
        Dim prod = NewProduct("DT-BH", "Cái")
        Dim m As New M_InMaintenance With {.s_ID = "", .NumberId = "BH-0001", .Note = "Màn hình", .ObjectId = NewObject("KH-BH")}
        ' One line of 3 items, later handed back in two parts.
        m.arrDetail.Add(New MPr_InMaintenance_Detail With {.ProductId = prod, .Qty = 3, .SerialNo = "SN123", .sError = "Vỡ"})
        Assert.True(d.UPDATEDB(m), LastError())
        Dim back = d.getInfo(m.s_ID, False)
        Assert.Equal("BH-0001", back.NumberId)
        Dim line = back.arrDetail.Single()
        Assert.Equal("SN123", line.SerialNo)

        ' Handing back part of it leaves the ticket "not all returned" (iState 4, through
        ' v_PhieuTiepNhanBHBT_ChuaTra); the rest closes it (iState 3).
        For Each q In {2.0, 1.0}
            Dim o As New M_OutMaintenance With {.s_ID = "", .NumberId = "TBH-" & q, .ObjectId = m.ObjectId, .InMaintenanceId = m.s_ID}
            o.arrDetail.Add(New MPr_OutMaintenance_Detail With {.InMaintenanceId = line.s_ID, .ProductId = prod, .Qty = q})
            Assert.True(New DAL_OutMaintenance().UPDATEDB(o, New MLS_Order), LastError())
            ' IsPay is expected to be True while part of the line is still out: after handing back
            ' 2 of 3. It turns False once the last 1 is returned.
            Assert.Equal(q = 2.0, d.IsPay(m.s_ID))
            Assert.Equal(If(q = 2.0, 4, 3), d.getInfo(m.s_ID, False).iState)
        Next
        ' With True, getInfoDetail lists only what is still to be handed back. After 2 + 1 of 3
        ' nothing is left.
        Assert.Empty(d.getInfoDetail(m.s_ID, True))
    End Sub

    <Fact>
    Public Sub Warranty_ResavedTicketKeepsWhatWasHandedBack()
        Dim d As New DAL_InMaintenance
        Dim prod = NewProduct("DT-BH2", "Cái")
        Dim m As New M_InMaintenance With {.s_ID = "", .NumberId = "BH-0002", .Note = "", .ObjectId = NewObject("KH-BH2")}
        m.arrDetail.Add(New MPr_InMaintenance_Detail With {.ProductId = prod, .Qty = 3})
        Assert.True(d.UPDATEDB(m), LastError())
        Dim o As New M_OutMaintenance With {.s_ID = "", .NumberId = "TBH-B2", .ObjectId = m.ObjectId, .InMaintenanceId = m.s_ID}
        o.arrDetail.Add(New MPr_OutMaintenance_Detail With {.InMaintenanceId = m.arrDetail(0).s_ID, .ProductId = prod, .Qty = 2})
        Assert.True(New DAL_OutMaintenance().UPDATEDB(o, New MLS_Order), LastError())
        ' The ticket opened and saved again, as its screen does: 1 is still to hand back.
        Dim back = d.getInfo(m.s_ID, False)
        back.Note = "Sửa"
        Assert.True(d.UPDATEDB(back), LastError())
        ' 3 received − 2 handed back = 1. Saving the ticket again must not reset the quantity
        ' already handed back.
        Assert.Equal(1.0, d.getInfoDetail(m.s_ID, True).Single().Qty)
    End Sub

    <Fact>
    Public Sub Stock_ImportRaisesTheStockAndItsDeleteTakesItBack()
        Dim store = NewStore("K-NK")
        ' 1 Hộp holds 10 Cái, the base unit.
        Dim prod = NewProduct("SP-NK", "Cái", "Hộp", 10)
        Dim m As New MLs_Imports With {.s_Import_ID = "1-NK0130", .s_Object_ID = NewObject("NCC-NK"), .m_ImportTotal = 1200000D}
        ' 12 Hộp at a conversion of 10 is booked as 120 in the base unit.
        m.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = 12, .s_Unit = "Hộp", .f_Convert = 10, .m_Price = 100000})
        Dim d As New DALLs_Imports
        Assert.True(d.UPDATEDB(m), LastError())
        Dim instock = Function() CDbl(Scalar("Select f_CurInstock from PR_Product_Store where s_Product_ID=@p and s_Store_ID=@s", New SqlParameter("@p", prod), New SqlParameter("@s", store)))
        Assert.Equal(120.0, instock())

        ' Several result sets in one DataSet: the import and its lines.
        Dim ds = d.GetlistUpload(2, m.s_ID)
        Assert.Equal(2, ds.Tables.Count)
        Assert.Equal("1-NK0130", CStr(ds.Tables(0).Rows.Cast(Of DataRow).Single()("s_Import_ID")))
        Assert.Equal(12.0, CDbl(ds.Tables(1).Rows.Cast(Of DataRow).Single()("f_Quantity")))

        ' Saving it again with other lines replaces the old lines' stock, not adds to it.
        m.ArrProduct.Single().f_Quantity = 15
        Assert.True(d.UPDATEDB(m), LastError())
        ' 15 Hộp gives 150 rather than 120 + 150 = 270.
        Assert.Equal(150.0, instock())

        Assert.True(d.DELETEDB(m.s_ID), LastError())
        Assert.Equal(0.0, instock())
        ' After the delete, the upload query finds no import row.
        Assert.Equal(0, d.GetlistUpload(2, m.s_ID).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub Purchasing_ImportsAgainstAPurchaseOrderMoveItsState()
        Dim store = NewStore("K-DM")
        Dim prod = NewProduct("SP-DM", "Cái")
        Dim dp As New DALLS_PurchaseImport
        Dim po As New MLS_PurchaseImport With {.s_Order_ID = "1-DM0130", .s_Object_ID = NewObject("NCC-DM"), .m_Ordertotal = 10000D,
            .ArrPRPurchaseImport = New List(Of MPR_PurchaseImport) From {New MPR_PurchaseImport With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = 10, .f_Convert = 1, .s_Unit = "Cái", .m_Price = 1000}}}
        Assert.True(dp.UPDATEDB(po), LastError())
        Dim line = dp.getInfo(po.s_ID).ArrPRPurchaseImport.Single()
        ' A new purchase order starts in state "Đang đặt hàng".
        Assert.Equal("Đang đặt hàng", dp.getInfo(po.s_ID).s_Status)

        For Each q In {4.0, 6.0}
            Dim imp As New MLs_Imports With {.s_Import_ID = q & "-NKDM", .s_Purchase_ID = po.s_ID}
            ' Each import line points to the purchase order line through s_Purchase_ID, which is
            ' how the received quantity is counted against it.
            imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = q, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 1000, .s_Purchase_ID = line.s_ID})
            Assert.True(New DALLs_Imports().UPDATEDB(imp), LastError())
            Dim back = dp.getInfo(po.s_ID)
            Assert.Equal("Đã nhập hàng", back.s_Status)
            ' After 4 of 10 the order is not finished. After 4 + 6 = 10 it is, and the end state
            ' reads "Nhập đủ".
            Assert.Equal(q = 6.0, back.b_isFinish)
        Next
        Assert.Equal("Nhập đủ", dp.getInfo(po.s_ID).s_StateFinish)
        Assert.Equal(10.0, CDbl(Scalar("Select f_QuantityReceive from PR_PurchaseImportDetails where s_ID=@id", New SqlParameter("@id", line.s_ID))))
    End Sub

    <Fact>
    Public Sub Cash_AReceiptPaysPartOfAnOrderUntilItIsDeleted()
        Dim cus = NewObject("KH-THU")
        Dim store = NewStore("K-THU")
        ' 27 × 10,000 = 270,000 owed on the order.
        Dim o As New MLS_Order With {.TypeOrder = 4, .s_ObjectID = cus, .Store_ID = store, .m_Ordertotal = 270000D}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = NewProduct("SP-THU", "Cái"), .f_Quantity = 27, .m_Price = 10000, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Dim dOrder As New DALLS_Order
        Assert.True(dOrder.UPDATEDB(o), LastError())

        Dim d As New DALLS_Income
        Dim wrong As New MLS_Income With {.s_NumberID = "1-PT0130", .s_Object_ID = cus, .m_Total = 100000D}
        wrong.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = 90000D, .m_Exchange = 1})
        ' The receipt claims 100,000, but its payment lines add up to only 90,000, so the save is
        ' refused.
        Assert.False(d.UPDATEDB(wrong, Nothing))

        Dim r As New MLS_Income With {.s_NumberID = "1-PT0130", .s_Object_ID = cus, .m_Total = 100000D}
        r.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = 100000D, .m_Exchange = 1})
        r.arrNumberIncome.Add(New MPR_NumberIncome With {.s_NumberID = o.s_ID, .m_Total = 100000D})
        Assert.True(d.UPDATEDB(r, Nothing), LastError())
        ' 270,000 − 100,000 paid = 170,000 still owed. The customer's m_PrepayCus is expected to
        ' show the same 170,000.
        Assert.Equal(170000.0, dOrder.TienconlaiChuathu(o.s_ID))
        Assert.Equal(170000.0, CDbl(Scalar("Select m_PrepayCus from LS_Objects where s_ID=@id", New SqlParameter("@id", cus))))
        Dim ds = d.getListUpload(r.s_ID, 0)
        ' The upload DataSet holds three result sets with one row each for this receipt.
        Assert.Equal({1, 1, 1}, ds.Tables.Cast(Of DataTable).Select(Function(t) t.Rows.Count).ToArray())

        Assert.True(d.DELETEDB(r.s_ID, Nothing), LastError())
        ' Deleting the receipt restores the full 270,000 both on the order and on the customer.
        Assert.Equal(270000.0, dOrder.TienconlaiChuathu(o.s_ID))
        Assert.Equal(270000.0, CDbl(Scalar("Select m_PrepayCus from LS_Objects where s_ID=@id", New SqlParameter("@id", cus))))
    End Sub

    <Fact>
    Public Sub Stores_NumberedFromTheIdentityWhichADeleteGivesBack()
        Dim d As New DALLS_Stores
        ' The store's number is read from its s_ID after the first three characters. The next
        ' assertion expects consecutive stores to get consecutive numbers.
        Dim n = Function(id As String) CInt(id.Substring(3))
        Dim s1 = NewStore("K-A1")
        Dim s2 = NewStore("K-A2")
        Assert.Equal(n(s1) + 1, n(s2))
        Assert.Equal("Kho K-A2", CStr(d.getList().Select("s_ID='" & s2 & "'").Single()("s_Name")))
        ' checkDelete is False for a store nothing refers to, and True once an import line uses it
        ' (s1 below).
        Assert.False(d.checkDelete(s2))
        Assert.True(d.DELETEDB(s2), LastError())
        ' After s2 is deleted, the next new store is expected to get s2's number again.
        Assert.Equal(s2, NewStore("K-A3"))

        Dim imp As New MLs_Imports With {.s_Import_ID = "1-NKA1"}
        imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = NewProduct("SP-A1", "Cái"), .s_Store_ID = s1, .f_Quantity = 1, .s_Unit = "Cái", .f_Convert = 1})
        Assert.True(New DALLs_Imports().UPDATEDB(imp), LastError())
        Assert.True(d.checkDelete(s1))
    End Sub

    ' A branch updated by its code from a model with no s_ID, as an import by code sends it, keeps its own s_ID.
    <Fact>
    Public Sub BranchProduct_UpdatedByCodeWithoutAnIdKeepsItsId()
        Dim d As New DALBranchProduct
        Dim m As New MBranchProduct With {.s_ID = "", .s_BranchProduct_ID = "NG-MA", .s_Name = "Ngành"}
        Assert.True(d.UPDATEDB(m, False), LastError())
        Assert.True(d.UPDATEDB(New MBranchProduct With {.s_ID = "", .s_BranchProduct_ID = "NG-MA", .s_Name = "Ngành mới"}, True), LastError())
        ' m.s_ID was filled by the first save. Reading by it after the update-by-code shows the
        ' new name, so the existing row took the change rather than a new row.
        Assert.Equal("Ngành mới", d.getInfo(m.s_ID).s_Name)
    End Sub

    ' An order paid by transfer whose cash column is NULL still shows its transfer mark in the order list.
    <Fact>
    Public Sub Order_ListMarksTheTransferOfAnOrderWithNoCash()
        ' The whole 50,000 is paid by transfer.
        Dim o As New MLS_Order With {.TypeOrder = 4, .Store_ID = NewStore("K-ORDCK"), .m_Ordertotal = 50000D, .dt_OrderDate = #2031-04-10#, .Transfer = 50000}
        Dim d As New DALLS_Order
        Assert.True(d.UPDATEDB(o), LastError())
        ' Cash is set to NULL directly in the order's period table, picked by getIndexTable from
        ' the order date, to build an order the program's own save would not write.
        Scalar("Update [Ls_Orders_" & d.getIndexTable(o.dt_OrderDate) & "] set Cash=NULL where s_ID=@id", New SqlParameter("@id", o.s_ID))
        Dim row = d.getList(7, #2031-04-10#, #2031-04-10#, "admin", "", "0", "").Select("s_ID='" & o.s_ID & "'").Single()
        ' Even with Cash NULL, the order list still marks the transfer with "x".
        Assert.Equal("x", CStr(row("IsCK")))
    End Sub
End Class
