' Runs the main window's lifecycle and side menu. Load localizes the UI, starts a UDP client on
' port 1172 and, when key checking is on and this isn't a demo, a second one on 1175, then picks
' the start screen, hides menu items by edition and flags, and starts two worker threads.
' FormClosing undoes this: it clears this machine's login mark, stops the clients, closes chat,
' offers a database backup and clears the flags that end the worker loops. fOpen carries the Load
' outcome to closing, and tbDefaultMode caches the user's start screens once loaded.
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports System.Threading
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Private fields"
#End Region

    Private Sub uExplorerBar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uExplorerBar.KeyUp

    End Sub

    ''' <summary>
    ''' Takes the item under the element's top-left corner and shows its Tag in the help panel,
    ''' removing '&amp;' access-key markers; items without a Tag leave the panel unchanged.
    ''' </summary>
    Private Sub uExplorerBar_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles uExplorerBar.MouseEnterElement
        Dim pt As New Point
        pt.X = e.Element.Rect.X
        pt.Y = e.Element.Rect.Y
        Dim barItem As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        barItem = uExplorerBar.ItemFromPoint(pt)
        If Not barItem Is Nothing AndAlso (Not barItem.Tag Is Nothing) Then
            Me.UltraStatusBar1.Panels("Helptext").Text = barItem.Tag.ToString.Replace("&", "")
        End If
    End Sub

    ''' <summary>
    ''' Leaving any element clears the help text, so it never outlives the hover.
    ''' </summary>
    Private Sub uExplorerBar_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles uExplorerBar.MouseLeaveElement
        Me.UltraStatusBar1.Panels("Helptext").Text = ""
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If False Then
            bImport = New BImports
            If m_isSendHQ AndAlso bImport.CheckOKHQ() Then
                Dim sMsgQuestion As String = "Có dữ liệu chưa gửi lên HQ ! Bạn có muốn gửi không ?"
                If Not m_Lang = 1 Then
                    sMsgQuestion = clsLang.getLang(m_Lang, 1483)
                End If
                If MessageBox.Show(sMsgQuestion, "Thông báo", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = 7 Then
                    sMsgQuestion = "Bạn chọn đóng chương trình?"
                    If Not m_Lang = 1 Then
                        sMsgQuestion = clsLang.getLang(m_Lang, 1482)
                    End If
                    If MessageBox.Show("Bạn chọn đóng chương trình!", "Thông báo", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                               MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = 7 Then
                        e.Cancel = True
                        Exit Sub
                    End If
                Else
                    Dim sh As New frmList_HQ
                    sh.ShowDialog()
                    e.Cancel = True
                    Exit Sub
                End If
            Else
                Dim sMsgQuestion As String = "Bạn chọn đóng chương trình?"
                If Not m_Lang = 1 Then
                    sMsgQuestion = clsLang.getLang(m_Lang, 1482)
                End If
                If MessageBox.Show(sMsgQuestion, m_MsgCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                           MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = 7 Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If

        'Update mark when ComputerName login system
        Dim b As New BLogin
        ' The stored IP address, not a login name, goes in as the user argument, with False to
        ' clear this computer's login mark.
        Dim ComputerName As String = My.Computer.Name
        Dim UserName As String = m_strMyIPAddress
        b.UpDateComputerLogin(ComputerName, UserName, False)

        'Hủy kết nối đến Server
        If fOpen Then
            Client.Stop()
            If m_nCheckKey = 1 AndAlso Not m_fDemo Then
                ' The server gets this machine's address with ";out" before the key client stops.
                SendMessageSRV(m_strMyIPAddress & ";out", sAddressServer)
                Try
                    ClientKey.Stop()
                Catch ex As Exception

                End Try
            End If
        ElseIf Not Client Is Nothing Then
            ' The key client failed in Load after the main client had started.
            Try
                Client.Stop()
            Catch ex As Exception
            End Try
        End If

        'Hủy kết nối đến sever chat
        frm_Chat.Close()
        ' Backup runs only when a backup folder is configured, and SaoLuu still asks the user
        ' first.
        If mbc.BackupName <> "" Then
            SaoLuu()
        End If
        'Hủy chạy chương trình kiểm tra số lượng bán hàng
        fRunPurchaseOrder = False

        ' Clearing these flags ends the AlertPurchaseOrder and AutoDownloadMCCQ loops; they run on
        ' foreground threads, which would keep the process alive after the form closes if their
        ' loops never ended.
        Me.fRunDownloadMCCQ = False
        e.Cancel = False
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Language 1 uses the Vietnamese literals as written; any other language has its captions
        ' replaced through clsLang.
        If Not m_Lang = 1 Then
            clsLang.FormatLang(m_Lang, , , {tbManager}, {uExplorerBar}, {UltraStatusBar1}, , Me, {ToolBar1})
        End If
        ' The caption offers the opposite of the current barcode setting: turning it off when it
        ' is on, turning it on when it is off.
        If m_bIsBarcode Then
            tbManager.Tools("bntScanBarcode").SharedProps.Caption = "Bỏ dùng máy quét mã vạch"
        Else
            tbManager.Tools("bntScanBarcode").SharedProps.Caption = "Có dùng máy quét mã vạch"
        End If
        If Not m_isSendHQ Then
            tbManager.Tools("btnDongbo").SharedProps.Visible = False
        End If
        ' Any exception while creating or starting the clients is swallowed, leaving fOpen False,
        ' and Load carries on.
        Try
            Client = New getDataSocket.Rentarel.Client
            Client.ClientPort = 1172
            Client.Encode = getDataSocket.Rentarel.EncodingType.UTF8
            Client.Protocol = ProtocolType.Udp
            Client.Start()

            If m_nCheckKey = 1 AndAlso Not m_fDemo Then
                ClientKey = New getDataSocket.Rentarel.Client
                ClientKey.ClientPort = 1175
                ClientKey.Encode = getDataSocket.Rentarel.EncodingType.UTF8
                ClientKey.Protocol = ProtocolType.Udp
                ClientKey.Start()

            End If
            ' Reached only if both clients start. Any failure skips this line; a main client that
            ' started before the failure keeps running and is stopped at closing.
            fOpen = True
        Catch ex As Exception

        End Try
        timeChat.Interval = 100
        timeChat.Start()
        SetInfoTitle(Me)
        ' The collapsed navigation pane shows the first group's caption in upper case.
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups(0).Text.ToUpper
        Timer1.Interval = 1000
        Timer1.Start()

        If m_isSendHQ Then
            ' The uploader is built once and reused on later loads; the local delete runs only
            ' when the upload-side delete returns True.
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TorbeVia.TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            bPL = New BPublic
            If clsUploadHQ.delDataDelete() Then
                bPL.delDataDelete()
            End If
        End If

        ' The start screen for "Home" must be chosen before the desk and menu visibility are set
        ' up.
        ShowDefaultMode("Home")
        ShowMyDesk()

        HideFuntion()
        SetVersion()

        ' Users with approval rights see the list of unapproved vouchers only when at least one
        ' returned table has a row; users without rights lose the toolbar button instead.
        If QuyenDuyetPhieu() Then
            bPL = New BPublic
            Dim dsPL As DataSet = bPL.Danhsachphieuchuaduyet()
            If Not dsPL Is Nothing Then
                Dim bHasRow As Boolean = False
                For Each dt As DataTable In dsPL.Tables
                    If dt.Rows.Count > 0 Then
                        bHasRow = True
                        Exit For
                    End If
                Next
                If bHasRow Then
                    Dim frm As New frmDanhsachPhieuchuaduyet
                    frm.ShowForm(dsPL)
                    ShowForm(frm)
                End If
            End If
        Else
            tbManager.Tools("bntPhieuchuaduyet").SharedProps.Visible = False
        End If

        If IsDemoOnline Then
            UltraStatusBar1.Visible = False
            tbManager.Tools("btnLogin").SharedProps.Visible = False
        End If
        ' Both workers start last, after the UI is fully set up, and keep running until
        ' FormClosing clears their flags.
        Dim thaddoanhso = New Thread(AddressOf AlertPurchaseOrder)
        thaddoanhso.Start()

        Dim thad = New Thread(AddressOf AutoDownloadMCCQ)
        thad.Start()
    End Sub

    'Kiểm tra và add MCCQ thuế
    Public Sub AutoDownloadMCCQ()
        ' Any exception is logged and clears fRunDownloadMCCQ, so a single failure stops the loop
        ' for good.
        Try
            Dim i As Int32 = 1
            While fRunDownloadMCCQ
                ' With a 300 ms sleep per pass, i counts 1 to 20 over twenty passes and the
                ' twenty-first pass does the work, so a row is tried about every 6.3 seconds plus
                ' the lookup time.
                If i > 20 Then
                    i = 1
                    If Not tbNumberDownloadMCCQ Is Nothing AndAlso tbNumberDownloadMCCQ.Rows.Count > 0 Then
                        ' Only the first pending row is handled per cycle.
                        Dim rowmccq As DataRow = tbNumberDownloadMCCQ.Rows(0)
                        Dim sKey As String = rowmccq("sKey").ToString
                        Dim sID As String = rowmccq("s_ID").ToString
                        Dim SoHieuHD As String = rowmccq("SoHieuHD").ToString
                        Dim mms As MProduct = GetMCCQThueByFkeys(sKey, SoHieuHD)
                        ' A lookup result counts when either its ID or its note is non-empty.
                        If Not mms.s_ID = "" OrElse Not mms.s_Note = "" Then
                            ' The row is removed only after the update returns True, so a row
                            ' whose update fails is tried again in the next cycle.
                            If CapnhatMCCQThue(sID, mms.s_ID, mms.s_Note) Then
                                tbNumberDownloadMCCQ.Rows.Remove(rowmccq)
                            End If
                        End If
                    End If
                Else
                    i += 1
                End If
                Threading.Thread.Sleep(300)
            End While
        Catch ex As Exception
            UpdateEvent("AutoDownload MCCQ", ex.Message, TypeEvents.Loi)
            Me.fRunDownloadMCCQ = False
        End Try
    End Sub

    Private Sub ShowProgress(ByVal strTitle As String)
        ' One progress form is reused while it exists; SaoLuu sets it back to Nothing when done.
        If frmPro Is Nothing Then
            frmPro = New FrmProcess
        End If
        frmPro.Owner = Me
        frmPro.StartPosition = FormStartPosition.CenterScreen
        frmPro.Title = strTitle
        frmPro.Show()
        ' Show doesn't paint a new form at once, and the caller goes straight into long work, so
        ' Refresh paints it now.
        frmPro.Refresh()
    End Sub

    'Process backup db
    Private Sub SaoLuu()
        ' Answering No skips the backup, and closing goes on without it.
        If ShowMsgYesNo("Có muốn thực hiện dự phòng dữ liệu trước khi thoát?", "Thông báo") = DialogResult.No Then
            Exit Sub
        End If
        ShowProgress(TextMultiLang(m_Lang, "Đang thực hiện sao lưu dữ liệu.", 50))
        ' The file name stamps the server time as day_month_year_hourminutesecond, so only two
        ' backups started in the same second share a name.
        Dim sFullName As String = mbc.BackupName & "\Backup_" & Format(ngayserver, "dd_MM_yyyy_HHmmss") & ".bak"
        Dim bBK As New B_BK_Restore_DB
        Dim fBackupOK As Boolean = False
        Dim exBackup As Exception = Nothing
        ' BackupDB runs on a second thread while this thread keeps the progress form
        ' repainting every 200 ms until the backup ends.
        thread = New Thread(Sub()
                                Try
                                    fBackupOK = bBK.BackupDB(m_DB, sFullName)
                                Catch ex As Exception
                                    exBackup = ex
                                End Try
                            End Sub)
        thread.Start()
        ' Join(200) returns False while the worker is still running, so the progress form is
        ' repainted about every 200 ms until the backup ends.
        While Not thread.Join(200)
            If Not frmPro Is Nothing Then frmPro.Refresh()
        End While
        ' An exception caught on the worker is rethrown here so it reaches the caller instead of
        ' dying with the worker thread.
        If Not exBackup Is Nothing Then
            Throw exBackup
        End If
        ' A backup that returns False without throwing only shows message 53, and closing
        ' continues.
        If Not fBackupOK Then
            ShowMsgMultiLang("Lỗi sao lưu dữ liệu.", 53)
        End If
        If Not frmPro Is Nothing Then
            frmPro.Close()
        End If
        frmPro = Nothing
        thread = Nothing
    End Sub

    Private Sub SetVersion()
        ' Edition "s" hides the price level, discount, barcode printing and product-making items
        ' plus the lookup group, and also tells the database to hide those functions.
        If m_sVesion.ToLower = "s" Then
            uExplorerBar.Groups("DanhMuc").Items("PriceLevel").Visible = False
            uExplorerBar.Groups("DanhMuc").Items("PrintBarcode").Visible = False
            uExplorerBar.Groups("NewDanhMuc").Items("NewPriceLevel").Visible = False
            uExplorerBar.Groups("BanHang").Items("PriceLevel").Visible = False
            uExplorerBar.Groups("NVLQKhoHang").Items("MakeProduct").Visible = False
            uExplorerBar.Groups("BanHang").Items("Discount").Visible = False
            uExplorerBar.Groups("BanHang").Items("Discount_Product").Visible = False
            uExplorerBar.Groups("LietKeTraCuu").Visible = False
            uExplorerBar.Groups("NVLQBanHang").Items("MakeProduct_1").Visible = False
            uExplorerBar.Groups("MuaHang").Items("DiscountSub").Visible = False
            uExplorerBar.Groups("MuaHang").Items("Discount_ProductSub").Visible = False
            uExplorerBar.Groups("MuaHang").Items("SepDiscount").Visible = False

            Dim bPurchase As BPublic = New BPublic
            bPurchase.UpdateVisbleFunc(False)
        End If
        ' These items follow the flags both ways, so turning a flag on shows the item again even
        ' after the "s" edition hid others.
        uExplorerBar.Groups("DanhMuc").Items("btnColor").Visible = m_IsSMS
        uExplorerBar.Groups("BanHang").Items("bntCheck").Visible = m_IsSMS

        uExplorerBar.Groups("DanhMuc").Items("btnCounter").Visible = m_IsSMS
        uExplorerBar.Groups("BaoCao").Items("bntReportOfCounter").Visible = m_IsSMS
        uExplorerBar.Groups("DanhMuc").Items("btnLevelProduct").Visible = m_IsSMS
        uExplorerBar.Groups("KhoHang").Items("btnProInstock_Level").Visible = m_IsSMS
        uExplorerBar.Groups("DanhMuc").Items("btnGift").Visible = m_IsSMS
        uExplorerBar.Groups("KhoHang").Items("bntInstockProductSerial").Visible = m_IsSMS
        uExplorerBar.Groups("KhoHang").Items("bntSupplierInstock").Visible = m_IsSMS
        uExplorerBar.Groups("HeThong").Items("List_HQ").Visible = m_isSendHQ
        uExplorerBar.Groups("HeThong").Items("bntDongbo").Visible = m_isSendHQ

        uExplorerBar.Groups("KhoHang").Items("bntImportHQ").Visible = m_IsSMS
        uExplorerBar.Groups("KhoHang").Items("bntOrderHQ").Visible = m_IsSMS
        uExplorerBar.Groups("Hoadon").Visible = m_IsBillVAT
        bntHD.Visible = m_IsBillVAT
    End Sub

    Private Sub frmMain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        Dim frm As Form = Me.ActiveMdiChild
        ' ActiveMdiChild is Nothing once the last child closes, and with no child to step through,
        ' both navigation buttons are disabled.
        If Not frm Is Nothing Then
            SetStatusFirst_Last(frm.Name, Me)
        Else
            btnPre.Enabled = False
            btnNext.Enabled = False
        End If
    End Sub

#Region "Process Default Mode"
    ''' <summary>
    ''' m_sModuleID is set whatever happens, even when no start screen is shown.
    ''' </summary>
    Public Sub ShowDefaultMode(ByVal sModule As String)
        Dim i_Type As Integer = -1
        Dim s_URL As String = ""
        Dim i_List As Integer = -1
        Dim im_Background As Byte() = Nothing
        getDefaultMode(sModule, i_Type, s_URL, i_List, im_Background)
        m_sModuleID = sModule
        ' Type 1 opens a web page, type 2 a list chosen by i_List, and type 3 a desk only when a
        ' background image exists; any other value, including the -1 left when no row matches,
        ' shows nothing.
        If i_Type = 1 Then
            Dim frm As New frmWeb(s_URL)
            ShowForm(frm)
        ElseIf i_Type = 2 Then
            ShowDefault_i_List(i_List)
        ElseIf i_Type = 3 Then
            If Not im_Background Is Nothing Then
                Dim frm As New frmMyDesk()
                frm.im_Back = im_Background
                ShowForm(frm)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The ByRef outputs keep their incoming values when no row matches or no user table can be
    ''' loaded.
    ''' </summary>
    Private Sub getDefaultMode(ByVal sModule As String, _
                                  Optional ByRef i_Type As Integer = -1, _
                                  Optional ByRef s_URL As String = Nothing, _
                                  Optional ByRef i_List As Integer = -1, _
                                  Optional ByRef im_Background As Byte() = Nothing)
        ' The user's table is fetched once and cached in tbDefaultMode; a Nothing result is
        ' fetched again on the next call.
        If tbDefaultMode Is Nothing Then
            Dim b As New BPublic
            tbDefaultMode = b.getDefaultMode_User(m_UIDLogin)
        End If
        If tbDefaultMode Is Nothing Then Exit Sub

        ' Only the first row matching the module ID is used, so duplicate rows for the same module
        ' are ignored.
        Dim arrRowType As DataRow() = tbDefaultMode.Select("s_ModuleID='" & sModule & "'")
        If arrRowType.Length > 0 Then
            i_Type = CType(arrRowType(0)("i_Type"), Integer)
            s_URL = CType(arrRowType(0)("s_URL"), String)
            i_List = CType(arrRowType(0)("i_List"), Integer)
            im_Background = CType(IsNull(arrRowType(0)("im_Background"), Nothing), Byte())
        Else
            ' With no user-specific row, the global defaults are fetched on every call, uncached.
            Dim b_Mode As New BPublic
            Dim tbDefault As DataTable = b_Mode.getDefaultMode()
            Dim arrRowTypeDefault As DataRow() = tbDefault.Select("s_ModuleID='" & sModule & "'")
            If arrRowTypeDefault.Length > 0 Then
                i_Type = CType(arrRowTypeDefault(0)("i_Type"), Integer)
                s_URL = CType(arrRowTypeDefault(0)("s_URL"), String)
                i_List = CType(arrRowTypeDefault(0)("i_List"), Integer)
                im_Background = CType(IsNull(arrRowTypeDefault(0)("im_Background"), Nothing), Byte())
            End If
        End If
    End Sub

    Private Function CheckExistFormShow(ByVal formName As String) As Form
        For Each frm As Form In Me.MdiChildren
            ' The match trims and ignores case, so " frmWeb" matches a child named "FRMWEB"; the
            ' first such child is returned, and Nothing if none matches.
            If formName.Trim.ToLower = frm.Name.Trim.ToLower Then
                Return frm
            End If
        Next
        Return Nothing
    End Function
#End Region

End Class
