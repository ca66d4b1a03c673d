Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports TorbeVia.BLL
Imports TorbeVia.Desktop
Imports TorbeVia.Model

' Jobs that stopped on the database's columns, types, numbering and first rows, through
' the screens where the fault showed on a screen, else the BLL calls the screens make.
<Collection("SqlServer")>
Public Class DbJobsTests
    Inherits DbTestBase

    ''' <summary>
    ''' The Collection attribute puts this class in the xUnit "SqlServer" collection, so its tests
    ''' share that fixture and do not run in parallel with other classes in the same collection. The
    ''' fixture is handed to the base class, which supplies the helpers used here.
    ''' </summary>
    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ' A purchase receipt of two products on its screen: lines added as the product picker adds them, saved;
    ' stock and the supplier's debt rise.
    <Fact>
    Public Sub Import_TwoProductsAddedOnTheScreenSaveWithStockAndDebt()
        ' s_ID is left empty so UPDATEDB assigns it. The test then reads supplier.s_ID, so it
        ' relies on UPDATEDB writing the new id back into the object.
        Dim supplier As New MLS_Objects With {.s_ID = "", .s_Object_ID = "DJ-NCC", .s_Name = "Nhà cung cấp", .b_Supplier = True, .b_valid = True}
        Assert.True(New BObject().UPDATEDB(supplier, False), LastError())
        ' The codes carry a "DJ-" prefix and differ from every other test's codes, so rows made
        ' here do not collide with rows the other tests leave in the shared database.
        Dim sup = supplier.s_ID, store = NewStore("DJ-KNH"), term = NewTerm("DJ-KH15"), emp = NewEmployee("DJ-NVNH")
        ' Bought returns each product's database id. The product is new, so it starts with no
        ' stock and the stock asserts below see only this receipt.
        Dim p1 = Bought("DJ-SPN1", 1000D), p2 = Bought("DJ-SPN2", 2000D)
        ' The store right the user-rights screen gives.
        Scalar("Insert into PR_FunRight_EXT(UID,FuncID,R,U,A,D) values('admin',@id,1,1,1,1)", New SqlParameter("@id", store))
        ' The whole screen session runs inside OnScreen. Message boxes the screen raises are
        ' closed and recorded in messages, and the lambda's Boolean comes back to this thread.
        Dim saved = OnScreen(Function()
                                 Dim f As New FrmNewImports
                                 f.PageLoad() ' as the explorer opens it, before it is shown
                                 ' The controls are set by name, in the order a user fills the
                                 ' receipt, before any product line is added.
                                 Member(f, "cboObject").Value = sup
                                 Member(f, "cboStore").Value = store
                                 Member(f, "cboPaymentTerm").Value = term
                                 Member(f, "cboEmployee").Value = emp
                                 Member(f, "RDept").Checked = True ' on debt
                                 ' Two lines: 2 units at 1000 and 3 units at 2000. The receipt
                                 ' total is 2×1000 + 3×2000 = 8000.
                                 f.AddProduct(p1, 2, 1000, True, False)
                                 f.AddProduct(p2, 3, 2000, True, False)
                                 Dim ok = CBool(Invoke(f, "SAVE"))
                                 f.Close()
                                 Return ok
                             End Function)
        ' The failure message joins LastError with every recorded dialog text that does not
        ' contain "HETHONG".
        Assert.True(saved, LastError() & " | " & String.Join(" | ", messages.Where(Function(m) Not m.Contains("HETHONG"))))
        ' Each product had no stock before, so its on-hand quantity must equal the quantity on its
        ' receipt line: 2 here and 3 on the next line.
        Assert.Equal(2.0, CDbl(Col("Select f_CurInstock from PR_Product_Store where s_Product_ID=@id", p1)))
        Assert.Equal(3.0, CDbl(Col("Select f_CurInstock from PR_Product_Store where s_Product_ID=@id", p2)))
        ' RDept was ticked, so the whole total goes to the supplier's balance: 2000 + 6000 = 8000.
        Assert.Equal(8000.0, CDbl(Col("Select m_PrepaySup from LS_Objects where s_ID=@id", sup)))
    End Sub

    ' A receipt line whose quantity was cleared, and an emptied amount box on a debt receipt: the next product
    ' is still added, and once the quantity is typed again the receipt saves.
    <Fact>
    Public Sub Import_ClearedQuantityAndAmountBoxesDoNotStopTheReceipt()
        ' This is the same setup as the previous test, with its own codes so the two tests'
        ' suppliers, stores and products stay apart.
        Dim supplier As New MLS_Objects With {.s_ID = "", .s_Object_ID = "DJ-NCCX", .s_Name = "Nhà cung cấp X", .b_Supplier = True, .b_valid = True}
        Assert.True(New BObject().UPDATEDB(supplier, False), LastError())
        Dim store = NewStore("DJ-KNHX"), term = NewTerm("DJ-KHX"), emp = NewEmployee("DJ-NVNHX")
        Dim p1 = Bought("DJ-SPX1", 1000D), p2 = Bought("DJ-SPX2", 2000D)
        Scalar("Insert into PR_FunRight_EXT(UID,FuncID,R,U,A,D) values('admin',@id,1,1,1,1)", New SqlParameter("@id", store))
        Dim saved = OnScreen(Function()
                                 Dim f As New FrmNewImports
                                 f.PageLoad()
                                 Member(f, "cboObject").Value = supplier.s_ID
                                 Member(f, "cboStore").Value = store
                                 Member(f, "cboPaymentTerm").Value = term
                                 Member(f, "cboEmployee").Value = emp
                                 Member(f, "RDept").Checked = True
                                 f.AddProduct(p1, 2, 1000, True, False)
                                 ' The grid is bound to a DataTable, so editing its rows is what a
                                 ' user's edit of the cells becomes.
                                 Dim lines = DirectCast(Member(f, "grid").DataSource, DataTable)
                                 ' DBNull stands for a quantity cell the user emptied. The next
                                 ' AddProduct has to work while this line has no quantity.
                                 lines.Rows(0)("f_Quantity") = DBNull.Value
                                 f.AddProduct(p2, 3, 2000, True, False)
                                 ' The quantity is typed back in before saving, so the save itself
                                 ' sees valid lines.
                                 lines.Rows(0)("f_Quantity") = 2
                                 ' The amount box is emptied on a debt receipt, so SAVE must treat
                                 ' an empty amount as acceptable rather than failing to parse it.
                                 Member(f, "txtMoney").Text = ""
                                 Dim ok = CBool(Invoke(f, "SAVE"))
                                 f.Close()
                                 Return ok
                             End Function)
        Assert.True(saved, LastError() & " | " & String.Join(" | ", messages.Where(Function(m) Not m.Contains("HETHONG"))))
        ' Only the second product is checked: its 3 units must reach stock, which shows the line
        ' added after the cleared one was kept.
        Assert.Equal(3.0, CDbl(Col("Select f_CurInstock from PR_Product_Store where s_Product_ID=@id", p2)))
    End Sub

    ' Tính chiết khấu on a receipt with a deleted line and a product below the lowest level of its purchase
    ' discount: the product that reaches its level still gets the level's discount, the other none.
    <Fact>
    Public Sub Import_DiscountSkipsADeletedLineAndALevelNotReached()
        ' All three products cost 1000, so the lines differ only in which products the discount
        ' programme covers.
        Dim under = Bought("DJ-SPCK1", 1000D), gone = Bought("DJ-SPCK2", 1000D), reached = Bought("DJ-SPCK3", 1000D)
        Dim b As New BDiscount_Product
        ' The validity window runs from yesterday to tomorrow, so today lies inside it. isSale is
        ' False for the purchase side, and only under and reached are listed, so gone has no
        ' discount entry.
        Dim m As New MLS_Discount_Product With {.s_ID = "", .s_Name = "CK nhập DJ", .d_FromDate = Today.AddDays(-1), .d_ToDate = Today.AddDays(1), .b_Valid = True, .isSale = False, .s_Note = "",
            .arrProduct = {under, reached}.Select(Function(p) New MPR_Discount_ProductDetail With {.s_Product_ID = p, .s_Note = ""}).ToList()}
        Assert.True(b.UPDATEDB(m), LastError())
        ' getInfo reloads the programme so each product detail carries the database id that
        ' UPDATEDBLevel needs.
        For Each d In b.getInfo(m.s_ID, True).arrProduct
            ' Each covered product gets one level of 5%. under's threshold is 100 and reached's is
            ' 1, so with identical lines only reached is expected to cross its threshold.
            Assert.True(b.UPDATEDBLevel(d.s_ID, New List(Of MPR_Discount_ProductDetail_Level) From {
                New MPR_Discount_ProductDetail_Level With {.m_MinRevenue = If(d.s_Product_ID = under, 100, 1), .f_Percentage = 5, .s_Note = ""}}), LastError())
        Next
        ' The programme is deleted in Finally even when an assert fails, so it cannot apply
        ' discounts on other tests' receipts.
        Try
            Dim discounts = OnScreen(Function()
                                         Dim f As New FrmNewImports
                                         f.PageLoad()
                                         ' Each product is added with quantity 2 at price 1000.
                                         For Each p In {under, gone, reached} : f.AddProduct(p, 2, 1000, True, False) : Next
                                         Dim lines = DirectCast(Member(f, "grid").DataSource, DataTable)
                                         ' The deleted line may stay in the table in Deleted
                                         ' state. Reading such a row's values throws, so the
                                         ' discount routine has to skip it. DataTable.Select with
                                         ' a filter ignores deleted rows, so the lookups below
                                         ' still find exactly one row per product.
                                         lines.Select("s_Product_ID='" & gone & "'").Single().Delete()
                                         ' The non-public discount routine is called by name, as
                                         ' the screen's discount command would call it.
                                         Invoke(f, "AddAllDiscount_Service")
                                         ' Single fails the test if a product does not have
                                         ' exactly one live line. The order of the result follows
                                         ' the array: under first, then reached.
                                         Dim r = {under, reached}.Select(Function(p) CDbl(lines.Select("s_Product_ID='" & p & "'").Single()("f_Discount"))).ToArray()
                                         f.Close()
                                         Return r
                                     End Function)
            ' Expected: under gets 0 because its level is not reached, and reached gets the
            ' level's 5.
            Assert.Equal({0.0, 5.0}, discounts)
        Finally
            Assert.True(b.DELETEDB(m.s_ID), LastError())
        End Try
    End Sub

    ' A quote of two products on its screen: lines added as the product picker adds them, saved.
    <Fact>
    Public Sub Quote_TwoProductsAddedOnTheScreenSave()
        ' NewObject supplies the customer id. The quote needs a customer, an employee and a
        ' payment term before SAVE.
        Dim cus = NewObject("DJ-KBG")
        Dim emp = NewEmployee("DJ-NVBG")
        Dim term = NewTerm("DJ-KH30")
        Dim p1 = NewProduct("DJ-SPQ1", "Cái"), p2 = NewProduct("DJ-SPQ2", "Cái")
        Dim id = OnScreen(Function()
                              Dim f As New FrmNewQuote
                              ' This screen is shown and pumped with DoEvents, so its Load handler
                              ' runs before the controls are set. The receipt screen is instead
                              ' prepared through PageLoad.
                              f.Show() : Application.DoEvents()
                              Member(f, "cboObject").Value = cus
                              Member(f, "cboEmployee").Value = emp
                              Member(f, "cboPaymentTerm").Value = term
                              f.AddProduct(p1, 2, 1000, True, False)
                              f.AddProduct(p2, 3, 2000, True, False)
                              ' A failed save returns an empty id, which the assert below turns
                              ' into a failure message with LastError and the dialog texts.
                              If Not CBool(Invoke(f, "SAVE")) Then Return ""
                              ' After a successful save, keySelect holds the id of the saved
                              ' quote.
                              Dim s = CStr(Member(f, "keySelect"))
                              f.Close()
                              Return s
                          End Function)
        Assert.True(id <> "", LastError() & " | " & String.Join(" | ", messages.Where(Function(m) Not m.Contains("HETHONG"))))
        ' The quote is reloaded through the BLL, and both screen lines must have been stored with
        ' it.
        Assert.Equal(2, New BLS_Quote().getInfo(id).ArrPRQuote.Count)
    End Sub

    ' A customer group's code typed with a space before it on the group screen is refused as another group's code.
    <Fact>
    Public Sub ObjectGroup_CodeTypedWithASpaceIsRefusedAsAnothersCode()
        ' The existing group "DJ-NKH" is created first, through the BLL, so the screen below has a
        ' code to clash with.
        Assert.True(New BObjectGroups().UPDATEDB(New MLS_ObjectGroups With {.s_ID = "", .s_ObjectGroup_ID = "DJ-NKH", .s_Name = "Khách sỉ"}, False), LastError())
        Dim saved = OnScreen(Function()
                                 Dim f As New FrmNewObjectGroup
                                 f.Show() : Application.DoEvents()
                                 ' The leading space must not let the code pass as a different
                                 ' one. The code is expected to be compared as "DJ-NKH" and
                                 ' refused.
                                 Member(f, "txtGroup_ID").Text = " DJ-NKH"
                                 Member(f, "txtName").Text = "Khách lẻ"
                                 Dim ok = f.Save()
                                 ' Both boxes are emptied before Close, so the form is left with
                                 ' nothing typed when it closes.
                                 Member(f, "txtGroup_ID").Text = "" : Member(f, "txtName").Text = ""
                                 f.Close()
                                 Return ok
                             End Function)
        ' The count is taken before the cleanup delete. A value of 1 shows that no second group
        ' with the same code was written.
        Dim groups = CInt(Scalar("Select count(*) from LS_ObjectGroups where s_ObjectGroup_ID='DJ-NKH'"))
        ' The groups go again: a screen with a group list starts on the first group there is (the receipt test's supplier list).
        Scalar("Delete from LS_ObjectGroups where s_ObjectGroup_ID='DJ-NKH'")
        Assert.False(saved)
        Assert.Equal(1, groups)
    End Sub

    ' The product-discount lists (programme and per-customer) reload with their lines.
    <Fact>
    Public Sub DiscountProduct_ListsReloadWithTheirLines()
        Dim prod = NewProduct("DJ-SPKM", "Cái")
        ' This is the programme list (isSale True), with one product line for the new product.
        Dim m As New MLS_Discount_Product With {.s_ID = "", .s_Name = "KM hàng", .d_FromDate = Today, .d_ToDate = Today.AddDays(5), .b_Valid = True, .isSale = True,
            .arrProduct = New List(Of MPR_Discount_ProductDetail) From {New MPR_Discount_ProductDetail With {.s_Product_ID = prod, .f_Quantity = 1}}}
        Assert.True(New BDiscount_Product().UPDATEDB(m), LastError())
        ' This is the per-customer list, tied to a new customer, with the same product line.
        Dim s As New MLS_Discount_ProductSub With {.s_ID = "", .s_Name = "KM khách", .s_ObjectID = NewObject("DJ-KHKM"), .d_FromDate = Today, .d_ToDate = Today.AddDays(5), .b_Valid = True,
            .arrProduct = New List(Of MPR_Discount_ProductDetail) From {New MPR_Discount_ProductDetail With {.s_Product_ID = prod, .f_Quantity = 1}}}
        Assert.True(New BDiscount_ProductSub().UPDATEDB(s), LastError())
        Dim lines = OnScreen(Function()
                                 Dim r As New List(Of String)
                                 ' The CType gives the array the element type Form, so both
                                 ' screens go through the same loop.
                                 For Each f As Form In {New FrmDiscount_Product, CType(New FrmDiscount_ProductSub, Form)}
                                     f.Show() : Application.DoEvents()
                                     ' Each screen is pointed at the list saved for it: the
                                     ' programme id for the first screen, the per-customer id for
                                     ' the second.
                                     Member(f, "cmbList").Value = If(TypeOf f Is FrmDiscount_Product, m.s_ID, s.s_ID)
                                     Invoke(f, "Reload")
                                     ' The first grid row after Reload must show the one product
                                     ' saved on the list.
                                     r.Add(CStr(Member(f, "Grid").Rows(0).Cells("Product_ID").Value))
                                     f.Close()
                                 Next
                                 Return r
                             End Function)
        ' Both screens must show that same product.
        Assert.Equal({prod, prod}, lines)
    End Sub

    ' A gift of 50 points is kept at 50 points, the points the exchange (frmDoidiem) takes for it.
    <Fact>
    Public Sub Gift_KeepsThePointsItCosts()
        Dim b As New B_Thethanhvien
        ' The gift table is read from the BLL, so the new row has the columns UpdateQuatang
        ' expects.
        Dim tb = b.DanhSachQuatang()
        Dim r = tb.NewRow()
        ' IsChange marks the row for saving and ID 0 marks it as new. KH holds the 50 points the
        ' exchange charges.
        r("IsChange") = True : r("ID") = 0 : r("Name") = "DJ quà 50" : r("KH") = 50 : r("NV") = False
        tb.Rows.Add(r)
        Assert.True(b.UpdateQuatang(tb), LastError())
        ' The table is read back and the gift is found by its unique name. Single fails if the
        ' gift was not stored, or was stored more than once.
        Dim back = b.DanhSachQuatang().Select("Name='DJ quà 50'").Single()
        Assert.Equal(50.0, CDbl(back("KH")))
    End Sub

    ' A bank account and a product group opened for editing and saved keep their row, line and currency.
    <Fact>
    Public Sub BankAndProductGroup_EditedAndSavedKeepIdentityLineAndCurrency()
        Dim bc As New BCurrency
        ' OrderNo_i is taken from GetMaxOrderNo, so the new currency is given an order number from
        ' the existing ones.
        Dim usd As New MOtherItem With {.s_ID = "", .s_IDKH = "DJ-USD", .s_Name = "Đô la DJ", .m_Exchange = 24000, .OrderNo_i = bc.GetMaxOrderNo()}
        Assert.True(bc.UPDATEDB(usd), LastError())
        Dim cur = usd.s_ID
        Dim bank As New MBank With {.s_ID = "", .s_Bank_ID = "DJ-TK", .s_Name = "TK đô", .i_Currency = cur}
        Assert.True(New BBank().UPDATEDB(bank), LastError())
        Dim bb As New BBranchProduct
        ' Two branches are made and the group is tied to the second. A save that fell back to
        ' another branch, such as the first, would then show in the final assert.
        Dim br1 As New MBranchProduct With {.s_ID = "", .s_BranchProduct_ID = "DJ-N1", .s_Name = "Ngành 1"}, br2 As New MBranchProduct With {.s_ID = "", .s_BranchProduct_ID = "DJ-N2", .s_Name = "Ngành 2"}
        Assert.True(bb.UPDATEDB(br1) AndAlso bb.UPDATEDB(br2), LastError())
        Dim grp As New MLS_ProductGroups With {.s_ID = "", .s_ProductGroup_ID = "DJ-NH", .s_Name = "Nhóm", .s_BranchID = br2.s_ID}
        Assert.True(New BProductGroup().UPDATEDB(grp, False), LastError())
        ' The row counts are taken before the screens run. Equal counts afterwards show the saves
        ' updated the existing rows and did not insert new ones.
        Dim banks = CInt(Scalar("Select count(*) from LS_Banks")), groups = CInt(Scalar("Select count(*) from LS_ProductGroups"))

        Dim saved = OnScreen(Function()
                                 Dim fb As New FrmNewBank
                                 ' LoadInfo is called before Show, so the screen opens on the
                                 ' existing bank. It is then saved with nothing changed.
                                 fb.LoadInfo(bank.s_ID)
                                 fb.Show() : Application.DoEvents()
                                 Dim okBank = fb.Save()
                                 fb.Close()
                                 Dim fg As New FrmNewProductGroup
                                 fg.LoadInfo(grp.s_ID)
                                 fg.Show() : Application.DoEvents()
                                 ' The product group screen's save is non-public here, so it is
                                 ' called by name.
                                 Dim okGroup = CBool(Invoke(fg, "SAVE"))
                                 fg.Close()
                                 Return okBank AndAlso okGroup
                             End Function)
        Assert.True(saved, LastError())
        Assert.Equal({banks, groups}, {CInt(Scalar("Select count(*) from LS_Banks")), CInt(Scalar("Select count(*) from LS_ProductGroups"))})
        ' The currency must survive the unchanged save.
        Assert.Equal(cur, New BBank().getInfo(bank.s_ID).i_Currency)
        ' The group must still point at the second branch, not another one.
        Assert.Equal(br2.s_ID, New BProductGroup().getInfo(grp.s_ID).s_BranchID)
    End Sub

    ' A product group added on its screen is logged as an add, and the same group edited there as an edit.
    <Fact>
    Public Sub ProductGroup_AddAndEditAreLoggedAsSuch()
        Dim br As New MBranchProduct With {.s_ID = "", .s_BranchProduct_ID = "DJ-NLOG", .s_Name = "Ngành log"}
        Assert.True(New BBranchProduct().UPDATEDB(br), LastError())
        Dim id = OnScreen(Function()
                              ' BrandID is set so the new group is tied to the branch created
                              ' above.
                              Dim fa As New FrmNewProductGroup With {.BrandID = br.s_ID}
                              fa.Show() : Application.DoEvents()
                              Member(fa, "txtPG_ID").Text = "DJ-NHLOG"
                              Member(fa, "txtName").Text = "Nhóm log"
                              ' The click handler is invoked with a null sender and
                              ' EventArgs.Empty, so saving goes through the same path as the
                              ' button.
                              Invoke(fa, "btnSave_Click", Nothing, EventArgs.Empty)
                              ' After the add, keySelect holds the new group's id, which is used
                              ' to reopen it in edit mode.
                              Dim s = CStr(Member(fa, "keySelect"))
                              fa.Close()
                              Dim fe As New FrmNewProductGroup
                              fe.LoadInfo(s)
                              fe.Show() : Application.DoEvents()
                              Member(fe, "txtName").Text = "Nhóm log sửa"
                              ' Saving again after LoadInfo should be logged as an edit of the
                              ' same group.
                              Invoke(fe, "btnSave_Click", Nothing, EventArgs.Empty)
                              Return s
                          End Function)
        Assert.Equal("Nhóm log sửa", New BProductGroup().getInfo(id).s_Name)
        ' Events are matched by the group code in quotes inside s_Desc, and by event type.
        Dim logged = Function(type As Integer) CInt(Scalar("Select count(*) from PR_Events where s_Desc like @d and i_TypeID=@t", New SqlParameter("@d", "%'DJ-NHLOG'%"), New SqlParameter("@t", type)))
        ' Exactly one add and one edit must be logged for the code.
        Assert.Equal({1, 1}, {logged(TypeEvents.Add), logged(TypeEvents.Edit)})
    End Sub

    ' On a new database the first customer saved gets a numbered id, and so does the next.
    <Fact>
    Public Sub Object_FirstCustomerOnANewDatabaseGetsANumberedId()
        ' A separate, fresh database is created and made current, so the first customer is saved
        ' where no customer exists yet.
        Fx.AddDatabase("DbJobsFirst")
        UseDatabase("DbJobsFirst")
        Try
            Dim first As New MLS_Objects With {.s_ID = "", .s_Object_ID = "KH1", .s_Name = "Khách đầu"}
            Assert.True(New BObject().UPDATEDB(first, False))
            Dim second As New MLS_Objects With {.s_ID = "", .s_Object_ID = "KH2", .s_Name = "Khách sau"}
            Assert.True(New BObject().UPDATEDB(second, False))
            ' The id must be "Obj_" followed only by digits, and the second customer's id must
            ' differ from the first's.
            Assert.Matches("^Obj_\d+$", first.s_ID)
            Assert.NotEqual(first.s_ID, second.s_ID)
        Finally
            ' The shared test database is restored in Finally, so later tests never run against
            ' the fresh one.
            UseDatabase(TestDatabase)
        End Try
    End Sub

    ' The program's config saves on a new database once the conversion formula its screen asks is filled.
    <Fact>
    Public Sub Config_SavesAfterFillingWhatTheScreenAsks()
        Dim r = OnScreen(Function()
                             Dim f As New frmConfigProgram
                             f.Show() : Application.DoEvents()
                             ' The conversion formula box is the one the screen requires before
                             ' Save.
                             Member(f, "txtCongthuc").Text = "*"
                             ' After a login with right 101 (VAT invoices) the screen also asks for the invoice symbol and width.
                             If Member(f, "txtSymbol").Text = "" Then Member(f, "txtSymbol").Text = "AA/26E"
                             ' The width is filled only when the loaded value is not numeric, so a
                             ' valid loaded value is kept.
                             If Not IsNumeric(Member(f, "txtnChar").Text) Then Member(f, "txtnChar").Text = "5"
                             ' Save is called by name. The assert below receives only the dialog
                             ' texts that explain a refusal.
                             Dim ok = CBool(Invoke(f, "Save"))
                             f.Close()
                             Return ok
                         End Function)
        Assert.True(r, String.Join(" | ", messages.Where(Function(m) Not m.Contains("HETHONG"))))
    End Sub

    ' Sorting products by letters and digits, ticked while automatic product codes are on, stays ticked and turns the codes off.
    <Fact>
    Public Sub Config_SortingTickedOverAutoCodesStaysTicked()
        Dim r = OnScreen(Function()
                             Dim f As New frmConfigProgram
                             f.Show() : Application.DoEvents()
                             ' The loaded states are remembered so they can be put back before
                             ' closing.
                             Dim auto As Boolean = Member(f, "ChAutoProduct").Checked, sort As Boolean = Member(f, "chkSortProduct").Checked
                             Member(f, "ChAutoProduct").Checked = True
                             Member(f, "chkSortProduct").Checked = True
                             ' Both ticks are read after both boxes are set. Ticking sort while
                             ' auto codes are on should keep sort ticked and clear auto, giving
                             ' {True, False}.
                             Dim ticks = {CBool(Member(f, "chkSortProduct").Checked), CBool(Member(f, "ChAutoProduct").Checked)}
                             ' Put back as loaded, so closing asks nothing and saves nothing.
                             Member(f, "chkSortProduct").Checked = sort
                             Member(f, "ChAutoProduct").Checked = auto
                             f.Close()
                             Return ticks
                         End Function)
        Assert.Equal({True, False}, r)
    End Sub

    ' The customer code preview of plain numbers (type 0) with length 3 shows 001.
    <Fact>
    Public Sub Config_CustomerCodePreviewPadsToTheLength()
        OnScreen(Function()
                     Dim f As New frmConfigProgram
                     f.Show() : Application.DoEvents()
                     ' The three settings are remembered as loaded, so they can be put back before
                     ' closing.
                     Dim auto As Boolean = Member(f, "ChAutoOb").Checked, type As Integer = Member(f, "CmbtypeOb").SelectedIndex, len As String = Member(f, "TxtLenOb").Text
                     Member(f, "ChAutoOb").Checked = True
                     Member(f, "CmbtypeOb").SelectedIndex = 0
                     Member(f, "TxtLenOb").Text = "3"
                     ' The preview button's handler is called with the form as sender. The preview
                     ' appears in a message box, which CloseDialogs records.
                     Invoke(f, "btnTestOb_Click", f, EventArgs.Empty)
                     ' Put back as loaded, so closing asks nothing and saves nothing.
                     Member(f, "TxtLenOb").Text = len
                     Member(f, "CmbtypeOb").SelectedIndex = type
                     Member(f, "ChAutoOb").Checked = auto
                     f.Close()
                     Return True
                 End Function)
        ' Assert.Contains compares whole items, so one recorded message must be exactly "001":
        ' plain numbers of length 3 pad the first code, 1, to 001.
        Assert.Contains("001", messages)
    End Sub

    ' The my-desk config screen and the web layout screen offer their entries.
    <Fact>
    Public Sub MyDeskAndWebLayout_ScreensOfferTheirEntries()
        Dim counts = OnScreen(Function()
                                  Dim f As New frmMyDeskConfig
                                  f.Show() : Application.DoEvents()
                                  ' The counts taken are the rows of the module grid and of the
                                  ' two list combos.
                                  Dim n = {Member(f, "Grid1").Rows.Count, Member(f, "cboList").Rows.Count, Member(f, "cboBHList").Rows.Count}
                                  f.Close()
                                  Dim w As New frmFormatwebdisplay
                                  w.Show() : Application.DoEvents()
                                  Dim n2 = Member(w, "cboGroup").Rows.Count
                                  w.Close()
                                  Return n.Concat({n2}).ToArray()
                              End Function)
        ' Every count must be positive. The failure message lists all four counts.
        Assert.True(counts.All(Function(c) c > 0), String.Join(",", counts))
    End Sub

    ' My desk saved with Home in list mode on its first entry and the DM list left empty: DM keeps no list
    ' of its own, not Home's.
    <Fact>
    Public Sub MyDesk_EmptyListOfOneModuleDoesNotTakeTheListOfTheModuleBefore()
        Dim homeList = OnScreen(Function()
                                    Dim f As New frmMyDeskConfig
                                    f.Show() : Application.DoEvents()
                                    ' List mode is chosen for Home, and the first list on offer is
                                    ' picked as its list.
                                    Member(f, "radListDisplay").Checked = True
                                    Dim home = Member(f, "cboList")
                                    home.Value = home.Rows(0).Cells("s_ID").Value
                                    ' The second radio button moves to the DM entry, whose list is
                                    ' then left empty.
                                    Member(f, "radDMList").Checked = True
                                    Member(f, "cboDMList").Value = Nothing
                                    Assert.True(CBool(Invoke(f, "SAVE")), LastError())
                                    f.Close()
                                    ' The Home list id that was picked is returned, to compare
                                    ' with what was stored.
                                    Return CInt(home.Value)
                                End Function)
        ' A non-zero Home id keeps the last assert meaningful, since DM's empty list is stored as
        ' 0.
        Assert.NotEqual(0, homeList)
        Assert.Equal(homeList, CInt(Col("Select i_List from PR_ConfigMyDeskMode where UID='admin' and s_ModuleID=@id", "Home")))
        ' DM must be stored with 0, not with the Home list id picked for the entry before it.
        Assert.Equal(0, CInt(Col("Select i_List from PR_ConfigMyDeskMode where UID='admin' and s_ModuleID=@id", "DM")))
    End Sub

    ''' <summary>A product with its purchase price, the price a receipt line starts from.</summary>
    Private Function Bought(ByVal code As String, ByVal price As Decimal) As String
        ' The purchase price and the sale price are both set to the price given, so a receipt line
        ' starts from that price.
        Dim p As New MProduct With {.s_ID = "", .s_Product_ID = code, .s_Name = "Hàng " & code, .s_Unit = "Cái", .m_UnitPurchase = price, .m_UnitPrice = price}
        Assert.True(New DAL.DALLS_Products().UPDATEDB(p, False), LastError())
        ' UPDATEDB fills s_ID, which is what the receipt lines and discount details refer to.
        Return p.s_ID
    End Function

    ' ---- screens on an STA thread, with every message box noted and closed ----
    Private ReadOnly messages As New List(Of String)

    ''' <summary>
    ''' Forms need a single-threaded apartment thread, so each session runs on its own STA thread.
    ''' The timer is created on that thread, so its Tick only fires while that thread pumps
    ''' messages, for example inside a modal dialog's loop or in DoEvents. That is what lets
    ''' CloseDialogs end dialogs that would otherwise block f.
    ''' </summary>
    Private Function OnScreen(Of T)(ByVal f As Func(Of T)) As T
        ' result and ex are set on the screen thread and read here only after Join, so the
        ' lambda's outcome or failure is handed back to the test thread.
        Dim result As T, ex As Exception = Nothing
        Dim th As New Thread(Sub()
                                 Dim closer As New Windows.Forms.Timer With {.Interval = 150}
                                 AddHandler closer.Tick, AddressOf CloseDialogs
                                 closer.Start()
                                 Try
                                     result = f()
                                 Catch e As Exception
                                     ex = e
                                 Finally
                                     closer.Stop()
                                 End Try
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        ' A background thread cannot keep the test process alive if a screen never returns after
        ' the timeout.
        th.IsBackground = True
        th.Start()
        ' If the thread has not finished within three minutes, the test fails with a timeout
        ' instead of hanging.
        If Not th.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("a screen stayed open modally")
        ' The inner exception is preferred when there is one, and the recorded dialog texts are
        ' added so the failure shows what the screen said.
        If ex IsNot Nothing Then Throw New Exception(If(ex.InnerException, ex).ToString() & vbLf & String.Join(" | ", messages.Where(Function(m) Not m.Contains("HETHONG"))), ex)
        Return result
    End Function

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' The open forms are copied to a list first, so forms closing during the loop do not
        ' change the collection being enumerated.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            ' A private msgbox_text field, where the dialog type has one, gives the message text.
            ' Otherwise only the dialog's type name is recorded.
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            messages.Add(If(text IsNot Nothing, CStr(text.GetValue(f)), f.GetType().Name))
            ' The form is copied into a local so the queued lambda holds this dialog.
            Dim form = f
            ' BeginInvoke queues the close on the dialog's own thread, so it runs after this Tick
            ' returns. MessageBoxForm is answered Yes by setting DialogResult, which also closes
            ' it. Every other modal dialog is simply closed.
            f.BeginInvoke(Sub()
                              If form.GetType().Name = "MessageBoxForm" Then form.DialogResult = DialogResult.Yes Else form.Close()
                          End Sub)
        Next
    End Sub

    Private Shared Function Invoke(ByVal o As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' The method is found among public and non-public instance methods by case-insensitive
        ' name. Its parameters must cover the arguments given, and every extra parameter must be
        ' optional. Example: Invoke(f, "SAVE") matches a SAVE with no parameters or only optional
        ' ones. First throws if nothing matches, and picks the first match if there are overloads.
        Dim m = o.GetType().GetMethods(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance).First(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase) AndAlso x.GetParameters().Length >= args.Length AndAlso x.GetParameters().Skip(args.Length).All(Function(p) p.IsOptional))
        ' Each optional parameter not supplied gets its declared default value.
        Dim all = args.Concat(m.GetParameters().Skip(args.Length).Select(Function(p) p.DefaultValue)).ToArray()
        Try
            Return m.Invoke(o, all)
        Catch ex As TargetInvocationException
            ' The exception thrown inside the method is rethrown with its original stack, so the
            ' test sees it and not the TargetInvocationException wrapper.
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            ' This line is never reached, because the line above always throws.
            Return Nothing
        End Try
    End Function
End Class
