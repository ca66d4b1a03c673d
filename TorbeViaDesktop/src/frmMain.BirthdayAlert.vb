' Shows one desktop alert per customer birthday and opens the customer's record when an alert's
' link is clicked. AlerDOB fetches rows from bPL.getListDOB(mbc.AlertDOB), closes any open alerts,
' and shows a bottom-right bell alert keyed by each row's s_ID. The link-click handler reads that
' key back, flags the record through bPL.UpdateIsAlertDOB, and opens FrmNewObject modally. Timer1
' is paused while that dialog is open. The two toolbar handlers open lists through ShowList.
Imports System.Threading

Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolTip

Imports TorbeVia.BLL
Imports TorbeVia.Ulti.Utilities
Imports TorbeVia.Model.System
Imports TorbeVia.Desktop.ModMain
Imports TorbeVia.Ulti.ConstVariables
Imports Infragistics.Shared

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Khai bao bien"
#End Region

    Public Sub AlerDOB()
        Try
            Dim dt As DataTable = bPL.getListDOB(mbc.AlertDOB)
            Dim s_object_id As String
            ' A Nothing or empty table leaves the alerts that are already on screen untouched.
            If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
                ' Old windows are closed before the new set is shown, so each call replaces the
                ' previous alerts rather than adding to them.
                UltraDesktopAlert1.CloseAll()
                For Each r As DataRow In dt.Rows
                    s_object_id = r("s_ID").ToString
                    ' A row whose key already has an open window is skipped.
                    If Not UltraDesktopAlert1.IsOpen(s_object_id) Then
                        Dim s_Name As String = r("s_Name").ToString
                        ' A row with a DBNull DOB or Tuoi is skipped so the remaining rows still show.
                        If IsDBNull(r("DOB")) OrElse IsDBNull(r("Tuoi")) Then Continue For
                        Dim DOB As Date = r("DOB")
                        Dim Tuoi As Integer = r("Tuoi")

                        Dim w As UltraDesktopAlertShowWindowInfo = New UltraDesktopAlertShowWindowInfo()
                        'specify a key to be associated with this notification window
                        w.Key = s_object_id
                        w.Caption = "Happy birthday"
                        ' The date is built from Day, Month and Year without zero padding. For
                        ' example, Tuoi 30 and DOB 5 March 1994 give "... lần thứ 30 ...
                        ' [5-3-1994]".
                        w.Text = "Mừng sinh nhật lần thứ " + Tuoi.ToString + " của khách hàng: " + s_Name + " [" + DOB.Day.ToString + "-" + DOB.Month.ToString + "-" + DOB.Year.ToString + "]"
                        w.ScreenPosition = Infragistics.Win.Misc.ScreenPosition.BottomRight
                        w.Image = My.Resources.bell
                        ' The key set above is what the link-click handler later receives as
                        ' e.WindowInfo.Key.
                        UltraDesktopAlert1.Show(w)
                    End If
                Next
            End If
        Catch ex As Exception
            ' Any exception ends the loop, and alerts already shown stay open.
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub


    Private Sub UltraDesktopAlert1_DesktopAlertLinkClicked(ByVal sender As Object, ByVal e As Infragistics.Win.Misc.DesktopAlertLinkClickedEventArgs) Handles UltraDesktopAlert1.DesktopAlertLinkClicked
        Dim s_object_id As String = ""
        ' Timer1 is paused while the record dialog is handled and is started again only after
        ' ShowDialog returns.
        Timer1.Stop()
        Try
            If e.WindowInfo Is Nothing Then Return
            s_object_id = e.WindowInfo.Key
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
        If s_object_id = "" Then Exit Sub
        ' The record is flagged with True through UpdateIsAlertDOB before its form is opened.
        Dim success As Boolean = bPL.UpdateIsAlertDOB(mbc.AlertDOB, s_object_id, True)
        Dim frm As FrmNewObject = New FrmNewObject
        frm.LoadInfo(s_object_id)
        ' The form opens in view mode: Save/Close is hidden, Save is disabled, and Edit and
        ' nhantinchucmung are shown.
        frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
        frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
        frm.tbManager.Tools("nhantinchucmung").SharedProps.Visible = True
        Dim kq As String = frm.ShowDialog(True)
        Timer1.Start()
    End Sub

    
    Private Sub bntTheThanhvien_Activate(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntTheThanhvien.Activate
        Call ShowList("bntQlyThe", "Quản lý thẻ")
        ' The collapsed navigation pane shows the bntQlyThe group's caption in upper case.
        uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = uExplorerBar.Groups("bntQlyThe").Text.ToUpper
    End Sub

    Private Sub UltraStatusBar1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraStatusBar1.Click

    End Sub
    Private Sub bntSCBH_Activate(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntSCBH.Activate
        ShowList("QLBH", "Quản lý bảo hành")
    End Sub
End Class
