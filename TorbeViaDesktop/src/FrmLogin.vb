Imports Infragistics.Win.UltraWinToolbars
Imports System.Net.Sockets
Imports getDataSocket
Public Class FrmLogin
    ''' <summary>
    ''' Replaced with a new instance after the connection dialog in LinklblTTKN_LinkClicked closes,
    ''' so later login queries go through a freshly built object.
    ''' </summary>
    Dim clsL As New TorbeVia.BLL.BLogin
    Dim clspl As New TorbeVia.BLL.BPublic
    ''' <summary>
    ''' Set by any key release in the password box; it tells btnAccept_Click whether the box holds
    ''' raw typed text that must be encrypted before comparison, or a value already encrypted when
    ''' it was restored from settings.
    ''' </summary>
    Dim fChange As Boolean = False
    ''' <summary>
    ''' True only after ClientKey.Start succeeds; FormClosed checks it so Stop is never called on a
    ''' client that was never created or failed to start.
    ''' </summary>
    Dim fOpen As Boolean = False
    WithEvents ClientKey As getDataSocket.Rentarel.Client
    ''' <summary>
    ''' Last text received by ClientKey; btnAccept_Click clears it before sending a connect request
    ''' and parses it after the waiting dialog closes.
    ''' </summary>
    Private sRecev As String = ""
    ''' <summary>
    ''' Only stores the received text; all interpretation of the reply happens in btnAccept_Click.
    ''' </summary>
    Private Sub ClientKey_AfterReceive(ByVal sender As Object, ByVal e As EventArgs) Handles ClientKey.AfterReceive

        sRecev = ClientKey.Message
    End Sub

    Private Sub FrmLogin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' ClientKey exists only when Load took the non-demo key-server branch, hence the guard.
        If fOpen Then
            ClientKey.Stop()
        End If
    End Sub

    Private Sub FrmLogin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If

        If Me.LinklblTTKN.Visible = False AndAlso e.Control AndAlso e.KeyCode = Keys.I Then
            Me.LinklblTTKN.Visible = True
        End If
    End Sub

    Private Sub FrmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label4.Text = ""
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Me.txtUID.Text = My.Settings.UID
        If My.Settings.IsMem Then
            ' Stored passwords are already encrypted, so they go into the box as they are; a
            ' stored "1" is swapped for the encrypted form of "1".
            If My.Settings.PWD <> "1" Then
                Me.txtPWD.Text = My.Settings.PWD
            Else
                Me.txtPWD.Text = clsu.Encrypt("1")
            End If
            Me.ChMem.Checked = True
        End If
        ' With no remembered user, the form is prefilled with "admin" and the encrypted default
        ' password.
        If Me.txtUID.Text = "" Then
            Me.txtUID.Text = "admin"
            Me.txtPWD.Text = clsu.Encrypt("1")
            Me.ChMem.Checked = True
        End If
        ' Reset so the prefilled encrypted password is not encrypted a second time at login.
        fChange = False

        btnAccept.Focus()

        ' The server address falls back from the saved setting, to m_strMyIPAddress, to the
        ' loopback address.
        sAddressServer = My.Settings.ServerAddress
        If sAddressServer = "" Then
            sAddressServer = m_strMyIPAddress
        End If
        If sAddressServer = "" Then
            sAddressServer = "127.0.0.1"
        End If
        Me.txtserverAddress.Text = sAddressServer

        If IsDemoOnline Then
            Me.LinklblTTKN.Visible = False
        End If
        ' In demo mode or key modes 0 and 2, the server address row is hidden and the form shrinks
        ' by 20 pixels; otherwise a Unicode UDP client on port 1075 is started, and a start
        ' failure is shown in Label4, leaving fOpen false.
        If m_fDemo OrElse m_nCheckKey = 0 OrElse m_nCheckKey = 2 Then
            Me.Label3.Visible = False
            Me.txtserverAddress.Visible = False
            Me.ChMem.Top = Me.ChMem.Top - 20
            Me.LinklblTTKN.Top = Me.ChMem.Top
            Me.Height = Me.Height - 20
        Else
            ClientKey = New getDataSocket.Rentarel.Client
            ClientKey.ClientPort = 1075
            ClientKey.Encode = getDataSocket.Rentarel.EncodingType.Unicode
            ClientKey.Protocol = ProtocolType.Udp
            Try
                ClientKey.Start()
                fOpen = True
            Catch ex As Exception
                Me.Label4.Text = ex.Message
            End Try
        End If
        ' Language 1 is left as designed; any other value reapplies texts through LoadLang.
        If m_Lang <> 1 Then
            LoadLang(m_Lang)
        End If
       
    End Sub
    Private Sub LinklblTTKN_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinklblTTKN.LinkClicked
        Dim FCn As New FrmConnect()
        ' The trimmed user ID is passed to the connection dialog.
        Call FCn.ShowDialog(Me.txtUID.Text.Trim())
        clsL = New TorbeVia.BLL.BLogin
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: usage check, version check, licence check in key mode 2,
    ''' UpdateDB, user lookup, password match, key-server handshake in mode 1, then session globals,
    ''' saved settings and closing the form; any early Exit Sub leaves the form open.
    ''' </summary>
    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        If Not ModMain.KiemTraThoigiansudung(Me.txtUID.Text) Then
            Exit Sub
        End If
        Dim nversionCurrent As Integer = clsL.getInfoVersion
        ' Example: if m_iVersion is 5 and the database reports 6, login is refused; if the
        ' database reports 4, UpgrageVersion(5) runs and login continues.
        If m_iVersion < nversionCurrent Then
            ShowMsg("Phiên bản chưa được cập nhật, vui lòng liên hệ với người quản trị phần mềm để cập nhật phiên bản mới!", m_MsgCaption)
            Exit Sub
        ElseIf m_iVersion > nversionCurrent Then
            clsL.UpgrageVersion(m_iVersion)
        End If
        If m_nCheckKey = 2 AndAlso Not m_fDemo Then
            If Not CheckAppServer() Then
                MsgBox("Phần mềm chưa được đăng ký bản quyền.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        UpdateDB()

        '' KIEM TRA LOGIN
        UnikeyID = 0

        Dim dt As DataTable = clsL.getUser(Me.txtUID.Text)
        ' Nothing means the lookup itself failed, while zero rows means an unknown user; each case
        ' shows its own message code.
        If dt Is Nothing Then
            ShowMsgMultiLang("Không kiểm tra được thông tin đăng nhập, " & vbCrLf & "Vui lòng kiểm tra lại dữ liệu kết nối có đúng của Rentarel chưa!", 99)
            Exit Sub
        End If
        If dt.Rows.Count = 0 Then
            ShowMsgMultiLang("Tên đăng nhập không tồn tại !", 101)
            Exit Sub
        End If


        Dim strPWD As String
        strPWD = Me.txtPWD.Text
        ' Example: a remembered password loaded at startup with no keystrokes is compared as
        ' stored, while typed text goes through clsu.Encrypt first, since s_PWD holds encrypted
        ' text.
        If fChange Then
            strPWD = clsu.Encrypt(strPWD)
        End If
        If dt.Rows(0)("s_PWD") = strPWD Then
            If dt.Columns.Contains("s_Store_ID") Then
                m_StoreDefault = dt.Rows(0)("s_Store_ID").ToString

            End If

            m_UIDLogin = dt.Rows(0)("s_UID").ToString
            Me.txtUID.Text = dt.Rows(0)("s_UID").ToString

            '' Kiem tra dang ky key
            Dim strIPClient As String = ""
            Dim sClientName As String = My.Computer.Name
            If Not m_fDemo Then


                If Me.txtserverAddress.Text = "" Then
                    ShowMsgMultiLang("Nhập địa chỉ Server key !", 1095)
                    Exit Sub
                End If
                strIPClient = Me.txtserverAddress.Text.Trim
                ' The resolved client address becomes m_strMyIPAddress, which is used in every
                ' message sent to the key server below.
                m_strMyIPAddress = HostName2IP(sClientName, strIPClient)
            End If
          


            Call clsL.UpDateComputerLogin(sClientName, m_strMyIPAddress, True)
            ' Handshake: sends "address;connect;version", then blocks on frmWaiting until it
            ' closes, and then splits sRecev on ";". Example: the reply "OK;7" gives sKey(0) =
            ' "OK" and sKey(1) = "7".
            If m_nCheckKey = 1 AndAlso Not m_fDemo Then
                sRecev = ""
                SendMessageSRV(m_strMyIPAddress & ";connect;" & m_sVesion, txtserverAddress.Text)

                Dim Waiting As New frmWaiting
                Waiting.ShowDialog()

                Dim sKey As String() = sRecev.Split(";")
                If sKey.Length > 1 Then
                    Dim sKey_Check As String = sKey(0)
                    If sKey_Check <> "OK" Then
                        ' An empty first field means nothing usable arrived, so the
                        ' registration-not-found message is shown with the client address.
                        If sKey_Check = "" Then
                            ShowMsgMultiLang("Không tìm thấy thông tin đăng ký (Client :" & m_strMyIPAddress & ")", 1096)
                        Else
                            ShowMsg(sKey(0), m_MsgCaption)
                        End If
                        m_FLogin = False
                        Exit Sub
                    Else
                        Dim sKey_Client As String = sKey(1)
                        ' The registration dialog opens only when UnikeyID is nonzero and differs
                        ' from the ID in the reply; cancelling it aborts login without changing
                        ' m_FLogin.
                        If sKey_Client <> UnikeyID.ToString And UnikeyID <> 0 Then

                            Dim frm As New TorbeVia.Ulti.frmRegUnikey(sKey_Client)
                            Dim fOk As Boolean = frm.ShowDialog("Reg")
                            If fOk Then
                                Dim clsObj As New TorbeVia.BLL.BObject
                                clsObj.UpdateSysvsoft(2, Now, sKey_Client)
                            Else
                                Exit Sub
                            End If

                            sAddressServer = txtserverAddress.Text

                            SendMessageSRV(m_strMyIPAddress & ";in", sAddressServer)

                        Else

                            sAddressServer = txtserverAddress.Text
                            SendMessageSRV(m_strMyIPAddress & ";in", sAddressServer)

                        End If

                    End If

                Else
                    ' A reply without ";" must be exactly "OK"; on every accepted path an
                    ' "address;in" notice is sent to the server.
                    If sRecev <> "OK" Then
                        If sRecev = "" Then
                            ShowMsgMultiLang("Không tìm thấy thông tin đăng ký (Client :" & m_strMyIPAddress & ")", 1096)
                        Else
                            ShowMsg(sRecev, m_MsgCaption)
                        End If
                        m_FLogin = False
                        Exit Sub
                    Else ''OK
                        sAddressServer = txtserverAddress.Text
                        SendMessageSRV(m_strMyIPAddress & ";in", sAddressServer)

                    End If

                End If

            End If


            m_FLogin = True


            ' When s_Name is filled in, the upper-cased name is appended to the window title.
            If IsNull(dt.Rows(0)("s_Name"), "") = "" Then
                Formtitle = Formtitle
            Else
                Formtitle = Formtitle & " - " & dt.Rows(0)("s_Name").ToString.ToUpper
            End If

            m_EmpLogin = IsNull(dt.Rows(0)("s_ID"), "")

            ' Quyen in hoa don VAT
            m_IsBillVAT = getPermitFuncHide(101).R ' Quyen in hoa don VAT

            '------------------------------------------------
            If dt.Columns.Contains("Machinhanh") Then
                m_Machinhanh = IsNull(dt.Rows(0)("Machinhanh"), 0)
            End If
            ' With no branch on the user row, the branch is defaulted only when the branch list
            ' has exactly one row.
            If m_Machinhanh = 0 Then
                '' Lay default chi nhanh neu chi co 1 chi nhanh
                Dim clsCN As New BLL.B_Chinhanh
                Dim dtvn As DataTable = clsCN.getList
                If Not dtvn Is Nothing AndAlso dtvn.Rows.Count = 1 Then
                    m_Machinhanh = dtvn.Rows(0)("ID")
                End If
            End If
            Dim dateNow As Date = ngayserver()

            ' The auto close-book update is called with the day before the server's current date.
            clspl.UpdateAutoCloseBook(True, True, dateNow.AddDays(-1)) ' autoo close book

            LoadVariablesGlobally()


            ' save setting of user '
            My.Settings.UID = Me.txtUID.Text
            ' strPWD is the encrypted text, so the next Load can prefill it while fChange stays
            ' false.
            If Me.ChMem.Checked Then
                My.Settings.PWD = strPWD
            Else
                My.Settings.PWD = ""
            End If
            My.Settings.ServerAddress = sAddressServer
            My.Settings.IsMem = ChMem.Checked

            My.Settings.Save()

            bEvent = New BLL.BEvent
            Dim clsP As New BLL.BProduct
            clsP.UpdateNameEng()

            ' Permission 133 is read for the logged-in user before the login is recorded and the
            ' form closes.
            f_SecPrintOrder = getPermitFunc(m_UIDLogin, 133).R
            clsL.setUserLogin(m_UIDLogin)
            Me.Close()
        Else
            ' A wrong password leaves the form open for another attempt.
            ShowMsgMultiLang("Mật khẩu không đúng !", 103)
        End If
    End Sub

    Private Sub txtPWD_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPWD.KeyUp
        ' Any key release, even navigation keys, marks the whole box as typed text that must be
        ' encrypted at login.
        fChange = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#Region "Lang"

    Private Sub FormatLang()
        ' Opens the language formatting form for this form and its tooltip; this is reached
        ' through Ctrl+L.
        Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, New ToolTip() {Me.ToolTip1}, Me, Nothing)
        f.Show()
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        ' Applies the chosen language to this form and its tooltip; this is called from Load when
        ' m_Lang is not 1.
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, _
                           New ToolTip() {Me.ToolTip1}, Me, Nothing)
    End Sub

#End Region

End Class
