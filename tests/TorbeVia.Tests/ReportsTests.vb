Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports TorbeVia.Reports

' Procedures and views of the database through the program's own Reports and DAL code.
<Collection("SqlServer")>
Public Class ReportsTests
    Inherits DbTestBase

    ''' <summary>
    ''' The fixture shared by the "SqlServer" collection goes straight to DbTestBase, so these tests
    ''' run against the same database as the rest of that collection.
    ''' </summary>
    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    <Fact>
    Public Sub Sales_AnOrderShowsInTheDebtViewAndTheGroupChart()
        Dim store = NewStore("K-RPT")
        Dim cus = NewObject("KH-RPT")
        ' The total is set by hand to match its one line, 27 x 10,000 = 270,000, and the order
        ' belongs to the customer so it shows in that customer's debt report.
        Dim o As New MLS_Order With {.TypeOrder = 4, .s_ObjectID = cus, .Store_ID = store, .m_Ordertotal = 270000D, .dt_OrderDate = #2029-05-10#}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = NewProduct("SP-RPT", "Cái"), .f_Quantity = 27, .m_Price = 10000, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Assert.True(New DALLS_Order().UPDATEDB(o), LastError())

        Dim r As New DAL_ReportOfOrder
        ' A May range that contains the order date shows the full 270,000 as the balance still
        ' owed.
        Dim debt = r.rptTotalIncomeOutcome("CPU-RPT", "", cus, #2029-05-01#, #2029-05-31#)
        Assert.Equal(270000.0, CDbl(debt.Rows.Cast(Of DataRow).Single()("Instock")))
        ' In a June range the May sale arrives only as the opening balance: 270,000 carried in, no
        ' payment, 270,000 still owed.
        Dim june = r.rptTotalIncomeOutcome("CPU-RPT", "", cus, #2029-06-01#, #2029-06-30#).Rows.Cast(Of DataRow).Single()
        Assert.Equal({270000.0, 0.0, 270000.0}, {CDbl(june("InstockBegin")), CDbl(june("Pay")), CDbl(june("Instock"))})

        ' The chart gives the 270,000 group total as 0.27, so it reports in millions (270,000 /
        ' 1,000,000), compared to six decimal places.
        Dim chart = r.rptChartNhomhang("2029-05-01", "2029-06-01", 5)
        Assert.Equal(0.27, CDbl(chart.Rows(0)("T")), 6)
    End Sub

    <Fact>
    Public Sub Stock_TheStockCardFollowsImportsAndOrders()
        Dim store = NewStore("K-TK")
        Dim prod = NewProduct("SP-TK", "Cái")
        ' The first import on 07-05 falls before the card's start date of 07-06, so it counts only
        ' toward the opening balance.
        Dim imp As New MLs_Imports With {.s_Import_ID = "1-NK0729", .dt_ImportDate = #2029-07-05#}
        imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = 10, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 5000})
        Assert.True(New DALLs_Imports().UPDATEDB(imp), LastError())
        Dim o As New MLS_Order With {.TypeOrder = 4, .Store_ID = store, .m_Ordertotal = 40000D, .dt_OrderDate = #2029-07-10#}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = prod, .f_Quantity = 4, .m_Price = 10000, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Assert.True(New DALLS_Order().UPDATEDB(o), LastError())

        Dim imp2 As New MLs_Imports With {.s_Import_ID = "2-NK0729", .dt_ImportDate = #2029-07-20#}
        imp2.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = 10, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 7000})
        Assert.True(New DALLs_Imports().UPDATEDB(imp2), LastError())

        Dim r As New DAL_ReportOfStore
        Dim card = r.rptStoreCard("CPU-TK", store, prod, #2029-07-06#, #2029-08-01#, 1, "Cái")
        ' The card is a running balance: 10 opening, 10 - 4 = 6 after the order on 07-10, 6 + 10 =
        ' 16 after the second import on 07-20.
        Assert.Equal({10.0, 6.0, 16.0}, card.Rows.Cast(Of DataRow).Select(Function(x) CDbl(x("QInstock"))).ToArray())
        ' The middle row belongs to the sale, so it carries the order's generated number.
        Assert.Equal(o.s_Order_ID, CStr(card.Rows(1)("NumberID")))

        ' The stock left is valued at the average import price: 16 x (10 x 5,000 + 10 x 7,000) / 20.
        Dim left = r.rptInstock_NEW("CPU-TK", store, "", #2029-07-31#, 0, False, False, "", "", prod).Rows.Cast(Of DataRow).Single()
        ' The two imports cost 120,000 for 20 units, which averages 6,000 a unit, so the 16 left
        ' are worth 96,000.
        Assert.Equal({16.0, 96000.0}, {CDbl(left("Qty")), CDbl(left("Total"))})
    End Sub

    <Fact>
    Public Sub Sales_AnOrderTotalIsSplitIntoUnitsThroughItsProcedure()
        Dim store = NewStore("K-TONG")
        ' The product's base unit is "Lon", and the larger unit "Thùng" holds 24 of them.
        Dim prod = NewProduct("BIA-TONG", "Lon", "Thùng", 24)
        Dim t As New MLS_OrderTotal With {.s_OrderTotal_ID = "1-TH0130", .dt_DayMonth = Now, .dt_Create = Now, .dt_Edit = Now, .arrDetail = New List(Of MPR_OrderTotalDetail)}
        Dim nums As New List(Of Integer)
        For Each q In {20.0, 30.0}
            Dim o As New MLS_Order With {.TypeOrder = 4, .Store_ID = store, .m_Ordertotal = CDec(q * 10000)}
            o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = prod, .f_Quantity = q, .m_Price = 10000, .s_Store_ID = store, .s_Unit = "Lon", .f_Convert = 1})
            Assert.True(New DALLS_Order().UPDATEDB(o), LastError())
            ' The total refers to each order by o.s_ID, so it must be added only after UPDATEDB
            ' has saved the order.
            t.arrDetail.Add(New MPR_OrderTotalDetail With {.s_Order_ID = o.s_ID})
            ' An order number starts with an integer before the "-", and two saves in a row must
            ' give consecutive numbers.
            nums.Add(CInt(o.s_Order_ID.Split("-"c)(0)))
        Next
        Assert.Equal(nums(0) + 1, nums(1))
        Assert.True(New DALLS_OrderTotal().UPDATEDB(t), LastError())

        Dim d As New DALSQL
        ' FillQuidoiDVT writes the split for this total into TmpQuidoiDVT, keyed by the total's
        ' s_ID.
        Assert.True(d.FillQuidoiDVT(t.s_ID, 5), LastError())
        Dim q1 = d.getTableSQL("Select Q1,U1,Q2,U2 from TmpQuidoiDVT where Number_ID=@n", New SqlClient.SqlParameter("@n", t.s_ID)).Rows.Cast(Of DataRow).Single()
        ' The two orders sell 20 + 30 = 50 Lon, which splits into 2 Thùng (48) and 2 Lon left
        ' over.
        Assert.Equal({"2 Thùng", "2 Lon"}, {q1("Q1") & " " & q1("U1"), q1("Q2") & " " & q1("U2")})
        Assert.True(d.RemoveQuidoiDVT(t.s_ID))
        ' RemoveQuidoiDVT deletes every row for this total, so none are left for its Number_ID.
        Assert.Equal(0, d.getTableSQL("Select * from TmpQuidoiDVT where Number_ID=@n", New SqlClient.SqlParameter("@n", t.s_ID)).Rows.Count)
    End Sub

    <Fact>
    Public Sub System_AnEditedOrdersEventKeepsTheOldLinesBesideTheNewOnes()
        Dim store = NewStore("K-SK")
        Dim o As New MLS_Order With {.TypeOrder = 4, .Store_ID = store, .m_Ordertotal = 50000D}
        Dim prod = NewProduct("SP-SK", "Cái")
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = prod, .f_Quantity = 5, .m_Price = 10000, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Dim dOrder As New DALLS_Order
        Assert.True(dOrder.UPDATEDB(o), LastError())

        ' What the order form does on an edit: an event, the order as it was, then the new save.
        Dim ev As New DALEvent
        Dim e As New MEvent With {.TypeID = 2, .UID = "admin", .sTask = "Order", .Desc = "Sửa phiếu " & o.s_Order_ID}
        Assert.True(ev.UPDATEDB(e), LastError())
        ' The order is copied here, before its second save, so the history keeps the 5-unit lines
        ' rather than the edited ones.
        Assert.True(ev.WriteHisOrder(o.s_ID, e.ID), LastError())
        o.arrDetail.Single().f_Quantity = 7
        o.m_Ordertotal = 70000D
        Assert.True(dOrder.UPDATEDB(o), LastError())
        ' The stock is -7, not -12, so saving the order again first puts back the 5 units it had
        ' taken out.
        Assert.Equal(-7.0, CDbl(Scalar("Select f_CurInstock from PR_Product_Store where s_Product_ID=@p", New SqlClient.SqlParameter("@p", prod))))

        Dim back = ev.getInfo(e.ID)
        Assert.Equal({"Sửa phiếu " & o.s_Order_ID, "admin"}, {back.Desc, back.UID})
        ' In the history, tables 0 and 1 hold the order's header and lines after the edit, and
        ' tables 2 and 3 hold them as they were.
        Dim his = ev.getHisInfoOrder(e.ID)
        Assert.Equal(7.0, CDbl(his.Tables(1).Rows.Cast(Of DataRow).Single()("f_Quantity")))
        Assert.Equal(70000.0, CDbl(his.Tables(0).Rows(0)("m_Ordertotal")))
        Assert.Equal(5.0, CDbl(his.Tables(3).Rows.Cast(Of DataRow).Single()("f_Quantity")))
        Assert.Equal(50000.0, CDbl(his.Tables(2).Rows(0)("m_Ordertotal")))
    End Sub

    <Fact>
    Public Sub Cash_APaymentForAnImportLowersWhatIsOwedToTheSupplier()
        Dim sup = NewObject("NCC-CHI")
        Dim imp As New MLs_Imports With {.s_Import_ID = "1-NK0929", .s_Object_ID = sup, .m_ImportTotal = 1200000D, .dt_ImportDate = #2029-09-05#}
        imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = NewProduct("SP-CHI", "Cái"), .s_Store_ID = NewStore("K-CHI"), .f_Quantity = 12, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 100000})
        Assert.True(New DALLs_Imports().UPDATEDB(imp), LastError())
        Dim r As New DAL_ReportOfOrder
        ' The lambda runs the report again each time it is called, so every read reflects the
        ' latest save.
        Dim owed = Function() r.rptTotalIncomeOutcome("CPU-CHI", "", sup, #2029-09-01#, #2029-09-30#).Rows.Cast(Of DataRow).Single()
        ' The supplier's report shows the 12 x 100,000 import as 1,200,000 of debt, and the
        ' balance is negative because the money is owed to the supplier.
        Assert.Equal({1200000.0, -1200000.0}, {CDbl(owed()("Debt")), CDbl(owed()("Instock"))})

        Dim pay As New MLS_Outcome With {.s_NumberID = "1-PC0929", .s_Object_ID = sup, .m_Total = 500000D, .dt_DayMonth = #2029-09-10#, .dt_Create = Now, .dt_Edit = Now,
            .arrOutcomePaymentType = New List(Of MPR_OutcomePaymentType) From {New MPR_OutcomePaymentType With {.m_Total = 500000D, .m_Exchange = 1}},
            .arrNumberOutcome = New List(Of MPR_NumberOutcome) From {New MPR_NumberOutcome With {.s_NumberID = imp.s_ID, .m_Total = 500000D}}}
        Assert.True(New DALLS_Outcome().UPDATEDB(pay), LastError())
        ' After paying 500,000, the amount still owed is 1,200,000 - 500,000 = 700,000.
        Assert.Equal({500000.0, -700000.0}, {CDbl(owed()("PayReturn")), CDbl(owed()("Instock"))})
        Assert.Equal(700000.0, CDbl(Scalar("Select m_PrepaySup from LS_Objects where s_ID=@id", New SqlClient.SqlParameter("@id", sup))))
    End Sub

    <Fact>
    Public Sub Sales_GoodsReturnedComeBackIntoStockAndOffTheOrdersDebt()
        Dim cus = NewObject("KH-TRA")
        Dim store = NewStore("K-TRA")
        Dim prod = NewProduct("SP-TRA", "Cái")
        Dim o As New MLS_Order With {.TypeOrder = 4, .s_ObjectID = cus, .Store_ID = store, .m_Ordertotal = 50000D}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = prod, .f_Quantity = 5, .m_Price = 10000, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Dim dOrder As New DALLS_Order
        Assert.True(dOrder.UPDATEDB(o), LastError())

        ' The return is linked to the order through OrderID, at both header and line level.
        Dim ret As New MLS_ImportReturns With {.s_Import_ID = "1-TH0130", .s_Object_ID = cus, .OrderID = o.s_ID, .s_Store_ID = store, .m_ImportTotal = 20000D}
        ret.arrDetail.Add(New MPR_ImportDetailReturn With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = 2, .f_Convert = 1, .s_Unit = "Cái", .m_PriceOrder = 10000, .OrderID = o.s_ID})
        Assert.True(New DALLS_ImportReturns().UPDATEDB(ret), LastError())
        ' Selling 5 took the stock to -5, and returning 2 brings it back to -3.
        Assert.Equal(-3.0, CDbl(Scalar("Select f_CurInstock from PR_Product_Store where s_Product_ID=@p", New SqlClient.SqlParameter("@p", prod))))
        ' Of the order's 50,000, the 2 units returned at 10,000 each come off, which leaves 30,000
        ' still to collect.
        Assert.Equal(30000.0, dOrder.TienconlaiChuathu(o.s_ID))
        Assert.Equal(30000.0, CDbl(Scalar("Select m_PrepayCus from LS_Objects where s_ID=@id", New SqlClient.SqlParameter("@id", cus))))
    End Sub

    ' The tax report by product, run for one product group with all its products, lists only that group's invoice lines.
    <Fact>
    Public Sub Tax_TheProductReportKeepsToTheChosenGroup()
        ' Blank s_ID fields are filled by each UPDATEDB, so a saved record's s_ID can be read back
        ' as its key.
        Dim iv As New M_Hoadon With {.s_ID = "", .SoHieuHD = "AA/31E", .NgayHoadon = #2031-03-10#, .VAT = 10, .UserCreate = "admin", .ArrDetail = New List(Of M_ChitietHoadon)}
        Dim groups As New List(Of String)
        For Each code In {"SP-THUE1", "SP-THUE2"}
            Dim g As New MLS_ProductGroups With {.s_ID = "", .s_ProductGroup_ID = "N" & code, .s_Name = "Nhóm " & code}
            Assert.True(New DALLS_ProductGroups().UPDATEDB(g, False), LastError())
            ' The group's s_ID is read after the save, and that same value becomes the product's
            ' group.
            groups.Add(g.s_ID)
            Assert.True(New DALLS_Products().UPDATEDB(New MProduct With {.s_ID = "", .s_Product_ID = code, .s_Name = "Hàng " & code, .s_Unit = "Cái", .s_ProductGroupID = g.s_ID}, False), LastError())
            iv.ArrDetail.Add(New M_ChitietHoadon With {.Product_ID = code, .Product_Name = "Hàng " & code, .Unit = "Cái", .Qty = 1, .Price = 1000})
        Next
        Assert.True(New DAL_VAT().UPDATEDB(iv), LastError())
        ' A range whose start and end are both the invoice day still includes the invoice.
        Dim rows = New DAL_ReportOfTax().rptThongKeHD_HH("CPU-THUE", groups(0), "Tất cả", #2031-03-10#, #2031-03-10#)
        Assert.Equal({"SP-THUE1"}, rows.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Product_ID"))).ToArray())
    End Sub
End Class
