Imports System.Data.SqlClient
Imports TorbeVia.BLL
Imports TorbeVia.Model

' Sales, POS and cash jobs through the BLL calls their forms make, in the forms' order.
<Collection("SqlServer")>
Public Class SalesJobsTests
    Inherits DbTestBase

    ''' <summary>
    ''' Only hands the shared SQL Server fixture to DbTestBase.
    ''' </summary>
    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ''' <summary>The next number of a document type as the forms join it: number "-" prefix and month.</summary>
    Private Shared Function NextNumber(ByVal t As BPublic.TypeNumber, ByVal d As Date) As String
        ' getNumberID returns two parts; for a quote in February 2031 they join as "1" & "-" &
        ' "BG0231", giving "1-BG0231".
        Dim s = New BPublic().getNumberID(t, d)
        Return s(0) & "-" & s(1)
    End Function

    ''' <summary>A wholesale order (FrmNewOrder) of qty x price for one customer, saved through BOrder.</summary>
    Private Function Sale(ByVal cus As String, ByVal store As String, ByVal prod As String, ByVal qty As Double, ByVal price As Decimal, Optional ByVal poID As String = "", Optional ByVal poLine As String = "") As MLS_Order
        ' m_Ordertotal is qty x price, for example 4 x 10000 = 40000. An empty poID leaves the
        ' order unlinked from any sales order.
        Dim o As New MLS_Order With {.TypeOrder = 4, .s_ObjectID = cus, .Store_ID = store, .m_Ordertotal = CDec(qty) * price, .dt_OrderDate = Now, .s_PurchaseID = poID}
        ' poLine puts the sales-order line's id on the delivery line; this link is what moves the
        ' sales order's state.
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = prod, .f_Quantity = qty, .m_Price = price, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1, .s_PurchaseID = poLine})
        ' The saved order comes back with s_ID set, which the callers use for deletes and debt
        ' lookups.
        Assert.True(New BOrder().UPDATEDB(o), LastError())
        Return o
    End Function

    Private Function Prepay(ByVal obj As String) As Double
        ' isnull turns a missing m_PrepayCus into 0, so a customer with no sales reads as 0.
        Return CDbl(Scalar("Select isnull(m_PrepayCus,0) from LS_Objects where s_ID=@id", New SqlParameter("@id", obj)))
    End Function

    Private Function Instock(ByVal prod As String, ByVal store As String) As Double
        Return CDbl(Scalar("Select f_CurInstock from PR_Product_Store where s_Product_ID=@p and s_Store_ID=@s", New SqlParameter("@p", prod), New SqlParameter("@s", store)))
    End Function

    ' A quote is numbered, saved with its lines, refused under a taken number, and deleted.
    <Fact>
    Public Sub Quote_NumberedSavedWithLinesAndDeleted()
        Dim day = #2031-02-10#
        Dim b As New BLS_Quote
        Dim num = NextNumber(BPublic.TypeNumber.Quote, day)
        ' The first quote number in a fresh month is 1; after one save the next is 2-BG0231, as
        ' checked below.
        Assert.Equal("1-BG0231", num)
        Dim q As New MLS_Quote With {.s_ID = "", .s_Order_ID = num, .dt_CreateDate = day, .dt_ValidDate = day.AddDays(10), .b_Valid = True,
            .s_Object_ID = NewObject("SJ-KHBG"), .s_Employee_ID = NewEmployee("SJ-NVBG"), .f_VAT = 10, .m_VAT = 18000D, .m_Total1 = 180000D, .m_Total2 = 198000D,
            .s_Status = "Đang báo giá", .i_TermID = "", .s_Creator = "admin", .dt_Create = Now, .dt_Edit = Now,
            .ArrPRQuote = New List(Of MPR_Quote) From {New MPR_Quote With {.s_ID = "", .s_Product_ID = NewProduct("SJ-SPBG", "Cái"), .s_Unit = "Cái", .f_Exchange = 1, .f_Quantity = 2, .m_Price = 100000D, .f_Discount = 10}}}
        ' The second argument is the quote's own id. With "" the number is only taken after the
        ' save; with the quote's own id it never counts as taken.
        Assert.False(b.CheckDulicate(num, ""))
        Assert.True(b.UPDATEDB(q), LastError())
        Assert.True(b.CheckDulicate(num, ""))
        Assert.False(b.CheckDulicate(num, q.s_ID))
        Assert.Equal("2-BG0231", NextNumber(BPublic.TypeNumber.Quote, day))

        Dim back = b.getInfo(q.s_ID)
        ' Totals are stored as given: 2 x 100000 = 200000, less 10 % is 180000, plus 10 % VAT is
        ' 198000.
        Assert.Equal({198000D, 18000D}, {back.m_Total2, back.m_VAT})
        Dim line = b.getInfo(q.s_ID).ArrPRQuote.Single()
        Assert.Equal({2.0, 10.0}, {line.f_Quantity, line.f_Discount})

        ' Status 1 has to read back as the status text checked next.
        Assert.True(b.UpdateStatus(q.s_ID, 1))
        Assert.Equal("Thành công", b.getInfo(q.s_ID).s_Status)
        Assert.True(b.DELETEDB(q.s_ID), LastError())
        ' Deleting the quote also removes its PR_Quote lines, and the number becomes free again.
        Assert.Equal(0, CInt(Scalar("Select count(*) from PR_Quote where s_Order_ID=@id", New SqlParameter("@id", q.s_ID))))
        Assert.False(b.CheckDulicate(num, ""))
    End Sub

    ' A customer's sales order follows its deliveries: partly sent, then finished.
    <Fact>
    Public Sub SalesOrder_DeliveriesAgainstItMoveItsState()
        Dim store = NewStore("SJ-KDH")
        Dim prod = NewProduct("SJ-SPDH", "Cái")
        Dim cus = NewObject("SJ-KHDH")
        Dim b As New BPurchaseOrder
        ' Sales order of 10 units at 10000 = 100000; its state starts as "Đang đặt hàng".
        Dim po As New MLS_PurchaseOrder With {.s_ID = "", .s_Order_ID = NextNumber(BPublic.TypeNumber.PurchaseOrder, Now), .dt_OrderDate = Now, .s_Object_ID = cus, .m_Ordertotal = 100000D}
        po.arrDetail = New List(Of MPR_PurchaseOrderDetail) From {New MPR_PurchaseOrderDetail With {.s_Product_ID = prod, .f_Quantity = 10, .m_Price = 10000D, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1}}
        Assert.True(b.UPDATEDB(po), LastError())
        Assert.True(b.CheckDulicate(po.s_Order_ID, ""))
        Dim back = b.getInfo(po.s_ID)
        Assert.Equal("Đang đặt hàng", back.s_State)
        Assert.Equal(100000D, back.m_Ordertotal)
        ' The detail line's id is needed because each delivery line names it in s_PurchaseID.
        Dim lineID = CStr(Scalar("Select s_ID from PR_PurchaseOrderDetails where s_OrderID=@id", New SqlParameter("@id", po.s_ID)))

        ' Delivering 4 of 10 gives state "Đang xuất", and CheckOutputEnough stays 0 while quantity
        ' is still due.
        Sale(cus, store, prod, 4, 10000D, po.s_ID, lineID)
        Assert.Equal("Đang xuất", b.getInfo(po.s_ID).s_State)
        Assert.Equal(0, b.CheckOutputEnough(po.s_ID))
        ' The other 6 make 10 of 10: CheckOutputEnough becomes 1 and b_isFinish is set. The new
        ' store had no stock, so it falls to -10.
        Dim last = Sale(cus, store, prod, 6, 10000D, po.s_ID, lineID)
        Assert.Equal(1, b.CheckOutputEnough(po.s_ID))
        Assert.True(b.getInfo(po.s_ID).b_isFinish)
        Assert.Equal(-10.0, Instock(prod, store))

        ' Deleting a delivery (FrmOrder) gives its quantity back to the sales order.
        Dim bo As New BOrder
        ' The arguments are the order id, its index from getIndexOrder, an empty string, the sales
        ' order id and False.
        Assert.True(bo.DELETEDB(last.s_ID, bo.getIndexOrder(last.s_ID), "", po.s_ID, False), LastError())
        Assert.Equal(0, b.CheckOutputEnough(po.s_ID))
        Assert.False(b.getInfo(po.s_ID).b_isFinish)
        Assert.Equal("Đang xuất", b.getInfo(po.s_ID).s_State)
        ' The 6 units come back to stock (-10 + 6 = -4), and the sales order returns to partly
        ' sent.
        Assert.Equal(-4.0, Instock(prod, store))
    End Sub

    ' A sales order made from a quote marks the quote won; deleting the order gives the
    ' quote back its open state.
    <Fact>
    Public Sub SalesOrder_FromAQuoteMarksItWonUntilTheOrderIsDeleted()
        Dim q As New MLS_Quote With {.s_ID = "", .s_Order_ID = "1-BGDH", .dt_CreateDate = Now, .dt_ValidDate = Now, .s_Object_ID = NewObject("SJ-KHQD"), .s_Status = "Đang báo giá", .i_TermID = "",
            .ArrPRQuote = New List(Of MPR_Quote) From {New MPR_Quote With {.s_ID = "", .s_Product_ID = NewProduct("SJ-SPQD", "Cái"), .s_Unit = "Cái", .f_Exchange = 1, .f_Quantity = 1, .m_Price = 1000D}}}
        Dim bq As New BLS_Quote
        Assert.True(bq.UPDATEDB(q), LastError())
        Dim b As New BPurchaseOrder
        ' s_Quote_ID ties the sales order to the quote; saving sets the quote's i_Status to 1.
        Dim po As New MLS_PurchaseOrder With {.s_ID = "", .s_Order_ID = "1-DHQD", .dt_OrderDate = Now, .s_Object_ID = q.s_Object_ID, .s_Quote_ID = q.s_ID, .m_Ordertotal = 1000D,
            .arrDetail = New List(Of MPR_PurchaseOrderDetail) From {New MPR_PurchaseOrderDetail With {.s_Product_ID = q.ArrPRQuote(0).s_Product_ID, .f_Quantity = 1, .m_Price = 1000D, .s_Unit = "Cái", .f_Convert = 1}}}
        Assert.True(b.UPDATEDB(po), LastError())
        Assert.Equal(1, bq.getInfo(q.s_ID).i_Status)
        Assert.True(b.DELETEDB(po.s_ID), LastError())
        ' After the delete, both i_Status and the status text go back to their open values.
        Assert.Equal({"0", "Đang báo giá"}, {CStr(bq.getInfo(q.s_ID).i_Status), bq.getInfo(q.s_ID).s_Status})
    End Sub

    ' A retail sale with a walk-in customer, paid in cash with change: order, receipt, stock.
    <Fact>
    Public Sub Pos_WalkInSalePaidInCashLeavesNoDebt()
        Dim store = NewStore("SJ-KBL")
        Dim prod = NewProduct("SJ-SPBL", "Cái")
        Dim bob As New BObject
        ' initObjCodeAuto supplies the next automatic customer code; after the save it must give a
        ' different one.
        Dim walkIn As New MLS_Objects With {.s_Name = "Khách vãng lai", .s_Phone1 = "0909000111", .b_valid = True, .b_Customer = True, .s_Object_ID = bob.initObjCodeAuto}
        Assert.True(bob.UPDATEDB(walkIn, False), LastError())
        Assert.NotEqual(walkIn.s_Object_ID, bob.initObjCodeAuto)

        Dim o As New MLS_Order With {.Counter_ID = "BL", .TypeOrder = 4, .s_ObjectID = walkIn.s_ID, .Store_ID = store, .dt_OrderDate = Now,
            .m_Ordertotal = 480000D, .m_Cash = 500000D, .m_MoneyBack = 20000D, .b_isCash = True}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = prod, .f_Quantity = 4, .m_Price = 120000D, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Dim b As New BOrder
        Assert.True(b.UPDATEDB(o), LastError())
        ' Saving the order raises the customer's m_PrepayCus by the order total, 480000.
        Assert.Equal(480000.0, Prepay(walkIn.s_ID))

        ' Thubanle: cash minus change, one receipt numbered as a receipt, linked to the order.
        Dim inc As New MLS_Income With {.s_NumberID = NextNumber(BPublic.TypeNumber.PhieuThu, o.dt_OrderDate), .s_Order_ID = o.s_ID, .dt_DayMonth = o.dt_OrderDate,
            .b_isCash = True, .i_PaymentDebt = 0, .s_Object_ID = walkIn.s_ID, .m_Total = CDbl(o.m_Cash) - o.m_MoneyBack, .b_isCashFromOrder = True}
        inc.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = inc.m_Total, .m_Exchange = 1})
        ' arrNumberIncome ties the amount to the order's s_ID; this is how TienconlaiChuathu
        ' reaches 0 and the customer's debt is cleared.
        inc.arrNumberIncome.Add(New MPR_NumberIncome With {.s_NumberID = o.s_ID, .m_Total = inc.m_Total})
        Assert.True(New BIncome().UPDATEDB(inc), LastError())
        Assert.Equal(0.0, b.TienconlaiChuathu(o.s_ID))
        Assert.Equal(0.0, Prepay(walkIn.s_ID))
        ' The sale takes 4 units from a store that had none, so stock is -4.
        Assert.Equal(-4.0, Instock(prod, store))
    End Sub

    ' A held ticket shows in the list with its lines' totals after discounts, and is removed.
    ' No code of the program writes held tickets (Ls_Orders / PR_OrderDetails): the rows are put in
    ' as the missing writer would, and the list form's BOrder calls are what is tested.
    <Fact>
    Public Sub HeldTicket_ListedWithDiscountedLinesAndRemoved()
        Dim id = "SJ-TMP-1"
        ' m_Ordertotal 171 matches the line total the list is expected to compute.
        Scalar("Insert into Ls_Orders(s_ID,s_Order_ID,dt_OrderDate,s_ObjectID,m_Ordertotal) values(@id,'T-1',@d,@o,171)",
               New SqlParameter("@id", id), New SqlParameter("@d", #2031-03-05 10:00#), New SqlParameter("@o", NewObject("SJ-KHPT")))
        Scalar("Insert into PR_OrderDetails(s_ID,s_OrderID,s_Product_ID,f_Quantity,m_Price,m_Discount,f_Discount,s_Unit,f_Convert,i_Ordinal) values('SJ-TMPD-1',@id,@p,2,100,10,5,N'Cái',1,1)",
               New SqlParameter("@id", id), New SqlParameter("@p", NewProduct("SJ-SPPT", "Cái")))
        Dim b As New BOrder
        ' TenKH holds the customer name; removing "Khách " leaves the code, so the row shown is
        ' the inserted one.
        Assert.Equal("SJ-KHPT", CStr(b.getListTmp(#2031-03-05#, #2031-03-05#).Rows.Cast(Of DataRow).Single()("TenKH")).Replace("Khách ", ""))
        ' A range that misses 5 March returns no rows, so getListTmp filters by order date.
        Assert.Empty(b.getListTmp(#2031-03-06#, #2031-03-07#).Rows.Cast(Of DataRow))
        ' (100 - 10) x 2, less 5 %.
        Assert.Equal(171.0, CDbl(b.getListOrderDetailTmp(id).Rows.Cast(Of DataRow).Single()("m_Total")), 6)
        Assert.True(b.removeOrderTempById(id))
        Assert.Empty(b.getListTmp(#2031-03-05#, #2031-03-05#).Rows.Cast(Of DataRow))
    End Sub

    ' One consolidated receipt collects two invoices of a customer in one receipt; saved again
    ' it replaces its receipts, deleted it gives the debt back.
    <Fact>
    Public Sub IncomeTotal_CollectsInvoicesAndIsReplacedOnResave()
        Dim store = NewStore("SJ-KTH")
        Dim prod = NewProduct("SJ-SPTH", "Cái")
        Dim cus = NewObject("SJ-KHTH")
        ' 10 x 10000 = 100000 and 5 x 10000 = 50000, so the customer owes 150000.
        Dim o1 = Sale(cus, store, prod, 10, 10000D)
        Dim o2 = Sale(cus, store, prod, 5, 10000D)
        Assert.Equal(150000.0, Prepay(cus))

        Dim b As New B_IncomeTotal
        Dim t As New MLS_OrderTotal With {.s_ID = "", .s_OrderTotal_ID = NextNumber(BPublic.TypeNumber.ID_OrderTotal, Now), .dt_DayMonth = Now, .m_Ordertotal = 150000D, .dt_Create = Now, .dt_Edit = Now,
            .arrDetail = New List(Of MPR_OrderTotalDetail) From {
                New MPR_OrderTotalDetail With {.s_Order_ID = o1.s_ID, .Object_ID = cus, .Total = 100000},
                New MPR_OrderTotalDetail With {.s_Order_ID = o2.s_ID, .Object_ID = cus, .Total = 50000}}}
        ' Each call builds a fresh receipt, because the second save needs new, unsaved receipt
        ' objects.
        Dim receipt = Function()
                          Dim r As New MLS_Income With {.b_isCash = True, .i_PaymentReason = 0, .s_PaymentReason = "Thu công nợ", .s_Object_ID = cus, .m_Total = 150000, .s_Order_ID = o1.s_ID}
                          r.arrNumberIncome.Add(New MPR_NumberIncome With {.s_NumberID = o1.s_ID, .m_Total = 100000})
                          r.arrNumberIncome.Add(New MPR_NumberIncome With {.s_NumberID = o2.s_ID, .m_Total = 50000})
                          r.arrIncomePaymentType = New List(Of MPR_IncomePaymentType) From {New MPR_IncomePaymentType With {.m_Total = 150000, .m_Exchange = 1}}
                          Return r
                      End Function
        t.arrDetailIncome = New List(Of MLS_Income) From {receipt()}
        Assert.False(b.CheckDulicate(t.s_OrderTotal_ID, ""))
        Assert.True(b.UPDATEDB(t), LastError())
        Assert.True(b.CheckDulicate(t.s_OrderTotal_ID, ""))
        Dim bo As New BOrder
        ' The one 150000 receipt, split 100000 and 50000, clears both invoices and the customer's
        ' balance.
        Assert.Equal({0.0, 0.0, 0.0}, {bo.TienconlaiChuathu(o1.s_ID), bo.TienconlaiChuathu(o2.s_ID), Prepay(cus)})
        Assert.Equal(150000.0, CDbl(b.getListNumberIncome(t.s_ID).Rows.Cast(Of DataRow).Single()("m_Total")))

        ' Detail ids are cleared so that the second save writes the lines again.
        For Each d In t.arrDetail : d.s_ID = "" : Next
        t.arrDetailIncome = New List(Of MLS_Income) From {receipt()}
        Assert.True(b.UPDATEDB(t), LastError())
        ' Still a single receipt after the second save, so the receipts were replaced and not
        ' added; the balance stays 0.
        Assert.Single(b.getListNumberIncome(t.s_ID).Rows.Cast(Of DataRow))
        Assert.Equal(0.0, Prepay(cus))

        Assert.True(b.DELETEDB(t.s_ID), LastError())
        ' Deleting the consolidated receipt puts the 150000 back, and o1 owes its 100000 again.
        Assert.Equal(150000.0, Prepay(cus))
        Assert.Equal(100000.0, bo.TienconlaiChuathu(o1.s_ID))
    End Sub

    ' A transfer between two bank accounts makes a payment out of one and a receipt into the
    ' other; deleting the transfer removes both.
    <Fact>
    Public Sub TransCurr_TransferBooksAPaymentAndAReceiptDeletedWithIt()
        Dim bank = Function(code As String)
                       ' The bank's s_ID is filled by UPDATEDB and returned for use as source or
                       ' destination.
                       Dim k As New MBank With {.s_ID = "", .s_Bank_ID = code, .s_Name = code, .i_Currency = "0", .s_Note = ""}
                       Assert.True(New BBank().UPDATEDB(k), LastError())
                       Return k.s_ID
                   End Function
        Dim src = bank("SJ-NH1"), des = bank("SJ-NH2")
        Dim day = #2031-04-02#
        Dim b As New B_TransCurr
        Dim m As New M_TransCurr With {.s_ID = "", .s_NumberID = NextNumber(BPublic.TypeNumber.Curr, day), .dt_DayMonth = day, .i_Type = 0, .s_BankSource = src, .s_BankDes = des, .m_Total = 2000000D, .f_Exchange = 1, .s_Creator = "admin"}
        ' CheckDulicate answers True when the number is free (the form saves on True).
        Assert.True(b.CheckDulicate("", m.s_NumberID))
        Assert.True(b.UpdateDB(m), LastError())
        ' Once saved, the number counts as taken for a new transfer, but not for the transfer
        ' itself.
        Assert.False(b.CheckDulicate("", m.s_NumberID))
        Assert.True(b.CheckDulicate(m.s_ID, m.s_NumberID))

        ' UpdateOutInc: the payment from the source account, then the receipt into the other.
        Dim pay As New MLS_Outcome With {.i_PaymentReason = 1, .s_NumberID = NextNumber(BPublic.TypeNumber.PaymentReason, day), .s_TransCurr = m.s_ID, .dt_DayMonth = day, .b_isCash = False, .s_Bank_ID = src,
            .s_PaymentReason = "Chi khác", .m_Total = 2000000, .arrOutcomePaymentType = New List(Of MPR_OutcomePaymentType) From {New MPR_OutcomePaymentType With {.m_Total = 2000000D, .m_Exchange = 1}}}
        ' s_TransCurr ties the payment to the transfer; it is drawn from the source account.
        Assert.True(New BOutcome().UPDATEDB(pay), LastError())
        Dim rec As New MLS_Income With {.i_PaymentReason = 1, .s_PaymentReason = "Thu khác", .s_NumberID = NextNumber(BPublic.TypeNumber.DebtIncome, day), .s_TransCurr = m.s_ID, .dt_DayMonth = day, .b_isCash = False, .s_Bank_ID = des, .m_Total = 2000000}
        rec.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = 2000000D, .m_Exchange = 1})
        Assert.True(New BIncome().UPDATEDB(rec), LastError())
        ' getID_OutInc lists the payment as OutInc 0 before the receipt as OutInc 1.
        Assert.Equal({0, 1}, b.getID_OutInc(m.s_ID).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("OutInc"))).ToArray())
        Assert.Equal(2000000D, b.getInfo(m.s_ID).m_Total)

        Assert.True(b.DeleteDB(m.s_ID), LastError())
        Assert.Empty(b.getID_OutInc(m.s_ID).Rows.Cast(Of DataRow))
        ' After the delete, both linked rows are gone, and getInfo returns an object whose s_ID is
        ' empty.
        Assert.Equal("", b.getInfo(m.s_ID).s_ID)
    End Sub

    ' Settling an employee's advance lowers what the employee still owes.
    <Fact>
    Public Sub Hoachtoan_SettlementLowersTheAdvanceStillOwed()
        ' These config codes mark outcomes as advances (SJ-TU) and incomes as advance repayments
        ' (SJ-TTU); the items below use them.
        Scalar("Update tblConfig set s_MethodTU='SJ-TU', s_ThuTamUng='SJ-TTU'")
        Dim emp = NewEmployee("SJ-NVTU")
        Dim adv As New MLS_Outcome With {.s_NumberID = NextNumber(BPublic.TypeNumber.PhieuChi, Now), .s_Object_ID = emp, .i_PaymentReason = 1, .i_Item_ID = "SJ-TU", .m_Total = 5000000, .dt_DayMonth = Now, .b_isCash = True,
            .arrOutcomePaymentType = New List(Of MPR_OutcomePaymentType) From {New MPR_OutcomePaymentType With {.m_Total = 5000000D, .m_Exchange = 1}}}
        Assert.True(New BOutcome().UPDATEDB(adv), LastError())
        Dim back As New MLS_Income With {.s_NumberID = NextNumber(BPublic.TypeNumber.PhieuThu, Now), .s_Object_ID = emp, .i_PaymentReason = 1, .i_Item_ID = "SJ-TTU", .m_Total = 1000000, .dt_DayMonth = Now, .b_isCash = True}
        back.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = 1000000D, .m_Exchange = 1})
        Assert.True(New BIncome().UPDATEDB(back), LastError())
        Dim b As New B_HoachtoanTamUng
        ' An advance of 5000000 less 1000000 paid back leaves 4000000 owed.
        Assert.Equal(4000000.0, b.getDebt(emp))

        Dim m As New M_HoachtoanTamUng With {.s_ID = "", .Number_ID = NextNumber(BPublic.TypeNumber.HoachtoanTamUng, Now), .dtDate = Now, .Total = 3000000D, .Emp_ID = emp}
        ' Here, unlike B_TransCurr, CheckDulicate returns False while the number is free.
        Assert.False(b.CheckDulicate("", m.Number_ID))
        Assert.True(b.UpdateDB(m), LastError())
        Assert.True(b.CheckDulicate("", m.Number_ID))
        ' A 3000000 settlement lowers the 4000000 owed to 1000000; deleting it puts the 4000000
        ' back.
        Assert.Equal(1000000.0, b.getDebt(emp))
        Assert.Equal(3000000D, b.getInfo(m.s_ID).Total)
        Assert.True(b.DeleteDB(m.s_ID), LastError())
        Assert.Equal(4000000.0, b.getDebt(emp))
    End Sub
End Class
