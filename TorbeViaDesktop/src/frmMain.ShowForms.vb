' Builds the left explorer-bar navigation and manages the MDI child windows of the main form.
' ShowMyDesk rebuilds a per-user group from configuration rows. IsHideGroup and ShowList decide
' which groups are visible, and the shared isExist flag tells IsHideGroup whether the MyDesk group
' exists to be toggled. ShowForm opens children borderless and docked, reusing an open window with
' the same name. backFrom, nextFrom and SetStatusFirst_Last step through MdiChildren by position
' and keep btnPre and btnNext in step. Client_AfterReceive stores incoming messages, and the
' timeChat timer later either posts them to chat or reloads an open purchase list.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Khai bao Bien"
#End Region

#Region "Properties"

    ''' <summary>
    ''' Rebuilds the MyDesk group from scratch on each call and leaves it as the only visible,
    ''' selected group. Errors are shown to the user and not rethrown.
    ''' </summary>
    Public Sub ShowMyDesk()
        Try
            ' Called with no name, IsHideGroup takes its DanhMuc path; the loop below then hides
            ' every group anyway.
            IsHideGroup()
            sUID = m_UIDLogin
            Dim i As Integer

            Dim dt2 As DataTable

            ' Removing the old group first keeps repeated calls from failing on a duplicate key
            ' and drops items from an earlier build.
            If (uExplorerBar.Groups.Exists("MyDesk") = True) Then
                uExplorerBar.Groups.Remove(uExplorerBar.Groups("MyDesk"))
            End If
            uExplorerBar.Groups.Add("MyDesk", "Bàn làm việc")

            For i = 0 To uExplorerBar.Groups.Count - 1
                uExplorerBar.Groups(i).Visible = False
            Next
            uExplorerBar.Groups("MyDesk").Visible = True
            uExplorerBar.Groups("MyDesk").Settings.AppearancesLarge.HeaderAppearance.Image = My.Resources.user1
            uExplorerBar.Groups("MyDesk").Selected = True

            Dim b As BPublic = New BPublic
            ' Rows carry s_ID, s_Key, s_Name and Uplevel; Uplevel 0 marks a top-level entry.
            dt2 = b.GetCFMyDesk(m_UIDLogin)

            If m_Lang <> 1 Then
                ' Translation is applied to the table before any item is created, so the item
                ' captions come out in the selected language.
                clsLang.FormatConfigMyDesk(dt2, m_Lang)
            End If

            Dim drLevel1 As DataRow()
            ' Only two levels are walked. A row whose Uplevel is neither 0 nor the s_ID of a
            ' top-level row is never added.
            drLevel1 = dt2.Select("Uplevel=0")
            For Each dr_level1 As DataRow In drLevel1
                uExplorerBar.Groups("MyDesk").Items.Add(dr_level1("s_Key"), dr_level1("s_Name"))
                uExplorerBar.Groups("MyDesk").Items.Item(dr_level1("s_Key")).Settings.Style = CType(3, Infragistics.Win.UltraWinExplorerBar.ItemStyle)

                Dim dr_level2 As DataRow()
                ' Children are matched by their Uplevel against the parent's s_ID. Each child is
                ' appended straight after its parent in the group's flat item list.
                dr_level2 = dt2.Select("Uplevel=" & dr_level1("s_ID").ToString())

                For Each dr_level In dr_level2
                    uExplorerBar.Groups("MyDesk").Items.Add(dr_level("s_Key"), dr_level("s_Name"))

                    ' The icon depends on the parent id held in Uplevel. For example, a row with
                    ' Uplevel=2 sits under the top row whose s_ID is 2 and gets
                    ' Clipboard_Configuration. Other values get no image.
                    If dr_level("Uplevel") = 1 Then
                        uExplorerBar.Groups("MyDesk").Items.Item(dr_level("s_Key")).Settings.AppearancesSmall.Appearance.Image = My.Resources.add
                    End If
                    If dr_level("Uplevel") = 2 Then
                        uExplorerBar.Groups("MyDesk").Items.Item(dr_level("s_Key")).Settings.AppearancesSmall.Appearance.Image = My.Resources.Clipboard_Configuration
                    End If
                    If dr_level("Uplevel") = 3 Then
                        uExplorerBar.Groups("MyDesk").Items.Item(dr_level("s_Key")).Settings.AppearancesSmall.Appearance.Image = My.Resources.Chart_Bar_2
                    End If
                Next
            Next

            ' From now on IsHideGroup includes MyDesk when it sets group visibility.
            isExist = True
            uExplorerBar.Groups("MyDesk").Visible = True

        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try

    End Sub

    'Hàm dấu nhom
    Private Sub IsHideGroup(Optional ByVal strName As String = Nothing)
        ' Every known group is first set to the shared value; the branch below then flips only the
        ' requested group(s) to Not value, so the named group ends in the opposite state to the
        ' rest.
        uExplorerBar.Groups("QLBH").Visible = value
        uExplorerBar.Groups("DanhMuc").Visible = value
        uExplorerBar.Groups("MuaHang").Visible = value
        uExplorerBar.Groups("BanHang").Visible = value
        uExplorerBar.Groups("KhoHang").Visible = value
        uExplorerBar.Groups("TienTe").Visible = value
        uExplorerBar.Groups("BaoCao").Visible = value
        uExplorerBar.Groups("NewDanhMuc").Visible = value
        uExplorerBar.Groups("NVLQMuaHang").Visible = value
        uExplorerBar.Groups("NVLQBanHang").Visible = value
        uExplorerBar.Groups("NVLQKhoHang").Visible = value
        uExplorerBar.Groups("NhanVien").Visible = value
        uExplorerBar.Groups("HeThong").Visible = value
        uExplorerBar.Groups("NVLQTienTe").Visible = value
        uExplorerBar.Groups("LietKeTraCuu").Visible = value
        uExplorerBar.Groups("Hoadon").Visible = value


        uExplorerBar.Groups("bntQlyThe").Visible = value

        If isExist = True Then
            uExplorerBar.Groups("MyDesk").Visible = value
        End If

        ' Nothing is tested first, so the ToLower call in the last branch never runs on a null
        ' name.
        If strName Is Nothing OrElse strName = "DanhMuc" Then
            uExplorerBar.Groups("NewDanhMuc").Visible = Not value
            uExplorerBar.Groups("DanhMuc").Visible = Not value
        ElseIf strName = "KhoHang" Then
            uExplorerBar.Groups("KhoHang").Visible = Not value
            uExplorerBar.Groups("NVLQKhoHang").Visible = Not value
            ' On the "s" version, some items inside the group stay hidden even when the group
            ' itself is shown.
            If m_sVesion.ToLower() = "s" Then
                uExplorerBar.Groups("KhoHang").Items("NewInstall").Visible = False
                uExplorerBar.Groups("KhoHang").Items("Install").Visible = False
                uExplorerBar.Groups("KhoHang").Items("NewUnInstall").Visible = False
                uExplorerBar.Groups("KhoHang").Items("UnInstall").Visible = False
            End If
        ElseIf strName = "MuaHang" Then
            uExplorerBar.Groups("MuaHang").Visible = Not value
            uExplorerBar.Groups("NVLQMuaHang").Visible = Not value
        ElseIf strName = "BanHang" Then
            uExplorerBar.Groups("BanHang").Visible = Not value
            uExplorerBar.Groups("NVLQBanHang").Visible = Not value
            If m_sVesion.ToLower() = "s" Then
                uExplorerBar.Groups("BanHang").Items("NewOrderTotal").Visible = False
                uExplorerBar.Groups("BanHang").Items("OrderTotal").Visible = False
            End If
        ElseIf strName = "bntQlyThe" Then
            uExplorerBar.Groups("bntQlyThe").Visible = Not value
        ElseIf strName = "QLBH" Then
            uExplorerBar.Groups("QLBH").Visible = Not value
        ElseIf strName = "TienTe" Then
            uExplorerBar.Groups("TienTe").Visible = Not value
            uExplorerBar.Groups("NVLQTienTe").Visible = Not value
            If m_sVesion.ToLower() = "s" Then
                uExplorerBar.Groups("TienTe").Items("frmNewTransCurr").Visible = False
                uExplorerBar.Groups("TienTe").Items("frmTransCurr").Visible = False
            End If
        ElseIf strName = "NhanVien" Then
            uExplorerBar.Groups("NhanVien").Visible = Not value
            If m_sVesion.ToLower() = "s" Then
                uExplorerBar.Groups("NhanVien").Items("EDiscount").Visible = False
            End If
        ElseIf strName = "BaoCao" Then
            uExplorerBar.Groups("BaoCao").Visible = Not value
            ' On "s" LietKeTraCuu is hidden first and shown again only when f_HideSearch is False;
            ' on other versions it always follows the BaoCao group.
            If m_sVesion.ToLower() = "s" Then 'ẩn lietketracuu ở bản standard
                uExplorerBar.Groups("LietKeTraCuu").Visible = False
                If Not f_HideSearch Then
                    uExplorerBar.Groups("LietKeTraCuu").Visible = Not value
                End If
            Else
                uExplorerBar.Groups("LietKeTraCuu").Visible = Not value
            End If

        ElseIf strName = "HeThong" Then
            uExplorerBar.Groups("HeThong").Visible = Not value
        ElseIf strName.ToLower() = "hoadon" Then

            uExplorerBar.Groups("hoadon").Visible = Not value
        End If
        ' MyDesk is set again after the branch, so it always ends at value whatever strName was.
        If isExist = True Then
            uExplorerBar.Groups("MyDesk").Visible = value
        End If

        'khong cho phep hien thi sp ban hang neu khong cau hinh shop
        If mbc.isShowPOS Then
            uExplorerBar.Groups("BanHang").Items("phieubanle").Visible = True
        Else
            uExplorerBar.Groups("BanHang").Items("phieubanle").Visible = False
        End If

    End Sub

#End Region

#Region "Events"
    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' When m_nCheckKey is 1, the bntInfoReg toolbar tool is hidden.
        If m_nCheckKey = 1 Then
            tbManager.Tools("bntInfoReg").SharedProps.Visible = False
        End If
        ' Vietnamese captions are the default; for any other language they are overwritten below
        ' with text that clsLang.getLang looks up by numeric id.
        UltraStatusBar1.Panels("SRV").Text = "Máy chủ : " & m_Srv
        UltraStatusBar1.Panels("UserName").Text = "Người dùng : " & ModMain.m_UIDLogin
        UltraStatusBar1.Panels("DB").Text = "CSDL : " & m_DB
        If m_Lang <> 1 Then
            UltraStatusBar1.Panels("SRV").Text = clsLang.getLang(m_Lang, 707) & " : " & m_Srv '"Máy chủ"
            UltraStatusBar1.Panels("UserName").Text = clsLang.getLang(m_Lang, 709) & " : " & ModMain.m_UIDLogin '"Người dùng"
            UltraStatusBar1.Panels("DB").Text = clsLang.getLang(m_Lang, 708) & " : " & m_DB '"CSDL"
        End If
        ' The branch panel shows only when multi-branch mode is on and a branch code is set;
        ' otherwise it is hidden.
        If m_MultiBranch AndAlso m_Machinhanh <> Nothing Then
            Dim dts As M_Chinhanh
            dts = getInfoChiNhanh()
            UltraStatusBar1.Panels("ChiNhanh").Text = "Chi nhánh : " & dts.Name.ToString()
            If m_Lang <> 1 Then
                UltraStatusBar1.Panels("ChiNhanh").Text = clsLang.getLang(m_Lang, 1585) & " : " & dts.Name.ToString() '"Chi nhánh"
            End If
        Else
            UltraStatusBar1.Panels("ChiNhanh").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the R field of the user's MFuncRight for FuncID and passes its A field back through
    ''' bAdd.
    ''' </summary>
    Private Function CheckSecurity(ByVal FuncID As Integer, ByRef bAdd As Boolean) As Boolean


        Dim mf As MFuncRight = getPermitFunc(m_UIDLogin, FuncID)
        bAdd = mf.A
        Return mf.R

    End Function

#End Region

#Region "Sub and functions with Childform"

    ''' <summary>
    ''' Names are compared trimmed and case-insensitively. A matching open window is brought to the
    ''' front and the new instance is dropped, except for frmMyDesk: the loop is left and the new
    ''' instance is shown as well.
    ''' </summary>
    Public Sub ShowForm(ByVal formChild As Form)
        ' Check that we are not trying to start the same form over and over again.
        For Each f As Form In MdiChildren()
            If formChild.Name.Trim.ToLower = f.Name.Trim.ToLower Then
                ' For frmWeb the open window takes the new instance's address and navigates to it
                ' with EnterWeb.
                If formChild.Name.Trim.ToLower = "frmWeb".ToLower Then
                    Dim fWeb As frmWeb = CType(formChild, frmWeb)
                    Dim fWeb1 As frmWeb = CType(f, frmWeb)
                    fWeb1.cboAddress.Text = fWeb.cboAddress.Text
                    fWeb1.EnterWeb()
                End If
                f.BringToFront()

                If f.Name <> "frmMyDesk" Then
                    Return
                Else
                    Exit For
                End If
            End If
        Next 'f
        Try
            formChild.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            ' MdiParent is set before Show so the form opens as a child. Dock is set after Show,
            ' which makes the child fill the client area.
            formChild.MdiParent = Me
            formChild.Show()
            formChild.Dock = DockStyle.Fill
        Catch ex As Exception
            ' If showing fails, the new form is disposed and the error is shown to the user.
            formChild.Dispose()
            ShowMsg(ex.Message, "Thông báo")
        End Try

    End Sub

    ''' <summary>
    ''' Finds the active form's position in MdiChildren by name and brings the child before it to
    ''' the front. With children [A, B, C] and B active, A comes forward and its Text becomes its
    ''' Name followed by the current time. If the active form is first or not found, btnPre is
    ''' disabled.
    ''' </summary>
    Private Sub backFrom(ByVal fActive As Form)
        Dim i As Integer = 0
        For Each f As Form In MdiChildren()
            If fActive.Name.Trim.ToLower = f.Name.Trim.ToLower Then
                If i > 0 Then

                    MdiChildren((i - 1)).BringToFront()

                    MdiChildren(i - 1).Text = MdiChildren(i - 1).Name & Now.ToString
                    Exit Sub
                End If
            End If
            i = i + 1
        Next
        btnPre.Enabled = False
    End Sub

    ''' <summary>
    ''' Same as backFrom, but it moves one position forward. It disables btnNext when the active
    ''' form is last or not found.
    ''' </summary>
    Private Sub nextFrom(ByVal fActive As Form)
        Dim i As Integer = 0
        For Each f As Form In MdiChildren()
            If fActive.Name.Trim.ToLower = f.Name.Trim.ToLower Then
                If i < MdiChildren.Length - 1 Then

                    MdiChildren((i + 1)).BringToFront()

                    MdiChildren(i + 1).Text = MdiChildren(i + 1).Name & Now.ToString
                    Exit Sub
                End If
            End If
            i = i + 1
        Next
        btnNext.Enabled = False
    End Sub

    Private Sub SetStatusFirst_Last(ByVal NameformChild As String, ByVal formMain As Form)
        Dim lenChild As Integer = Me.getLenChild(formMain)
        ' The count skips children that are disposing, so a closing window does not keep the
        ' buttons enabled. The loop index skips them too.
        If lenChild < 2 Then
            btnPre.Enabled = False
            btnNext.Enabled = False
            Exit Sub
        End If
        Dim i As Integer = 0
        For Each f As Form In formMain.MdiChildren()
            If f.Disposing Then Continue For
            If NameformChild.Trim.ToLower = f.Name.Trim.ToLower Then

                ' With three live children, position 2 enables only btnPre, position 0 enables
                ' only btnNext, and position 1 enables both.
                If i = lenChild - 1 Then
                    btnNext.Enabled = False
                    If lenChild > 1 Then
                        btnPre.Enabled = True
                    End If
                ElseIf i = 0 Then
                    btnPre.Enabled = False
                    If lenChild > 1 Then
                        btnNext.Enabled = True
                    End If
                Else
                    If lenChild > 1 Then
                        btnPre.Enabled = True
                        btnNext.Enabled = True
                    End If
                End If

                Exit Sub
            End If

            i = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Counts children that are not disposing, which matches the index SetStatusFirst_Last uses.
    ''' </summary>
    Private Function getLenChild(ByVal formMain As Form) As Integer
        Dim l As Integer = 0
        For Each f As Form In formMain.MdiChildren()
            If Not f.Disposing Then
                l = l + 1
            End If
        Next
        Return l
    End Function

    ''' <summary>
    ''' Switches the explorer bar to one group and writes the caption, or the group key if no
    ''' caption is given, into the Helptext panel.
    ''' </summary>
    Private Sub ShowList(ByVal strName As String, Optional ByVal sCaption As String = "")
        IsHideGroup(strName)
        uExplorerBar.Groups(strName).Selected = True
        If sCaption = "" Then
            UltraStatusBar1.Panels("Helptext").Text = strName
        Else
            UltraStatusBar1.Panels("Helptext").Text = sCaption
        End If

    End Sub

    Private Function toImage(ByVal ArrByte As Byte()) As Image
        ' The stream is left open because Image.FromStream needs its stream for as long as the
        ' image is used.
        If ArrByte Is Nothing Then Return Nothing
        Dim ms As New IO.MemoryStream(ArrByte)
        Return Image.FromStream(ms)
    End Function


    ''' <summary>
    ''' Only stores the message and raises fRec; the work is done later in timeChat_Tick.
    ''' </summary>
    Private Sub Client_AfterReceive(ByVal sender As Object, ByVal e As System.EventArgs) Handles Client.AfterReceive
        m_strMsgRei = Client.Message
        fRec = True
    End Sub

    Private Sub timeChat_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timeChat.Tick
        ' The flag is cleared before processing. An empty message is dropped.
        If fRec Then
            fRec = False
            If m_strMsgRei = "" Then Exit Sub
            ' The two ReloadList commands are handled as refresh requests; any other text goes to
            ' the chat window.
            If (m_strMsgRei <> "FrmNewPurchaseImport.ReloadList" And m_strMsgRei <> "FrmNewPurchaseOrder.ReloadList") Then
                frm_Chat.AddMsg(m_strMsgRei)
                frm_Chat.Show()
            Else
                FormRefreshList(m_strMsgRei)
            End If
            m_strMsgRei = ""
        End If
    End Sub
    ''' <summary>
    ''' Reloads the matching list form only if it is already open. LoadList is called with an empty
    ''' string.
    ''' </summary>
    Private Sub FormRefreshList(ByVal sFunc As String)
        Select Case sFunc
            Case "FrmNewPurchaseImport.ReloadList"
                Dim fpi As FrmPurchaseImport = getFormChild("FrmPurchaseImport")
                If fpi Is Nothing Then
                    Exit Sub
                End If
                fpi.LoadList("")
            Case "FrmNewPurchaseOrder.ReloadList"
                Dim fpo As FrmPurchaseOrder = getFormChild("FrmPurchaseOrder")
                If fpo Is Nothing Then
                    Exit Sub
                End If
                fpo.LoadList("")
        End Select
    End Sub

    ''' <summary>
    ''' Returns the first child whose trimmed name matches case-insensitively, or Nothing if none
    ''' matches.
    ''' </summary>
    Private Function getFormChild(ByVal FormName As String) As Form
        For Each f As Form In MdiChildren()
            If FormName.Trim.ToLower = f.Name.Trim.ToLower Then
                Return f
            End If
        Next
        Return Nothing
    End Function

#End Region

  End Class
