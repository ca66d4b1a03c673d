Imports System.Configuration
Imports System.Data.SqlClient
Imports TorbeVia.BLL
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports TorbeVia.TransHQ

' The jobs that talk to outside servers, run through the program's own code against the stand-ins.
<Collection("SqlServer")>
Public Class ServersTests
    Inherits DbTestBase
    Implements IClassFixture(Of ServersFixture)

    Private ReadOnly Srv As ServersFixture

    Public Sub New(ByVal fx As SqlServerFixture, ByVal srv As ServersFixture)
        MyBase.New(fx)
        Me.Srv = srv
    End Sub

    ''' <summary>Desktop's My.Settings (a Friend class), whose values the program reads.</summary>
    Private Shared Function DesktopSettings() As ApplicationSettingsBase
        ' My.MySettings is Friend in the desktop assembly, so it is found by name through a public
        ' type of that assembly, and its shared Default instance is read by reflection; values set
        ' through its indexer are the ones the program's own code reads later in this process.
        Dim t = GetType(TorbeVia.Desktop.ClsMailSender).Assembly.GetType("TorbeVia.Desktop.My.MySettings")
        Return CType(t.GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
    End Function

    ''' <summary>Points the DAL at database db (the Config.dat every DAL object reads), stores the head-office address and
    ''' store code in its tblConfig row as frmConfigProgram does, and starts the sync as the program does.</summary>
    Private Function Branch(ByVal db As String, ByVal store As String) As ClsUpload
        ' UseDatabase has to come first, because the config row read and written next belongs to
        ' whichever database the DAL now points at.
        UseDatabase(db)
        Dim bc As New B_ConfigProgram
        Dim cfg = bc.getInfo()
        cfg.URLHQ = Srv.WebUrl & "Service.asmx"
        cfg.StoreID = store
        Assert.True(bc.UPDATEDB(cfg))
        ' The uploader takes the server, user and password of the fixture's connection, with the
        ' branch's database name in place of the catalog.
        Dim b As New SqlConnectionStringBuilder(Fx.ConnectionString)
        Return New ClsUpload(b.DataSource, b.UserID, b.Password, db)
    End Function

    <Fact>
    Public Sub HeadOffice_CustomerAndProductUploadedFromOneBranchArriveInAnother()
        Fx.AddDatabase("Branch2")
        Try
            Dim up = Branch("TorbeVia", "CH1")
            ' Building the uploader has already copied the stored store code into TransHQ's
            ' module-level m_StoreID.
            Assert.Equal("CH1", TorbeVia.TransHQ.ModMain.m_StoreID)
            Assert.True(up.CheckStore())
            Dim id = NewObject("KH-HQ1")
            Assert.True(up.UploadObject(ClsUpload.CaseSend.NoneSend), Srv.Log)
            Dim pid = NewProduct("SP-HQ1", "Lon", "Thùng", 24)
            Assert.True(up.UploadProduct(ClsUpload.CaseSend.NoneSend), Srv.Log)

            Dim down = Branch("Branch2", "CH2")
            ' Before the download the id is unknown in Branch2, which shows the later hit comes
            ' from the download and not from an earlier test.
            Assert.Equal("", New BObject().getInfo(id, False).s_ID)
            Assert.True(down.DownLoadObject(), Srv.Log)
            Dim o = New BObject().getInfo(id, False)
            Assert.Equal("KH-HQ1", o.s_Object_ID)
            Assert.Equal("Khách KH-HQ1", o.s_Name)
            Assert.True(down.DownloadProduct(), Srv.Log)
            Dim p = New BProduct().getInfo(pid, True)
            Assert.Equal("SP-HQ1", p.s_Product_ID)
            ' The unit and conversion 24 given to NewProduct must arrive with the product; Single
            ' also fails if the unit arrived twice.
            Assert.Equal(24.0, p.ArrUnit.Single(Function(u) u.s_Unit = "Thùng").f_ConvertedQuantity)
        Finally
            Branch("TorbeVia", "CH1")
        End Try
    End Sub

    ' A product's colour, taken from the colour list, arrives with the product in another branch.
    <Fact>
    Public Sub HeadOffice_AProductsColourArrivesWithIt()
        ' A database of its own, so this test doesn't depend on what the first test downloaded
        ' into Branch2.
        Fx.AddDatabase("Branch3")
        Try
            Dim up = Branch("TorbeVia", "CH1")
            ' The colour is created only in TorbeVia, so its id on the downloaded product shows
            ' that it travelled with it.
            Assert.True(New BLS_color().UPDATEDB(New MLS_color With {.s_ID = "MAU-HQ32", .s_Name = "Đỏ"}), LastError())
            Dim p As New MProduct With {.s_ID = "", .s_Product_ID = "SP-HQ32", .s_Name = "Hàng SP-HQ32", .s_Unit = "Cái", .m_UnitPrice = 10000D, .s_Color_ID = "MAU-HQ32"}
            ' The empty s_ID lets UPDATEDB insert the product and give it an id, read back below
            ' as p.s_ID.
            Assert.True(New BProduct().UPDATEDB(p, False), LastError())
            Assert.True(up.UploadProduct(ClsUpload.CaseSend.NoneSend), Srv.Log)

            Dim down = Branch("Branch3", "CH3")
            Assert.True(down.DownloadProduct(), Srv.Log)
            Assert.Equal("MAU-HQ32", New BProduct().getInfo(p.s_ID, True).s_Color_ID)
        Finally
            Branch("TorbeVia", "CH1")
        End Try
    End Sub

    <Fact>
    Public Sub Mail_SentWithTheUsersMailSettingsArrivesAsEmlFile()
        ' The mail row is stored for admin and read back through m_UIDLogin, so this relies on
        ' admin being the logged-in user.
        Dim bc As New B_ConfigEmail
        Assert.True(bc.UpdateDB(New M_ConfigEmail With {.UID = "admin", .Email = "shop@example.com", .Pwd = "x", .smtp = "127.0.0.1"}))
        DesktopSettings()("Port") = Srv.MailPort.ToString()
        DesktopSettings()("EnableSsl") = False
        ' As frmNewMail.SendMail: the user's mail row, the port and SSL settings.
        Dim mCf = bc.GetInfo(ModFunction.m_UIDLogin)
        Dim s = DesktopSettings()
        Dim rs = New TorbeVia.Desktop.ClsMailSender().SendMailConfig(mCf.Email, mCf.Pwd, CBool(s("EnableSsl")), "khach@example.com", "Bao gia thang 12", "Noi dung", mCf.smtp, "", "", Nothing, CInt(s("Port")))
        ' "ok" is what SendMailConfig returns after a send; Single also fails when the mail folder
        ' holds more than one message.
        Assert.Equal("ok", rs)
        Dim eml = File.ReadAllText(Directory.GetFiles(Srv.MailFolder, "*.eml").Single())
        Assert.Contains("khach@example.com", eml)
        Assert.Contains("Bao gia thang 12", eml)
    End Sub
    <Fact>
    Public Sub Sms_MessageSentIsRecordedAndChargedToTheBalance()
        Dim b As New B_SMS
        Assert.True(b.UpdateConfig(New MConfigSMS With {.addressHost = Srv.WebUrl & "ServiceTransSMS.asmx", .UID = ServersFixture.SmsId, .PIN = ServersFixture.SmsPin, .TypeCode = 1}))
        Dim cf = b.getInfoConfig()
        TorbeVia.Desktop.ModMain.mCfSMS = cf
        ' The proxy takes its address from its setting, as ModMain's www is made.
        DesktopSettings()("TorbeVia_Desktop_ServiceSMS_ServiceTransSMS") = cf.addressHost
        ' (Through reflection and late binding: the test project has no System.Web.Services reference.)
        Dim fld = GetType(TorbeVia.Desktop.ModMain).GetField("www")
        ' A fresh proxy replaces ModMain's www after the address setting changed; the field's own
        ' type is used, so no proxy type is needed at compile time.
        fld.SetValue(Nothing, Activator.CreateInstance(fld.FieldType))
        ' Held As Object, the calls below are late-bound, which needs Option Strict Off for this
        ' file.
        Dim www As Object = fld.GetValue(Nothing)
        ' As FrmNewSMS.SendSMS and frmSMS.Money.
        Assert.NotEqual("-1", www.CheckClient(cf.UID, cf.PIN))
        Dim rs As DataSet = www.SendSMS(cf.UID, cf.PIN, "0912345678", "Cam on quy khach", cf.TypeCode)
        ' Code "200" in the first row of the first table marks the message as taken.
        Assert.Equal("200", rs.Tables(0).Rows(0)("Code").ToString())
        Assert.True(b.InsertHisSMS("", "Khách SMS", "0912345678", "Cam on quy khach", cf.TypeCode, ModFunction.m_UIDLogin))
        Assert.Contains(b.getListSMSSend(True, Now, Now).Rows.Cast(Of DataRow), Function(r) r("Phone").ToString() = "0912345678")
        Dim acc As DataSet = www.GetInfoAccount(cf.UID, cf.PIN, Now, Now)
        Dim balance = CDbl(acc.Tables(0).Rows(0)("Balance"))
        ' The one message must have lowered the balance below the starting SmsBalance; the exact
        ' charge is left open.
        Assert.True(balance < ServersFixture.SmsBalance, balance.ToString())
        Assert.Equal("-1", www.CheckClient(cf.UID, "wrong"))
    End Sub

    <Fact>
    Public Sub Licence_ConnectFromTheLoginIsRefused()
        Assert.True(Srv.LicenceStarted, "udp 1074 is taken: " & Srv.Log)
        ' As FrmLogin: its key client on 1075 (UTF-16), then 'connect' through ModMain.SendMessageSRV to the server address setting.
        Dim got As New Threading.ManualResetEventSlim
        Dim client As New getDataSocket.Rentarel.Client With {.ClientPort = 1075, .Encode = getDataSocket.Rentarel.EncodingType.Unicode}
        AddHandler client.AfterReceive, Sub(s, e) got.Set()
        client.Start()
        Try
            DesktopSettings()("ServerAddress") = "127.0.0.1"
            Dim server = CStr(DesktopSettings()("ServerAddress"))
            ' The message is the caller's address, the word connect and the program's version,
            ' joined by ';'.
            TorbeVia.Desktop.ModMain.SendMessageSRV("127.0.0.1;connect;" & TorbeVia.Desktop.ModMain.m_sVesion, server)
            Assert.True(got.Wait(10000), Srv.Log)
            ' The reply splits at ';' into at least two parts; a first part that is neither "OK"
            ' nor empty counts as the refusal.
            Dim sKey = client.Message.Split(";"c)
            Assert.True(sKey.Length > 1)
            Assert.NotEqual("OK", sKey(0))
            Assert.NotEqual("", sKey(0))
        Finally
            ' Stopping the client frees port 1075 even when an assertion failed.
            client.Stop()
        End Try
    End Sub
    <Fact>
    Public Sub EInvoice_VnptInvoicePublishedGetsItsNumber()
        Dim b As New B_VAT
        ' The totals agree: 2 × 50,000 = 100,000, plus 10% VAT of 10,000 = 110,000.
        Dim iv As New M_Hoadon With {.s_ID = "", .SoHieuHD = "AA/26E", .Object_Name = "Khách HĐ", .Company = "Công ty A", .MST = "",
            .PayMent = "Tiền mặt", .NgayHoadon = Now, .VAT = 10, .TotalNoneTax = 100000, .TotalTax = 110000, .m_VAT = 10000, .UserCreate = "admin",
            .ArrDetail = New List(Of M_ChitietHoadon) From {New M_ChitietHoadon With {.Product_ID = "SP-HD", .Product_Name = "Hàng HĐ", .Unit = "Cái", .Qty = 2, .Price = 50000, .Total = 100000, .STT = 1}}}
        Assert.True(b.UPDATEDB(iv), LastError())
        ' The service address from its setting (read when the proxy is made); account and template from the config row.
        DesktopSettings()("TorbeVia_Desktop_www2_PublishService") = Srv.WebUrl & "PublishService.asmx"
        Dim mbc = TorbeVia.Desktop.ModMain.mbc
        ' mbc is ModMain's shared config object, so these values stay set for the rest of the
        ' process.
        mbc.s_iItem = "1/001" : mbc.Acc = "acc" : mbc.PwdAcc = "x" : mbc.UID = "srv" : mbc.Pwd = "x"
        Assert.True(New TorbeVia.Desktop.HoaDonVNPT().Upload(b.getInfo(iv.s_ID, True)), Srv.Log)
        Dim back = b.getInfo(iv.s_ID, False)
        Assert.True(back.IsUpload)
        Assert.Matches("^\d{7}$", back.SoHD)
    End Sub

    ''' <summary>A VAT invoice of series, one 10% line, saved as frmServicesPS saves it.</summary>
    Private Function NewInvoice(ByVal series As String) As M_Hoadon
        ' Same totals as above, here also repeated on the line: 2 × 50,000 = 100,000, 10% VAT
        ' 10,000, 110,000 with tax.
        Dim iv As New M_Hoadon With {.s_ID = "", .SoHieuHD = series, .Object_Name = "Khách HĐ", .Company = "Công ty A", .MST = "", .Address = "", .Phone = "", .Email = "",
            .PayMent = "Tiền mặt", .NgayHoadon = Now, .VAT = 10, .TotalNoneTax = 100000, .TotalTax = 110000, .m_VAT = 10000, .UserCreate = "admin",
            .ArrDetail = New List(Of M_ChitietHoadon) From {New M_ChitietHoadon With {.Product_ID = "SP-HD", .Product_Name = "Hàng HĐ", .Unit = "Cái", .Qty = 2, .Price = 50000,
                .Total = 100000, .f_VAT = 10, .m_VAT = 10000, .TotalTax = 110000, .STT = 1}}}
        Assert.True(New B_VAT().UPDATEDB(iv), LastError())
        Return iv
    End Function

    ''' <summary>Points ModMain's proxy field at the stand-in through its address setting, and makes it anew as ModMain does.</summary>
    Private Sub EInvoiceProxy(ByVal field As String, ByVal setting As String, ByVal service As String)
        ' The setting is changed before the proxy is made anew, since the proxy takes its address
        ' when it is constructed.
        DesktopSettings()(setting) = Srv.WebUrl & service
        Dim fld = GetType(TorbeVia.Desktop.ModMain).GetField(field)
        fld.SetValue(Nothing, Activator.CreateInstance(fld.FieldType))
        Dim mbc = TorbeVia.Desktop.ModMain.mbc
        mbc.Acc = "0101234567" : mbc.UID = "srv" : mbc.Pwd = "x"
    End Sub

    <Fact>
    Public Sub EInvoice_DrameviaInvoicePublishedGetsItsNumber()
        Dim iv = NewInvoice("C26MTT")
        EInvoiceProxy("wwwDramevia", "TorbeVia_Desktop_wwwHDDTDramevia_Service1", "Service1.asmx")
        ' As frmVATPrints.T_Upload with mbc.iOptVat = 2.
        Assert.True(New TorbeVia.Desktop.HoaDonDramevia().PhatHanh(iv.s_ID), Srv.Log)
        Dim back = New B_VAT().getInfo(iv.s_ID, False)
        Assert.True(back.IsUpload)
        Assert.Matches("^\d{7}$", back.SoHD)
        ' Besides the number, the publish must store the service's transaction id.
        Assert.NotEqual("", back.transactionID)
    End Sub

    <Fact>
    Public Sub EInvoice_DrameviaHeaderDiscountOpensTheEightPercentGroupNegative()
        ' A 10% line and a header discount of 10,800 (8% VAT included): the discount line alone makes the 8% group.
        Dim iv = NewInvoice("C26MTG")
        ' 10,800 including 8% VAT is 10,800 / 1.08 = 10,000 without VAT and 800 of VAT; with no 8%
        ' line on the invoice, the group holds only the discount, so both amounts are negative.
        Scalar("Update LS_DanhsachHD set m_Discount=10800 where s_ID=@id", New SqlParameter("@id", iv.s_ID))
        Dim b As New B_VAT
        ' FillInvoice is not public; calling it by reflection builds the invoice data without
        ' publishing it.
        Dim fill = GetType(TorbeVia.Desktop.HoaDonDramevia).GetMethod("FillInvoice", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim data = CType(fill.Invoke(New TorbeVia.Desktop.HoaDonDramevia(), {b.getUploadDramevia(iv.s_ID).Rows(0), b.getDetailDramevia(iv.s_ID)}), TorbeVia.Desktop.wwwHDDTDramevia.OriginalInvoiceData)
        Dim g = data.TaxRateInfo.Single(Function(t) t.VATRateName = "8%")
        Assert.Equal(-10000D, g.AmountWithoutVATOC.Value)
        Assert.Equal(-800D, g.VATAmountOC.Value)
    End Sub

    <Fact>
    Public Sub EInvoice_ViettelInvoicePublishedGetsItsNumber()
        Dim iv = NewInvoice("K26TVT")
        ' The series' template as frmConfigProgram stores it.
        Dim bc As New B_ConfigProgram
        Dim t = bc.getSoHieuVNPT()
        t.Rows.Add(Nothing, "K26TVT", "1/001", "", "1")
        ' The series row is saved back with the table so the upload finds a template for K26TVT.
        bc.UpdateSoHieuVNPT(t)
        EInvoiceProxy("wwwVT", "TorbeVia_Desktop_wwwHDDTViettel_WebServiceViettel", "WebServiceViettel.asmx")
        ' As frmVATPrints.T_Upload with mbc.iOptVat = 1.
        Assert.True(New TorbeVia.Desktop.HoadonVietTel().Phathanh(iv.s_ID), Srv.Log)
        Dim back = New B_VAT().getInfo(iv.s_ID, False)
        Assert.True(back.IsUpload)
        ' This service's number comes prefixed with the series.
        Assert.Matches("^K26TVT\d{7}$", back.SoHD)
    End Sub

    <Fact>
    Public Sub EInvoice_HiloInvoicePublishedGetsItsNumber()
        Dim iv = NewInvoice("C26THL")
        EInvoiceProxy("wwwVT", "TorbeVia_Desktop_wwwHDDTViettel_WebServiceViettel", "WebServiceViettel.asmx")
        TorbeVia.Desktop.ModMain.mbc.s_iItem = "1"
        ' As frmVATPrints.T_Upload with mbc.iOptVat = 3.
        Assert.True(New TorbeVia.Desktop.HoaDonHilo().Upload(New B_VAT().getInfo(iv.s_ID, False)), Srv.Log)
        Dim back = New B_VAT().getInfo(iv.s_ID, False)
        Assert.True(back.IsUpload)
        Assert.Matches("^\d{7}$", back.SoHD)
    End Sub
End Class
