Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.DAL
Imports TorbeVia.Desktop
Imports TorbeVia.Model

' The receipt list's Download from the sales database, and the birthday alert's greeting, from the main window.
<Collection("SqlServer")>
Public Class SalesDatabaseDownloadTests
    Inherits MainWindowTestBase
    Implements IClassFixture(Of ServersFixture)

    ''' <summary>
    ''' Server fixture injected through IClassFixture; the birthday test builds the SMS service
    ''' address from its WebUrl and uses its SmsId and SmsPin.
    ''' </summary>
    Private ReadOnly Srv As ServersFixture

    ''' <summary>
    ''' xUnit supplies the collection's SqlServerFixture, which goes to the base class, and this
    ''' class's ServersFixture.
    ''' </summary>
    Public Sub New(ByVal fx As SqlServerFixture, ByVal srv As ServersFixture)
        MyBase.New(fx)
        Me.Srv = srv
    End Sub

    <Fact>
    Public Sub Download_ListsTheSalesDatabasesReceiptsAndCopiesThemOnce()
        ' A fixed far-off date, so the date filter set on the download form picks up only the two
        ' receipts this test writes.
        Dim day = #2036-04-10#
        ' Fx.AddDatabase creates a separate database and returns its connection string; that
        ' database plays the part of the sales database.
        Dim salesCs = Fx.AddDatabase("SalesDL")
        ' Two receipts entered through the program on the sales database.
        Dim ids As New List(Of String)
        ' Switches the program's own calls to the sales database, so BImports writes the receipts
        ' there; the Finally block switches back even when a save fails.
        UseDatabase("SalesDL")
        Try
            Dim store = NewStore("DL-KB"), sup = NewObject("DL-NCC"), prod = NewProduct("DL-SP", "Cái"), term = NewTerm("DL-KB")
            ' Quantities 3 and 4, so each total is q x 20000 (60000 and 80000), and the stock
            ' check later expects 3 + 4 = 7.
            For Each q In {3, 4}
                Dim imp As New MLs_Imports With {.s_Import_ID = "DL-" & q, .s_Object_ID = sup, .s_Store_ID = store, .PaymentTermID_s = term, .m_ImportTotal = q * 20000D, .dt_ImportDate = day}
                imp.ArrProduct.Add(New MPR_ImportDetail With {.s_Product_ID = prod, .s_Store_ID = store, .f_Quantity = q, .s_Unit = "Cái", .f_Convert = 1, .m_Price = 20000D})
                Assert.True(New BImports().UPDATEDB(imp), LastError())
                ' s_ID is read after UPDATEDB, because the saved receipt's id is what the download
                ' grid lists and what s_IDFromHQ is checked against.
                ids.Add(imp.s_ID)
            Next
        Finally
            UseDatabase(TestDatabase)
        End Try
        ' Store, term and product are created again in the test database; the grid rows are
        ' pointed at this store and term before saving.
        Dim localStore = NewStore("DL-KA"), localTerm = NewTerm("DL-KA"), localProd = NewProduct("DL-SP", "Cái")
        ' The sales database as frmConfigProgram sets it.
        Dim bc As New B_ConfigProgram
        Dim cfg = bc.getInfo()
        Dim sb As New SqlConnectionStringBuilder(salesCs)
        ' Copies server, database, user and password from the connection string into the four
        ' config fields that name the sales database.
        cfg.ipsrvkb = sb.DataSource : cfg.dbloginbk = sb.InitialCatalog : cfg.uloginbk = sb.UserID : cfg.ploginbk = sb.Password
        Assert.True(bc.UPDATEDB(cfg), LastError())

        ' left starts at -1, so if the download form never opens, the check on left fails instead
        ' of passing by chance.
        Dim listed As New List(Of String), left As Integer = -1
        ' The first lambda runs for each form it is handed and acts only on frmDownloadImport; the
        ' second drives the main window, and its Boolean becomes shown.
        Dim shown = InMain(Sub(f)
                               If TypeOf f IsNot frmDownloadImport Then Return
                               Field(Of DateTimePicker)(f, "dtFrom").Value = day
                               Field(Of DateTimePicker)(f, "dtTo").Value = day
                               ' Refresh fills the grid from the sales database for the dtFrom to
                               ' dtTo range, which is the single day set above.
                               Field(Of IButtonControl)(f, "bntRefresh").PerformClick()
                               Dim grid = Field(Of UltraGrid)(f, "Grid")
                               ' Collects the s_ID of every listed row, so both the order and the
                               ' count of rows are compared with ids.
                               listed.AddRange(DirectCast(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("s_ID"))))
                               ' Saving with no row ticked must only raise the message that the
                               ' Contains check below expects.
                               Field(Of IButtonControl)(f, "btnSave").PerformClick() ' nothing ticked
                               ' Each row is ticked and given the local store and term. The count
                               ' checks later filter on exactly these two values.
                               For Each r As UltraGridRow In grid.Rows
                                   r.Cells("IsSelect").Value = True
                                   r.Cells("s_Store_ID").Value = localStore
                                   r.Cells("Kyhan").Value = localTerm
                               Next
                               Field(Of IButtonControl)(f, "btnSave").PerformClick()
                               ' Rows still in the grid after the save; the test expects 0, so
                               ' every saved receipt has to leave the list.
                               left = DirectCast(grid.DataSource, DataTable).Rows.Count
                           End Sub,
                           Function(main)
                               Click(main, "Import")
                               Dim list = main.MdiChildren.First(Function(x) TypeOf x Is FrmImports)
                               Dim item = Field(Of ToolStripMenuItem)(list, "DownloadToolStripMenuItem")
                               ' The menu item is clicked only when it is Available; otherwise the
                               ' lambda returns False and the assert below shows the gathered
                               ' dialogs and errors.
                               If item.Available Then item.PerformClick()
                               Return item.Available
                           End Function)
        ' Every dialog and error text joined into one string, so a failing assert shows what the
        ' program said.
        Dim said = String.Join(" | ", dialogs.Concat(errors))
        Assert.True(shown, "Download not offered: " & said)
        Assert.Equal(ids.OrderBy(Function(x) x), listed.OrderBy(Function(x) x))
        Assert.Contains("message Chưa có phiếu nào được chọn", dialogs)
        Assert.True(left = 0, left & " left: " & said)
        ' Two local receipts of the chosen store and term with their lines, the stock raised, the supplier created.
        Dim local = Function(sql As String) CInt(Scalar(sql & " where i.s_IDFromHQ in (@a,@b) and i.s_Store_ID=@s and i.PaymentTermID_s=@t",
                                                       New SqlParameter("@a", ids(0)), New SqlParameter("@b", ids(1)), New SqlParameter("@s", localStore), New SqlParameter("@t", localTerm)))
        Assert.Equal(2, local("Select count(*) from Ls_Imports i"))
        ' One detail line per receipt, so two lines across both copies.
        Assert.Equal(2, local("Select count(*) from PR_ImportDetail d join Ls_Imports i on d.s_Import_ID=i.s_ID"))
        Assert.Equal(7.0, CDbl(Scalar("Select f_CurInstock from PR_Product_Store where s_Product_ID=@p and s_Store_ID=@s", New SqlParameter("@p", localProd), New SqlParameter("@s", localStore))))
        ' The supplier code must exist exactly once in the test database, so it counts as created
        ' and not doubled.
        Assert.Equal(1, CInt(Scalar("Select count(*) from Ls_Objects where s_Object_ID='DL-NCC'")))
        Using cn As New SqlConnection(salesCs)
            cn.Open()
            ' On the sales database, both source receipts must carry a non-empty s_IDFromHQ after
            ' the download.
            Assert.Equal(2, CInt(New SqlCommand("Select count(*) from Ls_Imports where isnull(s_IDFromHQ,'')<>''", cn).ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub Download_AProductLineOfTheSalesDatabaseWithoutANoteIsCopied()
        ' A product line (ngành hàng) of the sales database whose note was never filled in, copied as the receipt's Download copies a missing one.
        Dim salesCs = Fx.AddDatabase("SalesBR")
        Using cn As New SqlConnection(salesCs)
            cn.Open()
            ' The row is inserted without s_Note, so the note column stays unset for the copy
            ' being tested.
            Call New SqlCommand("Insert into LS_BranchProduct(s_ID,s_BranchProduct_ID,s_Name) values('BR-NONOTE','NG-NONOTE',N'Ngành chưa ghi chú')", cn).ExecuteNonQuery()
        End Using
        ' ModMain.mbc is shared program state. Its four sales-database fields are saved here and
        ' put back in Finally, so later tests see the old values.
        Dim mbc = TorbeVia.Desktop.ModMain.mbc
        Dim was = {mbc.ipsrvkb, mbc.dbloginbk, mbc.uloginbk, mbc.ploginbk}
        Dim sb As New SqlConnectionStringBuilder(salesCs)
        mbc.ipsrvkb = sb.DataSource : mbc.dbloginbk = sb.InitialCatalog : mbc.uloginbk = sb.UserID : mbc.ploginbk = sb.Password
        Try
            ' DownloadBranch is private, so it is reached by reflection and called on a new
            ' clsSyncData with the sales row's s_ID.
            Dim down = GetType(clsSyncData).GetMethod("DownloadBranch", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim id = CStr(down.Invoke(New clsSyncData(), {"BR-NONOTE"}))
            ' A non-empty returned id means a local row was written; the next line checks that
            ' this row kept the branch code NG-NONOTE.
            Assert.NotEqual("", id)
            Assert.Equal("NG-NONOTE", CStr(Scalar("Select s_BranchProduct_ID from LS_BranchProduct where s_ID=@id", New SqlParameter("@id", id))))
        Finally
            mbc.ipsrvkb = was(0) : mbc.dbloginbk = was(1) : mbc.uloginbk = was(2) : mbc.ploginbk = was(3)
        End Try
    End Sub

    <Fact>
    Public Sub BirthdayAlert_LinkOpensTheCustomerWhoseGreetingReachesTheSmsService()
        ' Two customers whose birthday is today: each gets an alert.
        Assert.True(New BObject().UPDATEDB(New MLS_Objects With {.s_ID = "", .s_Object_ID = "DL-SN0", .s_Name = "Khách DL-SN0", .b_Customer = True, .DOB = Today.AddYears(-30)}, False), LastError())
        Dim o As New MLS_Objects With {.s_ID = "", .s_Object_ID = "DL-SN", .s_Name = "Khách DL-SN", .b_Customer = True, .DOB = Today.AddYears(-40), .s_Phone1 = "0987654321"}
        Assert.True(New BObject().UPDATEDB(o, False), LastError())
        Dim bc As New B_ConfigProgram
        Dim cfg = bc.getInfo()
        cfg.AlertDOB = 3
        Assert.True(bc.UPDATEDB(cfg), LastError())
        ' The SMS config points at the fixture's ServiceTransSMS.asmx, so sending from FrmNewSMS
        ' reaches the test server.
        Assert.True(New B_SMS().UpdateConfig(New MConfigSMS With {.addressHost = Srv.WebUrl & "ServiceTransSMS.asmx", .UID = ServersFixture.SmsId, .PIN = ServersFixture.SmsPin, .TypeCode = 1}))

        Dim opened As String = Nothing
        Dim alerted = InMain(Sub(f)
                                 ' Forms are matched by type name. The customer form records which
                                 ' code it opened, then starts the greeting through its
                                 ' nhantinchucmung item.
                                 If f.GetType().Name = "FrmNewObject" Then
                                     opened = Field(Of Control)(f, "txtObjectID").Text
                                     ShownItem(f, "nhantinchucmung").PerformClick()
                                 ElseIf f.GetType().Name = "FrmNewSMS" Then
                                     Field(Of Control)(f, "txtContent").Text = "Chúc mừng sinh nhật"
                                     Field(Of IButtonControl)(f, "bntSend").PerformClick()
                                 End If
                             End Sub,
                             Function(main)
                                 ' Timer1 shows the alerts once IntervalAlertDOB minutes have gone by.
                                 GetType(frmMain).GetField("nAlertDOB", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(main, 100000)
                                 Dim link As LinkLabel = Nothing
                                 ' Polls for up to 10 seconds, every 50 ms; DoEvents lets the main
                                 ' window's timer run and show the alerts.
                                 Dim deadline = Now.AddSeconds(10)
                                 While link Is Nothing AndAlso Now < deadline
                                     Application.DoEvents() : Thread.Sleep(50)
                                     ' The match needs the name followed by " [". "Khách DL-SN0 ["
                                     ' does not contain "Khách DL-SN [", so the other customer's
                                     ' link is never picked.
                                     link = Application.OpenForms.Cast(Of Form)().SelectMany(Function(x) x.Controls.OfType(Of LinkLabel)()).FirstOrDefault(Function(x) x.Text.Contains(o.s_Name & " ["))
                                 End While
                                 If link Is Nothing Then Return False
                                 ' OnLinkClicked is protected, so it is invoked by reflection with
                                 ' a Nothing link, raising LinkClicked as a user click would.
                                 link.GetType().GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(Nothing)})
                                 Return True
                             End Function)
        Dim said = String.Join(" | ", dialogs.Concat(errors))
        Assert.True(alerted, "no alert: " & said)
        Assert.True(opened = "DL-SN", "opened " & opened & ": " & said)
        ' The send list for today must hold a row with the second customer's phone, which shows
        ' the greeting was recorded as sent.
        Assert.Contains(New B_SMS().getListSMSSend(True, Today, Today).Rows.Cast(Of DataRow), Function(r) r("Phone").ToString() = "0987654321")
    End Sub
End Class
