Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Desktop
Imports TorbeVia.Model

' The list screens of money transfers and goods received back from a supplier's warranty,
' each opened from the main window's explorer bar after admin's login.
<Collection("SqlServer")>
Public Class TransferAndWarrantyListTests
    Inherits MainWindowTestBase

    ''' <summary>
    ''' Setting answer to Yes in the constructor means it is already set before each test here runs,
    ''' so the confirmation that btnDel raises in the two list tests gets a Yes.
    ''' </summary>
    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
        answer = DialogResult.Yes ' the delete's prompt
    End Sub

    ' Job: two transfers saved through frmNewTransCurr are listed by the explorer item frmTransCurr, which deletes one.
    <Fact>
    Public Sub TransCurr_ListShowsTwoSavedTransfersAndDeletesOne()
        ' The empty s_ID is filled in by UPDATEDB, because bank.s_ID is read back later as the
        ' destination combo's value.
        Dim bank As New MBank With {.s_ID = "", .s_Bank_ID = "TW-NH", .s_Name = "TW-NH", .i_Currency = "0", .s_Note = ""}
        ' LastError() is the failure message, so a rejected save shows the reason the business
        ' layer gave.
        Assert.True(New BBank().UPDATEDB(bank), LastError())
        Dim emp = NewEmployee("TW-NV")
        ' The lambda returns the row count before and after the delete, and the assertion outside
        ' the main window compares them.
        Dim counts = InMain(Nothing, Function(main)
                                ' The payment and receipt items the configuration names for transfers (FrmConfigProgram).
                                ModMain.m_s_TransCurrOut = "TW-CHI" : ModMain.m_s_TransCurrInc = "TW-THU"
                                ' The two totals give two transfers that share the note TW-LCT,
                                ' and that note is how the test finds them among any other rows in
                                ' the list.
                                For Each total In {"150000", "250000"}
                                    Dim f As New frmNewTransCurr
                                    f.Show()
                                    ' With cash-to-bank chosen, only a destination bank is set,
                                    ' and both employee combos take the same employee.
                                    Field(Of RadioButton)(f, "radCashToBank").Checked = True
                                    Field(Of UltraCombo)(f, "cboBankDes").Value = bank.s_ID
                                    Field(Of UltraCombo)(f, "cboEmpSource").Value = emp
                                    Field(Of UltraCombo)(f, "cboEmpDes").Value = emp
                                    Field(Of Control)(f, "txtTotal").Text = total
                                    Field(Of Control)(f, "txtNote").Text = "TW-LCT"
                                    Field(Of IButtonControl)(f, "btnSaveClose").PerformClick()
                                    ' DoEvents lets the save-and-close finish before the next form
                                    ' is created.
                                    Application.DoEvents()
                                Next
                                Dim list = OpenItem(main, "frmTransCurr")
                                Dim grid = Field(Of UltraGrid)(list, "Grid")
                                ' mine is a function, not a list, so calling it again after the
                                ' delete reads the grid's rows as they are then.
                                Dim mine = Function() grid.Rows.Cast(Of UltraGridRow).Where(Function(r) CStr(r.Cells("s_Note").Value) = "TW-LCT").ToList()
                                Dim before = mine().Count
                                ' Activating the row makes it the one btnDel acts on.
                                mine()(0).Activate()
                                Field(Of ToolStripItem)(list, "btnDel").PerformClick()
                                Application.DoEvents()
                                ' A correct run returns {2, 1}.
                                Return {before, mine().Count}
                            End Function)
        ' The message joins the counts with the dialogs captured during the run, so a failed save
        ' or prompt shows up in the failure.
        Assert.True({2, 1}.SequenceEqual(counts), String.Join(",", counts) & " | " & String.Join(" | ", dialogs))
        ' This checks the table as well as the grid, so the delete must also have removed the row
        ' from the database.
        Assert.Equal(1, CInt(Scalar("Select count(*) from Ls_TransCurr where s_Note='TW-LCT'")))
    End Sub

    ' Job: a stored transfer from an account in another currency, opened for editing in frmNewTransCurr, shows the
    ' rate it was stored with, not the currency's current rate.
    <Fact>
    Public Sub TransCurr_EditShowsTheStoredExchangeRate()
        ' The currency's current rate, 23000, differs from the transfer's stored 24000, so the
        ' shown value tells which of the two the form reads.
        Scalar("Insert into LS_Currency(i_ID,IDKH_s,s_Name,m_Exchange,b_IsSys) values(@i,@i,@i,23000,0)", New SqlParameter("@i", "TW-USD"))
        ' This helper saves a bank account in the given currency and returns the ID that UPDATEDB
        ' assigned.
        Dim bank = Function(code As String, cur As String)
                       Dim k As New MBank With {.s_ID = "", .s_Bank_ID = code, .s_Name = code, .i_Currency = cur, .s_Note = ""}
                       Assert.True(New BBank().UPDATEDB(k), LastError())
                       Return k.s_ID
                   End Function
        ' Both accounts use TW-USD, so source and destination share the rate under test.
        Dim src = bank("TW-NHUSD", "TW-USD"), des = bank("TW-NHUSD2", "TW-USD")
        Dim day = Today
        Dim b As New B_TransCurr
        ' The voucher number ends in the day as ddMMyy. f_Exchange is 24000, which is not the
        ' currency's 23000.
        Dim m As New M_TransCurr With {.s_ID = "", .s_NumberID = "TW-TG-" & Format(day, "ddMMyy"), .dt_DayMonth = day, .i_Type = 0, .s_BankSource = src, .s_BankDes = des, .m_Total = 100D, .f_Exchange = 24000, .s_Note = "TW-TG", .s_Creator = "admin"}
        Assert.True(b.UpdateDB(m), LastError())
        Dim shown = InMain(Nothing, Function(main)
                               Using f As New frmNewTransCurr
                                   ' LoadInfo gets the saved ID before Show, so the form is
                                   ' already bound to the record when it loads.
                                   f.LoadInfo(m.s_ID)
                                   f.Show() : Application.DoEvents()
                                   Dim rate = CDbl(Field(Of Control)(f, "txtExchange").Text)
                                   f.Close() : Application.DoEvents()
                                   Return rate
                               End Using
                           End Function)
        ' 24000 passes, while 23000 would mean the form took the currency's current rate.
        Assert.True(shown = 24000, shown & " | " & String.Join(" | ", dialogs))
    End Sub

    ' Job: a voucher saved through frmNewOutMaintenance_Supplier is listed by the explorer item bntListnhanlaibaohanh;
    ' deleted there, its lines go with it (db/: ON DELETE CASCADE), so the goods sent are offered again.
    <Fact>
    Public Sub OutMaintenanceSupplier_ListShowsTheSavedVoucherAndItsDeleteOffersTheGoodsAgain()
        Dim prod = NewProduct("TW-SPBH", "Cái"), sup = NewObject("TW-NCCBH")
        NewEmployee("TW-NVBH")
        ' The goods sent to the supplier (frmNewInMaintenance_Supplier).
        Dim sent As New M_InMaintenance_Supplier With {.s_ID = "", .NumberId = "TW-XBH", .DayMonth = Today, .DatePay = Today, .ObjectId = sup, .Note = "", .UCreate = "admin", .UEdit = "admin",
            .arrDetail = New List(Of MPr_InMaintenance_Supplier_Detail) From {New MPr_InMaintenance_Supplier_Detail With {.ProductId = prod, .Qty = 2, .Exchange = 1, .Unit = "Cái", .Note = ""}}}
        ' This saves the voucher for goods sent: two units of the product, with exchange 1.
        Assert.True(New B_InMaintenance_Supplier().UPDATEDB(sent), LastError())
        Dim found = InMain(Nothing, Function(main)
                               ' As the intake list's T_TraHang opens it: the supplier and the intake slip chosen.
                               Dim receive = Function()
                                                 Dim f As New frmNewOutMaintenance_Supplier
                                                 f.LoadFromInMaintenance_Supplier(sup, sent.s_ID)
                                                 f.Show() : Application.DoEvents()
                                                 Return f
                                             End Function
                               ' btnSaveClose is a toolbar tool, not a control, so the click goes
                               ' through the toolbar manager.
                               Dim m = Field(Of Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)(receive(), "tbManager")
                               ' The non-public RaiseToolClick is called by reflection with the
                               ' tool, which fires the same tool-click the user would.
                               m.GetType().GetMethod("RaiseToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m, {m.Tools("btnSaveClose")})
                               Application.DoEvents()
                               Dim list = OpenItem(main, "bntListnhanlaibaohanh")
                               ' Rows are matched on the intake slip's ID, so other vouchers in
                               ' the list are ignored.
                               Dim mine = Field(Of UltraGrid)(list, "Grid").Rows.Cast(Of UltraGridRow).Where(Function(r) CStr(r.Cells("InMaintenance_SupplierId").Value) = sent.s_ID).ToList()
                               ' Returning the count early makes the assertion message show how
                               ' many rows were listed.
                               If mine.Count <> 1 Then Return "listed " & mine.Count
                               mine(0).Activate()
                               Field(Of ToolStripItem)(list, "btnDel").PerformClick()
                               Application.DoEvents()
                               ' cboChungTu holding sent.s_ID on a fresh form shows the intake
                               ' slip is offered for receipt again.
                               Return "offered " & CStr(Field(Of UltraCombo)(receive(), "cboChungTu").Value)
                           End Function)
        Assert.True(found = "offered " & sent.s_ID, found & " | " & String.Join(" | ", dialogs))
        ' This counts receipt lines that point at the intake voucher's detail rows. Zero means the
        ' delete took its lines with it.
        Assert.Equal(0, CInt(Scalar("Select count(*) from Pr_OutMaintenance_Supplier_Detail where InMaintenance_SupplierId in (select s_ID from Pr_InMaintenance_Supplier_Detail where InMaintenance_SupplierId='" & sent.s_ID & "')")))
    End Sub

    ''' <summary>Clicks the explorer item of the main window; the screen it opened.</summary>
    Private Shared Function OpenItem(ByVal main As frmMain, ByVal key As String) As Form
        ' A snapshot of the MDI children lets the new form be found by difference.
        Dim before = main.MdiChildren.ToList()
        ' The item must be visible to the logged-in user before it is clicked.
        Assert.True(Item(main, key).Visible, key)
        Click(main, key)
        ' If the click only activated a child that was already open, Except yields nothing and the
        ' next assertion fails.
        Dim opened = main.MdiChildren.Except(before).FirstOrDefault()
        Assert.True(opened IsNot Nothing, key & " opened nothing")
        Return opened
    End Function
End Class
