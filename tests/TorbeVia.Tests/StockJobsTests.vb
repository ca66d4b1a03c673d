Imports System.Data.SqlClient
Imports TorbeVia.BLL
Imports TorbeVia.Model

' Jobs of stock (area 5), discounts and loyalty (area 7) and warranty (area 9) through their BLL
' classes, with the values their forms pass.
<Collection("SqlServer")>
Public Class StockJobsTests
    Inherits DbTestBase

    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ''' <summary>
    ''' Reads one product's current stock in one store straight from PR_Product_Store. A Nothing
    ''' result from Scalar reads as 0.
    ''' </summary>
    Private Function Instock(ByVal prod As String, ByVal store As String) As Double
        Return CDbl(If(Scalar("Select f_CurInstock from PR_Product_Store where s_Product_ID=@p and s_Store_ID=@s", New SqlParameter("@p", prod), New SqlParameter("@s", store)), 0.0))
    End Function

    ''' <summary>An import of qty at price on day, as FrmNewImport saves it.</summary>
    Private Sub Import(ByVal prod As String, ByVal store As String, ByVal qty As Double, ByVal price As Decimal, ByVal day As Date)
        ' The import number is the first 8 hex characters of a new GUID, so repeated calls don't
        ' collide. The total is qty × price, for example 10 × 5,000 = 50,000.
        Dim imp As New MLs_Imports With {.s_Import_ID = Guid.NewGuid.ToString("N").Substring(0, 8), .dt_ImportDate = day, .m_ImportTotal = CDec(qty) * price}
        ' Quantities are in the base unit (f_Convert 1), the unit the stock figures count in.
        imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = qty, .s_Unit = "Cái", .f_Convert = 1, .m_Price = price})
        Assert.True(New BImports().UPDATEDB(imp), LastError())
    End Sub

    ''' <summary>A transfer as FrmNewTransfer.setInfo/SAVE builds it: each line priced from the source's import layers.</summary>
    Private Function Transfer(ByVal b As BTrans, ByVal id As String, ByVal num As String, ByVal src As String, ByVal des As String, ByVal prod As String, ByVal qty As Double, ByVal day As Date, Optional ByVal exch As Double = 1) As MLS_Trans
        ' getProductPriceAtMove is handed this table, and the rows it adds are tied to the line
        ' below.
        Dim tb As New DataTable
        tb.Columns.Add("NumberID") : tb.Columns.Add("Product_ID") : tb.Columns.Add("Qty", GetType(Double)) : tb.Columns.Add("Price", GetType(Double))
        Dim d As New MPR_TranDetail With {.s_ID = Guid.NewGuid.ToString, .s_Product_ID = prod, .s_Unit = "Cái", .s_UnitID = "Cái", .f_Exchange = exch, .f_Quantity = qty, .s_StoreSource = src, .s_StoreDes = des}
        ' The price comes back per base unit for exch × qty base units, then is multiplied by exch
        ' to price the line's own unit. For example, 12 pieces drawn as 10 at 5,000 and 2 at 8,000
        ' average 5,500, so the box costs 66,000.
        d.m_Price = exch * b.getProductPriceAtMove(tb, id, src, prod, exch * qty, day)
        ' Rows left with an empty Product_ID are given the detail's s_ID, linking them to this
        ' line before the save.
        For Each r As DataRow In tb.Select("Product_ID=''")
            r("Product_ID") = d.s_ID
        Next
        Dim m As New MLS_Trans With {.s_ID = id, .s_NumberID = num, .dt_DayMonth = day, .s_StoreSource = src, .s_StoreDes = des, .s_Creator = "admin", .s_Editor = "admin",
            .arrDetail = New List(Of MPR_TranDetail) From {d}}
        ' The layer table is saved with the voucher. Given an existing s_ID, the save replaces
        ' that voucher.
        Assert.True(b.UPDATEDB(m, tb), LastError())
        Return m
    End Function

    <Fact>
    Public Sub Transfer_MovesStockAtTheOldestLayersPriceAndItsDeleteMovesItBack()
        Dim a = NewStore("K-CK1"), c = NewStore("K-CK2")
        Dim prod = NewProduct("SP-CK", "Cái")
        Import(prod, a, 10, 5000D, #2031-01-05#)
        Import(prod, a, 10, 8000D, #2031-01-06#)
        Dim b As New BTrans
        ' 15 taken from 20 in stock: 10 of the older layer at 5,000 and 5 of the newer at 8,000.
        Dim m = Transfer(b, "", "1-CK0131", a, c, prod, 15, #2031-01-10#)
        ' 20 − 15 = 5 are left in the source and 15 arrive in the destination.
        Assert.Equal({5.0, 15.0}, {Instock(prod, a), Instock(prod, c)})
        Dim line = b.getInfo(m.s_ID).arrDetail.Single()
        ' (10 × 5,000 + 5 × 8,000) / 15 = 90,000 / 15 = 6,000 per piece.
        Assert.Equal(6000.0, line.m_Price, 3)
        ' The voucher appears exactly once in admin's January list.
        Assert.Equal(1, b.getList(0, #2031-01-01#, #2031-01-31#, "admin").Select("s_ID='" & m.s_ID & "'").Length)

        ' The same number again is refused; an edit replaces the old move.
        Assert.False(b.UPDATEDB(New MLS_Trans With {.s_ID = "", .s_NumberID = "1-CK0131", .dt_DayMonth = #2031-01-11#, .s_StoreSource = a, .s_StoreDes = c, .arrDetail = New List(Of MPR_TranDetail)}, Nothing))
        Transfer(b, m.s_ID, "1-CK0131", a, c, prod, 4, #2031-01-10#)
        ' The earlier 15 go back before the 4 move, giving 20 − 4 = 16 and 4, not 1 and 19.
        Assert.Equal({16.0, 4.0}, {Instock(prod, a), Instock(prod, c)})

        Assert.True(b.DELETEDB(m.s_ID), LastError())
        ' Deleting returns both stores to their state before any transfer.
        Assert.Equal({20.0, 0.0}, {Instock(prod, a), Instock(prod, c)})

        ' 1 box of 12 moves 12 pieces, priced per box from the pieces' layers (12 x 8,000 then 5,000).
        Dim box = Transfer(b, "", "2-CK0131", a, c, prod, 1, #2031-01-12#, 12)
        ' 20 − 12 = 8 and 12, so the one box moves 12 pieces.
        Assert.Equal({8.0, 12.0}, {Instock(prod, a), Instock(prod, c)})
        ' The 12 pieces are drawn as 10 at 5,000 and 2 at 8,000, which makes 66,000 for the box.
        Assert.Equal(10 * 5000.0 + 2 * 8000.0, b.getInfo(box.s_ID).arrDetail.Single().m_Price, 3)
    End Sub

    <Fact>
    Public Sub CheckStore_CountKeepsTheBookStockAndItsIncreaseVoucherLocksIt()
        Dim store = NewStore("K-KK")
        Dim prod = NewProduct("SP-KK", "Cái")
        Import(prod, store, 7, 1000D, #2031-02-01#)
        Dim b As New BCheckStore
        Dim day = #2031-02-10 09:30#
        ' FrmNewCheckStore.SAVE: book stock at the count's time beside the counted quantity.
        Dim book = b.Hangtontaithoidiem(store, prod, day)
        ' Only the 7-piece import comes before the count, so book stock is 7.
        Assert.Equal(7.0, book)
        ' The line keeps both the book stock (7) and the counted quantity (9).
        Dim m As New MLS_CheckStore With {.s_ID = "", .s_Store_ID = store, .dt_DayMonth = day, .s_Note = "",
            .ArrProduct = New List(Of MPR_CheckStore) From {New MPR_CheckStore With {.s_Product_ID = prod, .f_InstockCurrent = book, .f_Qty = 9, .s_Unit = "Cái", .s_Note = ""}}}
        ' CheckUpdate gives False before this count exists. Once it is saved, it gives True for a
        ' time 20 seconds after it.
        Assert.False(b.CheckUpdate("", store, day))
        Assert.True(b.UPDATEDB(m), LastError())
        Assert.True(b.CheckUpdate("", store, day.AddSeconds(20)))
        Dim back = b.getInfo(m.s_ID)
        Assert.Equal(store, back.s_Store_ID)
        ' LoadNewProduct returns the saved lines with Product_ID. This line shows the counted 9
        ' beside the book 7.
        Dim line = b.LoadNewProduct(m.s_ID, store, "#,##0.##").Select("Product_ID='" & prod & "'").Single()
        Assert.Equal({9.0, 7.0}, {CDbl(line("f_Qty")), CDbl(line("f_InstockCurrent"))})

        ' The 2 found over the book go in through an other-receipt, linked back to the count.
        Dim oi As New MLs_Imports With {.s_Import_ID = "1-NKK0231", .dt_ImportDate = day, .s_Store_ID = store, .s_UserCreate = "admin", .s_UserEdit = "admin"}
        oi.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = 2, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 1000})
        ' The receipt brings stock to 7 + 2 = 9, matching the count.
        Assert.True(New BOtherImport().UPDATEDB(oi), LastError())
        Assert.Equal(9.0, Instock(prod, store))
        ' The count can be deleted until UpdateFromOtherOrder links it to the receipt. After that,
        ' IsDelete gives False.
        Assert.True(b.IsDelete(m.s_ID))
        Assert.True(b.UpdateFromOtherOrder(m.s_ID, 1, -1, oi.s_ID), LastError())
        Assert.False(b.IsDelete(m.s_ID))
        ' An hour after the count, book stock includes the receipt: 7 + 2 = 9.
        Assert.Equal(9.0, b.Hangtontaithoidiem(store, prod, day.AddHours(1)))
    End Sub

    <Fact>
    Public Sub CheckStore_ALineCountedInALargerUnitIsShownInIt()
        Dim store = NewStore("K-KKT")
        ' The product has a second unit, Thùng, worth 12 pieces.
        Dim prod = NewProduct("SP-KKT", "Cái", "Thùng", 12)
        ' A count line's s_Unit holds the ID of the unit row, not its name, so the box unit's s_ID
        ' is looked up.
        Dim box = CStr(Col("Select s_ID from PR_Product_Units where s_Product_ID=@id and s_Unit=N'Thùng'", prod))
        Dim b As New BCheckStore
        ' FrmNewCheckStore.SAVE stores 2 boxes as 24 pieces, beside a book stock of 36 pieces.
        Dim m As New MLS_CheckStore With {.s_ID = "", .s_Store_ID = store, .dt_DayMonth = #2031-02-11#, .s_Note = "",
            .ArrProduct = New List(Of MPR_CheckStore) From {New MPR_CheckStore With {.s_Product_ID = prod, .f_InstockCurrent = 36, .f_Qty = 24, .s_Unit = box, .s_Note = ""}}}
        Assert.True(b.UPDATEDB(m), LastError())
        Dim line = b.LoadInfoProduct(m.s_ID, store, "#,##0.##").Rows(0)
        ' Shown in boxes, 24 / 12 = 2 are counted, and the shortfall of 36 − 24 = 12 pieces
        ' appears as 1 box in f_LessThan.
        Assert.Equal({"Thùng", "2", "1"}, {CStr(line("s_Unit")), CDbl(line("f_Qty")).ToString(), CDbl(line("f_LessThan")).ToString()})
    End Sub

    <Fact>
    Public Sub OtherVouchers_ReceiptRaisesIssueLowersAndDeletesGiveBack()
        Dim store = NewStore("K-NXK")
        Dim prod = NewProduct("SP-NXK", "Cái")
        Dim bi As New BOtherImport
        ' The header carries the store and a total of 5 × 10,000 = 50,000.
        Dim oi As New MLs_Imports With {.s_Import_ID = "1-NK0331", .dt_ImportDate = #2031-03-02#, .s_Store_ID = store, .m_ImportTotal = 50000D, .s_UserCreate = "admin", .s_UserEdit = "admin"}
        oi.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = 5, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 10000})
        Assert.True(bi.UPDATEDB(oi), LastError())
        Assert.Equal(5.0, Instock(prod, store))
        ' CheckDulicate gives True for a number already saved when the voucher ID passed is empty.
        Assert.True(bi.CheckDulicate("", "1-NK0331"))

        Dim bo As New BOtherOrder
        ' An issue of 2 at 10,000 from the same store, totalling 20,000.
        Dim oo As New MLS_Order With {.s_Order_ID = "1-XK0331", .dt_OrderDate = #2031-03-03#, .Store_ID = store, .m_Ordertotal = 20000D}
        oo.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = prod, .f_Quantity = 2, .m_Price = 10000, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Assert.True(bo.UPDATEDB(oo), LastError())
        ' 5 − 2 = 3 remain.
        Assert.Equal(3.0, Instock(prod, store))
        ' Deleting the issue gives back 2 (stock 5), and deleting the receipt removes 5, ending at
        ' 0.
        Assert.True(bo.DELETEDB(oo.s_ID), LastError())
        Assert.True(bi.DELETEDB(oi.s_ID), LastError())
        Assert.Equal(0.0, Instock(prod, store))
    End Sub
    ''' <summary>The two grids of FrmNewInstall/FrmNewUnInstall: goods lines (table 0) and their material lines (table 1).</summary>
    Private Function Lines(ByVal goodsId As String, ByVal goods As String, ByVal qty As Double, ByVal link As String, ByVal mat As String, ByVal matQty As Double, ByVal store As String) As DataSet
        Dim ds As New DataSet
        Dim t0 = ds.Tables.Add()
        For Each c In {"s_ID", "s_Product_ID", "s_Store_ID", "s_Unit", "s_Note"} : t0.Columns.Add(c) : Next
        For Each c In {"f_Quantity", "InitQty", "m_Cost", "Exchange", "m_Price"} : t0.Columns.Add(c, GetType(Double)) : Next
        ' Values follow the column order above: f_Quantity and InitQty are both qty, m_Cost and
        ' m_Price are 0, and Exchange is 1.
        t0.Rows.Add(goodsId, goods, store, "Cái", "", qty, qty, 0, 1, 0)
        Dim t1 = ds.Tables.Add()
        For Each c In {link, "s_Product_ID", "s_Store_ID", "s_Unit", "Note"} : t1.Columns.Add(c) : Next
        For Each c In {"Qty", "InitQty", "Exchange", "m_Price"} : t1.Columns.Add(c, GetType(Double)) : Next
        ' The material line has Qty and InitQty equal to matQty and Exchange 1.
        t1.Rows.Add(goodsId, mat, store, "Cái", "", matQty, matQty, 1, 0)
        Return ds
    End Function

    <Fact>
    Public Sub Assembly_ConsumesMaterialsForGoodsAndDisassemblyGivesThemBack()
        Dim store = NewStore("K-LR")
        Dim pc = NewProduct("PC-LR", "Cái"), ram = NewProduct("RAM-LR", "Cái")
        Import(ram, store, 10, 100D, #2031-04-01#)
        Dim bi As New B_Ls_Import_EndProduct
        Dim m As New MLs_Import_EndProduct With {.s_ID = "", .s_Number_ID = "1-LR0431", .dt_DayMonth = #2031-04-02#, .s_Creator = "admin", .s_Editor = "admin", .dt_Create = Now, .dt_Edit = Now}
        ' Two PCs are assembled from 4 RAM: PC goes from 0 to 2 and RAM from 10 to 6.
        Assert.True(bi.UpdateDB(m, Lines(Guid.NewGuid.ToString, pc, 2, "ImportDetail_ID", ram, 4, store)), LastError())
        Assert.Equal({2.0, 6.0}, {Instock(pc, store), Instock(ram, store)})
        Assert.Equal("1-LR0431", bi.getInfo(m.s_ID).s_Number_ID)

        Dim be As New B_Ls_Export_EndProduct
        Dim u As New MLs_Export_EndProduct With {.s_ID = "", .s_Number_ID = "1-TD0431", .dt_DayMonth = #2031-04-03#, .s_Creator = "admin", .s_Editor = "admin", .dt_Create = Now, .dt_Edit = Now}
        ' One PC is taken apart into 2 RAM: PC goes from 2 to 1 and RAM from 6 to 8.
        Assert.True(be.UpdateDB(u, Lines(Guid.NewGuid.ToString, pc, 1, "ExportDetail_ID", ram, 2, store)), LastError())
        Assert.Equal({1.0, 8.0}, {Instock(pc, store), Instock(ram, store)})

        Assert.True(be.DeleteDB(u.s_ID), LastError())
        ' With both vouchers deleted, disassembly first, the state matches the RAM import alone:
        ' PC 0 and RAM 10.
        Assert.True(bi.DeleteDB(m.s_ID), LastError())
        Assert.Equal({0.0, 10.0}, {Instock(pc, store), Instock(ram, store)})
    End Sub

    <Fact>
    Public Sub Disassembly_SavedAgainThenDeletedTakesItsMaterialsBackOnce()
        Dim store = NewStore("K-TD2")
        Dim pc = NewProduct("PC-TD2", "Cái"), ram = NewProduct("RAM-TD2", "Cái")
        Import(pc, store, 1, 100D, #2031-04-01#)
        Dim be As New B_Ls_Export_EndProduct
        Dim u As New MLs_Export_EndProduct With {.s_ID = "", .s_Number_ID = "1-TD0432", .dt_DayMonth = #2031-04-04#, .s_Creator = "admin", .s_Editor = "admin", .dt_Create = Now, .dt_Edit = Now}
        Dim d = Lines(Guid.NewGuid.ToString, pc, 1, "ExportDetail_ID", ram, 2, store)
        Assert.True(be.UpdateDB(u, d), LastError())
        ' The same DataSet saved a second time under the same voucher doesn't repeat the move. PC
        ' goes from 1 to 0 and RAM to 2, not 4.
        Assert.True(be.UpdateDB(u, d), LastError())
        Assert.Equal({0.0, 2.0}, {Instock(pc, store), Instock(ram, store)})
        Assert.True(be.DeleteDB(u.s_ID), LastError())
        ' Deletion undoes the single move: PC back to 1 and RAM to 0.
        Assert.Equal({1.0, 0.0}, {Instock(pc, store), Instock(ram, store)})
    End Sub

    <Fact>
    Public Sub Assembly_SavedAgainAsLoadedKeepsItsMaterialsOnce()
        Dim store = NewStore("K-LRS")
        Dim pc = NewProduct("PC-LRS", "Cái"), ram = NewProduct("RAM-LRS", "Cái")
        Import(ram, store, 10, 100D, #2031-04-01#)
        Dim bi As New B_Ls_Import_EndProduct
        Dim m As New MLs_Import_EndProduct With {.s_ID = "", .s_Number_ID = "1-LR0432", .dt_DayMonth = #2031-04-02#, .s_Creator = "admin", .s_Editor = "admin", .dt_Create = Now, .dt_Edit = Now}
        Assert.True(bi.UpdateDB(m, Lines(Guid.NewGuid.ToString, pc, 2, "ImportDetail_ID", ram, 4, store)), LastError())
        ' FrmNewInstall saves an edit with the DataSet getInfoDetail gave its grid.
        Assert.True(bi.UpdateDB(m, bi.getInfoDetail(m.s_ID)), LastError())
        ' The edit leaves one material line, not a second copy.
        Assert.Equal(1, bi.getInfoDetail(m.s_ID).Tables(1).Rows.Count)
        Assert.True(bi.DeleteDB(m.s_ID), LastError())
        ' After deletion RAM is back at 10, so the material was taken once across both saves.
        Assert.Equal({0.0, 10.0}, {Instock(pc, store), Instock(ram, store)})
    End Sub

    <Fact>
    Public Sub ChangePrice_SavesTheSelectedProductsNewPrices()
        Dim prod = NewProduct("SP-GIA", "Cái"), other = NewProduct("SP-GIA2", "Cái")
        Dim b As New B_CapNhatGia
        ' DanhsachHanghoa("") returns a table keyed by product code. Rows.Find therefore takes the
        ' code, while the price check later uses the s_ID NewProduct returned.
        Dim tb = b.DanhsachHanghoa("")
        Dim r = tb.Rows.Find("SP-GIA")
        ' Only this row is ticked with isSelect.
        r("isSelect") = True : r("m_UnitPrice") = 12500.0 : r("m_UnitPurchase") = 9000.0
        ' This row is changed but left unticked.
        tb.Rows.Find("SP-GIA2")("m_UnitPrice") = 1.0
        Assert.True(b.UpdateChangePrice(New DataTable, tb, "admin"), LastError())
        Dim price = Function(id As String) CDbl(Scalar("Select m_UnitPrice from LS_Products where s_ID=@id", New SqlParameter("@id", id)))
        ' The ticked product takes 12,500, while the unticked one keeps 10,000 despite its edited
        ' row.
        Assert.Equal({12500.0, 10000.0}, {price(prod), price(other)})
        Assert.Equal(9000.0, CDbl(Scalar("Select m_UnitPurchase from LS_Products where s_ID=@id", New SqlParameter("@id", prod))))
    End Sub
    <Fact>
    Public Sub ProductPromotion_PicksTheHighestLevelTheQuantityReachesInItsDays()
        Dim prod = NewProduct("SP-KMH", "Cái")
        Dim b As New BDiscount_Product
        Dim m As New MLS_Discount_Product With {.s_ID = "", .s_Name = "KM hè", .d_FromDate = #2031-06-01#, .d_ToDate = #2031-06-30#, .b_Valid = True, .isSale = True, .s_Note = "",
            .arrProduct = New List(Of MPR_Discount_ProductDetail) From {New MPR_Discount_ProductDetail With {.s_Product_ID = prod, .s_Note = ""}}}
        Assert.True(b.UPDATEDB(m), LastError())
        ' getInfo with True returns the product lines, and the levels are attached to the detail's
        ' s_ID.
        Dim detail = b.getInfo(m.s_ID, True).arrProduct.Single()
        ' From 10 the rate is 5%, and from 20 it is 10%.
        Assert.True(b.UPDATEDBLevel(detail.s_ID, New List(Of MPR_Discount_ProductDetail_Level) From {
            New MPR_Discount_ProductDetail_Level With {.m_MinRevenue = 10, .f_Percentage = 5, .s_Note = ""},
            New MPR_Discount_ProductDetail_Level With {.m_MinRevenue = 20, .f_Percentage = 10, .s_Note = ""}}), LastError())
        Assert.Equal(2, b.getInfoLevel(detail.s_ID).Count)

        ' What the sale screens ask for a line (DALLS_Order.getProductDiscount_DM).
        Dim o As New TorbeVia.DAL.DALLS_Order
        Dim found As Boolean
        ' per returns the Per column of each row getProductDiscount_DM gives for quantity q on
        ' date d.
        Dim per = Function(q As Double, d As Date) o.getProductDiscount_DM(prod, q, d, True, found).Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("Per"))).ToArray()
        ' 25 reaches both levels, and only the higher 10% row comes back. The last day still
        ' counts at 20:00.
        Assert.Equal({10.0}, per(25, #2031-06-30 20:00#))
        ' 15 reaches only the first level.
        Assert.Equal({5.0}, per(15, #2031-06-10#))
        ' The day after d_ToDate gives no rows, and the found flag is False after that call.
        Assert.Empty(per(25, #2031-07-01#))
        Assert.False(found)
        Assert.True(b.DELETEDB(m.s_ID), LastError())
        ' After DELETEDB, the same in-period quantity finds nothing.
        Assert.Empty(per(25, #2031-06-10#))
    End Sub

    ''' <summary>One changed row of frmThe's card grid.</summary>
    Private Function CardRow(ByVal id As String, ByVal type As Integer, ByVal cus As String, ByVal pointsBegin As Double) As DataTable
        ' The columns are those the card grid's save reads, and TypeNew starts equal to Type_ID.
        Dim tb As New DataTable
        For Each c In {"ID", "OLDID", "Object_ID"} : tb.Columns.Add(c) : Next
        For Each c In {"Type_ID", "TypeNew"} : tb.Columns.Add(c, GetType(Integer)) : Next
        For Each c In {"IsChange", "Valid"} : tb.Columns.Add(c, GetType(Boolean)) : Next
        tb.Columns.Add("dtInvalid", GetType(Date))
        For Each c In {"DiemDK", "DoanhSoDK", "Diem", "DoanhSo", "OLD_Diem", "OLD_doanhso", "OLD_DiemDK", "OLD_DoanhSoDK"} : tb.Columns.Add(c, GetType(Double)) : Next
        ' Rows.Add fills the first seven columns in order: ID, OLDID, Object_ID, Type_ID, TypeNew,
        ' IsChange, Valid. The other columns stay DBNull except DiemDK, which is set next.
        Dim r = tb.Rows.Add(id, "", cus, type, type, True, True)
        r("DiemDK") = pointsBegin
        Return tb
    End Function

    <Fact>
    Public Sub LoyaltyCards_TypeDiscountsAnIssuedCardAndItsUpgrade()
        Dim prod = NewProduct("SP-THE", "Cái")
        Dim b As New B_Thethanhvien
        Dim goods As New DataTable
        For Each c In {"Product_ID", "Note"} : goods.Columns.Add(c) : Next
        For Each c In {"Per", "mDis"} : goods.Columns.Add(c, GetType(Double)) : Next
        ' A single goods row gives the product a 7% rate with mDis 0.
        goods.Rows.Add(prod, "", 7, 0)
        ' Silver has a 3% card rate and ChangeDetail and giamhanghoa set, and its goods table is
        ' saved with it.
        Dim silver As New M_Loaithe With {.Name = "Bạc", .fDis = 3, .Note = "", .fromDate = #1900-01-01#, .toDate = #1900-01-01#, .ChangeDetail = True, .giamhanghoa = True}
        Assert.True(b.UpdateLoaiThe(silver, goods), LastError())
        Dim gold As New M_Loaithe With {.Name = "Vàng", .fDis = 5, .Note = "", .fromDate = #1900-01-01#, .toDate = #1900-01-01#}
        ' Gold is saved with no goods table.
        Assert.True(b.UpdateLoaiThe(gold, Nothing), LastError())
        ' Each save gives the type its own ID.
        Assert.NotEqual(silver.ID, gold.ID)
        ' KiemtraTrungloaithe gives True for a type name already saved, here with 0 as the ID
        ' argument.
        Assert.True(b.KiemtraTrungloaithe("Bạc", 0))
        Dim mDis As Double
        ' GiamgiaMathang returns silver's per-product 7, not its card-wide 3. Gold has no product
        ' rows and gives 0.
        Assert.Equal(7.0, b.GiamgiaMathang(silver.ID, prod, mDis))
        Assert.Equal(0.0, b.GiamgiaMathang(gold.ID, prod, mDis))
        Assert.Equal(3.0, b.getInfoLoaithe(silver.ID).fDis)

        ' frmThe: a new card, then issued to a customer once only.
        Assert.True(b.UpdateThe(CardRow("THE-001", silver.ID, "", 50)), LastError())
        Dim msg = ""
        ' Before issue the card checks True. After it is issued, it checks False with the message,
        ' and an unknown card also checks False.
        Assert.True(b.KiemTraCapThe("THE-001", msg))
        Assert.True(b.CapThe("THE-001", NewObject("KH-THE")), LastError())
        Assert.False(b.KiemTraCapThe("THE-001", msg))
        Assert.Equal("Thẻ đã cấp cho khách hàng", msg)
        Assert.False(b.KiemTraCapThe("THE-XXX", msg))
        ' The card's points equal the 50 passed as DiemDK.
        Assert.Equal(50.0, CDbl(Scalar("Select Diem from Ls_the where ID='THE-001'")))

        ' frmNangcapthe: the card moves to the new type.
        Dim up = CardRow("THE-001", silver.ID, "", 0)
        ' Only TypeNew differs from the current type, and NangCapThe moves the card to it with a
        ' date and a batch note.
        up.Rows(0)("TypeNew") = gold.ID
        Assert.True(b.NangCapThe(up, #2031-08-01#, "Đợt 1"), LastError())
        Assert.Equal(gold.ID, CInt(Scalar("Select Type_ID from Ls_the where ID='THE-001'")))
    End Sub

    <Fact>
    Public Sub GiftVouchers_OneNumberedVoucherPerUnitReplacedOnEdit()
        Dim b As New B_Gifts
        ' A valued voucher of 100,000 with i_Qty 3 units.
        Dim m As New MLS_Gifts With {.s_ID = "", .s_NumberID = "QT-01", .dt_DayMonth = #2031-09-01#, .dtFrom = #2031-09-01#, .dtTo = #2031-12-31#, .m_Value = 100000D, .IsValue = True, .i_Qty = 3, .s_Note = "", .s_UserCreate = "admin", .s_UserEdit = "admin", .dt_Create = Now, .dt_LastUpdate = Now}
        Assert.True(b.UpdateDB(m), LastError())
        Assert.Equal(3, b.getListDetail(m.s_ID).Rows.Count)
        ' Each unit gets its own detail row with a distinct number.
        Assert.Equal(3, b.getListDetail(m.s_ID).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("s_NumberID"))).Distinct().Count())
        m.i_Qty = 2
        ' Saving with i_Qty 2 rebuilds the details to 2 rows rather than adding to the 3.
        Assert.True(b.UpdateDB(m), LastError())
        Assert.Equal(2, b.getListDetail(m.s_ID).Rows.Count)
        Assert.Equal("QT-01", b.getInfo(m.s_ID).s_NumberID)
        Assert.True(b.DeleteDB(m.s_ID), LastError())
        ' The deleted voucher is gone from the list.
        Assert.Equal(0, b.getList().Select("s_ID='" & m.s_ID & "'").Length)
    End Sub
    <Fact>
    Public Sub OpeningStock_SavedForAStoreCountsInTheStockBesideLaterImports()
        Dim store = NewStore("K-DK")
        Dim prod = NewProduct("SP-DK", "Cái")
        Import(prod, store, 5, 1000D, #2031-10-05#)
        Dim b As New BPR_Product_Store
        ' FrmBeginProduct.SAVE: the row from LoadInfo, new stock = current - old opening + new opening.
        Dim row = b.LoadInfo(store, "0").Rows.Find("SP-DK")
        ' With no opening stock yet, current stock is the 5 imported.
        Assert.Equal(5.0, CDbl(row("f_CurInstock")))
        ' With an old opening quantity of 0, f_CurInstock is 5 − 0 + 8 = 13. Quantity and price
        ' are given alike in the original unit and the base unit.
        Dim m As New MPr_Product_Store With {.s_ID = CStr(row("s_ID")), .s_Product_ID = prod, .s_Store_ID = store, .s_Unit = "",
            .QtyOriginUnit = 8, .PriceOriginUnit = 900, .f_QuantityBegin = 8, .m_PriceBegin = 900, .f_CurInstock = 5 - 0 + 8}
        Assert.True(b.UPDATEDB(m), LastError())
        ' The stored stock is the 13 passed in.
        Assert.Equal(13.0, Instock(prod, store))
        Assert.Equal(8.0, CDbl(b.LoadInfo(store, "0").Rows.Find("SP-DK")("f_QuantityBegin")))
        ' The stock count and the stock-on-hand screens read it from the stock card view.
        Assert.Equal(13.0, New BCheckStore().Hangtontaithoidiem(store, prod, #2031-10-31#))
    End Sub

    <Fact>
    Public Sub StockCutOff_FreezesEachStoresStockAtTheDayAndIsDeleted()
        Dim store = NewStore("K-CS")
        Dim prod = NewProduct("SP-CS", "Cái")
        ' 6 arrive on the 5th and 4 on the 20th, on either side of the cut-off day, the 10th.
        Import(prod, store, 6, 1000D, #2031-11-05#)
        Import(prod, store, 4, 1000D, #2031-11-20#)
        Dim b As New B_Report
        ' No cut-off exists on the 10th yet.
        Assert.False(b.KiemTraNgayChotso(#2031-11-10#))
        Assert.True(b.ThuchienChotso(#2031-11-10 15:00#, "Chốt T11", "admin"), LastError())
        Assert.True(b.KiemTraNgayChotso(#2031-11-10#))
        ' The cut-off's ID is found by its note.
        Dim id = CInt(b.DanhsachChotso().Select("Note='Chốt T11'").Single()("ID"))
        ' Only the import before the cut-off counts, so the quantity is 6, not 10.
        Assert.Equal(6.0, CDbl(b.ChitietChotso(id).Select("Product_ID='" & prod & "'").Single()("Qty")))
        Assert.True(b.XoaChotso(id), LastError())
        ' Deleting the cut-off frees the day and removes its detail rows.
        Assert.False(b.KiemTraNgayChotso(#2031-11-10#))
        Assert.Equal(0, b.ChitietChotso(id).Rows.Count)
    End Sub
    <Fact>
    Public Sub SupplierWarranty_GoodsSentComeBackInPartsAndTheTicketFollows()
        Dim prod = NewProduct("DT-BHNCC", "Cái")
        Dim sup = NewObject("NCC-BH")
        Dim bi As New B_InMaintenance_Supplier
        Dim m As New M_InMaintenance_Supplier With {.s_ID = "", .NumberId = "XBH-01", .DayMonth = #2031-12-01#, .DatePay = #2031-12-15#, .ObjectId = sup, .Note = "", .UCreate = "admin", .UEdit = "admin",
            .arrDetail = New List(Of MPr_InMaintenance_Supplier_Detail) From {New MPr_InMaintenance_Supplier_Detail With {.ProductId = prod, .Qty = 3, .Exchange = 1, .Unit = "Cái", .SerialNo = "SN-9", .Note = ""}}}
        ' The ticket sends 3 pieces of one product with serial SN-9.
        Assert.True(bi.UPDATEDB(m), LastError())
        ' IsDupplicate gives True for a saved number when the ticket ID is empty.
        Assert.True(bi.IsDupplicate("XBH-01", ""))
        ' The single detail line's s_ID is what the return slips point at.
        Dim line = bi.getInfoDetail(m.s_ID).Single()
        Assert.Equal("SN-9", line.SerialNo)

        ' frmNewOutMaintenance_Supplier: 2 back leaves it "not all back" (4), the last one closes it (3).
        Dim bo As New B_OutMaintenance_Supplier
        Dim outs As New List(Of M_OutMaintenance_Supplier)
        For Each q In {2.0, 1.0}
            ' Each slip names the ticket and its detail line. The loop brings back 2, then 1.
            Dim o As New M_OutMaintenance_Supplier With {.s_ID = "", .NumberId = "NBH-" & q, .DayMonth = #2031-12-20#, .ObjectId = sup, .InMaintenance_SupplierId = m.s_ID, .Note = "", .UCreate = "admin", .UEdit = "admin",
                .arrDetail = New List(Of MPr_OutMaintenance_Supplier_Detail) From {New MPr_OutMaintenance_Supplier_Detail With {.InMaintenance_SupplierId = line.s_ID, .ProductId = prod, .Qty = q, .Exchange = 1, .Unit = "Cái", .Note = ""}}}
            Assert.True(bo.UPDATEDB(o), LastError())
            outs.Add(o)
            Assert.Equal(If(q = 2.0, 4, 3), bi.getInfo(m.s_ID, False).iState)
        Next
        ' Once returns exist, the ticket can't be deleted.
        Assert.False(bi.IsDelete(m.s_ID))
        Assert.True(bo.DeleteDB(outs(1).s_ID), LastError())
        ' Deleting the slip for 1 piece leaves 2 of 3 back and iState 2.
        Assert.Equal(2, bi.getInfo(m.s_ID, False).iState)
    End Sub

    <Fact>
    Public Sub SupplierWarranty_ReturnMovedToAnotherTicketReopensTheFirst()
        Dim prod = NewProduct("DT-BHNCC2", "Cái"), sup = NewObject("NCC-BH2")
        Dim bi As New B_InMaintenance_Supplier
        ' Each ticket sends one piece, so a single return covers it.
        Dim ticket = Function(n As String) As M_InMaintenance_Supplier
                         Dim t As New M_InMaintenance_Supplier With {.s_ID = "", .NumberId = n, .DayMonth = #2031-12-01#, .DatePay = #2031-12-15#, .ObjectId = sup, .Note = "", .UCreate = "admin", .UEdit = "admin",
                             .arrDetail = New List(Of MPr_InMaintenance_Supplier_Detail) From {New MPr_InMaintenance_Supplier_Detail With {.ProductId = prod, .Qty = 1, .Exchange = 1, .Unit = "Cái", .Note = ""}}}
                         Assert.True(bi.UPDATEDB(t), LastError())
                         Return t
                     End Function
        Dim a = ticket("XBH-21"), c = ticket("XBH-22")
        Dim bo As New B_OutMaintenance_Supplier
        ' o is reused across both passes, so the second save goes in with the s_ID the first one
        ' gave it.
        Dim o As New M_OutMaintenance_Supplier With {.s_ID = "", .NumberId = "NBH-21", .DayMonth = #2031-12-20#, .ObjectId = sup, .InMaintenance_SupplierId = a.s_ID, .Note = "", .UCreate = "admin", .UEdit = "admin"}
        For Each t In {a, c}
            ' frmNewOutMaintenance_Supplier: the slip first takes ticket a back, then is edited onto ticket c.
            o.InMaintenance_SupplierId = t.s_ID
            ' Each pass points the line at the single detail line of that pass's ticket.
            o.arrDetail = New List(Of MPr_OutMaintenance_Supplier_Detail) From {New MPr_OutMaintenance_Supplier_Detail With {.InMaintenance_SupplierId = bi.getInfoDetail(t.s_ID).Single().s_ID, .ProductId = prod, .Qty = 1, .Exchange = 1, .Unit = "Cái", .Note = ""}}
            Assert.True(bo.UPDATEDB(o), LastError())
        Next
        ' Ticket a, no longer returned, goes to 2. Ticket c, fully returned, goes to 3.
        Assert.Equal({2, 3}, {bi.getInfo(a.s_ID, False).iState, bi.getInfo(c.s_ID, False).iState})
    End Sub

    <Fact>
    Public Sub StockOnHand_PerStoreAndSummedOverStores()
        Dim a = NewStore("K-TON1"), c = NewStore("K-TON2")
        Dim prod = NewProduct("SP-TON", "Cái"), none = NewProduct("SP-TON0", "Cái")
        Import(prod, a, 4, 1000D, #2032-02-01#)
        Import(prod, c, 6, 1000D, #2032-02-01#)
        Dim b As New BPR_Product_Store
        ' FrmProductInstock: one store, then all stores (no store chosen), group "0" is all groups.
        Dim qty = Function(store As String, all As Boolean, id As String) b.LoadListInstock(store, "0", all).Select("s_ID='" & id & "'").Select(Function(r) CDbl(r("f_CurInstock"))).ToArray()
        Assert.Equal({4.0}, qty(a, False, prod))
        ' 4 + 6 = 10 over both stores.
        Assert.Equal({10.0}, qty("", False, prod))
        Assert.Empty(qty("", False, none))
        ' A product never imported is left out unless the third argument is True, and then it
        ' shows 0.
        Assert.Equal({0.0}, qty("", True, none))
    End Sub

    <Fact>
    Public Sub BillOfMaterials_SavedForTheGoodsIsWhatAssemblyOffersAndIsDeleted()
        Dim pc = NewProduct("PC-CT", "Cái"), ram = NewProduct("RAM-CT", "Cái")
        Dim bp As New BProduct
        ' FrmMakePro.SAVE: the goods with its material lines.
        Dim m = bp.getInfo(pc, True)
        ' One PC takes 2 RAM.
        m.ArrMakeProduct = New List(Of MPR_MakeProduct) From {New MPR_MakeProduct With {.s_Product_ID = pc, .s_Product_ID_1 = ram, .f_Qty = 2, .s_Note = ""}}
        Assert.True(bp.UpdateMakeProduct(m), LastError())
        ' The assembly side lists the same single material line.
        Dim mats = New B_Ls_Import_EndProduct().getListMakeProduct(pc)
        Assert.Equal(1, mats.Rows.Count)
        ' FrmEndProduct's material grid.
        Assert.Equal({"RAM-CT", "2"}, bp.getListMakeProduct(pc).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ProductIDchar")) & "," & CDbl(r("f_Qty"))).Single().Split(","c))
        Assert.True(bp.DELETEMakeProduct(pc), LastError())
        ' After DELETEMakeProduct, no material lines remain for the product.
        Assert.Equal(0, bp.getListMakeProduct(pc).Rows.Count)
    End Sub

    <Fact>
    Public Sub ScanCount_EachScanAddsToItsProductsLineUntilCleared()
        Dim prod = NewProduct("SP-QUET", "Cái"), other = NewProduct("SP-QUET2", "Cái")
        Dim b As New BCheckStore
        ' The scan table is cleared first so counts start from zero.
        Assert.True(b.DeleteCheckStore())
        ' FrmScandBarcodeCheckStore: every scan of a code adds one.
        For Each p In {prod, prod, other, prod}
            ' Each call adds 1 to that product's line: three for prod and one for other.
            Assert.True(b.UpdateCheckStoreBarcode(p, 1), LastError())
        Next
        Dim rows = b.getListCheckStoreBarcode()
        Assert.Equal({"SP-QUET:3", "SP-QUET2:1"}, rows.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("s_Product_ID")) & ":" & CDbl(r("Qty"))).ToArray())
        ' UpdateQtyCheckStore sets the quantity outright, so other goes from 1 to 5.
        Assert.True(b.UpdateQtyCheckStore(other, 5))
        ' With a product argument, only that line is cleared.
        Assert.True(b.DeleteCheckStore(prod))
        Assert.Equal({"SP-QUET2:5"}, b.getListCheckStoreBarcode().Rows.Cast(Of DataRow).Select(Function(r) CStr(r("s_Product_ID")) & ":" & CDbl(r("Qty"))).ToArray())
        Assert.True(b.DeleteCheckStore())
    End Sub

    <Fact>
    Public Sub EmployeeCommission_LevelsPerDiscountGroupAndTheGroupInUseIsKept()
        Dim emp As New MLS_Employees With {.s_ID = "", .s_Employee_ID = "NV-HH", .s_Name = "Võ Hoa Hồng", .b_IsActive = True}
        Assert.True(New BEmployees().UPDATEDB(emp), LastError())
        Dim b As New B_EDiscount
        ' frmEDiscount.btnAdd: a new group number is created, then a product group put in it.
        Assert.False(b.CheckDuplicate_DiscountGroup(77))
        Dim g As New MLS_EDiscountGroup With {.i_DisGroupID = 77, .s_Note = ""}
        ' Saving the group fills g.s_ID, which the detail row and the levels refer to.
        Assert.True(b.SaveDiscountGroup(g), LastError())
        Assert.True(b.CheckDuplicate_DiscountGroup(77))
        ' Product group NH-HH joins the group, and the listing reports it under group number 77.
        Assert.True(b.Save_Pr_DisGroupDetail(New MPR_EDiscountGroup_Detail With {.s_DisGroupID = g.s_ID, .s_ProGroupID = "NH-HH"}), LastError())
        Assert.Single(b.getListGroupDis_Detail(g.s_ID).Select("s_ProGroupID='NH-HH' and i_DisGroupID=77"))

        ' btnSave: monthly levels; the next level starts above the highest one saved (getValMax).
        Assert.Equal(-1.0, b.getValMax(emp.s_ID, 0, g.s_ID, ""))
        ' The first level runs from 0 to 1,000,000 at 2%.
        Dim low As New MPR_EDiscount With {.s_ID = "", .s_EmployeeID = emp.s_ID, .i_cycleID = 0, .s_DiscountGroup_ID = g.s_ID, .f_MinDis = 0, .f_MaxDis = 1000000, .f_PerDis = 2, .s_Note = ""}
        Assert.True(b.SavePR_EDiscount(low), LastError())
        ' The second level runs from 1,000,000 to 5,000,000 at 3%.
        Dim high As New MPR_EDiscount With {.s_ID = "", .s_EmployeeID = emp.s_ID, .i_cycleID = 0, .s_DiscountGroup_ID = g.s_ID, .f_MinDis = 1000000, .f_MaxDis = 5000000, .f_PerDis = 3, .s_Note = ""}
        Assert.True(b.SavePR_EDiscount(high), LastError())
        ' The maximum is now the upper bound 5,000,000. Cycle 1 has no levels and stays at -1.
        Assert.Equal(5000000.0, b.getValMax(emp.s_ID, 0, g.s_ID, ""))
        Assert.Equal(-1.0, b.getValMax(emp.s_ID, 1, g.s_ID, ""))
        ' getList returns the higher rate first: 3, then 2.
        Assert.Equal({3.0, 2.0}, b.getList(emp.s_ID, 0, g.s_ID).Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("f_PerDis"))).ToArray())
        ' Editing the higher level checks it against the other one only.
        Assert.Equal(1000000.0, b.getValMax(emp.s_ID, 0, g.s_ID, high.s_ID))
        ' CheckDel_Ls_DiscountGroup gives True for the group now holding levels.
        Assert.True(b.CheckDel_Ls_DiscountGroup(g.s_ID))
    End Sub

    <Fact>
    Public Sub StockBySupplier_EachSuppliersGoodsLeftInStock()
        Dim sup = NewObject("NCC-TONNCC")
        ' The product names the supplier through s_Object_ID.
        Dim p As New MProduct With {.s_ID = "", .s_Product_ID = "SP-TONNCC", .s_Name = "Hàng NCC", .s_Unit = "Cái", .m_UnitPrice = 1000D, .s_Object_ID = sup}
        ' The save fills p.s_ID, which the import and sale below use.
        Assert.True(New BProduct().UPDATEDB(p, False), LastError())
        Dim store = NewStore("K-TONNCC")
        Import(p.s_ID, store, 8, 500D, #2036-03-01#)
        ' A sale of 3 on the 5th, from the same store.
        Dim o As New MLS_Order With {.TypeOrder = 4, .Store_ID = store, .m_Ordertotal = 3000D, .dt_OrderDate = #2036-03-05#}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = p.s_ID, .f_Quantity = 3, .m_Price = 1000, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Assert.True(New BOrder().UPDATEDB(o), LastError())
        ' frmSupplierInstock: stock of the chosen store at a day, all groups and suppliers.
        Dim rows = New B_Report().rptInstockOfSupplier("CPU-NCC", store, "", #2036-03-31#, "", "").Tables(0)
        ' 8 − 3 = 5 are left at the end of the month, in one row for the supplier's product, shown
        ' by code.
        Assert.Equal({"NCC-TONNCC", "SP-TONNCC", "5"}, rows.Rows.Cast(Of DataRow).Select(Function(r) {CStr(r("Object_Code")), CStr(r("Product_Code")), CDbl(r("Qty")).ToString()}).Single())
        ' On the 2nd, before the sale, all 8 are in stock.
        Assert.Equal(8.0, CDbl(New B_Report().rptInstockOfSupplier("CPU-NCC", store, "", #2036-03-02#, "", "").Tables(0).Rows(0)("Qty")))
    End Sub

    <Fact>
    Public Sub RedeemPoints_AGiftTakesPointsOffTheCardAndItsDeleteGivesThemBack()
        Dim b As New B_Thethanhvien
        Dim t As New M_Loaithe With {.Name = "Đồng", .Note = "", .fromDate = #1900-01-01#, .toDate = #1900-01-01#, .tichdiem = True}
        Assert.True(b.UpdateLoaiThe(t, Nothing), LastError())
        Dim cus = NewObject("KH-DOIDIEM")
        ' The customer's card starts with 50 points through DiemDK.
        Assert.True(b.UpdateThe(CardRow("THE-DD", t.ID, cus, 50)), LastError())
        Dim points = Function() CDbl(Scalar("Select Diem from Ls_the where ID='THE-DD'"))
        ' frmNewGifts list of gifts (grid rows marked changed): one gift worth 20 points.
        Dim gifts As New DataTable
        For Each c In {"Name", "Note"} : gifts.Columns.Add(c) : Next
        gifts.Columns.Add("ID", GetType(Integer)) : gifts.Columns.Add("KH", GetType(Double)) : gifts.Columns.Add("NV", GetType(Boolean)) : gifts.Columns.Add("IsChange", GetType(Boolean))
        ' Values follow Name, Note, ID, KH, NV, IsChange: ID 0 for a new gift, KH 20 points, and
        ' IsChange True so it is saved.
        gifts.Rows.Add("Ô dù", "", 0, 20, False, True)
        Assert.True(b.UpdateQuatang(gifts), LastError())
        ' The gift's stored ID is read back by name.
        Dim gift = CInt(b.DanhSachQuatang().Select("Name='Ô dù'").Single()("ID"))
        ' frmDoidiem.SAVE: the ticked cards of the grid with the points each gift takes.
        Dim tb As New DataTable
        For Each c In {"Card_ID", "TenKhachHang", "Note", "Object_ID"} : tb.Columns.Add(c) : Next
        For Each c In {"TongDiemDoiQua", "Slg", "Diem", "Tiencantru", "Quatang_ID"} : tb.Columns.Add(c, GetType(Double)) : Next
        tb.Columns.Add("Doiqua", GetType(Boolean))
        ' Rows.Add fills the four text columns, and the numbers and the Doiqua tick are set next.
        Dim r = tb.Rows.Add("THE-DD", "Khách", "", cus)
        ' One gift worth 20 points is taken from a card holding 50.
        r("TongDiemDoiQua") = 20 : r("Slg") = 1 : r("Diem") = 50 : r("Tiencantru") = 0 : r("Quatang_ID") = gift : r("Doiqua") = True
        Assert.True(b.CapNhatQuidoiDiem(0, #2036-07-01#, False, #2036-07-01#, #2036-07-01#, "Đợt đổi quà", tb), LastError())
        ' 50 − 20 = 30 points remain.
        Assert.Equal(30.0, points())
        ' The batch ID is found by its note.
        Dim dot = CInt(b.DanhSachQuidoiDiem().Select("Note='Đợt đổi quà'").Single()("ID"))
        Assert.Single(b.ChitietTheQuidoiDiem(dot).Select("Card_ID='THE-DD'"))
        ' frmDanhsachDoidiem: deleting the batch gives the points back.
        Assert.True(b.XoaTangQuaQuidoidiem(dot), LastError())
        ' Deleting the batch restores the full 50.
        Assert.Equal(50.0, points())
    End Sub
End Class
