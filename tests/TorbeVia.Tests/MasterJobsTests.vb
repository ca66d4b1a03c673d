Imports System.Data.SqlClient
Imports TorbeVia.BLL
Imports TorbeVia.Model

' Master data and purchasing jobs through the BLL calls their forms make, in the forms' order.
<Collection("SqlServer")>
Public Class MasterJobsTests
    Inherits DbTestBase

    ''' <summary>
    ''' Shares the SqlServer collection's database with the other classes; every code here starts
    ''' with MJ-, apart from the DJ- rows of DesktopJobsTests.
    ''' </summary>
    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ''' <summary>A purchase receipt (FrmNewImports) of qty x price from a supplier, saved through BImports.</summary>
    Private Function Import(ByVal sup As String, ByVal store As String, ByVal prod As String, ByVal qty As Double, ByVal price As Decimal) As MLs_Imports
        ' A random six-character prefix keeps receipt numbers apart over calls; the total is qty ×
        ' price, e.g. 10 × 100000 gives the 1000000 that the return test then finds owed to the
        ' supplier.
        Dim m As New MLs_Imports With {.s_Import_ID = Guid.NewGuid.ToString("N").Substring(0, 6) & "-NK", .s_Object_ID = sup, .m_ImportTotal = CDec(qty) * price, .dt_ImportDate = Now}
        ' f_Convert 1 counts the quantity in the base unit, so qty 10 raises the stock by 10.
        m.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = qty, .s_Unit = "Cái", .f_Convert = 1, .m_Price = price})
        ' Asserting inside the helper stops the calling test at a failed save, with LastError as
        ' the reason.
        Assert.True(New BImports().UPDATEDB(m), LastError())
        ' The returned model carries the receipt key the save filled in, which the return test
        ' uses to find the receipt's line.
        Return m
    End Function

    ' A customer is saved with its addresses, its code and phone are then refused to another,
    ' and it can be deleted only while nothing uses it.
    <Fact>
    Public Sub Object_SavedWithAddressesDuplicatesRefusedAndDeleteNeedsNoUse()
        Dim b As New BObject
        Dim m As New MLS_Objects With {.s_ID = "", .s_Object_ID = "MJ-KH1", .s_Name = "Trần Khách", .s_Phone1 = "0912345678", .b_Customer = True, .b_valid = True, .m_DebtLimit = 5000000D}
        ' CheckDulicate answers True when another record holds the code; an empty second argument
        ' stands for a record not yet saved.
        Assert.False(b.CheckDulicate(m.s_Object_ID, ""))
        ' With s_ID empty the save inserts and fills m.s_ID, the key every later call uses.
        Assert.True(b.UPDATEDB(m, False), LastError())
        ' Clone copies the table's columns without its rows, so the one row added next is the only
        ' address sent.
        Dim addr = b.getAddress(m.s_ID).Clone()
        addr.Rows.Add(addr.NewRow())
        For Each c As DataColumn In addr.Columns
            ' Every string column whose name contains "address" gets the value, so the test does
            ' not hang on one exact column name.
            If c.ColumnName.ToLower.Contains("address") AndAlso c.DataType Is GetType(String) Then addr.Rows(0)(c) = "12 Lê Lợi"
        Next
        Assert.True(b.UpdateAddress(m.s_ID, addr), LastError())
        ' Exactly one address comes back after the save.
        Assert.Single(b.getAddress(m.s_ID).Rows.Cast(Of DataRow))

        Assert.True(b.CheckDulicate("MJ-KH1", ""))
        ' Passing the customer's own key leaves it out of the check, so its own code is not a
        ' duplicate.
        Assert.False(b.CheckDulicate("MJ-KH1", m.s_ID))
        Dim other As String = ""
        ' The dash and dot do not stop the match with the stored 0912345678, and other is set to
        ' the holder's code and name joined by a dash.
        Assert.True(b.CheckDuplicate_Phone("0912-345.678", "", other))
        Assert.Equal("MJ-KH1-Trần Khách", other)
        ' Again the holder's own key excludes it from the match.
        Assert.False(b.CheckDuplicate_Phone("0912345678", m.s_ID, other))
        ' A new record with a code already in use is refused: UPDATEDB returns False.
        Assert.False(b.UPDATEDB(New MLS_Objects With {.s_ID = "", .s_Object_ID = "MJ-KH1", .s_Name = "Trùng"}, False))
        ' The limit saved first is read back unchanged after the refused save.
        Assert.Equal(5000000D, b.getInfo(m.s_ID, False).m_DebtLimit)

        ' For BObject, CheckDelete True means nothing uses the customer yet.
        Assert.True(b.CheckDelete(m.s_ID))
        ' A receipt with the customer as supplier is enough to make it used.
        Import(m.s_ID, NewStore("MJ-K1"), NewProduct("MJ-SP1", "Cái"), 1, 1000D)
        Assert.False(b.CheckDelete(m.s_ID))
        ' DELETEDB refuses on its own too, not only through CheckDelete.
        Assert.False(b.DELETEDB(m.s_ID))
        Dim free = NewObject("MJ-KH1B")
        Assert.True(b.DELETEDB(free), LastError())
        ' getInfo of a deleted key returns a model with an empty s_ID instead of failing.
        Assert.Equal("", b.getInfo(free, False).s_ID)
    End Sub

    ' FrmObject "Cập nhật địa chỉ, nhân viên": one Excel row per address, the customer found by its code.
    <Fact>
    Public Sub Object_ImportedAddressGoesIntoItsAddressList()
        Dim id = NewObject("MJ-KHDC")
        Dim t As New DataTable
        ' Seven sheet columns F1 to F7, then strObjectKey and strEmpKey; here strObjectKey holds
        ' the customer's s_ID found from its code, and strEmpKey stays empty.
        For i = 1 To 7 : t.Columns.Add("F" & i) : Next
        t.Columns.Add("strObjectKey") : t.Columns.Add("strEmpKey")
        t.Rows.Add("MJ-KHDC", "Khách", "5 Hai Bà Trưng", "Kho 2", "0909000111", "Giao sáng", "", id, "")
        Assert.True(New BObject().ImportAddress(t), LastError())
        ' The third sheet column, 5 Hai Bà Trưng, is the one read back as Address, and it is the
        ' customer's only address.
        Assert.Equal("5 Hai Bà Trưng", CStr(New BObject().getAddress(id).Rows.Cast(Of DataRow).Single()("Address")))
    End Sub

    ' A customer group is saved, its code refused to another, and kept while a customer is in it.
    <Fact>
    Public Sub ObjectGroup_SavedAndKeptWhileACustomerIsInIt()
        Dim b As New BObjectGroups
        Dim g As New MLS_ObjectGroups With {.s_ID = "", .s_ObjectGroup_ID = "MJ-NKH", .s_Name = "Khách sỉ"}
        Assert.True(b.UPDATEDB(g, False), LastError())
        Assert.Equal("Khách sỉ", b.getInfo(g.s_ID).s_Name)
        Assert.True(b.CheckDulicate("MJ-NKH", ""))
        Assert.False(b.CheckDulicate("MJ-NKH", g.s_ID))
        ' For BObjectGroups CheckDelete reads the other way from BObject: False while no customer
        ' is in the group, True once one is.
        Assert.False(b.CheckDelete(g.s_ID))
        Dim o As New MLS_Objects With {.s_ID = "", .s_Object_ID = "MJ-KH2", .s_Name = "Khách nhóm", .s_ObjectGroup_ID = g.s_ID}
        Assert.True(New BObject().UPDATEDB(o, False), LastError())
        ' The customer's row in LS_Objects carries the group's key, read straight through SQL.
        Assert.Equal(g.s_ID, CStr(Col("Select s_ObjectGroup_ID from LS_Objects where s_ID=@id", o.s_ID)))
        Assert.True(b.CheckDelete(g.s_ID))
    End Sub

    ' Opening debts move what the partner owes by the change only, and the list shows them.
    <Fact>
    Public Sub BeginDebt_OpeningDebtsMoveTheBalanceByTheirChange()
        Dim b As New BObject
        Dim id = NewObject("MJ-KH3")
        ' After the key come the customer-side and supplier-side opening debts, which land in
        ' m_PrepayCus and m_PrepaySup.
        Assert.True(b.UpdateBeginDebt(id, 500000, 200000, 0), LastError())
        Assert.Equal(500000.0, CDbl(Col("Select m_PrepayCus from LS_Objects where s_ID=@id", id)))
        Assert.Equal(200000.0, CDbl(Col("Select m_PrepaySup from LS_Objects where s_ID=@id", id)))
        ' Lowering the customer side from 500000 to 300000 moves the balance by the change,
        ' −200000, so it reads 300000 and not 800000.
        Assert.True(b.UpdateBeginDebt(id, 300000, 200000, 0), LastError())
        Assert.Equal(300000.0, CDbl(Col("Select m_PrepayCus from LS_Objects where s_ID=@id", id)))
        ' GetListOption shows the same two values as m_FirstIncome and m_FirstOutcome.
        Dim row = b.GetListOption("", 0, "admin").Select("s_ID='" & id & "'").Single()
        Assert.Equal({300000.0, 200000.0}, {CDbl(row("m_FirstIncome")), CDbl(row("m_FirstOutcome"))})
        ' Nothing collected yet: both collected totals are 0.
        Dim paid = b.CheckDebt(id)
        Assert.Equal({0.0, 0.0}, paid.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(0))).ToArray())
    End Sub

    ' A product is saved with a second unit, read back, its code refused to another, and it
    ' can be deleted only while no document uses it.
    <Fact>
    Public Sub Product_SavedWithUnitsAndDeletedOnlyWhileUnused()
        Dim b As New BProduct
        ' The base unit comes from GetUnit("Chai"); ArrUnit adds a second unit, Thùng, worth 24
        ' base units.
        Dim p As New MProduct With {.s_ID = "", .s_Product_ID = "MJ-SP4", .s_Name = "Nước suối", .s_Unit = b.GetUnit("Chai"), .m_UnitPrice = 5000D, .f_taxVAT = 10,
            .ArrUnit = New List(Of MPR_Product_Units) From {New MPR_Product_Units With {.s_Unit = "Thùng", .f_ConvertedQuantity = 24}}}
        Assert.False(b.CheckDulicate("MJ-SP4", ""))
        Assert.True(b.UPDATEDB(p, False), LastError())
        Assert.True(b.CheckDulicate("MJ-SP4", ""))
        Assert.False(b.CheckDulicate("MJ-SP4", p.s_ID))
        ' getInfo is called with True here, and the model it returns has ArrUnit filled.
        Dim back = b.getInfo(p.s_ID, True)
        ' CStr(CDbl(...)) turns the stored price into "5000" whatever scale the decimal comes back
        ' with.
        Assert.Equal({"Nước suối", "5000"}, {back.s_Name, CStr(CDbl(back.m_UnitPrice))})
        Assert.Equal(24.0, back.ArrUnit.Single(Function(u) u.s_Unit = "Thùng").f_ConvertedQuantity)

        ' For BProduct the check is CheckDel: True while no document uses the product.
        Assert.True(b.CheckDel(p.s_ID))
        ' A receipt of 2 at 4000 makes the product used.
        Import(NewObject("MJ-NCC4"), NewStore("MJ-K4"), p.s_ID, 2, 4000D)
        Assert.False(b.CheckDel(p.s_ID))
        Assert.False(b.DELETEDB(p.s_ID))
        Dim free = NewProduct("MJ-SP4B", "Cái")
        Assert.True(b.DELETEDB(free), LastError())
        ' Counted straight in LS_Products, so the row is really gone.
        Assert.Equal(0, CInt(Col("Select count(*) from LS_Products where s_ID=@id", free)))
    End Sub

    ' A product group is saved, its code refused to another, and kept while a product is in it.
    <Fact>
    Public Sub ProductGroup_SavedAndKeptWhileAProductIsInIt()
        Dim b As New BProductGroup
        Dim g As New MLS_ProductGroups With {.s_ID = "", .s_ProductGroup_ID = "MJ-NH5", .s_Name = "Đồ uống"}
        ' checkSave answers True when the code is free, the opposite sense to CheckDulicate: False
        ' once saved, True again when the group's own key is passed.
        Assert.True(b.checkSave("MJ-NH5", ""))
        Assert.True(b.UPDATEDB(g, False), LastError())
        Assert.False(b.checkSave("MJ-NH5", ""))
        Assert.True(b.checkSave("MJ-NH5", g.s_ID))
        Assert.Equal("Đồ uống", b.getInfo(g.s_ID).s_Name)
        ' For BProductGroup checkDelete is False while the group is empty and True once a product
        ' is in it.
        Assert.False(b.checkDelete(g.s_ID))
        Dim p As New MProduct With {.s_ID = "", .s_Product_ID = "MJ-SP5", .s_Name = "Trà", .s_Unit = "Chai", .s_ProductGroupID = g.s_ID}
        Assert.True(New BProduct().UPDATEDB(p, False), LastError())
        Assert.True(b.checkDelete(g.s_ID))
        Dim free As New MLS_ProductGroups With {.s_ID = "", .s_ProductGroup_ID = "MJ-NH5B", .s_Name = "Trống"}
        Assert.True(b.UPDATEDB(free, False), LastError())
        ' DeleteDB removes a group nothing uses; getInfo then returns an empty s_ID.
        Assert.True(b.DeleteDB(free.s_ID), LastError())
        Assert.Equal("", b.getInfo(free.s_ID).s_ID)
    End Sub

    ' A price level with a custom price is saved, read back, and kept while a customer uses it.
    <Fact>
    Public Sub PriceLevel_SavedWithItsPricesAndKeptWhileACustomerUsesIt()
        Dim pm As New MProduct With {.s_ID = "", .s_Product_ID = "MJ-SP10", .s_Name = "Bánh", .s_Unit = "Cái", .b_Visible = True, .m_UnitPrice = 10000D}
        Assert.True(New BProduct().UPDATEDB(pm, False), LastError())
        Dim prod = pm.s_ID
        Dim b As New BPriceLevel
        Dim m As New MLS_PriceLevel With {.s_ID = "", .s_Name = "Giá sỉ", .isActive = True,
            .arrDetail = New List(Of MPR_PriceLevel_Detail) From {New MPR_PriceLevel_Detail With {.s_ID = "", .s_Product_ID = prod, .m_CustomPrice = 8500D, .isSelect = True}}}
        ' The user name goes in as the second argument of the save.
        Assert.True(b.UPDATEDB(m, "admin"), LastError())
        Assert.Equal("Giá sỉ", b.getInfo(m.s_ID).s_Name)
        ' LoadPriceDetail keys its rows by proID; the custom price 8500 comes back below the
        ' product's 10000.
        Assert.Equal(8500.0, CDbl(b.LoadPriceDetail(m.s_ID).Select("proID='" & prod & "'").Single()("m_CustomPrice")))
        ' BPriceLevel.CheckDelete is True while no customer has the level and False once one does.
        Assert.True(b.CheckDelete(m.s_ID))
        Dim o As New MLS_Objects With {.s_ID = "", .s_Object_ID = "MJ-KH10", .s_Name = "Khách sỉ", .s_PriceLevel_ID = m.s_ID}
        Assert.True(New BObject().UPDATEDB(o, False), LastError())
        Assert.False(b.CheckDelete(m.s_ID))
    End Sub

    ' A price level's pricing rule (by customer group): the level's own price when it has one, else the
    ' product's price raised by the level's percent.
    <Fact>
    Public Sub PriceLevel_AGroupGetsItsLevelsPriceOrTheBaseRaisedByItsPercent()
        Dim pm As New MProduct With {.s_ID = "", .s_Product_ID = "MJ-SP11", .s_Name = "Kẹo", .s_Unit = "Gói", .b_Visible = True, .m_UnitPrice = 20000D, .m_UnitPurchase = 15000D}
        Assert.True(New BProduct().UPDATEDB(pm, False), LastError())
        Dim b As New BPriceLevel
        ' The first level carries its own price for the product, 17000 with discount 2.
        Dim fixedLvl As New MLS_PriceLevel With {.s_ID = "", .s_Name = "MJ-Đại lý", .isActive = True, .b_Type = True,
            .arrDetail = New List(Of MPR_PriceLevel_Detail) From {New MPR_PriceLevel_Detail With {.s_ID = "", .s_Product_ID = pm.s_ID, .m_CustomPrice = 17000D, .f_Discount = 2, .isSelect = True}}}
        ' The second has no detail rows; f_Percent 10 with b_Increase True raises the base.
        Dim pctLvl As New MLS_PriceLevel With {.s_ID = "", .s_Name = "MJ-Cộng 10%", .isActive = True, .b_Type = False, .f_Percent = 10, .b_Increase = True, .i_Cost = 1}
        ' found is passed ByRef into getPrice_Case and set by it: True when the level's own price
        ' was used.
        Dim found As Boolean
        Dim price = Function(lvl As MLS_PriceLevel)
                        Assert.True(b.UPDATEDB(lvl, "admin"), LastError())
                        ' Each level gets its own customer group pointing at it; the group code
                        ' takes the name's length, and the two names differ in length, so the two
                        ' codes differ.
                        Dim g As New MLS_ObjectGroups With {.s_ID = "", .s_ObjectGroup_ID = "MJ-G" & lvl.s_Name.Length, .s_Name = lvl.s_Name, .s_PriceLevel = lvl.s_ID}
                        Assert.True(New BObjectGroups().UPDATEDB(g, False), LastError())
                        ' The price is asked by customer group (TheoNhomKhachHang); only the first
                        ' row returned is read.
                        Return b.getPrice_Case(g.s_ID, pm.s_ID, BPriceLevel.CauHinhMucGia.TheoNhomKhachHang, found).Rows.Cast(Of DataRow).First()
                    End Function
        Dim r = price(fixedLvl)
        Assert.True(found)
        ' The level's own price and discount come back as saved.
        Assert.Equal({17000.0, 2.0}, {CDbl(r("Price")), CDbl(r("f_Discount"))})
        r = price(pctLvl)
        Assert.False(found)
        ' 22000 is 20000 × 1.10, so the base is the sale price m_UnitPrice; the purchase price
        ' 15000 would give 16500. The last argument compares to 6 decimal places.
        Assert.Equal(22000.0, CDbl(r("Price")), 6)
    End Sub

    ' A decrease level is saved with a negative percent (FrmNewPriceLevel) and lowers the price.
    <Fact>
    Public Sub PriceLevel_ADecreaseLevelLowersTheBaseByItsPercent()
        Dim pm As New MProduct With {.s_ID = "", .s_Product_ID = "MJ-SP11B", .s_Name = "Bánh quy", .s_Unit = "Gói", .b_Visible = True, .m_UnitPrice = 20000D}
        Assert.True(New BProduct().UPDATEDB(pm, False), LastError())
        Dim b As New BPriceLevel
        ' The decrease is stored as −10 with b_Increase False, as FrmNewPriceLevel saves it.
        Dim lvl As New MLS_PriceLevel With {.s_ID = "", .s_Name = "MJ-Giảm 10%", .isActive = True, .b_Type = False, .f_Percent = -10, .b_Increase = False, .i_Cost = 1}
        Assert.True(b.UPDATEDB(lvl, "admin"), LastError())
        Dim g As New MLS_ObjectGroups With {.s_ID = "", .s_ObjectGroup_ID = "MJ-G11B", .s_Name = lvl.s_Name, .s_PriceLevel = lvl.s_ID}
        Assert.True(New BObjectGroups().UPDATEDB(g, False), LastError())
        ' The literal False goes in for the ByRef found, so that result is dropped.
        Dim r = b.getPrice_Case(g.s_ID, pm.s_ID, BPriceLevel.CauHinhMucGia.TheoNhomKhachHang, False).Rows.Cast(Of DataRow).First()
        ' 20000 lowered by 10% gives 18000.
        Assert.Equal(18000.0, CDbl(r("Price")), 6)
    End Sub

    ' A sales counter is saved with the next order number, its code refused to another.
    <Fact>
    Public Sub Counter_SavedInOrderAndItsCodeRefusedToAnother()
        Dim b As New BCounter
        ' n is read before the save and used as the new counter's Ordinal.
        Dim n = b.GetMaxOrderNo()
        Dim m As New MLS_Counter With {.s_ID = "", .ID = "MJ-Q12", .name = "Quầy 1", .Ordinal = n, .Validity = True, .Store_ID = NewStore("MJ-K12"), .Createddate = Now, .Validdate = Now.AddYears(1)}
        Assert.True(b.UPDATEDB(m), LastError())
        ' Saving with Ordinal n leaves GetMaxOrderNo at n, so it reports the highest number
        ' stored, not one past it.
        Assert.Equal(n, b.GetMaxOrderNo())
        Assert.Equal({"Quầy 1", m.Store_ID}, {b.getInfo(m.s_ID).name, b.getInfo(m.s_ID).Store_ID})
        Assert.True(b.CheckDulicate("MJ-Q12", ""))
        Assert.False(b.CheckDulicate("MJ-Q12", m.s_ID))
        ' For BCounter CheckDelete is True for a counter nothing uses, and the delete then
        ' succeeds.
        Assert.True(b.checkDelete(m.s_ID))
        Assert.True(b.DELETEDB(m.s_ID), LastError())
        Assert.Equal("", b.getInfo(m.s_ID).s_ID)
    End Sub

    ' Payment terms and other receipt / payment reasons, each with its code refused to another.
    <Fact>
    Public Sub PaymentTerm_SavedAndKeptWhileACustomerUsesIt()
        Dim b As New BPaymentTerm
        ' IDKH_s is the code the duplicate check looks at; OrderNO_i takes GetMaxOrderNo's value.
        Dim t As New MLS_PaymentTerm With {.s_ID = "", .IDKH_s = "MJ-KH30", .s_Name = "30 ngày", .i_DayNum = 30, .OrderNO_i = b.GetMaxOrderNo()}
        Assert.True(b.UPDATEDB(t, False), LastError())
        Assert.Equal(30, b.getInfo(t.s_ID).i_DayNum)
        Assert.True(b.CheckDulicate("MJ-KH30", ""))
        Assert.False(b.CheckDulicate("MJ-KH30", t.s_ID))
        ' For BPaymentTerm CheckDelete is False while no customer uses the term and True once one
        ' does.
        Assert.False(b.CheckDelete(t.s_ID))
        Dim o As New MLS_Objects With {.s_ID = "", .s_Object_ID = "MJ-KH16", .s_Name = "Khách kỳ hạn", .s_PaymentTerm = t.s_ID}
        Assert.True(New BObject().UPDATEDB(o, False), LastError())
        Assert.True(b.CheckDelete(t.s_ID))
    End Sub

    <Fact>
    Public Sub OtherIncomeAndOutcome_ReasonsSavedAndKeptWhileAVoucherUsesThem()
        Dim bi As New BOtherIncome
        ' FrmNewOtherIncome saves with s_ID = i_ID (both empty for a new reason).
        Dim inc As New MOtherItem With {.s_ID = "", .i_ID = "", .s_IDKH = "MJ-TK", .s_Name = "Thu thanh lý", .OrderNo_i = bi.GetMaxOrderNo()}
        Assert.True(bi.UPDATEDB(inc), LastError())
        Assert.True(bi.CheckDulicate("MJ-TK", ""))
        Assert.False(bi.CheckDulicate("MJ-TK", inc.s_ID))
        Assert.Equal("Thu thanh lý", bi.getInfo(inc.s_ID).s_Name)
        ' CheckDelete is False while unused and True once a receipt names the reason through
        ' i_Item_ID.
        Assert.False(bi.CheckDelete(inc.s_ID))
        ' i_PaymentReason 1 with i_Item_ID set ties the receipt to this reason; its one payment
        ' line of 10000 matches m_Total.
        Dim r As New MLS_Income With {.s_NumberID = "MJ1-PT", .i_PaymentReason = 1, .i_Item_ID = inc.s_ID, .m_Total = 10000, .b_isCash = True, .dt_DayMonth = Now}
        r.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = 10000D, .m_Exchange = 1})
        Assert.True(New BIncome().UPDATEDB(r), LastError())
        Assert.True(bi.CheckDelete(inc.s_ID))

        Dim bo As New BOtherOutcome
        Dim out As New MOtherItem With {.s_ID = "", .i_ID = "", .s_IDKH = "MJ-CK", .s_Name = "Chi điện nước", .OrderNo_i = bo.GetMaxOrderNo()}
        Assert.True(bo.UPDATEDB(out), LastError())
        Assert.True(bo.CheckDulicate("MJ-CK", ""))
        Assert.Equal("Chi điện nước", bo.getInfo(out.s_ID).s_Name)
        Assert.False(bo.CheckDelete(out.s_ID))
        ' The payment voucher mirrors the receipt above, naming the outcome reason through
        ' i_Item_ID.
        Dim p As New MLS_Outcome With {.s_NumberID = "MJ1-PC", .i_PaymentReason = 1, .i_Item_ID = out.s_ID, .m_Total = 10000, .b_isCash = True, .dt_DayMonth = Now,
            .arrOutcomePaymentType = New List(Of MPR_OutcomePaymentType) From {New MPR_OutcomePaymentType With {.m_Total = 10000D, .m_Exchange = 1}}}
        Assert.True(New BOutcome().UPDATEDB(p), LastError())
        ' Same reading as on the income side: True once a voucher uses the reason.
        Assert.True(bo.CheckDelete(out.s_ID))
    End Sub

    ' A province and its district; the province is kept while the district is in it, the
    ' district while a customer lives in it.
    <Fact>
    Public Sub ProvinceAndDistrict_KeptWhileUsedBelowThem()
        Dim bp As New BProvinces
        ' The ordinal is one past the current maximum.
        Dim pv As New MLS_Provinces With {.s_ID = "", .s_Province_ID = "MJ-HN", .s_Name = "Hà Nội", .i_Ordinal = bp.GetMaxOrderNo() + 1}
        Assert.True(bp.UPDATEDB(pv), LastError())
        Assert.True(bp.CheckDulicate("MJ-HN", ""))
        Assert.False(bp.CheckDulicate("MJ-HN", pv.s_ID))
        ' BProvinces.CheckDelete reads True for a province with no district.
        Assert.True(bp.CheckDelete(pv.s_ID))

        Dim bd As New BDistrict
        Dim d As New MDistrict With {.s_ID = "", .s_District_ID = "MJ-BD", .s_Name = "Ba Đình", .s_Province_ID = pv.s_ID, .i_Ordinal = bd.GetMaxOrderNo() + 1}
        Assert.True(bd.UPDATEDB(d), LastError())
        Assert.Equal(pv.s_ID, bd.getInfo(d.s_ID).s_Province_ID)
        Assert.True(bd.CheckDulicate("MJ-BD", ""))
        ' Once a district points at it, the province reads False.
        Assert.False(bp.CheckDelete(pv.s_ID))
        ' BDistrict.CheckDelete is True while no customer lives in the district, False once one
        ' does.
        Assert.True(bd.CheckDelete(d.s_ID))
        Dim o As New MLS_Objects With {.s_ID = "", .s_Object_ID = "MJ-KH23", .s_Name = "Khách Ba Đình", .s_District_ID = d.s_ID}
        Assert.True(New BObject().UPDATEDB(o, False), LastError())
        Assert.False(bd.CheckDelete(d.s_ID))
    End Sub

    ' A contact person of a partner is saved, listed under it, and its code refused to another.
    <Fact>
    Public Sub Contact_SavedUnderItsPartner()
        Dim obj = NewObject("MJ-KH24")
        Dim b As New BContacts
        ' The contact belongs to its partner through s_Object_ID.
        Dim c As New MLS_Contacts With {.s_ID = "", .s_Contact_ID = "MJ-LH1", .s_Name = "Chị Lan", .s_Object_ID = obj, .s_Phone1 = "0988000111"}
        Assert.False(b.CheckDulicate("MJ-LH1", ""))
        Assert.True(b.UPDATEDB(c), LastError())
        Assert.True(b.CheckDulicate("MJ-LH1", ""))
        Assert.False(b.CheckDulicate("MJ-LH1", c.s_ID))
        Assert.Equal("Chị Lan", b.getInfo(c.s_ID).s_Name)
        ' getList(False, obj) lists the partner's contacts, and the new one appears exactly once.
        Assert.Single(b.getList(False, obj).Select("s_ID='" & c.s_ID & "'"))
        Assert.True(b.CheckDelete(c.s_ID))
        Assert.True(b.DELETEDB(c.s_ID), LastError())
        Assert.Equal("", b.getInfo(c.s_ID).s_ID)
    End Sub

    ' Goods returned to the supplier leave the stock and come off the debt to it; an edit
    ' replaces the old return and a delete takes it back.
    <Fact>
    Public Sub OrderReturns_GoodsBackToTheSupplierLowerStockAndDebt()
        Dim sup = NewObject("MJ-NCC34")
        Dim store = NewStore("MJ-K34")
        Dim prod = NewProduct("MJ-SP34", "Cái")
        ' 10 at 100000 leaves 1000000 owed to the supplier and 10 in stock.
        Dim imp = Import(sup, store, prod, 10, 100000D)
        Dim owed = Function() CDbl(Col("Select m_PrepaySup from LS_Objects where s_ID=@id", sup))
        Dim stock = Function() CDbl(Col("Select f_CurInstock from PR_Product_Store where s_Product_ID=@id", prod))
        Assert.Equal({1000000.0, 10.0}, {owed(), stock()})
        ' The receipt has one line; its key ties each returned line to it.
        Dim impLine = CStr(Col("Select s_ID from PR_ImportDetail where s_Import_ID=@id", imp.s_ID))

        Dim b As New BOrderReturns
        ' ret builds a fresh return of q units at the receipt price, always with order number
        ' 1-XT34 and an empty s_ID.
        Dim ret = Function(q As Double) New MLs_OrderReturns With {.s_ID = "", .s_Order_ID = "1-XT34", .s_Object_ID = sup, .s_Store_ID = store, .dt_OrderDate = Now, .m_OrderTotal = CDec(q * 100000), .ImportID = imp.s_ID,
            .arrDetail = New List(Of MPR_OrderDetailReturns) From {New MPR_OrderDetailReturns With {.s_Product_ID = prod, .f_Quantity = q, .m_Price = 100000D, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1, .ImportID = impLine}}}
        Dim m = ret(3)
        Assert.False(b.CheckDulicate(m.s_Order_ID, ""))
        Assert.True(b.UPDATEDB(m), LastError())
        Assert.True(b.CheckDulicate(m.s_Order_ID, ""))
        ' Returning 3 takes 300000 off the debt and 3 off the stock.
        Assert.Equal({700000.0, 7.0}, {owed(), stock()})
        ' 10 received less 3 returned leaves 7 still returnable from that receipt.
        Assert.Equal(7.0, b.DanhSachMatHangConLaiPhaiTra(imp.s_ID).Single().f_Quantity)

        Dim edit = ret(2)
        ' Giving the edit the saved key makes UPDATEDB replace the return instead of adding one.
        edit.s_ID = m.s_ID
        Assert.True(b.UPDATEDB(edit), LastError())
        ' The edit to 2 undoes the 3 first: 1000000 − 200000 = 800000 and 10 − 2 = 8, not 500000
        ' and 5.
        Assert.Equal({800000.0, 8.0}, {owed(), stock()})
        Assert.True(b.DELETEDB(m.s_ID), LastError())
        ' Deleting restores the figures from before any return.
        Assert.Equal({1000000.0, 10.0}, {owed(), stock()})
    End Sub
    ' Contact types, departments and positions are numbered one after another and kept
    ' while a contact uses them.
    <Fact>
    Public Sub ContactTypeDepartmentPosition_NumberedAndKeptWhileAContactUsesThem()
        Dim made As New List(Of MOtherItem)
        Dim bt As New BContactType, bd As New BDepartment, bp As New BPosition
        For Each n In {"MJ-LoaiA", "MJ-LoaiB"}
            ' i_ID "0" stands for a new item; the save writes the new number back into i_ID.
            Dim m As New MOtherItem With {.i_ID = "0", .s_Name = n}
            Assert.True(bt.UPDATEDB(m), LastError())
            made.Add(m)
        Next
        Assert.NotEqual(made(0).i_ID, made(1).i_ID)
        ' A second item with a name already used is refused.
        Assert.False(bt.UPDATEDB(New MOtherItem With {.i_ID = "0", .s_Name = "MJ-LoaiA"}))
        Dim dep As New MOtherItem With {.i_ID = "0", .s_Name = "MJ-Kế toán"}
        Assert.True(bd.UPDATEDB(dep), LastError())
        Dim pos As New MOtherItem With {.i_ID = "0", .s_Name = "MJ-Trưởng phòng"}
        Assert.True(bp.UPDATEDB(pos), LastError())
        ' DALLS_Position does not hand the new number back: it is read from the list.
        pos.i_ID = CStr(bp.getList().Select("s_Name='MJ-Trưởng phòng'").Single()("i_ID"))
        ' getInfo takes the number as a Double, hence CDbl on the string i_ID.
        Assert.Equal({"MJ-LoaiB", "MJ-Kế toán", "MJ-Trưởng phòng"}, {bt.getInfo(CDbl(made(1).i_ID)).s_Name, bd.getInfo(CDbl(dep.i_ID)).s_Name, bp.getInfo(CDbl(pos.i_ID)).s_Name})
        ' Each of the three checks is True while no contact uses the item.
        Assert.True(bt.CheckDelete(CDbl(made(1).i_ID)) AndAlso bd.CheckDelete(CDbl(dep.i_ID)) AndAlso bp.CheckDelete(CDbl(pos.i_ID)))

        Dim c As New MLS_Contacts With {.s_ID = "", .s_Contact_ID = "MJ-LH25", .s_Name = "Anh Nam", .s_Object_ID = NewObject("MJ-KH25"),
            .i_ContactType_ID = CInt(made(1).i_ID), .i_Department_ID = CInt(dep.i_ID), .i_Position_ID = CInt(pos.i_ID)}
        Assert.True(New BContacts().UPDATEDB(c), LastError())
        ' The contact uses made(1), dep and pos, so all three now read False.
        Assert.False(bt.CheckDelete(CDbl(made(1).i_ID)))
        Assert.False(bd.CheckDelete(CDbl(dep.i_ID)))
        Assert.False(bp.CheckDelete(CDbl(pos.i_ID)))
        ' made(0) stays unused, so it can still be deleted, and it is then gone from the list.
        Assert.True(bt.CheckDelete(CDbl(made(0).i_ID)))
        Assert.True(bt.DELETEDB(CDbl(made(0).i_ID)), LastError())
        Assert.Empty(bt.getList().Select("s_Name='MJ-LoaiA'"))
    End Sub

    ' Routes are added, customers assigned to an employee's route, and a used route kept.
    <Fact>
    Public Sub Router_CustomersAssignedToAnEmployeesRoute()
        Dim b As New BObject
        Dim tb = b.getListRouter()
        ' The column is added only when getListRouter does not already give it.
        If Not tb.Columns.Contains("IsChange") Then tb.Columns.Add("IsChange", GetType(Boolean))
        Dim r = tb.NewRow() : r("ID") = 0 : r("Name") = "MJ-Tuyến 1" : r("IsChange") = True : tb.Rows.Add(r)
        Assert.True(b.UpdateRouter(tb), LastError())
        Dim route = CInt(b.getListRouter().Select("Name='MJ-Tuyến 1'").Single()("ID"))
        ' CheckDeleteRouter is True while no customer is on the route.
        Assert.True(b.CheckDeleteRouter(route))

        Dim emp As New MLS_Employees With {.s_ID = "", .s_Employee_ID = "MJ-NV28", .s_Name = "NV tuyến", .b_IsActive = True}
        Assert.True(New BEmployees().UPDATEDB(emp), LastError())
        Dim cus = {NewObject("MJ-KH28A"), NewObject("MJ-KH28B")}
        ' Clone gives getListShort's columns without rows; each row added carries only s_ID.
        Dim pick = b.getListShort().Clone()
        For Each id In cus : pick.Rows.Add(pick.NewRow()) : pick.Rows(pick.Rows.Count - 1)("s_ID") = id : Next
        Assert.True(b.Update_Object_Emp_Router(emp.s_ID, route, pick), LastError())
        Assert.Equal(cus.OrderBy(Function(x) x), b.getListByEmpId_RouterId(emp.s_ID, route).Rows.Cast(Of DataRow).Select(Function(x) CStr(x("s_ID"))).OrderBy(Function(x) x))
        ' The customer's row in LS_Objects now carries the route's key.
        Assert.Equal(route, CInt(Col("Select RouterId from LS_Objects where s_ID=@id", cus(0))))
        ' With customers on it the route reads False.
        Assert.False(b.CheckDeleteRouter(route))
        ' The rows are still in Added state, so Delete removes the second one from pick outright,
        ' leaving only the first customer.
        pick.Rows(1).Delete()
        Assert.True(b.Update_Object_Emp_Router(emp.s_ID, route, pick), LastError())
        ' One customer remains on the route, so the update replaces the assignment instead of
        ' adding to it.
        Assert.Single(b.getListByEmpId_RouterId(emp.s_ID, route).Rows.Cast(Of DataRow))
    End Sub

    ' A colour and a product level tree; each is kept while a product or a child uses it.
    <Fact>
    Public Sub ColourAndLevel_KeptWhileUsed()
        Dim bc As New BLS_color
        Dim c As New MLS_color With {.s_ID = "", .s_Name = "MJ-Đỏ", .Valid = True}
        Assert.True(bc.UPDATEDB(c), LastError())
        Assert.Equal("MJ-Đỏ", bc.getInfo(c.s_ID).s_Name)
        Dim bl As New B_LevelProduct
        Dim top As New M_LevelProduct With {.s_ID = "", .ID = "MJ-C1", .s_Name = "Cấp 1", .i_Level = 1, .Valid = True}
        Assert.True(bl.UPDATEDB(top), LastError())
        Dim child As New M_LevelProduct With {.s_ID = "", .ID = "MJ-C2", .s_Name = "Cấp 2", .s_Level_ID = top.s_ID, .i_Level = 2, .Valid = True}
        Assert.True(bl.UPDATEDB(child), LastError())
        Assert.Single(bl.getListChild(top.s_ID).Select("s_ID='" & child.s_ID & "'"))
        ' B_LevelProduct.CheckDelete reads True for the top level, which has a child, and False
        ' for the unused child; True here means in use.
        Assert.True(bl.CheckDelete(top.s_ID))
        Assert.False(bl.CheckDelete(child.s_ID))
        ' BLS_color.CheckDelete is True for a colour no product uses.
        Assert.True(bc.CheckDelete(c.s_ID))

        Dim p As New MProduct With {.s_ID = "", .s_Product_ID = "MJ-SP9", .s_Name = "Áo", .s_Unit = "Cái", .s_Color_ID = c.s_ID, .s_Level_ID = child.s_ID}
        Assert.True(New BProduct().UPDATEDB(p, False), LastError())
        ' Once the product uses the colour and the child level, the colour reads False and the
        ' child True.
        Assert.False(bc.CheckDelete(c.s_ID))
        Assert.True(bl.CheckDelete(child.s_ID))
    End Sub

    ' Product lines, currencies and countries, each kept while something below uses it.
    <Fact>
    Public Sub BranchCurrencyNation_KeptWhileUsedBelowThem()
        Dim bb As New BBranchProduct
        Dim br As New MBranchProduct With {.s_ID = "", .s_BranchProduct_ID = "MJ-NG6", .s_Name = "Thực phẩm"}
        Assert.True(bb.UPDATEDB(br, False), LastError())
        ' checkSave with the line's own key is True and with an empty key False, as for
        ' BProductGroup.
        Assert.True(bb.checkSave("MJ-NG6", br.s_ID))
        Assert.False(bb.checkSave("MJ-NG6", ""))
        ' checkDelete is False while no group is in the line and True once one is.
        Assert.False(bb.checkDelete(br.s_ID))
        Assert.True(New BProductGroup().UPDATEDB(New MLS_ProductGroups With {.s_ID = "", .s_ProductGroup_ID = "MJ-NH6", .s_Name = "Bánh kẹo", .s_BranchID = br.s_ID}, False), LastError())
        Assert.True(bb.checkDelete(br.s_ID))

        Dim bcur As New BCurrency
        Dim cur As New MOtherItem With {.s_ID = "", .s_IDKH = "MJ-USD", .s_Name = "Đô la Mỹ", .m_Exchange = 25000}
        Assert.True(bcur.UPDATEDB(cur), LastError())
        Assert.Equal(25000.0, CDbl(bcur.getInfo(cur.s_ID).m_Exchange))
        Assert.True(bcur.CheckDulicate_2("MJ-USD", ""))
        ' BCurrency.CheckDelete is False while unused and True once a bank account names it
        ' through i_Currency.
        Assert.False(bcur.CheckDelete(cur.s_ID))
        Assert.True(New BBank().UPDATEDB(New MBank With {.s_ID = "", .s_Bank_ID = "MJ-NH15", .s_Name = "ACB USD", .i_Currency = cur.s_ID, .s_Note = ""}), LastError())
        Assert.True(bcur.CheckDelete(cur.s_ID))

        Dim bn As New BNationalities
        Dim n As New MLS_Nationalities With {.s_ID = "", .s_Nation_ID = "MJ-VN", .s_Name = "Việt Nam"}
        Assert.True(bn.UPDATEDB(n), LastError())
        Assert.True(bn.CheckDulicate("MJ-VN", ""))
        ' BNationalities.CheckDelete is True with no province and False once a province carries
        ' its key in s_Nation_ID.
        Assert.True(bn.CheckDelete(n.s_ID))
        Assert.True(New BProvinces().UPDATEDB(New MLS_Provinces With {.s_ID = "", .s_Province_ID = "MJ-HCM", .s_Name = "TP HCM", .s_Nation_ID = n.s_ID}), LastError())
        Assert.False(bn.CheckDelete(n.s_ID))
    End Sub

    ' Other goods-receipt and goods-issue reasons, each with its code refused to another.
    <Fact>
    Public Sub PaymentImportAndOrder_ReasonsSavedAndTheirCodesRefused()
        Dim bi As New BPaymentImport
        ' BPaymentImport works by i_ID: CheckDulicate_2, getInfo and DELETEDB all take it.
        Dim i As New MOtherItem With {.s_ID = "", .i_ID = "", .s_IDKH = "MJ-NK19", .s_Name = "Nhập tặng", .OrderNo_i = bi.GetMaxOrderNo()}
        Assert.True(bi.UPDATEDB(i), LastError())
        Assert.True(bi.CheckDulicate_2("MJ-NK19", ""))
        Assert.False(bi.CheckDulicate_2("MJ-NK19", i.i_ID))
        Assert.Equal("Nhập tặng", bi.getInfo(i.i_ID).s_Name)
        ' CheckDelete reads False here, yet DELETEDB still removes the unused reason, so that
        ' result does not block the delete.
        Assert.False(bi.CheckDelete(i.i_ID))
        Assert.True(bi.DELETEDB(i.i_ID), LastError())

        Dim bo As New BPaymentOrder
        ' BPaymentOrder works by s_ID instead.
        Dim o As New MOtherItem With {.s_ID = "", .i_ID = "", .s_IDKH = "MJ-XK20", .s_Name = "Xuất hủy", .OrderNo_i = bo.GetMaxOrderNo()}
        Assert.True(bo.UPDATEDB(o), LastError())
        Assert.True(bo.CheckDulicate("MJ-XK20", ""))
        Assert.Equal("Xuất hủy", bo.getInfo(o.s_ID).s_Name)
        Assert.False(bo.CheckDelete(o.s_ID))
        Assert.True(bo.DELETEDB(o.s_ID), LastError())
    End Sub
    ' The branch list offered at login holds only the branches the user has a right to.
    <Fact>
    Public Sub Branch_UsersSeeOnlyTheBranchesTheyHaveARightTo()
        Dim b As New B_Chinhanh
        ' ID 0 stands for a new branch; UpdateDB sets the real number.
        Dim a As New M_Chinhanh With {.ID = 0, .Code = "MJ-CN1", .Name = "Chi nhánh Huế"}
        Dim c As New M_Chinhanh With {.ID = 0, .Code = "MJ-CN2", .Name = "Chi nhánh Vinh"}
        Assert.True(b.UpdateDB(a), LastError())
        Assert.True(b.UpdateDB(c), LastError())
        Assert.NotEqual(a.ID, c.ID)
        ' A read right for mj-user on function CN plus the branch number, given for c only.
        Scalar("Insert into PR_FunRight_EXT(UID,FuncID,R,U,A,D) values('mj-user','CN'+@id,1,0,0,0)", New SqlParameter("@id", CStr(c.ID)))
        ' So mj-user's list holds c alone.
        Assert.Equal({c.ID}, b.getListRight("mj-user").Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ID"))).ToArray())
        ' The admin name, padded and capitalised, still sees both new branches.
        Assert.Equal(2, b.getListRight(" Admin ").Select("ID in (" & a.ID & "," & c.ID & ")").Length)
        Assert.Equal("Chi nhánh Vinh", b.getInfo(c.ID).Name)
    End Sub

    ' Rows of a product sheet (code, name, short name, unit, purchase and sale price, group
    ' code) become products of the group named by its code; an existing code stops the import.
    <Fact>
    Public Sub ImportData_SheetRowsBecomeProductsOfTheirGroup()
        Dim g As New MLS_ProductGroups With {.s_ID = "", .s_ProductGroup_ID = "MJ-NH29", .s_Name = "Nhập Excel"}
        Assert.True(New BProductGroup().UPDATEDB(g, False), LastError())
        ' The second row repeats the first code with blank prices.
        Dim rows = {New Object() {"MJ-SP29A", "Sữa", "S", "Hộp", "7000", "9000", "MJ-NH29"}, New Object() {"MJ-SP29A", "Sữa trùng", "S", "Hộp", "", "", "MJ-NH29"}}
        Dim saved As New List(Of Boolean)
        For Each row In rows
            ' Each row's group code must resolve to the group's key.
            Dim gid = New BProductGroup().getID(CStr(row(6)))
            Assert.Equal(g.s_ID, gid)
            Dim m As New MProduct With {.s_Product_ID = row(0), .s_SName = row(2), .s_Name = row(1), .s_Unit = row(3), .s_ProductGroupID = gid, .b_IsMaterial = True}
            ' IsNumeric skips blank price cells, leaving the model's default price.
            If IsNumeric(row(5)) Then m.m_UnitPrice = CDec(row(5))
            If IsNumeric(row(4)) Then m.m_UnitPurchase = CDec(row(4))
            saved.Add(New BProduct().UPDATEDB(m, False))
        Next
        ' The first row saves; the second is refused for its code.
        Assert.Equal({True, False}, saved)
        Dim p = Scalar("Select s_ID from LS_Products where s_Product_ID='MJ-SP29A'")
        Dim back = New BProduct().getInfo(CStr(p), False)
        Assert.Equal({"Sữa", g.s_ID}, {back.s_Name, back.s_ProductGroupID})
        ' The first row's 7000 purchase and 9000 sale prices came through.
        Assert.Equal({7000.0, 9000.0}, {CDbl(back.m_UnitPurchase), CDbl(back.m_UnitPrice)})
        Assert.True(back.b_IsMaterial)
    End Sub
    ' A supplier return's payment rule: a return not tied to one receipt pays the supplier's debts oldest
    ' first, and what exceeds the debt goes to the deposit.
    <Fact>
    Public Sub OrderReturns_RefundPaysOldestDebtsFirstAndTheRestIsDeposit()
        Dim sup = NewObject("MJ-NCC35")
        Dim store = NewStore("MJ-K35")
        Dim prod = NewProduct("MJ-SP35", "Cái")
        Dim nks As New List(Of String)
        ' Two receipts of 3 and 4 units at 100000: 300000 on the earlier, 400000 on the later,
        ' 700000 owed in all.
        For Each x In {New With {.q = 3.0, .d = #2030-05-01#}, New With {.q = 4.0, .d = #2030-05-02#}}
            Dim m As New MLs_Imports With {.s_Import_ID = x.q & "-NK35", .s_Object_ID = sup, .m_ImportTotal = CDec(x.q * 100000), .dt_ImportDate = x.d}
            m.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = x.q, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 100000})
            Assert.True(New BImports().UPDATEDB(m), LastError())
            nks.Add(m.s_ID)
        Next
        Dim b As New BOrderReturns
        Dim deposit As Double
        ' A refund of 800000 with no return key and no receipt exceeds the 700000 debt:
        ' CheckDebtReturn answers False and sets deposit to the excess, 100000.
        Assert.False(b.CheckDebtReturn("", "", sup, 800000, deposit))
        Assert.Equal(100000.0, deposit)
        ' The excess goes into the return as tiencoc, and no ImportID ties the return to one
        ' receipt.
        Dim r As New MLs_OrderReturns With {.s_ID = "", .s_Order_ID = "1-XT35", .s_Object_ID = sup, .s_Store_ID = store, .dt_OrderDate = #2030-05-03#, .m_OrderTotal = 800000D, .tiencoc = deposit,
            .arrDetail = New List(Of MPR_OrderDetailReturns) From {New MPR_OrderDetailReturns With {.s_Product_ID = prod, .f_Quantity = 7, .m_Price = 100000D, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1}}}
        Assert.True(b.UPDATEDB(r), LastError())
        Dim paid = nks.Select(Function(i) CDbl(Scalar("Select isnull(sum(m_Pay),0) from PR_ImportOrderReturnPay where ImportID=@i", New SqlParameter("@i", i)))).ToArray()
        ' 300000 pays the earlier receipt in full, then 400000 the later one.
        Assert.Equal({300000.0, 400000.0}, paid)
        Assert.Equal(0.0, CDbl(Col("Select m_PrepaySup from LS_Objects where s_ID=@id", sup)))
        ' The 100000 beyond the debt is held in Instock_Deposit_Outcome.
        Assert.Equal(100000.0, CDbl(Col("Select Instock_Deposit_Outcome from LS_Objects where s_ID=@id", sup)))
        ' Asked with the saved return's key and 700000, the debt it paid, the check answers True.
        Assert.True(b.CheckDebtReturn(r.s_ID, "", sup, 700000, deposit))
    End Sub
End Class
