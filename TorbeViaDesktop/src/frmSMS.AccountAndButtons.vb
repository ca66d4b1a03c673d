' Handles the SMS form's grid layout and buttons: it tests and stores the web-service account,
' builds a recipient list in GridInfo from rows ticked in Grid, stamps the message text from
' cboList onto recipients, and deletes entries from the sent history in GridSendSMS. Account
' settings go from the textboxes into mCfSMS and are passed to b.UpdateConfig. Only when that call
' returns True does InitWebService repoint www at the stored host, and a password change repeats
' the same path. Recipients are keyed by Object_ID, so picking the same object again updates its
' row instead of adding a second one. Sending, object loading and balance display are handed off
' to SendSMS, LoadObject and Money.
Imports TorbeVia.BLL


Partial Public Class frmSMS
    Inherits System.Windows.Forms.Form

    'Load GridInfo

#Region "VLD_Object"
    'Load du lieu ban dau
    Private Sub GridInfo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridInfo.InitializeLayout
        ' The fGridInfo flag makes this layout run only once, so later rebinds of GridInfo keep
        ' the columns set here.
        If fGridInfo Then Exit Sub
        fGridInfo = True
        GridInfo.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        'Hidden cot
        Dim col As Integer = 0
        Dim i As Integer
        ' Every column is hidden first, and then only Object_Name, Phone and MSG are shown again.
        ' Any other field in the bound table stays invisible.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        'Vi tri
        col = 0

        e.Layout.Bands(0).Columns("Object_Name").Hidden = False
        e.Layout.Bands(0).Columns("Object_Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Object_Name").Header.Caption = "Khách hàng"
        e.Layout.Bands(0).Columns("Object_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        ' col counts up from 0, so the visible order is name (0), phone (1) and message (2).
        e.Layout.Bands(0).Columns("Object_Name").Header.VisiblePosition = col
        e.Layout.Bands(0).Columns("Object_Name").Width = 200
        col += 1

        e.Layout.Bands(0).Columns("Phone").Hidden = False
        e.Layout.Bands(0).Columns("Phone").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Phone").Header.Caption = "Điện thoại"
        e.Layout.Bands(0).Columns("Phone").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("Phone").Header.VisiblePosition = col
        e.Layout.Bands(0).Columns("Phone").Width = 80
        col += 1

        e.Layout.Bands(0).Columns("MSG").Hidden = False
        e.Layout.Bands(0).Columns("MSG").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("MSG").Header.Caption = "Nội dung tin nhắn"
        e.Layout.Bands(0).Columns("MSG").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("MSG").Header.VisiblePosition = col

        col += 1
    End Sub

    Private Sub GridInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridInfo.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Delete Then
            ' Each Delete takes a row out of Selected, so index 0 always points at the next
            ' remaining selection until none are left. Passing False skips the grid's confirmation
            ' prompt.
            Do While GridInfo.Selected.Rows.Count > 0
                GridInfo.Selected.Rows(0).Delete(False)
            Loop

        End If
    End Sub

    Private Sub bntCheckAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntCheckAccount.Click
        ' Without an account code there is nothing to check, so the handler stops before any
        ' network call.
        If txtUID.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã tài khoản !", 156)
            txtUID.Focus()
            Exit Sub
        End If
        Try
            Dim strUID As String
            ' A new client is pointed at whatever is in txtAddress, not at the saved host, so
            ' credentials can be tested before they are stored.
            Dim ssTrans As New ServiceSMS.ServiceTransSMS
            ssTrans.AllowAutoRedirect = True
            ssTrans.Url = txtAddress.Text
            ' The timeout is in milliseconds: 1800000 ms is 30 minutes.
            ssTrans.Timeout = 1800000

            strUID = ssTrans.CheckClient(txtUID.Text, txtPIN.Text)
            ' "-1" is the only reply treated as rejection. On any other reply the Save button is
            ' enabled, so saving normally follows a successful check.
            If strUID <> "-1" Then
                ShowMsgInfo("Tài khoản và mật khẩu hợp lệ !", m_MsgCaption)
                bntSAVEConfig.Enabled = True
            Else
                ShowMsg("Tài khoản và mật khẩu không hợp lệ !", m_MsgCaption)
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try

    End Sub
    Private Sub bntSAVEConfig_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSAVEConfig.Click
        ' The fAdd permission is checked before anything else, and an empty service address is
        ' refused.
        If Not fAdd Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
        If txtAddress.Text = "" Then
            ShowMsg("Nhập địa chỉ webservice", m_MsgCaption)
            txtAddress.Focus()
            Exit Sub
        End If

        mCfSMS.addressHost = txtAddress.Text
        mCfSMS.PIN = txtPIN.Text
        mCfSMS.UID = txtUID.Text
        mCfSMS.SMSName = txtSMSName.Text
        ' The combo index is mapped to a type code: index 0 gives 1, index 1 gives 94, and
        ' anything else gives 2784. That includes -1 when nothing is selected.
        Select Case cboType.SelectedIndex
            Case 0
                mCfSMS.TypeCode = 1
            Case 1
                mCfSMS.TypeCode = 94
            Case Else
                mCfSMS.TypeCode = 2784
        End Select
        ' www is repointed only after b.UpdateConfig reports success, so a failed save leaves the
        ' client on its earlier host.
        If b.UpdateConfig(mCfSMS) Then
            ShowMsgInfoMultiLang("Đã lưu dự liệu", 10)
            InitWebService()
        End If
    End Sub
    ''' <summary>
    ''' Sets up the shared www client from mCfSMS, using the same redirect and 30-minute timeout as
    ''' the account check.
    ''' </summary>
    Private Sub InitWebService()
        www.AllowAutoRedirect = True
        www.Url = mCfSMS.addressHost
        www.Timeout = 1800000
    End Sub


    Private Sub ChAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChAll.CheckedChanged
        ' "All" disables both date pickers. The refresh still passes their values along with the
        ' ChAll flag.
        dtFrom.Enabled = Not ChAll.Checked
        dtTo.Enabled = Not ChAll.Checked
    End Sub

    Private Sub bntRefreshList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefreshList.Click
        Dim dt As DataTable = b.getListSMSSend(ChAll.Checked, dtFrom.Value, dtTo.Value)
        GridSendSMS.DataSource = dt
    End Sub


    Private Sub bntSelectObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSelectObj.Click
        Dim fUpdateActive As Integer
        ' If a row is being edited, Update commits it so that a just-ticked IsSelect box is in the
        ' DataTable before Select reads it.
        If Grid.ActiveRow Is Nothing OrElse Grid.ActiveRow.Index = -1 Then
            fUpdateActive = 0
        Else
            fUpdateActive = 1
        End If
        If fUpdateActive Then
            Grid.ActiveRow.Update()
        End If
        Dim dtSource As DataTable = DirectCast(Grid.DataSource, DataTable)
        If dtSource Is Nothing Then Exit Sub
        ' Only rows whose IsSelect column is True are copied into the recipient list. All of them
        ' get the current cboList text.
        Dim dr() As DataRow = dtSource.Select("IsSelect=True")
        Dim dtGridInfo As DataTable = DirectCast(GridInfo.DataSource, DataTable)
        Dim msgcontent As String = cboList.Text
        For Each r As DataRow In dr
            Dim Object_Name As String = IsNull(r("Name"), "")
            Dim Phone As String = IsNull(r("Phone"), "")
            ' A row with a blank phone is skipped with a message, shown once per such row. The
            ' other rows still go through.
            If Phone.Trim = "" Then
                ShowMsg("Chưa nhập số điện thoại !", m_MsgCaption)
            Else
                'Kiem tra trung de update
                Dim dr2() As DataRow = dtGridInfo.Select("Object_ID='" & r("s_ID").ToString.Replace("'", "''") & "'")
                If dr2.Length = 0 Then
                    Dim dr3 As DataRow = dtGridInfo.NewRow
                    dr3("Object_ID") = r("s_ID")
                    dr3("Object_Name") = Object_Name
                    dr3("Phone") = Phone
                    dr3("MSG") = msgcontent
                    dtGridInfo.Rows.Add(dr3)
                Else
                    dr2(0)("Object_Name") = Object_Name
                    dr2(0)("Phone") = Phone
                    dr2(0)("MSG") = msgcontent
                End If
            End If

        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As DataTable = DirectCast(GridInfo.DataSource, DataTable)

        Dim msgcontent As String = cboList.Text
        For Each r As DataRow In dt.Rows
            ' Reading or writing a field of a Deleted DataRow throws, so rows removed with the
            ' Delete key are skipped.
            If r.RowState <> DataRowState.Deleted Then
                r("MSG") = msgcontent
            End If
        Next
    End Sub

    Private Sub bntApplySelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntApplySelect.Click
        Dim msgcontent As String = cboList.Text
        ' An empty message is refused and focus goes back to the combo.
        If msgcontent = "" Then ShowMsg("Chưa nhập nội dung tin nhắn", m_MsgCaption) : cboList.Focus() : Exit Sub
        ' When rows are selected, each one gets the message. Otherwise only the active row gets
        ' it, and nothing happens if there is no active row. Update pushes each edit into the
        ' bound table.
        If GridInfo.Selected.Rows.Count > 0 Then
            For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In GridInfo.Selected.Rows
                r.Cells("MSG").Value = msgcontent
                r.Update()
            Next

        Else
            Dim ra As Infragistics.Win.UltraWinGrid.UltraGridRow = GridInfo.ActiveRow
            Dim fUpdateActive As Integer
            If ra Is Nothing OrElse ra.Index = -1 Then
                fUpdateActive = 0
            Else
                fUpdateActive = 1
            End If
            If fUpdateActive = 0 Then Exit Sub
            ra.Cells("MSG").Value = msgcontent
            ra.Update()
        End If
    End Sub

    Private Sub bntSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSend.Click
        SendSMS()
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        NewInfo()

    End Sub

    ''' <summary>
    ''' Unticking chkAllObject first runs its handler with False before LoadObject fills the list
    ''' for the new group.
    ''' </summary>
    Private Sub cboGroupObj_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroupObj.SelectedIndexChanged
        chkAllObject.Checked = False
        LoadObject()
    End Sub

    Private Sub bntApplyAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntApplyAll.Click
        Dim msgcontent As String = cboList.Text
        If msgcontent = "" Then ShowMsg("Chưa nhập nội dung tin nhắn !", m_MsgCaption) : cboList.Focus() : Exit Sub

        ' Iterates GridInfo.Rows, so every top-level recipient row gets the message, selected or
        ' not.
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In GridInfo.Rows
            r.Cells("MSG").Value = msgcontent
            r.Update()
        Next
    End Sub
    Private Sub bntDelHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntDelHistory.Click
        ' Deleting history needs the fDel permission.
        If Not fDel Then ShowMsgMultiLang(m_MsgNotPermitUseThisFun, 43) : Exit Sub
        Try

            ' With more than one row selected, a single confirmation shows the count between
            ' m_PathDelFirst and m_PathDelLast. Rows are then deleted one by one.
            If GridSendSMS.Selected.Rows.Count > 1 Then
                Dim msg As String = m_PathDelFirst & GridSendSMS.Selected.Rows.Count & m_PathDelLast
                If ShowMsgYesNo(msg, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                For i As Integer = 0 To GridSendSMS.Selected.Rows.Count - 1
                    Dim iD, smsContent, Phone As String

                    iD = GridSendSMS.Selected.Rows(i).Cells("s_ID").Value
                    smsContent = GridSendSMS.Selected.Rows(i).Cells("Msg").Value
                    Phone = GridSendSMS.Selected.Rows(i).Cells("Phone").Value

                    ' On the first failed delete the grid is reloaded and the loop stops. Rows
                    ' deleted before that point stay deleted and have already been logged.
                    If Not b.DeleteSendSMS(iD) Then
                        ShowMsg(m_DelError, m_MsgCaption)
                        GridSendSMS.DataSource = b.getListSMSSend(ChAll.Checked, dtFrom.Value, dtTo.Value)
                        Exit Sub

                    End If
                    'TransLog 
                    UpdateEvent(m_UIDLogin, "Xóa tin nhắn (" & Phone & ":" & smsContent & ")", TypeEvents.Enum_SMS, "", "")
                Next
            Else
                ' With zero or one selected row, the active row is what gets deleted. Its values
                ' are read before the confirmation so they can go into the log.
                Dim ra As Infragistics.Win.UltraWinGrid.UltraGridRow = GridSendSMS.ActiveRow
                Dim iD, smsContent, Phone As String
                Dim fUpdateActive As Integer
                If ra Is Nothing OrElse ra.Index = -1 Then
                    fUpdateActive = 0
                Else
                    fUpdateActive = 1
                End If
                If fUpdateActive = 0 Then Exit Sub
                iD = ra.Cells("s_ID").Value
                smsContent = ra.Cells("Msg").Value
                Phone = ra.Cells("Phone").Value
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                If Not b.DeleteSendSMS(iD) Then
                    ShowMsg(m_DelError, m_MsgCaption)
                    Exit Sub

                End If
                'TransLog 
                UpdateEvent(m_UIDLogin, "Xóa tin nhắn (" & Phone & ":" & smsContent & ")", TypeEvents.Enum_SMS, "", "")
            End If
            ' Reloads the history with the same filter as the refresh button, so the grid no
            ' longer shows what was deleted.
            GridSendSMS.DataSource = b.getListSMSSend(ChAll.Checked, dtFrom.Value, dtTo.Value)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkAllObject_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllObject.CheckedChanged
        SelectAllObj(chkAllObject.Checked)

    End Sub

    Private Sub cboTypeObject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTypeObject.SelectedIndexChanged
        Dim idx As Integer = cboTypeObject.SelectedIndex
        cboGroupObj.Enabled = True
        ' Index 3 disables the group combo, and any other index re-enables it. The object list is
        ' reloaded either way.
        If idx = 3 Then
            cboGroupObj.Enabled = False
        End If
        LoadObject()
    End Sub
#End Region

    Private Sub LinkChangePass_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkChangePass.LinkClicked
        ' The link toggles the password box open and closed.
        GroupChangePass.Visible = Not GroupChangePass.Visible
        txtPassOld.Focus()

    End Sub

    Private Sub btnChangePass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangePass.Click
        ' The new password must match its confirmation before anything is asked or sent.
        If txtPassNew.Text <> txtRePass.Text Then
            ShowMsgMultiLang("Mật khẩu xác nhận không đúng !", 117)
            txtRePass.Focus()
            Exit Sub
        End If
        If ShowMsgMultiLangYesNo("Bạn có thật sự muốn reset lại mật khẩu người dùng !", 118) = Windows.Forms.DialogResult.Yes Then
            If ModMain.www.ChangePWD(txtUID.Text, txtPassOld.Text, txtPassNew.Text) Then
                ShowMsgInfoMultiLang("Mật khẩu đã được Reset !", 121)

                txtPIN.Text = txtPassNew.Text
                mCfSMS.addressHost = txtAddress.Text
                mCfSMS.PIN = txtPIN.Text
                mCfSMS.UID = txtUID.Text
                mCfSMS.SMSName = txtSMSName.Text
                Select Case cboType.SelectedIndex
                    Case 0
                        mCfSMS.TypeCode = 1
                    Case 1
                        mCfSMS.TypeCode = 94
                    Case Else
                        mCfSMS.TypeCode = 2784
                End Select
                ' If storing the settings fails, the password has still been changed on the
                ' service, and only an error is shown.
                If b.UpdateConfig(mCfSMS) Then
                    InitWebService()
                Else
                    ShowMsgInfoMultiLang("Quá trình cập nhập bị lỗi !", 692)
                End If
                GroupChangePass.Visible = False
            Else
                ShowMsgInfoMultiLang("Quá trình cập nhập phát sinh lỗi, kiểm tra và thức hiện lại !", 1421)
            End If
        Else
            ' Answering No just closes the password box without any call.
            GroupChangePass.Visible = False
        End If
    End Sub

    Private Sub txtAddress_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyUp
        ' Enter moves focus from address to account to PIN and then to the check button, so the
        ' account can be tested from the keyboard.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            txtUID.Focus()
        End If
    End Sub

    Private Sub txtUID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUID.KeyUp
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            txtPIN.Focus()
        End If
    End Sub

    Private Sub txtPIN_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPIN.KeyUp
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            bntCheckAccount.Focus()
        End If
    End Sub


    ''' <summary>
    ''' The same Enter chain runs through old, new and confirm password and ends on the change
    ''' button.
    ''' </summary>
    Private Sub txtPassOld_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassOld.KeyUp
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            txtPassNew.Focus()
        End If
    End Sub

    Private Sub txtPassNew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassNew.KeyUp
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            txtRePass.Focus()
        End If
    End Sub

    Private Sub txtRePass_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRePass.KeyUp
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            btnChangePass.Focus()
        End If
    End Sub

    Private Sub LinkMoney_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkMoney.LinkClicked
        Money()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Sends fixed sample arguments with the stored account and shows the Code column of the
        ' first row in the first returned table.
        Dim StrRes As DataSet = ModMain.www.SendSMS(mCfSMS.UID, mCfSMS.PIN, "789x009", "abc", 1)

        If Not StrRes Is Nothing AndAlso StrRes.Tables.Count > 0 Then
            Dim Code As String = StrRes.Tables(0).Rows(0)("Code")
            MsgBox(Code)
        End If
    End Sub

    Private Sub TabInfo_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabInfo.SelectedTabChanged
        ' Selecting the tab keyed "3" runs the same Money call as the LinkMoney link.
        If e.Tab.Key = "3" Then
            Money()
        End If
    End Sub

End Class
