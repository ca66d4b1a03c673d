' Shows a non-modal reminder of pending downloads, with one check box and one button per kind of
' data, and lets the user run each download. ViewForm checks the boxes whose counts are positive,
' and MyEnable then enables exactly the buttons whose boxes are checked before the form is shown.
' Each button handler either opens frmListTransHQ in a given mode or calls a download on the
' shared clsUploadHQ directly. When the list form returns Nothing, or a direct download succeeds,
' the handler clears its box and disables its button. After that, IsExistDownload checks whether
' any box in grpMain is still checked, and the form closes when none is. Closing only hides this
' instance, so its check state carries over to the next call.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Public Class frmAlertHQ

    ''' <summary>
    ''' A count above zero checks its box, while zero or a negative count leaves the box as it was
    ''' instead of clearing it. On this reused instance, a box checked by an earlier call therefore
    ''' stays checked. For example, fXuat = 3 with fBaoGia = 0 checks ckXuatHang and leaves ckBaoGia
    ''' unchanged. The result is always an empty string.
    ''' </summary>
    Public Function ViewForm(ByVal fXuatCK As Integer, ByVal fNhapCK As Integer, ByVal fBaoGia As Integer, ByVal fDatHangNhap As Integer, ByVal fDatHangXuat As Integer, ByVal fXuat As Integer, ByVal fMucGia As Integer, ByVal fNhapMuaHang As Integer, ByVal fXuatHangTra As Integer, ByVal fDonvitiente As Integer) As String
        If fXuatCK > 0 Then
            ckXuatCK.Checked = True
        End If
        If fNhapCK > 0 Then
            ckNhapCK.Checked = True
        End If
        If fBaoGia > 0 Then
            ckBaoGia.Checked = True
        End If
        If fDatHangNhap > 0 Then
            ckDatHangNhap.Checked = True
        End If
        If fDatHangXuat > 0 Then
            ckDatHangXuat.Checked = True
        End If
        If fXuat > 0 Then
            ckXuatHang.Checked = True
        End If


        If fMucGia > 0 Then
            chPriceLevel.Checked = True
        End If

        If fNhapMuaHang > 0 Then
            chNhapMuaHang.Checked = True
        End If

        If fXuatHangTra > 0 Then
            chXuatTraHang.Checked = True
        End If

        If fDonvitiente > 0 Then
            chDonvitiente.Checked = True
        End If
        ' This must run after the boxes are set, because button enablement is copied from the
        ' boxes only at this moment.
        MyEnable()
        Me.Show()
        Return ""
    End Function
    ''' <summary>
    ''' Cancelling the close and hiding the form keeps it and its check boxes alive. Every Close
    ''' call in this class, including Escape and btnExit, ends up here and only hides the form.
    ''' </summary>
    Private Sub frmAlertHQ_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub frmAlertHQ_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If (e.KeyCode = Keys.Escape) Then Me.Close()
    End Sub

    ''' <summary>
    ''' Load runs when the form is first displayed; because the form is only hidden afterwards, the
    ''' colour and icon are set once per instance.
    ''' </summary>
    Private Sub frmAlertHQ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = m_sysColor
        Me.Icon = My.Resources.TorbeVia_logo
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only direct children of grpMain are scanned, so a check box nested in another container is
    ''' not counted. The result is True if at least one box is checked, and an empty group gives
    ''' False.
    ''' </summary>
    Private Function IsExistDownload() As Boolean
        Dim b As Boolean = False
        For Each ctl In grpMain.Controls
            If (TypeOf (ctl) Is CheckBox) Then
                If DirectCast(ctl, System.Windows.Forms.CheckBox).Checked Then
                    b = True
                End If
            End If
        Next
        Return b
    End Function

    Private Sub btnNhapCK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNhapCK.Click
        Dim frm As New frmListTransHQ
        ' This is frmListTransHQ's own ShowDialog, which takes a mode and a flag and returns a
        ' DataSet. A Nothing result clears this box and disables its button, while a returned
        ' dataset leaves both as they were.
        Dim dsTam As DataSet = frm.ShowDialog(frmListTransHQ.Func.dathangxuat, False)
        If IsNothing(dsTam) Then
            ckNhapCK.Checked = False
            btnNhapCK.Enabled = False
        End If

        ' The form hides as soon as no box in the group is left checked, even if other buttons
        ' were used earlier.
        If (Not IsExistDownload()) Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as btnNhapCK_Click, using this handler's own box, button and list mode.
    ''' </summary>
    Private Sub btnXuatCK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXuatCK.Click
        Dim frm As New frmListTransHQ
        Dim dsTam As DataSet = frm.ShowDialog(frmListTransHQ.Func.xuathang, False)
        If IsNothing(dsTam) Then
            ckXuatCK.Checked = False
            btnXuatCK.Enabled = False
        End If

        If (Not IsExistDownload()) Then
            Me.Close()
        End If
    End Sub


    Private Sub btnXuatHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXuatHang.Click
        Dim frm As New frmListTransHQ
        Dim dsTam As DataSet = frm.ShowDialog(frmListTransHQ.Func.xuathang, False)
        If IsNothing(dsTam) Then
            ckXuatHang.Checked = False
            btnXuatHang.Enabled = False
        End If

        If (Not IsExistDownload()) Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same flow again; only the mode passed to frmListTransHQ and the box and button it clears
    ''' differ.
    ''' </summary>
    Private Sub btnDatHangXuat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatHangXuat.Click
        Dim frm As New frmListTransHQ
        Dim dsTam As DataSet = frm.ShowDialog(frmListTransHQ.Func.dathangxuat, False)
        If IsNothing(dsTam) Then
            ckDatHangXuat.Checked = False
            btnDatHangXuat.Enabled = False
        End If

        If (Not IsExistDownload()) Then
            Me.Close()
        End If
    End Sub

    Private Sub btnBaoGia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaoGia.Click
        Dim frm As New frmListTransHQ
        Dim dsTam As DataSet = frm.ShowDialog(frmListTransHQ.Func.nhapmuahang, False)
        If IsNothing(dsTam) Then
            ckBaoGia.Checked = False
            btnBaoGia.Enabled = False
        End If

        If (Not IsExistDownload()) Then
            Me.Close()
        End If
    End Sub


    Private Sub btnDatHangNhap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatHangNhap.Click
        Dim frm As New frmListTransHQ
        Dim dsTam As DataSet = frm.ShowDialog(frmListTransHQ.Func.xuatkhac, False)
        If IsNothing(dsTam) Then
            ckDatHangNhap.Checked = False
            btnDatHangNhap.Enabled = False
        End If

        If (Not IsExistDownload()) Then
            Me.Close()
        End If
    End Sub

    Private Sub btnMucGia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMucGia.Click
        ' clsUploadHQ is created on first use from m_Srv, m_UID, m_PWD and m_DB, and is then
        ' reused by both direct-download buttons.
        If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
        ' A False result only shows the failure message, so the box and button stay on and the
        ' user can retry.
        If Not clsUploadHQ.DownloadPriceLevelFromHQ("") Then
            ShowMsgMultiLang("Download mức giá không thành công.", 1355)
        Else
            chPriceLevel.Checked = False
            btnMucGia.Enabled = False
            ShowMsgInfoMultiLang("Download thành công!", 1356)

            ' The closing check runs only after a success, since a failure leaves this box checked
            ' anyway.
            If (Not IsExistDownload()) Then
                Me.Close()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Each button is enabled exactly when its matching box is checked. Handlers later disable
    ''' buttons one at a time without calling this again.
    ''' </summary>
    Private Sub MyEnable()
        btnBaoGia.Enabled = ckBaoGia.Checked
        btnDatHangXuat.Enabled = ckDatHangXuat.Checked
        btnDatHangNhap.Enabled = ckDatHangNhap.Checked
        btnXuatCK.Enabled = ckXuatCK.Checked
        btnNhapCK.Enabled = ckNhapCK.Checked
        btnXuatHang.Enabled = ckXuatHang.Checked
        btnMucGia.Enabled = chPriceLevel.Checked
        btnNhapMuaHang.Enabled = chNhapMuaHang.Checked
        btnXuatTraHang.Enabled = chXuatTraHang.Checked


        btnDonvitiente.Enabled = chDonvitiente.Checked

    End Sub

    ''' <summary>
    ''' Uses the list-form flow, with chNhapMuaHang as the box that a Nothing result clears.
    ''' </summary>
    Private Sub btnNhapMuaHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNhapMuaHang.Click
        Dim frm As New frmListTransHQ
        Dim dsTam As DataSet = frm.ShowDialog(frmListTransHQ.Func.nhapmuahang, False)
        If IsNothing(dsTam) Then
            chNhapMuaHang.Checked = False
            btnNhapMuaHang.Enabled = False
        End If

        If (Not IsExistDownload()) Then
            Me.Close()
        End If
    End Sub

    Private Sub btnXuatTraHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXuatTraHang.Click
        Dim frm As New frmListTransHQ
        Dim dsTam As DataSet = frm.ShowDialog(frmListTransHQ.Func.xuattrahang, False)
        If IsNothing(dsTam) Then
            chXuatTraHang.Checked = False
            btnXuatTraHang.Enabled = False
        End If

        If (Not IsExistDownload()) Then
            Me.Close()
        End If
    End Sub

    Private Sub btnDonvitiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDonvitiente.Click
        If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
        ' Same success and failure handling as btnMucGia_Click, using the currency download.
        If Not clsUploadHQ.DowloadCurrency("") Then
            ShowMsgMultiLang("Download đơn vị tiền tệ không thành công!", 1138)
        Else
            chDonvitiente.Checked = False
            ' The box is cleared first, so the button copies False from it and ends up disabled.
            btnDonvitiente.Enabled = chDonvitiente.Checked
            ShowMsgInfoMultiLang("Download thành công!", 1356)

            If (Not IsExistDownload()) Then
                Me.Close()
            End If
        End If

    End Sub

End Class
