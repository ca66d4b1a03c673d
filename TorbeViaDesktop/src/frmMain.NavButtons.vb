' Handles the main form's toolbar buttons: moving back and forward between open MDI child forms,
' switching the navigation pane to a module and closing windows. Each module button follows one
' order: an optional CheckSecurity gate, then ShowDefaultMode with a short mode code, then
' ShowList with the module key, then the collapsed navigation pane caption taken from the explorer
' group with that same key. Errors raised by the import, transaction and bPL business objects all
' arrive at a single handler that shows them in a message box.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports getDataSocket.Rentarel
Imports System.Drawing

Imports TorbeVia.Ulti

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that handlers in this class can attach to their events through
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents bImport As BLL.BImports
    Private WithEvents bTran As BLL.BTrans
    Private WithEvents Client As Client
    Private WithEvents ClientKey As Client
#Region "Form Event"

    ''' <summary>
    ''' One handler serves the _errorRaise event of three objects, so every business-layer error is
    ''' shown the same way, through ModMain.ShowMsg with the form's caption.
    ''' </summary>
    Private Sub bImport__errorRaise(ByVal messege As String) Handles bImport._errorRaise, bPL._errorRaise, bTran._errorRaise
        ModMain.ShowMsg(messege, m_MsgCaption)
    End Sub
    ''' <summary>
    ''' backFrom runs only when an MDI child is active, but the status bar help text ("go back one
    ''' form") is set in either case.
    ''' </summary>
    Private Sub btnPre_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPre.Activate
        Dim myForm As Form = Me.ActiveMdiChild
        If Not myForm Is Nothing Then
            backFrom(myForm)
        End If
        UltraStatusBar1.Panels("HelpText").Text = "Trở về 1 Form "
    End Sub
    ''' <summary>
    ''' Home has no security gate and puts the MyDesk group's title, in capitals, on the collapsed
    ''' pane.
    ''' </summary>
    Private Sub btnHome_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Activate
        ShowDefaultMode("Home")
        ShowMyDesk()
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups("MyDesk").Text.ToUpper

    End Sub
    Private Sub btnNext_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Activate
        Dim myForm As Form = Me.ActiveMdiChild
        If Not myForm Is Nothing Then
            nextFrom(myForm)
        End If
        UltraStatusBar1.Panels("HelpText").Text = "Tiến tới 1 Form "
    End Sub
    ''' <summary>
    ''' When CheckSecurity fails, Exit Sub leaves the current mode, list and caption unchanged. The
    ''' string given to ShowList is also the uExplorerBar group key read for the caption, so both
    ''' must change together.
    ''' </summary>
    Private Sub btnDanhMuc_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDanhMuc.Activate
        If Not CheckSecurity(11, Add) Then Exit Sub
        ShowDefaultMode("DM")
        ShowList("DanhMuc", "")
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups("DanhMuc").Text.ToUpper
    End Sub
    Private Sub btnMuaHang_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMuaHang.Activate
        If Not CheckSecurity(36, Add) Then Exit Sub
        ShowDefaultMode("MH")
        ShowList("MuaHang", "")
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups("MuaHang").Text.ToUpper
    End Sub
    Private Sub btnBanHang_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBanHang.Activate
        If Not CheckSecurity(30, Add) Then Exit Sub
        ShowDefaultMode("BH")
        ShowList("BanHang", "")
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups("BanHang").Text.ToUpper
    End Sub
    Private Sub btnKhoHang_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKhoHang.Activate
        ShowDefaultMode("KH")
        ShowList("KhoHang", "")
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups("KhoHang").Text.ToUpper
    End Sub
    Private Sub btnTienTe_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTienTe.Activate
        If Not CheckSecurity(32, Add) Then Exit Sub
        ShowDefaultMode("TT")
        ShowList("TienTe", "")
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups("TienTe").Text.ToUpper
    End Sub
    Private Sub btnNhanVien_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNhanVien.Activate
        If Not CheckSecurity(27, Add) Then Exit Sub
        ShowDefaultMode("NV")
        ShowList("NhanVien", "")
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups("NhanVien").Text.ToUpper
    End Sub
    Private Sub btnBaoCao_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaoCao.Activate
        If Not CheckSecurity(54, Add) Then Exit Sub
        ShowDefaultMode("BC")
        ShowList("BaoCao", "")
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups("BaoCao").Text.ToUpper

    End Sub
    Private Sub btnHeThong_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHeThong.Activate
        ShowDefaultMode("HT")
        ShowList("HeThong", "")
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups("HeThong").Text.ToUpper
    End Sub
    Private Sub btnTroGiup_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTroGiup.Activate
        ' A new frmHelp is created on every click and handed to ShowForm.
        Dim frmTroGiup As New frmHelp
        ShowForm(frmTroGiup)
    End Sub
    ''' <summary>
    ''' Closes only the active child when one exists, so repeated clicks close child forms one at a
    ''' time before the main form itself closes.
    ''' </summary>
    Private Sub btnThoat_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThoat.Activate
        Dim myForm As Form = Me.ActiveMdiChild
        If Not myForm Is Nothing Then
            myForm.Close()
        Else
            Me.Close()
        End If

    End Sub

#End Region
End Class
