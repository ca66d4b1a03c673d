Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports TorbeVia.BLL
Imports TorbeVia.Desktop
Imports TorbeVia.Model

' Everyday desktop jobs, each through its screen after admin's login.
<Collection("SqlServer")>
Public Class DesktopJobs2Tests
    Inherits DbTestBase

    ' Text of each message box and name of each other dialog the closer closed; the answer it gives prompts.
    Private ReadOnly dialogs As New List(Of String)
    ''' <summary>
    ''' Prompts are declined unless a test sets this to Yes first. The closer reads it on the UI
    ''' thread each time it answers a message box, so a test sets it before calling OnUiThread.
    ''' </summary>
    Private answer As DialogResult = DialogResult.No

    ''' <summary>
    ''' xUnit passes the shared fixture of the SqlServer collection. The base constructor points the
    ''' program at it only once per fixture, so constructing this class for each test is cheap after
    ''' the first.
    ''' </summary>
    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ' The base salary and working days entered on the employee form are what payroll pays.
    <Fact>
    Public Sub Employee_SalaryEnteredOnTheFormComesOutOfPayroll()
        ' The form is driven the way a user would drive it: fields are typed, then Save is
        ' clicked. The returned IsDisposed value is not used; only the employee it saves matters.
        OnUiThread(Function()
                       Dim f As New FrmNewEmployee
                       f.Show()
                       Fill(f, "txts_Employee_ID", "D2-NV5") : Fill(f, "txts_Name", "Phan Lương")
                       Fill(f, "txtm_BasicSalary", "2600000") : Fill(f, "txti_NofDay", "26")
                       Click(f, "btnSave")
                       Return f.IsDisposed
                   End Function)
        ' getCode turns the employee code into the saved ID, and an empty result means the form
        ' did not save. The dialogs it raised then become the failure message.
        Dim emp = New BEmployees().getCode("D2-NV5")
        Assert.True(emp <> "", String.Join(" | ", dialogs))
        Dim month = #2036-06-10#
        ' A valid shift is saved before KhoiTao sets up the month's payroll.
        Assert.True(New TorbeVia.DAL.DAL_Shift().UPDATE(New MShift With {.s_ID = "", .s_Name = "Ca D2", .b_Valid = True}), LastError())
        Dim s As New B_Salary
        Assert.True(s.KhoiTao(month), LastError())
        Dim w = s.getInfoWorkers(month)
        ' The workers table is keyed by the employee code, not the ID. Marking day D1 with "C"
        ' gives this employee one worked day for UPDATESALARY to pay.
        w.Select("Employee_ID='D2-NV5'").First()("D1") = "C"
        Assert.True(s.UPDATEWORKER(w), LastError())
        Assert.True(s.UPDATESALARY(month), LastError())
        ' The salary table is keyed by the internal ID (emp), unlike the workers table above.
        Dim row = s.getInfoSalary(month).Select("s_Employee_ID='" & emp & "'").Single()
        ' The expected pay is 2600000 divided by the 26 working days, which is 100000 per day. One
        ' day is marked, so that is 1 shift and 100000.
        Assert.Equal({1.0, 100000.0}, {CDbl(row("n_Shift")), CDbl(row("m_Salary"))})
    End Sub

    ' The backup to the proposed path (the program folder's Backup) writes its file; a refused
    ' backup shows the server's reason.
    <Fact>
    Public Sub Backup_ToTheProposedPathWritesItsFile()
        Dim folder = Path.Combine(Application.StartupPath, "Backup")
        ' The folder is emptied first, so a file found afterwards can only have come from this
        ' run's backup.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Dim file = OnUiThread(Function()
                                  Dim f As New frmBKData
                                  f.Show()
                                  Dim box = f.Controls.Find("txtFile", True)(0)
                                  Dim proposed = box.Text
                                  ' The first save goes to a folder that does not exist. The
                                  ' server refuses it, and its reason, shown in a message box, is
                                  ' checked at the end of the test.
                                  box.Text = Path.Combine(Fx.DataFolder, "none", "x.bak")
                                  Click(f, "btnSave")
                                  ' The proposed path is put back and saved again. That second
                                  ' backup is the one whose file must exist.
                                  box.Text = proposed
                                  Click(f, "btnSave")
                                  Return proposed
                              End Function)
        ' The proposed path lies inside the program folder's Backup folder.
        Assert.StartsWith(folder, file)
        Assert.True(IO.File.Exists(file), String.Join(" | ", dialogs))
        Directory.Delete(folder, True) ' the test host's folder
        ' The refused backup's message must name the missing folder, which shows it carries the
        ' server's reason.
        Assert.Contains(dialogs, Function(d) d.Contains(Path.Combine(Fx.DataFolder, "none"))) ' the server's reason names the file
    End Sub

    ' Kết sổ carries forward what the program made: the order and the import still owed, the
    ' import whose goods are in stock, and the stock left.
    <Fact>
    Public Sub Ketso_CarriesForwardTheDebtsAndStockTheProgramMade()
        ' An import of 5 and an order of 2 from the same store leave 3 in stock. Both vouchers are
        ' for the same product, and both are still owed.
        Dim store = NewStore("D2-K7"), prod = NewProduct("D2-SP7", "Cái")
        Dim imp As New MLs_Imports With {.s_Import_ID = "1-NKD27", .s_Object_ID = NewObject("D2-NCC7"), .m_ImportTotal = 50000D, .dt_ImportDate = Now}
        imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = 5, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 10000D})
        Assert.True(New BImports().UPDATEDB(imp), LastError())
        Dim o As New MLS_Order With {.TypeOrder = 4, .s_ObjectID = NewObject("D2-KH7"), .Store_ID = store, .m_Ordertotal = 24000D, .dt_OrderDate = Now}
        o.arrDetail.Add(New MPR_OrderDetail With {.s_Product_ID = prod, .f_Quantity = 2, .m_Price = 12000D, .s_Store_ID = store, .s_Unit = "Cái", .f_Convert = 1})
        Assert.True(New BOrder().UPDATEDB(o), LastError())
        ' Yes confirms whatever the Kết sổ screen asks while it loads.
        answer = DialogResult.Yes
        Dim shown = OnUiThread(Function()
                                   Dim f As New frmKetso
                                   f.Show()
                                   ' Counts the rows of a grid's bound DataTable that match a
                                   ' filter. It assumes each grid is bound straight to a
                                   ' DataTable.
                                   Dim rows = Function(grid As String, filter As String) DirectCast(DirectCast(f.Controls.Find(grid, True)(0), Infragistics.Win.UltraWinGrid.UltraGrid).DataSource, DataTable).Select(filter).Length
                                   ' Each count must be exactly 1: the owed order, the owed
                                   ' import, the import with goods in stock, and the product's
                                   ' stock of 3 (5 imported minus 2 sold).
                                   Dim r = {rows("GridOrders", "s_ID='" & o.s_ID & "'"), rows("GridImports", "s_ID='" & imp.s_ID & "'"),
                                            rows("GridImportAlso", "s_ID='" & imp.s_ID & "'"), rows("Ton", "s_Product_ID='" & prod & "' and f_CurInstock=3")}
                                   f.Close()
                                   Return r
                               End Function)
        Assert.Equal({1, 1, 1, 1}, shown)
    End Sub

    ' The payroll sheet's toolbar delete removes the month's sheet though a grid cell was clicked first.
    <Fact>
    Public Sub Payroll_ToolbarDeleteAfterACellClickRemovesTheSheet()
        Dim month = #2036-08-10#
        ' Base pay 3000000 over 30 days is enough for the sheet to have a row for this employee.
        Assert.True(New BEmployees().UPDATEDB(New MLS_Employees With {.s_ID = "", .s_Employee_ID = "D2-NVX", .s_Name = "Võ Xóa", .b_IsActive = True, .m_BasicSalary = 3000000D, .i_NofDay = 30}), LastError())
        Assert.True(New TorbeVia.DAL.DAL_Shift().UPDATE(New MShift With {.s_ID = "", .s_Name = "Ca D2X", .b_Valid = True}), LastError())
        Dim s As New B_Salary
        ' AndAlso skips UPDATESALARY when KhoiTao fails, so LastError reports the first step that
        ' failed.
        Assert.True(s.KhoiTao(month) AndAlso s.UPDATESALARY(month), LastError())
        ' The sheet must have rows before the delete, or the final count of 0 would prove nothing.
        Assert.NotEqual(0, s.getInfoSalary(month).Rows.Count)
        answer = DialogResult.Yes
        OnUiThread(Function()
                       Dim f As New frmSalary
                       f.Show()
                       DirectCast(f.Controls.Find("dtMonth", True)(0), DateTimePicker).Value = month
                       Click(f, "btnView")
                       ' Activating a cell reproduces the state in which the toolbar delete is
                       ' clicked while a grid cell has focus.
                       DirectCast(f.Controls.Find("Grid", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid).Rows(0).Cells("s_Note").Activate()
                       ' DoEvents lets the confirmation prompt be answered Yes and the delete
                       ' finish before the form closes.
                       ShownItem(f, "btnDel").PerformClick() : Application.DoEvents()
                       f.Close()
                       Return 0
                   End Function)
        Assert.Equal(0, s.getInfoSalary(month).Rows.Count)
    End Sub

    ' A held ticket reopened at the counter (btnOrderTempList) and held again replaces the
    ' held one instead of adding a second ticket of the same number.
    <Fact>
    Public Sub PosHeldTicket_ReopenedAndHeldAgainIsKeptOnce()
        NewProduct("D2-SP8", "Cái")
        ' Counts orders holding a line of product D2-SP8, found by joining to the product's code.
        ' Two tickets for the held sale would give 2.
        Dim held = Function() Scalar("Select count(*) from Ls_Orders o where exists (select 1 from PR_OrderDetails d join LS_Products p on d.s_Product_ID=p.s_ID where d.s_OrderID=o.s_ID and p.s_Product_ID='D2-SP8')")
        Dim n = OnUiThread(Function()
                               Dim f As New frmNewOrderPOS
                               f.Show()
                               Dim bar = f.Controls.Find("txtBarcode", True)(0)
                               bar.Text = "D2-SP8"
                               ' OnKeyDown is protected, so it is invoked through reflection.
                               ' Raising Enter in the barcode box adds the scanned product as a
                               ' line.
                               GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {New KeyEventArgs(Keys.Enter)})
                               Click(f, "btnSaveTemp")
                               ' btnOrderTempList loads the ticket chosen in frmOrderTmp (held tickets are the rows of Ls_Orders).
                               f.loadEdit(CStr(Scalar("Select top 1 s_ID from Ls_Orders order by i_IDSort desc")), True)
                               Click(f, "btnSaveTemp")
                               f.Close()
                               ' The count is taken while the form is still open, right after the
                               ' second hold.
                               Return CInt(held())
                           End Function)
        Assert.Equal(1, n)
    End Sub

    ' The POS stock check counts one product's lines together: two lines of 1 of a product with 1 in
    ' stock are refused, though each line alone is within stock.
    <Fact>
    Public Sub PosStockCheck_TwoLinesOfOneProductOverStockAreRefused()
        ' The import of 1 is dated the day before, so the stock exists before the sale.
        Dim store = NewStore("D2-KPS"), prod = NewProduct("D2-SPPS", "Cái")
        Dim imp As New MLs_Imports With {.s_Import_ID = "1-NKPS", .s_Object_ID = NewObject("D2-NCCPS"), .m_ImportTotal = 10000D, .dt_ImportDate = Now.AddDays(-1)}
        imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = 1, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 10000D})
        Assert.True(New BImports().UPDATEDB(imp), LastError())
        Dim r = OnUiThread(Function()
                               Dim f As New frmNewOrderPOS
                               f.Show()
                               ' The sale uses the store the import went to, so the stock of 1 is
                               ' in the store being checked.
                               DirectCast(f.Controls.Find("cboStore", True)(0), Infragistics.Win.UltraWinGrid.UltraCombo).Value = store
                               Dim bar = f.Controls.Find("txtBarcode", True)(0)
                               ' Scanning the same code twice is expected to give two grid lines
                               ' of 1 each, not one line of 2. The first returned value checks
                               ' this.
                               For i = 1 To 2
                                   bar.Text = "D2-SPPS"
                                   GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {New KeyEventArgs(Keys.Enter)})
                               Next
                               Dim lines = DirectCast(f.Controls.Find("grid", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid).Rows.Count
                               ' The stock check is forced on only for this call. The old setting
                               ' is put back in Finally, so later tests see it unchanged even if
                               ' CheckOK throws.
                               Dim check = TorbeVia.Desktop.ModMain.m_CheckInstock
                               TorbeVia.Desktop.ModMain.m_CheckInstock = True
                               Try
                                   ' CheckOK is found through reflection whether it is public or
                                   ' not. The expected result is 0, because the two lines total 2
                                   ' against a stock of 1.
                                   Return {lines, If(CBool(GetType(frmNewOrderPOS).GetMethod("CheckOK", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)), 1, 0)}
                               Finally
                                   TorbeVia.Desktop.ModMain.m_CheckInstock = check
                                   f.Close()
                               End Try
                           End Function)
        Assert.True(r(0) = 2 AndAlso r(1) = 0, String.Join(" | ", dialogs))
    End Sub

    ' Two customer returns selected and deleted together are both deleted, though the list is activated again
    ' each time a prompt or the reason dialog closes, as on a desktop.
    <Fact>
    Public Sub ImportReturns_TwoSelectedReceiptsDeletedTogetherAreBothDeleted()
        Dim cus = NewObject("D2-KHTR"), store = NewStore("D2-KTR"), prod = NewProduct("D2-SPTR", "Cái")
        Dim ids As New List(Of String)
        ' Both returns share one customer, store and product. The test filters them later by the
        ' 1-D2TR prefix of their numbers.
        For Each n In {"1-D2TR1", "1-D2TR2"}
            Dim ret As New MLS_ImportReturns With {.s_Import_ID = n, .s_Object_ID = cus, .s_Store_ID = store, .dt_ImportDate = Now}
            ret.arrDetail.Add(New MPR_ImportDetailReturn With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = 1, .f_Convert = 1, .s_Unit = "Cái", .m_PriceOrder = 10000})
            Assert.True(New TorbeVia.DAL.DALLS_ImportReturns().UPDATEDB(ret), LastError())
            ids.Add(ret.s_ID)
        Next
        ' Yes confirms the delete, and "D2" is what the closer types into the reason dialog.
        answer = DialogResult.Yes : reason = "D2"
        OnUiThread(Function()
                       Dim f As New frmImportReturns
                       f.Show() : Application.DoEvents()
                       ' While activated is set, the closer calls the form's OnActivated after
                       ' each dialog it closes, as a desktop does when focus comes back.
                       activated = f
                       Dim grid = DirectCast(f.Controls.Find("Grid", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)
                       Dim rows = grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Where(Function(x) ids.Contains(CStr(x.Cells("s_ID").Value))).ToList()
                       ' One row is made active and both are selected, so the delete must act on
                       ' the whole selection, not just the active row.
                       grid.ActiveRow = rows(0)
                       rows.ForEach(Sub(r) r.Selected = True)
                       Field(Of ToolStripMenuItem)(f, "T_DEL").PerformClick() : Application.DoEvents()
                       ' Cleared before Close so the closer does not activate the form as it goes
                       ' away.
                       activated = Nothing
                       f.Close()
                       Return 0
                   End Function)
        Assert.True(0 = CInt(Scalar("Select count(*) from Ls_ImportReturns where s_Import_ID like '1-D2TR%'")), String.Join(" | ", dialogs))
    End Sub

    ' An invoice marked cancelled, with no e-invoice provider, is restored by the invoice list's undo item (Hoàn tác).
    <Fact>
    Public Sub VATPrints_UndoRestoresAnInvoiceMarkedCancelled()
        Dim iv As New M_Hoadon With {.s_ID = "", .SoHieuHD = "D2/26E", .Object_Name = "Khách D2", .Company = "", .MST = "", .Address = "", .Phone = "", .Email = "",
            .PayMent = "Tiền mặt", .NgayHoadon = Now, .VAT = 10, .TotalNoneTax = 100000, .TotalTax = 110000, .m_VAT = 10000, .UserCreate = "admin",
            .ArrDetail = New List(Of M_ChitietHoadon) From {New M_ChitietHoadon With {.Product_ID = "SP-D2", .Product_Name = "Hàng D2", .Unit = "Cái", .Qty = 1, .Price = 100000,
                .Total = 100000, .f_VAT = 10, .m_VAT = 10000, .TotalTax = 110000, .STT = 1}}}
        Dim v As New B_VAT
        ' UpdateStatuHD with False marks the new invoice cancelled. No e-invoice provider is
        ' involved.
        Assert.True(v.UPDATEDB(iv) AndAlso v.UpdateStatuHD(iv.s_ID, False), LastError())
        answer = DialogResult.Yes
        OnUiThread(Function()
                       Dim f As New frmVATPrints
                       f.Show() : Application.DoEvents()
                       Dim grid = DirectCast(f.Controls.Find("Grid", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)
                       ' Single fails the test unless exactly one grid row has this invoice's ID.
                       grid.ActiveRow = grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Single(Function(r) CStr(r.Cells("s_ID").Value) = iv.s_ID)
                       Field(Of ToolStripMenuItem)(f, "T_Huy").PerformClick() : Application.DoEvents()
                       f.Close()
                       Return 0
                   End Function)
        ' CheckIsDel returning False means the undo item restored the invoice.
        Assert.False(v.CheckIsDel(iv.s_ID), String.Join(" | ", dialogs))
    End Sub

    ''' <summary>
    ''' Controls.Find searches all nested controls. Indexing (0) throws if no control has that name.
    ''' </summary>
    Private Shared Sub Fill(ByVal f As Control, ByVal name As String, ByVal text As String)
        f.Controls.Find(name, True)(0).Text = text
    End Sub
    Private Shared Sub Click(ByVal f As Control, ByVal name As String)
        ' DoEvents runs the posted messages, including any dialog the closer has just closed,
        ' before the test reads the result.
        DirectCast(f.Controls.Find(name, True)(0), IButtonControl).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Runs f on an STA thread after admin's login, with the closer answering prompts (answer) and closing dialogs.</summary>
    Private Function OnUiThread(Of T)(ByVal f As Func(Of T)) As T
        ' Both values are written on the STA thread and read here only after Join returns.
        Dim result As T, ex As Exception = Nothing
        Dim th As New Thread(Sub()
                                 ' A Windows Forms timer ticks on the message loop of the thread
                                 ' that created it. Modal dialogs keep that loop running, so the
                                 ' closer can act while ShowDialog blocks.
                                 Dim closer As New Windows.Forms.Timer With {.Interval = 150}
                                 AddHandler closer.Tick, AddressOf CloseDialogs
                                 closer.Start()
                                 Dim cwd = Environment.CurrentDirectory
                                 Try
                                     ' Screens run with the fixture's data folder as the current
                                     ' directory. The old directory is restored in Finally.
                                     Environment.CurrentDirectory = Fx.DataFolder
                                     LoginAsAdmin(dialogs)
                                     result = f()
                                 Catch e As Exception
                                     ex = e
                                 Finally
                                     closer.Stop()
                                     Environment.CurrentDirectory = cwd
                                 End Try
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        ' As a background thread, a screen stuck open past the timeout does not keep the test
        ' process alive.
        th.IsBackground = True
        th.Start()
        ' After three minutes the test fails with the dialogs seen so far, which usually name the
        ' screen left open.
        If Not th.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("a screen stayed open modally: " & String.Join(" | ", dialogs))
        ' The UI thread's exception is rethrown on the test thread together with the dialog texts,
        ' and kept as the inner exception.
        If ex IsNot Nothing Then Throw New Exception(ex.Message & " | " & String.Join(" | ", dialogs), ex)
        Return result
    End Function

    ' The closer: each modal form is noted and closed from the message loop; a message box gets the answer, the
    ' reason dialog the reason when one is set; the activated form is then activated again, as its dialog closes.
    Private ReadOnly closing As New HashSet(Of Form)
    ''' <summary>
    ''' Both are set by tests. reason stays Nothing unless a test needs the reason dialog filled.
    ''' </summary>
    Private reason As String, activated As Form
    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' The list is copied first because closing forms changes Application.OpenForms during the
        ' loop.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            ' Ticks come every 150 ms, so a form still closing would be seen again. The set makes
            ' sure each form is logged and closed only once.
            If Not closing.Add(f) Then Continue For
            ' A form with a private msgbox_text field is logged with its message text. Any other
            ' form is logged by its type name.
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            dialogs.Add(If(text IsNot Nothing, "message " & CStr(text.GetValue(f)), f.GetType().Name))
            Dim form = f
            ' BeginInvoke posts the close to the message loop, so it runs after this tick handler
            ' returns, not inside it.
            f.BeginInvoke(Sub()
                              If form.GetType().Name = "MessageBoxForm" Then
                                  ' Setting DialogResult on a modal form closes it and makes
                                  ' ShowDialog return this answer.
                                  form.DialogResult = answer
                              ElseIf reason IsNot Nothing AndAlso TypeOf form Is frmLydoHuy Then
                                  AllControls(form).OfType(Of TextBox)().First().Text = reason
                                  ' The reason is confirmed by clicking the button captioned "Đồng
                                  ' ý", so the dialog returns as if a user accepted it.
                                  AllControls(form).OfType(Of Button)().First(Function(b) b.Text = "Đồng ý").PerformClick()
                              Else
                                  form.Close()
                              End If
                              ' OnActivated is protected, so reflection raises the form's
                              ' Activated handling just as returning focus would.
                              If activated IsNot Nothing Then activated.GetType().GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(activated, {EventArgs.Empty})
                          End Sub)
        Next
    End Sub
End Class
