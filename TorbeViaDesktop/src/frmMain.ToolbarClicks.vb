' Routes every click on the main window's toolbar to its action, keyed by the clicked tool's Key
' string. Most keys follow one pattern: ask CheckSecurity about a numeric function id together
' with Add, show the not-permitted message and stop if refused, otherwise create a new form and
' show it either modally with ShowDialog or through ShowForm. A few keys do other work: they flip
' and save the barcode-scanner flag, reuse an already open child window, close all child windows
' before logging in again, or open web pages from resource text. Only the fields m_bIsBarcode, bPL
' and frm_Chat carry state between clicks.
Imports TorbeVia.BLL

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per toolbar click. Exactly one Case runs for a key, and a key that matches no Case
    ''' does nothing because the Select has no Case Else.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
    Handles tbManager.ToolClick
        ' The Case strings are compared exactly against the tool keys defined on tbManager, so
        ' renaming a tool in the designer without changing its Case here silently disconnects that
        ' button.
        Select Case e.Tool.Key
            Case "bntScanBarcode"
                ' Each click inverts m_bIsBarcode and swaps the button caption between two fixed
                ' texts. The caption therefore always matches the state that the next click will
                ' switch to.
                If m_bIsBarcode Then
                    e.Tool.SharedProps.Caption = "Có dùng máy quét mã vạch"
                    m_bIsBarcode = False
                Else
                    e.Tool.SharedProps.Caption = "Bỏ dùng máy quét mã vạch"
                    m_bIsBarcode = True
                End If
                ' The new flag is written to the user settings and saved at once, so the choice
                ' survives a restart even if the application later ends abnormally.
                My.Settings.useBarcode = m_bIsBarcode
                My.Settings.Save()
            Case "bntFormatLayoutWeb"
                Dim frm As New frmFormatwebdisplay
                ' ShowDialog is modal, so the handler waits here until the dialog closes, while
                ' keys routed through ShowForm return immediately.
                frm.ShowDialog()
            Case "bntTuyen"
                Dim frm As New frmListRouter
                ShowForm(frm)
            Case "thongtinphienban"
                Dim frm As New frmAbout
                frm.ShowDialog()
            Case "nguoilienhe"
                ' CheckSecurity is asked first so a refused user never gets the form constructed.
                ' Exit Sub leaves the whole handler, and the form is only created after the check
                ' passes.
                If Not CheckSecurity(144, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmContact
                ShowForm(frm)
            Case "loainguoilienhe"
                If Not CheckSecurity(145, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmContactType
                ShowForm(frm)
            Case "bophan"
                If Not CheckSecurity(147, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmDepartment
                ShowForm(frm)
            Case "bntPhieuchuaduyet"
                ' QuyenDuyetPhieu gates this entry. When it returns False the click does nothing
                ' and shows no message, unlike the CheckSecurity keys.
                If QuyenDuyetPhieu() Then
                    ' The list is fetched through the current bPL before checking for an open
                    ' window, so both branches below work from the same DataSet.
                    Dim ds As DataSet = bPL.Danhsachphieuchuaduyet()
                    ' getFormChild is used to find an already open list window by its class name
                    ' so that a second click refreshes that window instead of opening a duplicate.
                    Dim frmShow As Form = getFormChild("frmDanhsachPhieuchuaduyet")
                    If frmShow Is Nothing Then
                        ' bPL is replaced only on the path that opens a new window, after the list
                        ' has already been read through the previous instance.
                        bPL = New BPublic
                        ' A Nothing DataSet means no new window is opened and no message is shown.
                        If Not ds Is Nothing Then
                            Dim frm As New frmDanhsachPhieuchuaduyet
                            frm.ShowForm(ds)
                            ShowForm(frm)
                        End If
                    Else
                        ' The cast assumes the child found under that name is a
                        ' frmDanhsachPhieuchuaduyet. The window gets the fresh DataSet, reloads
                        ' its list and is raised above the other children.
                        Dim frm As frmDanhsachPhieuchuaduyet = DirectCast(frmShow, frmDanhsachPhieuchuaduyet)
                        frm.ShowForm(ds)
                        frm.loadList()
                        frm.BringToFront()
                    End If
                End If
            Case "bntResetAllIdentiy"
                Dim bpb As New BPublic
                ' The OK message appears only when ResetIdentityAll returns True, and a False
                ' result passes silently. This key is not gated by CheckSecurity.
                If bpb.ResetIdentityAll Then
                    ModMain.ShowMsgInfo("OK", m_MsgCaption)
                End If
            Case "bntConfigEmail"
                ' The three mail keys share function id 111, so a user allowed one of them is
                ' allowed all three.
                If Not CheckSecurity(111, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmConfigMail
                frm.ShowDialog()

            Case "bntSendMail"
                If Not CheckSecurity(111, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmNewMail
                frm.ShowDialog()

            Case "bntListSendMail"
                If Not CheckSecurity(111, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmListEmail
                ShowForm(frm)

            Case "bntSMS"
                If Not CheckSecurity(106, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New TorbeVia.Desktop.frmSMS
                ShowForm(frm)
            Case "btnDongbo"
                Dim frmDownload As New TorbeVia.TransHQ.frmTransHQ
                ' ShowHopThoai shows the transfer window and reports a Boolean. insertTblDownload
                ' runs only when it returns True.
                If frmDownload.ShowHopThoai Then
                    insertTblDownload()
                End If
            Case "btnUnit"
                Dim frm As New frmUnits
                ShowForm(frm)
            Case "bntInfoReg"
                Dim frmReg As New TorbeVia.Ulti.frmRegAppKey
                frmReg.ShowDialog()
            Case "btnLogin"
                ' Every MDI child is closed before the login dialog, so no screen opened under the
                ' previous session remains. If a child refuses to close, the login is not shown.
                While Not ActiveMdiChild Is Nothing
                    ' A reference is kept before calling Close so the code can tell afterwards
                    ' whether the same form is still the active child.
                    Dim closingChild As Form = ActiveMdiChild
                    closingChild.Close()
                    ' If Close was cancelled, the same form stays active, and without this exit
                    ' the While loop would call Close on it forever.
                    If ActiveMdiChild Is closingChild Then
                        Exit Sub
                    End If
                End While
                Dim frmLoginDialog As New FrmLogin
                frmLoginDialog.ShowDialog()
                ' The login dialog's result is not checked, so HideFuntion and the title refresh
                ' run whichever way the dialog was closed.
                HideFuntion()
                Me.Text = Formtitle

            Case "btnClosebook"
                ' Closing the book and the following key use separate ids, 48 and 50, and both
                ' open modal dialogs.
                If Not CheckSecurity(48, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmCloseBook
                frm.ShowDialog()
            Case "btnKetso"
                If Not CheckSecurity(50, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmKetso
                frm.ShowDialog()
            Case "btnConfix"
                Dim frm As New frmConfigProgram
                frm.ShowDialog()
            Case "btnMydest"
                Dim frm As New frmMyDeskConfig
                ' This ShowDialog overload takes True and returns a String. An empty result, or
                ' Nothing, which equals "" under VB string comparison, leaves the desktop as it
                ' is, and any other text makes ShowMyDesk rebuild it.
                Dim result As String = frm.ShowDialog(True)
                If Not result = "" Then
                    ShowMyDesk()
                End If
            Case "btnEven"
                If Not CheckSecurity(53, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmEvent
                ShowForm(frm)
            Case "btnSLDP"
                ' Both database-maintenance keys below, ids 45 and 46, open modal dialogs, so the
                ' user cannot work in other windows while they run.
                If Not CheckSecurity(45, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmBKData
                frm.ShowDialog()
            Case "btnPHDL"
                If Not CheckSecurity(46, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmRestoreDB
                frm.ShowDialog()
            Case "btnExit"
                ' Application.Exit asks each open form to close and then ends the application's
                ' message loops. No confirmation is asked here.
                Application.Exit()
            Case "btnHelp"
                Dim frm As New frmWeb("file:///" & Application.StartupPath & My.Resources.ResBMS.AddrHelp)
                ShowForm(frm)
            Case "btnSupportOnline"
                ' The support, request and forum keys each open a new frmWeb window on the address
                ' text stored in the ResBMS resources, and none of them is gated by CheckSecurity.
                Dim frm As New frmWeb(My.Resources.ResBMS.AddrSupport)
                ShowForm(frm)
            Case "btnSent"
                Dim frm As New frmWeb(My.Resources.ResBMS.AddrYeuCau)
                ShowForm(frm)
            Case "btnForumForExchange"
                Dim frm As New frmWeb(My.Resources.ResBMS.AddrForum)
                ShowForm(frm)
            Case "btnSentMeg"
                ' frm_Chat is a single shared field, so every click shows the same chat window
                ' instead of creating a new one.
                frm_Chat.Show()
                ' TopLevel is set after Show, so the chat window stays an independent top-level
                ' window rather than a child of another form.
                frm_Chat.TopLevel = True
            Case "btnKH_NCC"
                If Not CheckSecurity(11, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmObject
                ShowForm(frm)
            Case "btnHH"
                If Not CheckSecurity(10, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmProduct
                ShowForm(frm)

            ' The import and order payment keys use ids 16 and 17, which are separate from the
            ' list ids used further down for receipts and payments.
            Case "btnPTNK"
                If Not CheckSecurity(16, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmPaymentImport
                ShowForm(frm)
            Case "btnPTXK"
                If Not CheckSecurity(17, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmPaymentOrder
                ShowForm(frm)
            Case "btnQG"
                If Not CheckSecurity(13, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmNationalities
                ShowForm(frm)
            Case "btnTT"
                If Not CheckSecurity(14, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmProvince
                ShowForm(frm)
            Case "btnQH"
                If Not CheckSecurity(15, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmDistrict
                ShowForm(frm)

            Case "btnNKH_NCC"
                If Not CheckSecurity(26, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmObjectGroup
                ShowForm(frm)
            Case "btnNV"
                If Not CheckSecurity(27, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmEmployee
                ShowForm(frm)
            Case "btnKH"
                If Not CheckSecurity(12, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmStore
                ShowForm(frm)
            Case "btnTKNH"
                If Not CheckSecurity(23, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmBank
                ShowForm(frm)

            Case "btnNH"
                If Not CheckSecurity(8, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmBranchProduct
                ShowForm(frm)
            Case "btnNhomhang"
                If Not CheckSecurity(9, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmProductGroup
                ShowForm(frm)
            Case "btnPTCK"
                If Not CheckSecurity(21, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmOtherOutcome
                ShowForm(frm)
            Case "btnPTTK"
                If Not CheckSecurity(22, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmOtherIncome
                ShowForm(frm)

            Case "btnKHTT"
                If Not CheckSecurity(24, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmPaymentTerm
                ShowForm(frm)

            Case "btnDVTT"
                If Not CheckSecurity(25, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmCurrency
                ShowForm(frm)
            Case "btnPosition"
                If Not CheckSecurity(143, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmPosition
                ShowForm(frm)
            Case "btnDSPCK"
                If Not CheckSecurity(40, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmTransfer
                ShowForm(frm)

            Case "btnDSKKK"
                If Not CheckSecurity(41, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmCheckStore
                ShowForm(frm)
            Case "btnTKHT"
                ' This key checks for an open stock window before checking permission, so an
                ' already open FrmProductInstock is brought forward without calling CheckSecurity
                ' again.
                Dim frm As Form = CheckExistFormShow("FrmProductInstock")
                If Not frm Is Nothing Then
                    frm.BringToFront()
                Else
                    ' Permission id 124 is checked only when a new stock window has to be created.
                    If Not CheckSecurity(124, Add) Then
                        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                        Exit Sub
                    End If
                    ' Assigning the new form to the same variable reuses the Form-typed local that
                    ' CheckExistFormShow returned Nothing into.
                    frm = New FrmProductInstock
                    ShowForm(frm)
                End If


            Case "btnDSPNK"
                If Not CheckSecurity(65, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmOtherImport
                ShowForm(frm)

            Case "btnDSPXK"
                If Not CheckSecurity(66, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmOtherOrder
                ShowForm(frm)

            Case "btnDSPNM"
                If Not CheckSecurity(36, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmImports
                ShowForm(frm)

            ' btnDSPC and btnDSPCT both check id 38 and both open a new FrmOutcome, so the two
            ' buttons behave identically.
            Case "btnDSPC"
                If Not CheckSecurity(38, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmOutcome
                ShowForm(frm)

            Case "btnDSPDHN"
                If Not CheckSecurity(35, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmPurchaseImport
                ShowForm(frm)
            Case "btnDSPXTH"
                If Not CheckSecurity(37, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmOrderReturns
                ShowForm(frm)
            Case "btnDSPXHB"
                If Not CheckSecurity(30, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmOrder
                ShowForm(frm)
            ' btnDSPT and btnDSPTT both check id 32 and both open a new FrmIncome, giving two
            ' entry points to the same screen.
            Case "btnDSPT"
                If Not CheckSecurity(32, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmIncome
                ShowForm(frm)
            Case "btnDSPBG"
                If Not CheckSecurity(28, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmQuote
                ShowForm(frm)
            Case "btnDSPDHX"
                If Not CheckSecurity(29, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmPurchaseOrder
                ShowForm(frm)
            Case "btnDSPNHT"
                If Not CheckSecurity(31, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmImportReturns
                ShowForm(frm)
            Case "btnDSPCT"
                If Not CheckSecurity(38, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmOutcome
                ShowForm(frm)
            Case "btnDSPTT"
                If Not CheckSecurity(32, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmIncome
                ShowForm(frm)

            ' btnDSNV repeats btnNV exactly: same id 27, same FrmEmployee, and a fresh instance on
            ' each click.
            Case "btnDSNV"
                If Not CheckSecurity(27, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmEmployee
                ShowForm(frm)
            ' The timekeeping and salary keys use ids 63 and 64. Each click constructs a new form,
            ' so repeated clicks can open several copies unless ShowForm prevents it.
            Case "btnBCC"
                If Not CheckSecurity(63, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmNewWorkers
                ShowForm(frm)
            Case "btnBTL"
                If Not CheckSecurity(64, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmSalary
                ShowForm(frm)
            ' The report keys each check their own id, from 54 to 59 and also 67, and open a new
            ' report form through ShowForm.
            Case "btnBCKH"
                If Not CheckSecurity(54, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmReportOfStore
                ShowForm(frm)

            Case "btnBCMH"
                If Not CheckSecurity(56, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmReportOfImport
                ShowForm(frm)

            Case "btnBCBH"
                If Not CheckSecurity(55, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmReportOfOrder
                ShowForm(frm)

            Case "btnBCNVKD"
                If Not CheckSecurity(67, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New FrmReportOfEmployeeSale
                ShowForm(frm)
            Case "btnBCCC"
                If Not CheckSecurity(57, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmReportOfEmployee
                ShowForm(frm)
            Case "btnBCTC"
                If Not CheckSecurity(58, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmReportOfIncomeOutcome
                ShowForm(frm)
            ' The summary report is the last key handled, so any tool key added to the toolbar
            ' needs its own Case here to do anything.
            Case "btnBCTH"
                If Not CheckSecurity(59, Add) Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim frm As New frmReportOfTotal
                ShowForm(frm)
        End Select
    End Sub
End Class
