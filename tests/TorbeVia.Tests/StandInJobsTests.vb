Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Desktop

' Everyday jobs that stopped in the grid, combo, Excel and head-office stand-ins, each through its screen after login.
<Collection("SqlServer")>
Public Class StandInJobsTests
    Inherits DbTestBase
    Implements IClassFixture(Of ServersFixture)

    ' The messages and dialogs the screen showed (closed by the closer).
    Private ReadOnly shown As New List(Of String), closing As New HashSet(Of Form)
    Private Shared loggedIn As Boolean
    ' The file name a save dialog is given (else it is closed).
    Private saveAs As String

    Private ReadOnly Srv As ServersFixture

    Public Sub New(ByVal fx As SqlServerFixture, ByVal srv As ServersFixture)
        MyBase.New(fx)
        Me.Srv = srv
    End Sub

    ' Job: a delivery of two products lowers their stock and raises the customer's debt.
    <Fact>
    Public Sub NewOrder_DeliveryOfTwoProductsLowersStockAndRaisesDebt()
        Dim store = OwnStore("SI-KXH"), cus = NewObject("SI-KHXH"), emp = NewEmployee("SI-NVXH"), term = NewTerm("SI-KHXH")
        NewProduct("SI-SPX1", "Cái") : NewProduct("SI-SPX2", "Cái")
        OnScreen(Of FrmNewOrder)(Sub(f)
                                     Field(Of UltraCombo)(f, "cboObject").Value = cus
                                     Field(Of UltraCombo)(f, "cboStore").Value = store
                                     Field(Of UltraCombo)(f, "cboEmployee").Value = emp
                                     Field(Of UltraCombo)(f, "cboPaymentTerm").Value = term
                                     Scan(f, "SI-SPX1") : Scan(f, "SI-SPX2")
                                     Assert.Equal(2, Field(Of UltraGrid)(f, "grid").Rows.Count)
                                     Tool(f, "btnSave")
                                 End Sub)
        Assert.True(Instock("SI-SPX1") = -1 AndAlso Instock("SI-SPX2") = -1, String.Join(" | ", shown))
        Assert.True(CDbl(Scalar("Select m_PrepayCus from LS_Objects where s_ID=@id", New SqlParameter("@id", cus))) = 20000, String.Join(" | ", shown))
    End Sub

    ' Job: a customer return of a product raises its stock.
    <Fact>
    Public Sub NewImportReturns_CustomerReturnRaisesStock()
        Dim store = OwnStore("SI-KTL"), cus = NewObject("SI-KHTL"), emp = NewEmployee("SI-NVTL")
        NewProduct("SI-SPTL", "Cái")
        OnScreen(Of frmNewImportReturns)(Sub(f)
                                             Field(Of UltraCombo)(f, "cboObject").Value = cus
                                             Field(Of UltraCombo)(f, "cboStore").Value = store
                                             Field(Of UltraCombo)(f, "cboEmployee").Value = emp
                                             Scan(f, "SI-SPTL")
                                             Tool(f, "btnSave")
                                         End Sub)
        Assert.True(Instock("SI-SPTL") = 1, String.Join(" | ", shown))
    End Sub

    ' Jobs: a warranty receipt from a customer and a repair dispatch to a supplier keep their two lines.
    <Fact>
    Public Sub Maintenance_ReceiptAndRepairDispatchKeepTheirTwoLines()
        Dim cus = NewObject("SI-KHBH"), sup = NewSupplier("SI-NCCBH"), emp = NewEmployee("SI-NVBH")
        NewProduct("SI-SPB1", "Cái") : NewProduct("SI-SPB2", "Cái")
        OnScreen(Of frmNewInMaintenance)(Sub(f)
                                             Field(Of UltraCombo)(f, "cboObject").Value = cus
                                             Field(Of UltraCombo)(f, "cboEmpReceice").Value = emp
                                             Scan(f, "SI-SPB1") : Scan(f, "SI-SPB2")
                                             Tool(f, "btnSave")
                                         End Sub)
        Assert.True(2 = CInt(Scalar("Select count(distinct d.ProductId) from Pr_InMaintenance_Detail d join LS_Products p on p.s_ID=d.ProductId where p.s_Product_ID like 'SI-SPB%'")), String.Join(" | ", shown))
        OnScreen(Of frmNewInMaintenance_Supplier)(Sub(f)
                                                      Field(Of UltraCombo)(f, "cboObject").Value = sup
                                                      Field(Of UltraCombo)(f, "cboEmpReceice").Value = emp
                                                      Scan(f, "SI-SPB1") : Scan(f, "SI-SPB2")
                                                      Tool(f, "btnSave")
                                                  End Sub)
        Assert.True(2 = CInt(Scalar("Select count(distinct d.ProductId) from Pr_InMaintenance_Supplier_Detail d join LS_Products p on p.s_ID=d.ProductId where p.s_Product_ID like 'SI-SPB%'")), String.Join(" | ", shown))
    End Sub

    ' Jobs: a line deleted from a warranty receipt or a repair dispatch (detail grids bound to a list of lines) leaves
    ' the total and is not saved.
    <Fact>
    Public Sub Maintenance_DeletedLineLeavesTheTotalAndIsNotSaved()
        Dim cus = NewObject("SI-KHXBH"), sup = NewSupplier("SI-NCCXBH"), emp = NewEmployee("SI-NVXBH")
        NewProduct("SI-XBH1", "Cái") : NewProduct("SI-XBH2", "Cái")
        Dim totals As New List(Of String)
        ' Both lines charged 1000, then the first deleted as the grid's Delete key does.
        Dim deleteFirst = Sub(f As Form)
                              Dim grid = Field(Of UltraGrid)(f, "grid")
                              For Each line In CType(grid.DataSource, IList)
                                  CallByName(line, "tinhphi", CallType.Let, True) : CallByName(line, "Price", CallType.Let, 1000)
                              Next
                              grid.Selected.Rows.Clear() : grid.Rows(0).Selected = True
                              grid.PerformAction(UltraGridAction.DeleteRows)
                              Application.DoEvents()
                              totals.Add(grid.Rows.Count & ":" & Double.Parse(Field(Of Control)(f, "txtTotal").Text))
                          End Sub
        OnScreen(Of frmNewInMaintenance)(Sub(f)
                                             Field(Of UltraCombo)(f, "cboObject").Value = cus
                                             Field(Of UltraCombo)(f, "cboEmpReceice").Value = emp
                                             Scan(f, "SI-XBH1") : Scan(f, "SI-XBH2")
                                             deleteFirst(f)
                                             Tool(f, "btnSave")
                                         End Sub)
        Assert.True("SI-XBH2" = CStr(Scalar("Select max(p.s_Product_ID) from Pr_InMaintenance_Detail d join LS_Products p on p.s_ID=d.ProductId where p.s_Product_ID like 'SI-XBH%' having count(*)=1")), String.Join(" | ", shown))
        OnScreen(Of frmNewInMaintenance_Supplier)(Sub(f)
                                                      Field(Of UltraCombo)(f, "cboObject").Value = sup
                                                      Field(Of UltraCombo)(f, "cboEmpReceice").Value = emp
                                                      Scan(f, "SI-XBH1") : Scan(f, "SI-XBH2")
                                                      deleteFirst(f)
                                                      Tool(f, "btnSave")
                                                  End Sub)
        Assert.True("SI-XBH2" = CStr(Scalar("Select max(p.s_Product_ID) from Pr_InMaintenance_Supplier_Detail d join LS_Products p on p.s_ID=d.ProductId where p.s_Product_ID like 'SI-XBH%' having count(*)=1")), String.Join(" | ", shown))
        Assert.Equal({"1:1000", "1:1000"}, totals)
    End Sub

    ' Jobs: opening stock and opening debts save the values typed into their grids (each typed cell marks its row).
    <Fact>
    Public Sub BeginProductAndDebt_SaveTypedValues()
        Dim store = OwnStore("SI-KDK"), cus = NewObject("SI-KHDK")
        NewProduct("SI-SPDK", "Cái")
        OnScreen(Of FrmBeginProduct)(Sub(f)
                                         Field(Of UltraCombo)(f, "cmbStore").Value = store
                                         Field(Of UltraCombo)(f, "cboGroup").Value = "0"
                                         Dim grid = Field(Of UltraGrid)(f, "Grid")
                                         TypeCell(grid, grid.Rows.Cast(Of UltraGridRow).Single(Function(r) CStr(r.Cells("proID").Value) = "SI-SPDK"), "f_QuantityBegin", "7")
                                         Field(Of IButtonControl)(f, "btnSave").PerformClick()
                                     End Sub)
        Assert.True(Instock("SI-SPDK") = 7, String.Join(" | ", shown))
        OnScreen(Of FrmBeginDebt)(Sub(f)
                                      Dim grid = Field(Of UltraGrid)(f, "Grid")
                                      TypeCell(grid, grid.Rows.Cast(Of UltraGridRow).Single(Function(r) CStr(r.Cells("s_ID").Value) = cus), "m_FirstIncome", "150000")
                                      Field(Of IButtonControl)(f, "btnSave").PerformClick()
                                  End Sub)
        Assert.True(150000 = CDbl(Scalar("Select m_FirstIncome from LS_Objects where s_ID=@id", New SqlParameter("@id", cus))), String.Join(" | ", shown))
    End Sub

    ' Jobs: opening stock and opening debts keep the values typed when the screen is activated again before the
    ' save, as it is after a message box or the import's progress window.
    <Fact>
    Public Sub BeginProductAndDebt_KeepTypedValuesWhenActivatedAgain()
        Dim store = OwnStore("SI-KDA"), cus = NewObject("SI-KHDA")
        NewProduct("SI-SPDA", "Cái")
        OnScreen(Of FrmBeginProduct)(Sub(f)
                                         Field(Of UltraCombo)(f, "cmbStore").Value = store
                                         Field(Of UltraCombo)(f, "cboGroup").Value = "0"
                                         Activate(f) ' the first activation, right after Load
                                         Dim grid = Field(Of UltraGrid)(f, "Grid")
                                         TypeCell(grid, grid.Rows.Cast(Of UltraGridRow).Single(Function(r) CStr(r.Cells("proID").Value) = "SI-SPDA"), "f_QuantityBegin", "9")
                                         grid.UpdateData() ' the row is committed as the grid loses the focus to the other window
                                         Activate(f)
                                         Field(Of IButtonControl)(f, "btnSave").PerformClick()
                                     End Sub)
        Assert.True(Instock("SI-SPDA") = 9, String.Join(" | ", shown))
        OnScreen(Of FrmBeginDebt)(Sub(f)
                                      Activate(f)
                                      Dim grid = Field(Of UltraGrid)(f, "Grid")
                                      TypeCell(grid, grid.Rows.Cast(Of UltraGridRow).Single(Function(r) CStr(r.Cells("s_ID").Value) = cus), "m_FirstIncome", "120000")
                                      grid.UpdateData()
                                      Activate(f)
                                      Field(Of IButtonControl)(f, "btnSave").PerformClick()
                                  End Sub)
        Assert.True(120000 = CDbl(Scalar("Select m_FirstIncome from LS_Objects where s_ID=@id", New SqlParameter("@id", cus))), String.Join(" | ", shown))
    End Sub

    ' Jobs: the discount dialogs that pick products (enclosed goods of a level, a supplier's level, a product's gifts, and
    ' a supplier's product list) add the product selected in a pick list sorted by a column, as its header sorts it.
    <Fact>
    Public Sub DiscountPickLists_AddTheProductSelectedInASortedList()
        Dim ids = {"SI-SPS1", "SI-SPS2", "SI-SPS3"}.Select(Function(c) NewProduct(c, "Cái")).ToList()
        Dim added As New List(Of String), chosen As New List(Of String)
        Dim cwd = Environment.CurrentDirectory
        Environment.CurrentDirectory = Fx.DataFolder
        Try
            OnUi(Sub()
                     Login()
                     Dim l1 As New List(Of TorbeVia.Model.MPR_DiscountDetail_Enclose), l2 As New List(Of TorbeVia.Model.MPR_DiscountDetail_Enclose)
                     Dim g1 As New List(Of TorbeVia.Model.MPR_Discount_ProductDetail_Enclose), g2 As New List(Of TorbeVia.Model.MPR_Discount_ProductDetail_Enclose)
                     Dim sup As New FrmNewDiscount_ProductSub
                     ' Each screen with what it added, by product id.
                     Dim screens As New List(Of KeyValuePair(Of Form, Func(Of IEnumerable(Of String)))) From {
                         New KeyValuePair(Of Form, Func(Of IEnumerable(Of String)))(New FrmDiscount_Enclose(l1, 0), Function() l1.Select(Function(x) x.s_Product_ID)),
                         New KeyValuePair(Of Form, Func(Of IEnumerable(Of String)))(New FrmDiscount_EncloseSup(l2, 0), Function() l2.Select(Function(x) x.s_Product_ID)),
                         New KeyValuePair(Of Form, Func(Of IEnumerable(Of String)))(New FrmDiscount_Product_Enclose(g1, ""), Function() g1.Select(Function(x) x.s_EncloseProduct_ID)),
                         New KeyValuePair(Of Form, Func(Of IEnumerable(Of String)))(New FrmDiscount_Product_EncloseSub(g2, ""), Function() g2.Select(Function(x) x.s_EncloseProduct_ID)),
                         New KeyValuePair(Of Form, Func(Of IEnumerable(Of String)))(sup, Function() CType(Field(Of UltraGrid)(sup, "Grid").DataSource, IList(Of TorbeVia.Model.MPR_Discount_ProductDetail)).Select(Function(x) x.s_Product_ID))}
                     For Each s In screens
                         Using f = s.Key
                             f.Show() : Application.DoEvents()
                             Dim products = Field(Of UltraGrid)(f, "GridProduct")
                             products.DisplayLayout.Bands(0).SortedColumns.Add("s_Product_ID", True)
                             Dim table = CType(products.DataSource, DataTable)
                             ' A product the sort moved away from its place in the table.
                             Dim row = products.Rows.Cast(Of UltraGridRow).First(Function(r) ids.Contains(CStr(r.Cells("s_ID").Value)) AndAlso r.Index <> table.Rows.IndexOf(DirectCast(r.ListObject, DataRowView).Row))
                             chosen.Add(f.Name & ":" & CStr(row.Cells("s_ID").Value))
                             products.ActiveRow = row
                             products.Selected.Rows.Clear()
                             products.Selected.Rows.Add(row)
                             Field(Of IButtonControl)(f, If(TypeOf f Is FrmNewDiscount_ProductSub, "btnSelect", "btnAdd")).PerformClick()
                             Application.DoEvents()
                             added.Add(f.Name & ":" & String.Join(",", s.Value.Invoke()))
                         End Using
                     Next
                 End Sub)
        Finally
            Environment.CurrentDirectory = cwd
        End Try
        Assert.Equal(chosen, added)
    End Sub

    ' Jobs: the gift dialogs (of a level, a supplier's level and a product's discount line) left with Esc keep the gifts chosen before.
    <Fact>
    Public Sub DiscountGiftDialogs_EscKeepsTheGiftsChosenBefore()
        Dim id = NewProduct("SI-SPQ1", "Cái")
        Dim l1 As New List(Of TorbeVia.Model.MPR_DiscountDetail_Enclose) From {New TorbeVia.Model.MPR_DiscountDetail_Enclose With {.s_Product_ID = id, .Product_IDchar = "SI-SPQ1", .Product_Name = "Hàng SI-SPQ1", .f_Quantity = 1}}
        Dim l2 As New List(Of TorbeVia.Model.MPR_DiscountDetail_Enclose) From {New TorbeVia.Model.MPR_DiscountDetail_Enclose With {.s_Product_ID = id, .Product_IDchar = "SI-SPQ1", .Product_Name = "Hàng SI-SPQ1", .f_Quantity = 1}}
        Dim g As New List(Of TorbeVia.Model.MPR_Discount_ProductDetail_Enclose) From {New TorbeVia.Model.MPR_Discount_ProductDetail_Enclose With {.s_EncloseProduct_ID = id, .s_EncloseProduct_IDchar = "SI-SPQ1", .Product_Name = "Hàng SI-SPQ1", .f_EncloseQuantity = 1}}
        Dim cwd = Environment.CurrentDirectory
        Environment.CurrentDirectory = Fx.DataFolder
        Try
            OnUi(Sub()
                     Login()
                     For Each f As Form In {New FrmDiscount_Enclose(l1, 0), New FrmDiscount_EncloseSup(l2, 0), New FrmDiscount_Product_EncloseSub(g, "")}
                         Using f
                             f.Show() : Application.DoEvents()
                             Field(Of IButtonControl)(f, "btnExit").PerformClick()
                             Application.DoEvents()
                         End Using
                     Next
                 End Sub)
        Finally
            Environment.CurrentDirectory = cwd
        End Try
        Assert.Equal({id, id, id}, {String.Join(",", l1.Select(Function(x) x.s_Product_ID)), String.Join(",", l2.Select(Function(x) x.s_Product_ID)), String.Join(",", g.Select(Function(x) x.s_EncloseProduct_ID))})
    End Sub

    ' Job: a product's sale price on its price dialog, worked out from a percentage over the purchase price
    ' (20, then 0 over a typed price), and a price entered for a product with no purchase price yet.
    <Fact>
    Public Sub UnitPrice_PercentageAndPriceEnteredWorkOutEachOther()
        Dim prices As New List(Of Decimal)
        Dim cwd = Environment.CurrentDirectory
        Environment.CurrentDirectory = Fx.DataFolder
        Try
            OnUi(Sub()
                     Login()
                     For Each c In {({100000D, 0D, 20D}), ({100000D, 120000D, 0D}), ({0D, 50000D, -1D})}
                         Using f As New FrmNewUnitPrice(New List(Of TorbeVia.Model.MPR_Product_UnitPrices), c(0))
                             f.Show() : Application.DoEvents()
                             Dim price = Field(Of Control)(f, "txtUnitPrice"), percent = Field(Of Control)(f, "txtPriceImport")
                             If c(1) <> 0 Then price.Text = c(1).ToString()
                             If c(2) >= 0 Then percent.Text = c(2).ToString()
                             Key(If(c(2) >= 0, percent, price), Keys.Enter)
                             prices.Add(CDec(price.Text))
                         End Using
                     Next
                 End Sub)
        Finally
            Environment.CurrentDirectory = cwd
        End Try
        Assert.Equal({120000D, 100000D, 50000D}, prices)
    End Sub

    ' Job: product discount lines (for customers, and a supplier's) keep the quantities typed; each edit formats the lines again.
    <Fact>
    Public Sub DiscountProduct_LinesKeepTypedQuantities()
        NewProduct("SI-SPK1", "Cái") : NewProduct("SI-SPK2", "Cái")
        Dim sup = NewSupplier("SI-NCCK")
        Dim fill = Sub(f As Form, name As String)
                       Field(Of Control)(f, "txtName").Text = name
                       Dim products = Field(Of UltraGrid)(f, "GridProduct")
                       Dim mine = products.Rows.Cast(Of UltraGridRow).Where(Function(x) CStr(x.Cells("s_Product_ID").Value).StartsWith("SI-SPK")).ToList()
                       products.ActiveRow = mine(0)
                       products.Selected.Rows.Clear()
                       products.Selected.Rows.AddRange(mine.ToArray())
                       Field(Of IButtonControl)(f, "btnSelect").PerformClick()
                       Dim grid = Field(Of UltraGrid)(f, "Grid")
                       Assert.Equal(2, grid.Rows.Count)
                       ' The grid opens its cells for typing by the saved layout (HETHONG.mdb), which isn't here: the typed
                       ' quantities go in as the grid commits an edit.
                       grid.Rows(0).Cells("f_Quantity").Value = 3
                       grid.Rows(1).Cells("f_Quantity").Value = 5
                       Tool(f, "btnsave")
                   End Sub
        OnScreen(Of FrmNewDiscount_Product)(Sub(f) fill(f, "KM SI"))
        Assert.True({3.0, 5.0}.SequenceEqual(Quantities("PR_Discount_ProductDetail", "SI-SPK")), String.Join(" | ", shown))
        OnScreen(Of FrmNewDiscount_ProductSub)(Sub(f)
                                                   Field(Of UltraCombo)(f, "cboObject").Value = sup
                                                   fill(f, "KM NCC SI")
                                               End Sub)
        Assert.True({3.0, 5.0}.SequenceEqual(Quantities("PR_Discount_ProductDetailSub", "SI-SPK")), String.Join(" | ", shown))
    End Sub

    ' Job: a product saves with the group picked from the list (typing filters the list, the arrow picks a row).
    <Fact>
    Public Sub NewProduct_SavesWithTheGroupPickedFromTheList()
        Scalar("Insert into LS_ProductGroups(s_ID,s_ProductGroup_ID,s_Name) values('SI-NH','SI-NH',N'Nhóm bia SI')")
        OnScreen(Of FrmNewProduct)(Sub(f)
                                       Field(Of Control)(f, "txtProduct_ID").Text = "SI-SPNH"
                                       Field(Of Control)(f, "txtName").Text = "Bia SI"
                                       Field(Of Control)(f, "cboUnit").Text = "Lon"
                                       Dim group = Field(Of UltraCombo)(f, "cboGroup")
                                       group.Textbox.Clear()
                                       group.Textbox.AppendText("bia SI")
                                       Key(group.Textbox, Keys.I)
                                       Key(group.Textbox, Keys.Down)
                                       Tool(f, "btnSave")
                                   End Sub)
        ' Read by name: once the program's config is saved, the group's choice suggests the product's code.
        Assert.True("SI-NH" = CStr(Scalar("Select s_ProductGroupID from LS_Products where s_Name=N'Bia SI'")), String.Join(" | ", shown))
    End Sub

    ' Job: Enter in the emptied quantity box of a sales order, a purchase order or a transfer is taken without an error.
    <Fact>
    Public Sub EntryScreens_EnterInAnEmptiedQuantityBoxIsTaken()
        Dim enter As Action(Of Form) = Sub(f)
                                           Dim q = Field(Of Control)(f, "txtQuantity")
                                           q.Text = ""
                                           Key(q, Keys.Enter)
                                       End Sub
        OnScreen(Of FrmNewPurchaseOrder)(AddressOf enter.Invoke)
        OnScreen(Of FrmNewPurchaseImport)(AddressOf enter.Invoke)
        OnScreen(Of FrmNewTransfer)(AddressOf enter.Invoke)
    End Sub

    ' Jobs: a purchase order saves the two lines added with Enter and the quantities typed into them.
    <Fact>
    Public Sub NewPurchaseImport_OrderSavesTwoTypedLines()
        Dim sup = NewSupplier("SI-NCCMH"), emp = NewEmployee("SI-NVMH"), term = NewTerm("SI-KHMH")
        NewProduct("SI-SPM1", "Cái") : NewProduct("SI-SPM2", "Cái")
        OnScreen(Of FrmNewPurchaseImport)(Sub(f)
                                              Field(Of UltraCombo)(f, "cboObject").Value = sup
                                              Field(Of UltraCombo)(f, "cboEmployee").Value = emp
                                              Field(Of UltraCombo)(f, "cboPaymentTerm").Value = term
                                              Dim grid = Field(Of UltraGrid)(f, "grid")
                                              Scan(f, "SI-SPM1") : TypeCell(grid, grid.Rows(0), "f_Quantity", "4")
                                              Scan(f, "SI-SPM2") : TypeCell(grid, grid.Rows(1), "f_Quantity", "6")
                                              Tool(f, "btnSave")
                                          End Sub)
        Assert.True({4.0, 6.0}.SequenceEqual(Quantities("PR_PurchaseImportDetails", "SI-SPM")), String.Join(" | ", shown))
    End Sub

    ' Job: a VAT invoice saves the two lines added and the quantities typed into them.
    <Fact>
    Public Sub ServicesPS_VatInvoiceSavesTwoTypedLines()
        Scalar("Insert into tblSoHieuVNPT(Kyhieu,Mauso,IsMST) values('SI/26E','01GTKT0/001',0)")
        NewProduct("SI-SPV1", "Cái") : NewProduct("SI-SPV2", "Cái")
        Scalar("Insert into LS_ProductGroups(s_ID,s_ProductGroup_ID,s_Name) values('SI-NHV','SI-NHV',N'Dịch vụ SI')")
        Scalar("Update LS_Products set s_ProductGroupID='SI-NHV' where s_Product_ID like 'SI-SPV%'")
        OnScreen(Of frmServicesPS)(Sub(f)
                                       Field(Of CheckBox)(f, "ChObj").Checked = False ' a guest, no customer of the list
                                       Field(Of Control)(f, "txtGuest").Text = "Khách SI"
                                       Field(Of UltraCombo)(f, "cboGroup").Value = "SI-NHV"
                                       Dim products = Field(Of UltraGrid)(f, "GridProduct"), grid = Field(Of UltraGrid)(f, "grid")
                                       For Each code In {"SI-SPV1", "SI-SPV2"}
                                           products.ActiveRow = products.Rows.Cast(Of UltraGridRow).Single(Function(r) CStr(r.Cells("s_Product_ID").Value) = code)
                                           Field(Of IButtonControl)(f, "btnAdd").PerformClick()
                                       Next
                                       TypeCell(grid, grid.Rows(0), "Qty", "2")
                                       TypeCell(grid, grid.Rows(1), "Qty", "3")
                                       Tool(f, "btnSave", "tbmanager")
                                   End Sub)
        Assert.True({2.0, 3.0}.SequenceEqual(Quantities("PR_ChitietHoadon", "SI-SPV", "Qty", "Product_ID")), String.Join(" | ", shown))
    End Sub

    ' Job: a VAT invoice of 100,000 works out 5% as 5,000, and saves a typed discount of 20,000 as 20%.
    <Fact>
    Public Sub ServicesPS_TypedDiscountWorksOutItsPercentOrAmount()
        Scalar("Insert into tblSoHieuVNPT(Kyhieu,Mauso,IsMST) values('SI/26E','01GTKT0/001',0)")
        NewProduct("SI-SPCK", "Cái")
        Scalar("Insert into LS_ProductGroups(s_ID,s_ProductGroup_ID,s_Name) values('SI-NHCK','SI-NHCK',N'Dịch vụ SI CK')")
        Scalar("Update LS_Products set s_ProductGroupID='SI-NHCK' where s_Product_ID='SI-SPCK'")
        Dim amount As Double
        OnScreen(Of frmServicesPS)(Sub(f)
                                       Field(Of CheckBox)(f, "ChObj").Checked = False
                                       Field(Of Control)(f, "txtGuest").Text = "Khách SI CK"
                                       Field(Of UltraCombo)(f, "cboGroup").Value = "SI-NHCK"
                                       Dim products = Field(Of UltraGrid)(f, "GridProduct"), grid = Field(Of UltraGrid)(f, "grid")
                                       products.ActiveRow = products.Rows(0)
                                       Field(Of IButtonControl)(f, "btnAdd").PerformClick()
                                       TypeCell(grid, grid.Rows(0), "Qty", "10")
                                       Dim pc = Field(Of Control)(f, "txtPercent"), mp = Field(Of Control)(f, "txtMPercent")
                                       Key(pc, Keys.D5) : pc.Text = "5"
                                       amount = CDbl(mp.Text)
                                       Key(mp, Keys.D0) : mp.Text = "20000"
                                       Tool(f, "btnSave", "tbmanager")
                                   End Sub)
        Assert.Equal(5000.0, amount)
        Assert.Equal(20.0, CDbl(Scalar("Select f_Discount from Ls_DanhsachHD where Object_Name=N'Khách SI CK'")))
    End Sub

    ' Job: an assembly voucher lists the materials of a finished product saved with template count 0, with no material store chosen.
    <Fact>
    Public Sub NewInstall_MaterialsOfAProductWithTemplateCountZeroWithoutAMaterialStore()
        Dim store = OwnStore("SI-KLR"), nl = NewProduct("SI-NLLR", "Cái")
        Dim tp As New TorbeVia.Model.MProduct With {.s_ID = "", .s_Product_ID = "SI-TPLR", .s_Name = "Hàng SI-TPLR", .s_Unit = "Cái", .b_IsEndProduct = True, .f_TemplNum = 0,
            .ArrMakeProduct = New List(Of TorbeVia.Model.MPR_MakeProduct) From {New TorbeVia.Model.MPR_MakeProduct With {.s_Product_ID_1 = nl, .f_Qty = 2, .s_Note = ""}}}
        Assert.True(New TorbeVia.BLL.BProduct().UPDATEDB(tp, False), LastError())
        Dim qty As New List(Of Double)
        OnScreen(Of FrmNewInstall)(Sub(f)
                                       Field(Of UltraCombo)(f, "cboStore").Value = store
                                       Field(Of UltraCombo)(f, "cboStoreMaterial").Value = Nothing
                                       Field(Of UltraCombo)(f, "cboEndPro").Value = tp.s_ID
                                       Field(Of Control)(f, "txtQty").Text = "5"
                                       Field(Of IButtonControl)(f, "btnAdd").PerformClick()
                                       qty.AddRange(DirectCast(Field(Of UltraGrid)(f, "Grid").DataSource, DataSet).Tables(1).Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("Qty"))))
                                   End Sub)
        Assert.True(qty.SequenceEqual({10.0}), String.Join(", ", qty) & " | " & String.Join(" | ", shown))
    End Sub

    ' Job: in an other goods issue of two lines, Up in the grid goes to the line above and Down to the line below.
    <Fact>
    Public Sub NewOtherOrder_UpAndDownInTheGridMoveToTheLineAboveAndBelow()
        NewProduct("SI-SPXK1", "Cái") : NewProduct("SI-SPXK2", "Cái")
        Dim rows As New List(Of Integer)
        OnScreen(Of FrmNewOtherOrder)(Sub(f)
                                          Scan(f, "SI-SPXK1") : Scan(f, "SI-SPXK2")
                                          Dim grid = Field(Of UltraGrid)(f, "grid")
                                          grid.ActiveRow = grid.Rows(1)
                                          Key(grid, Keys.Up) : rows.Add(grid.ActiveRow.Index)
                                          Key(grid, Keys.Down) : rows.Add(grid.ActiveRow.Index)
                                      End Sub)
        Assert.True(rows.SequenceEqual({0, 1}), String.Join(", ", rows) & " | " & String.Join(" | ", shown))
    End Sub

    ' Job: a saved receipt of 500,000 with a discount of 100,000 against an order of 1,000,000, opened for editing,
    ' shows what the customer owes without the receipt: the whole 1,000,000.
    <Fact>
    Public Sub NewIncome_EditedReceiptWithDiscountShowsTheDebtWithoutIt()
        Dim store = NewStore("SI-KPT"), cus = NewObject("SI-KHPT")
        Dim o As New TorbeVia.Model.MLS_Order With {.TypeOrder = 4, .s_ObjectID = cus, .Store_ID = store, .m_Ordertotal = 1000000D, .dt_OrderDate = Now}
        o.arrDetail.Add(New TorbeVia.Model.MPR_OrderDetail With {.s_Product_ID = NewProduct("SI-SPPT", "Cái"), .f_Quantity = 1, .m_Price = 1000000D, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Assert.True(New TorbeVia.BLL.BOrder().UPDATEDB(o), LastError())
        Dim r As New TorbeVia.Model.MLS_Income With {.s_NumberID = "1-SIPT", .dt_DayMonth = Now, .b_isCash = True, .s_Object_ID = cus, .m_Total = 500000D, .m_Discount = 100000D}
        r.arrIncomePaymentType.Add(New TorbeVia.Model.MPR_IncomePaymentType With {.m_Total = 500000D, .m_Exchange = 1})
        r.arrNumberIncome.Add(New TorbeVia.Model.MPR_NumberIncome With {.s_NumberID = o.s_ID, .m_Total = 600000D})
        Assert.True(New TorbeVia.BLL.BIncome().UPDATEDB(r), LastError())
        Dim owed As String = "", cwd = Environment.CurrentDirectory
        Environment.CurrentDirectory = Fx.DataFolder
        Try
            OnUi(Sub()
                     Login()
                     Using f As New FrmNewIncome
                         Field(Of Control)(f, "txtSID").Text = r.s_ID ' as ShowForm opens a saved receipt
                         f.Show() : Application.DoEvents()
                         owed = Field(Of Control)(f, "Ulalttin").Text
                     End Using
                 End Sub)
        Finally
            Environment.CurrentDirectory = cwd
        End Try
        Assert.True(owed.Contains(": " & Format(1000000D, ModMain.m_strFormatCur) & " "), owed & " | " & String.Join(" | ", shown))
    End Sub

    ' Job: the export of a list writes the file the user named .xls in the save dialog.
    <Fact>
    Public Sub ExportExcel_WritesTheFileNamedXls()
        NewObject("SI-KHXL")
        saveAs = Path.Combine(Fx.DataFolder, "congno.xls")
        OnScreen(Of FrmBeginDebt)(Sub(f) Field(Of ToolStripMenuItem)(f, "T_Export").PerformClick())
        Assert.True(File.Exists(saveAs), String.Join(" | ", shown))
        Using wb As New ClosedXML.Excel.XLWorkbook(File.OpenRead(saveAs))
            Assert.Contains("SI-KHXL", wb.Worksheet(1).RangeUsed().Cells().Select(Function(c) c.GetString()))
        End Using
    End Sub

    ' Job: the head-office sync uploads the products again after an earlier upload without the failure message.
    <Fact>
    Public Sub HeadOffice_ProductUploadedAgainEndsWithoutFailure()
        Dim b As New SqlConnectionStringBuilder(Fx.ConnectionString)
        Dim bc As New TorbeVia.BLL.B_ConfigProgram
        Dim cfg = bc.getInfo()
        cfg.URLHQ = Srv.WebUrl & "Service.asmx" : cfg.StoreID = "CH1"
        Assert.True(bc.UPDATEDB(cfg))
        NewProduct("SI-SPHQ", "Cái")
        Dim ok As New List(Of Boolean)
        OnUi(Sub()
                 ' As frmTransHQ: the upload of the products, the first time and again (nothing new: the list with its own types).
                 Dim up As New TorbeVia.TransHQ.ClsUpload(b.DataSource, b.UserID, b.Password, b.InitialCatalog)
                 ok.Add(up.UploadProduct(TorbeVia.TransHQ.ClsUpload.CaseSend.NoneSend, ""))
                 ok.Add(up.UploadProduct(TorbeVia.TransHQ.ClsUpload.CaseSend.NoneSend, ""))
             End Sub)
        Assert.True(ok.SequenceEqual({True, True}) AndAlso shown.Count = 0, String.Join(" | ", shown) & vbLf & Srv.Log)
    End Sub

    ' Job: a commission payment pays the order commission chosen on its list ("Thanh toán") in full, with
    ' advances (TU) set up and salaries (CL) not.
    <Fact>
    Public Sub NewOutcome_CommissionPaidFromItsListIsSaved()
        Dim cus = NewObject("SI-KHHH"), emp = NewEmployee("SI-NVHH"), hh = "SI-HH"
        Scalar("Insert into LS_OtherOutcome(s_ID,s_IDKH,s_Name) values(@id,@id,N'Chi hoa hồng SI')", New SqlParameter("@id", hh))
        Scalar("Insert into LS_OtherOutcome(s_ID,s_IDKH,s_Name) values('SI-TU','SI-TU',N'Chi tạm ứng SI')")
        Dim o As New TorbeVia.Model.MLS_Order With {.TypeOrder = 4, .s_ObjectID = cus, .m_Ordertotal = 300000D, .m_Commission = 30000D, .dt_OrderDate = Now}
        Assert.True(New TorbeVia.BLL.BOrder().UPDATEDB(o), LastError())
        Dim old = {ModMain.m_s_PayTermHH, ModMain.m_s_PayTermTU, ModMain.m_s_PayTermCL}
        Try
            OnScreen(Of FrmNewOutcome)(Sub(f)
                                           ModMain.m_s_PayTermHH = hh : ModMain.m_s_PayTermTU = "SI-TU" : ModMain.m_s_PayTermCL = ""
                                           Field(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(f, "cboPaymentReason").SelectedIndex = 1
                                           Field(Of UltraCombo)(f, "cboMethodParent").Value = hh
                                           Field(Of UltraCombo)(f, "cboCustomer").Value = cus
                                           Field(Of UltraCombo)(f, "cboEmpCreater").Value = emp
                                           Dim g = Field(Of UltraGrid)(f, "GridCommission")
                                           Assert.Equal(1, g.Rows.Count)
                                           g.Rows(0).Activate()
                                           Field(Of ToolStripMenuItem)(f, "T_Payment").PerformClick()
                                           Application.DoEvents()
                                           Tool(f, "btnSave")
                                       End Sub)
        Finally
            ModMain.m_s_PayTermHH = old(0) : ModMain.m_s_PayTermTU = old(1) : ModMain.m_s_PayTermCL = old(2)
        End Try
        Assert.True(30000 = CDbl(Scalar("Select isnull(sum(m_Total),0) from PR_NumberOutcome_Commission where s_NumberID=@id", New SqlParameter("@id", o.s_ID))), String.Join(" | ", shown))
    End Sub

    ' Job: a new payment term whose day box was cleared is closed without an error.
    <Fact>
    Public Sub NewPaymentTerm_ClosesWithItsDayBoxCleared()
        OnScreen(Of FrmNewPaymentTerm)(Sub(f)
                                           Field(Of Control)(f, "txtDayNum").Text = ""
                                           f.Close()
                                           Assert.False(f.Visible)
                                       End Sub)
    End Sub

    ' Job: a price level of custom prices saves without a formula (its box unticked, its value empty).
    <Fact>
    Public Sub NewPriceLevel_SavesWithoutAFormula()
        Dim prod = NewProduct("SI-SPML", "Cái")
        OnScreen(Of FrmNewPriceLevel)(Sub(f)
                                          Field(Of Control)(f, "txtPriceName").Text = "SI Mức sỉ"
                                          Field(Of CheckBox)(f, "chkMethod").Checked = False
                                          Field(Of Control)(f, "txtVal").Text = ""
                                          Dim row = Field(Of UltraGrid)(f, "grProduct").Rows.Cast(Of UltraGridRow)().Single(Function(r) CStr(r.Cells("proID").Value) = prod)
                                          row.Cells("isSelect").Value = True
                                          row.Cells("m_CustomPrice").Value = 9000
                                          Tool(f, "btnSave")
                                      End Sub)
        Assert.True(9000 = CDbl(Scalar("Select d.m_CustomPrice from PR_PriceLevel_Detail d join Ls_PriceLevel l on l.s_ID=d.s_PriceLevel_ID where l.s_Name=N'SI Mức sỉ' and d.s_Product_ID=@p", New SqlParameter("@p", prod))), String.Join(" | ", shown))
    End Sub

    Private Function NewSupplier(ByVal code As String) As String
        Dim sup As New TorbeVia.Model.MLS_Objects With {.s_ID = "", .s_Object_ID = code, .s_Name = "NCC " & code, .b_Supplier = True, .b_Customer = False}
        Assert.True(New TorbeVia.DAL.DALLS_Objects().UPDATEDB(sup, False), LastError())
        Return sup.s_ID
    End Function

    ' The quantities of a table's lines whose product (by id or code) has a code starting with prefix.
    Private Function Quantities(ByVal table As String, ByVal prefix As String, Optional ByVal qty As String = "f_Quantity", Optional ByVal product As String = "s_Product_ID") As Double()
        Using cn As New SqlConnection(Fx.ConnectionString)
            cn.Open()
            Dim sql = "Select " & qty & " from " & table & " where " & product & " in (Select s_ID from LS_Products where s_Product_ID like @p) or " & product & " like @p order by " & qty
            Using com As New SqlCommand(sql, cn)
                com.Parameters.AddWithValue("@p", prefix & "%")
                Using rd = com.ExecuteReader()
                    Dim l As New List(Of Double)
                    While rd.Read() : l.Add(rd.GetDouble(0)) : End While
                    Return l.ToArray()
                End Using
            End Using
        End Using
    End Function

    ' Text typed into a grid cell as the user does: the cell made active, edited, and left.
    Private Shared Sub TypeCell(ByVal grid As UltraGrid, ByVal row As UltraGridRow, ByVal key As String, ByVal text As String)
        grid.ActiveCell = row.Cells(key)
        grid.PerformAction(UltraGridAction.EnterEditMode)
        Field(Of DataGridView)(grid, "View").EditingControl.Text = text
        grid.PerformAction(UltraGridAction.ExitEditMode)
        Application.DoEvents()
    End Sub

    ' A product code typed into the screen's barcode box (its last key filters the product list), then Enter.
    Private Shared Sub Scan(ByVal f As Form, ByVal code As String)
        Dim box = Field(Of Control)(f, "txtBarcode")
        box.Text = code
        Key(box, CType(AscW(code(code.Length - 1)), Keys))
        Key(box, Keys.Enter)
    End Sub

    ' A store the admin may work in, as the user rights screen grants it.
    Private Function OwnStore(ByVal code As String) As String
        Dim id = NewStore(code)
        Scalar("Insert into PR_FunRight_EXT(UID,FuncID,R,U,A,D) values('admin',@id,1,1,1,1)", New SqlParameter("@id", id))
        Return id
    End Function

    ' A product's stock over all stores, by its code.
    Private Function Instock(ByVal code As String) As Double
        Return CDbl(Scalar("Select isnull(sum(f_CurInstock),0) from PR_Product_Store s join LS_Products p on p.s_ID=s.s_Product_ID where p.s_Product_ID=@c", New SqlParameter("@c", code)))
    End Function

    ''' <summary>Logs admin in as the start does (once), then opens a new form of type T in the program's folder and runs the job on it.</summary>
    Private Sub OnScreen(Of T As {Form, New})(ByVal job As Action(Of T))
        Dim cwd = Environment.CurrentDirectory
        Environment.CurrentDirectory = Fx.DataFolder
        Try
            OnUi(Sub()
                     Login()
                     Using f As New T
                         f.Show() : Application.DoEvents()
                         job(f)
                         Application.DoEvents()
                     End Using
                 End Sub)
        Finally
            Environment.CurrentDirectory = cwd
        End Try
    End Sub

    ''' <summary>Runs the job on a UI thread with a closer of dialogs.</summary>
    Private Sub OnUi(ByVal job As Action)
        Dim ex As Exception = Nothing
        Dim th As New Thread(Sub()
                                 Dim closer As New Windows.Forms.Timer With {.Interval = 100}
                                 AddHandler closer.Tick, AddressOf CloseDialogs
                                 closer.Start()
                                 Try
                                     job()
                                 Catch e As Exception
                                     ex = e
                                 End Try
                                 closer.Stop()
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
        If Not th.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("the screen hung: " & String.Join(" | ", shown))
        If ex IsNot Nothing Then Throw New Exception(ex.ToString() & vbLf & String.Join(" | ", shown), ex)
    End Sub

    Private Sub Login()
        If loggedIn Then Return
        LoginAsAdmin(shown)
        loggedIn = True
    End Sub

    ' Every modal form (message boxes, dialogs) is noted and closed; a prompt answers Yes.
    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            If Not closing.Add(f) Then Continue For
            Dim name = AllControls(f).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
            If saveAs IsNot Nothing AndAlso name IsNot Nothing Then ' the save dialog: the name typed, then Save
                name.Text = saveAs
                AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                Continue For
            End If
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text Is Nothing OrElse Not CStr(text.GetValue(f)).Contains("HETHONG.mdb") Then shown.Add(If(text IsNot Nothing, CStr(text.GetValue(f)), f.GetType().Name))
            Dim form = f
            f.BeginInvoke(Sub()
                              If form.GetType().Name = "MessageBoxForm" Then form.DialogResult = DialogResult.Yes Else form.Close()
                          End Sub)
        Next
    End Sub

    ' The form activated, as when it gets the focus back from a message box or another window.
    Private Shared Sub Activate(ByVal f As Form)
        f.GetType().GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ' A click on a tool of the form's toolbars manager.
    Private Shared Sub Tool(ByVal f As Form, ByVal key As String, Optional ByVal manager As String = "tbManager")
        Dim m = Field(Of Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)(f, manager)
        m.GetType().GetMethod("RaiseToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m, {m.Tools(key)})
        Application.DoEvents()
    End Sub

    ' A key pressed in a control: its KeyDown then KeyUp handlers.
    Private Shared Sub Key(ByVal c As Control, ByVal k As Keys)
        Dim e As New KeyEventArgs(k)
        For Each m In {"OnKeyDown", "OnKeyUp"}
            c.GetType().GetMethod(m, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(KeyEventArgs)}, Nothing).Invoke(c, {e})
        Next
        Application.DoEvents()
    End Sub
End Class
