' Event handlers for the customer list form's menus, toolbar and grid, acting on the active or
' selected rows of Grid. Most handlers check a function right through getPermitFunc, read keys
' such as s_ID from the grid rows, and then open a child dialog or call the business object cls.
' Handlers that change data call LoadList("") afterwards so the grid shows the new values. The HQ
' handlers share one lazily created ClsUpload in clsUploadHQ and report success through SendHQ's
' Boolean result. The three Excel import handlers first resolve every key in the file, then update
' in a second pass.
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.TransHQ

Partial Public Class FrmObject
    Inherits System.Windows.Forms.Form

#Region "Property"
#End Region

#Region "Menu Event"
    ''' <summary>
    ''' Opens the import-returns dialog for the active customer, prefilled with its s_ID and
    ''' employee. The row must exist, the login must hold right code 31, and b_valid must be true;
    ''' each failed check ends the handler before the dialog opens.
    ''' </summary>
    Private Sub mnuImportreturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportreturn.Click
        Dim dr As UltraGridRow = Grid.ActiveRow
        If dr Is Nothing OrElse dr.Index = -1 Then Exit Sub
        Dim p As MFuncRight = getPermitFunc(m_UIDLogin, 31)
        If Not p.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        ' False is passed as the fallback for b_valid, so the row must carry a true flag to
        ' continue.
        If IsNull(dr.Cells("b_valid").Value, False) = False Then
            ShowMsgMultiLang("Khách hàng này không còn hiệu lực thực hiện !", 937)
            Exit Sub
        End If
        Dim frm As New frmNewImportReturns(IsNull(dr.Cells("s_ID").Value, ""))
        frm.cboObject.Value = IsNull(dr.Cells("s_ID").Value, "")
        frm.cboEmployee.Value = IsNull(dr.Cells("s_Employee_ID").Value, "")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the income dialog for the active customer under the same checks as the returns menu,
    ''' using right code 32, and hands over only the customer key through f_ObjectID.
    ''' </summary>
    Private Sub mnuIncome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIncome.Click
        Dim drActive As UltraGridRow = Grid.ActiveRow
        If drActive Is Nothing OrElse drActive.Index = -1 Then Exit Sub
        Dim p As MFuncRight = getPermitFunc(m_UIDLogin, 32)
        If Not p.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If IsNull(drActive.Cells("b_valid").Value, False) = False Then
            ShowMsgMultiLang("Khách hàng này không còn hiệu lực thực hiện !", 937)
            Exit Sub
        End If
        Dim frmNewIn As New FrmNewIncome
        frmNewIn.f_ObjectID = IsNull(drActive.Cells("s_ID").Value, "")
        frmNewIn.ShowDialog()
    End Sub
#End Region

#Region "Toolbar Event"
    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList("")
    End Sub

    ''' <summary>
    ''' Maps the manager toolbar keys onto the matching form buttons so both toolbars share one code
    ''' path; btnEdit calls Edit directly and any other key does nothing.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnAdd" : T_Add.PerformClick()
            Case "btnView" : T_ViewEdit.PerformClick()
            Case "btnEdit" : Edit()
            Case "btnDel" : T_DEL.PerformClick()
        End Select
    End Sub
#End Region

#Region "HQ"
    ''' <summary>
    ''' Uploads customer data to HQ and returns True on success; it starts as True, so it also
    ''' returns True when HQ sending is off and nothing is sent. nCase 0 sends all, 1 sends the
    ''' unsent ones, 2 sends the selection or the active row.
    ''' </summary>
    Private Function SendHQ(ByVal nCase As Integer) As Boolean
        SendHQ = True
        If Not m_isSendHQ Then Exit Function
        ' The uploader is built once with the stored connection values and reused by later calls
        ' and by DownloadHQ.
        If clsUploadHQ Is Nothing Then
            clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
        End If
        Select Case nCase
            Case 0 'All
                SendHQ = clsUploadHQ.UploadObject(ClsUpload.CaseSend.All, "")
            Case 1 'Not sent
                SendHQ = clsUploadHQ.UploadObject(ClsUpload.CaseSend.NoneSend, "")
            Case 2 ' selected
                Dim sID As String = ""
                Dim drActive As UltraGridRow = Grid.ActiveRow
                ' With several selected rows, each s_ID is sent in turn; once one upload fails,
                ' SendHQ stays False and the remaining rows are skipped, though the loop still
                ' runs to the end.
                If Grid.Selected.Rows.Count > 1 Then
                    For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                        If SendHQ Then
                            sID = Grid.Selected.Rows(i).Cells("s_ID").Value
                            SendHQ = clsUploadHQ.UploadObject(ClsUpload.CaseSend.OneNumber, sID)
                        End If
                    Next
                Else
                    ' With no active row this returns True at once, without calling
                    ' insertTblDownload.
                    If drActive Is Nothing Then Return True
                    sID = drActive.Cells("s_ID").Value
                    SendHQ = clsUploadHQ.UploadObject(ClsUpload.CaseSend.OneNumber, sID)
                End If
        End Select
        ' insertTblDownload runs only after a successful upload, including for nCase values
        ' outside 0 to 2, which leave the result True.
        If SendHQ Then insertTblDownload()
    End Function

    Private Sub SendHQAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendHQAll.Click
        If SendHQ(0) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        End If
    End Sub

    Private Sub SendHQNoneSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendHQNoneSend.Click
        If SendHQ(1) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        End If
    End Sub

    Private Sub SendHQSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendHQSelect.Click
        If SendHQ(2) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        End If
    End Sub

    ''' <summary>
    ''' Pulls customer data from HQ through the shared uploader and reloads the list on success; it
    ''' does nothing when HQ sending is off.
    ''' </summary>
    Private Sub DownloadHQ()
        If Not m_isSendHQ Then Exit Sub
        If clsUploadHQ.DownLoadObject("") Then
            ShowMsgInfoMultiLang("Dữ liệu đã được download !", 834)
            LoadList("")
        Else
            ShowMsgMultiLang("Không download được dữ liệu!", 835)
        End If
    End Sub
#End Region

#Region "Click Event"
    Private Sub bntDownloadHQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntDownloadHQ.Click
        DownloadHQ()
    End Sub

    ''' <summary>
    ''' In multi-select mode, collects the s_ID of every grid row whose IsSelect cell is true into
    ''' sSelect and closes the form so the caller can read it.
    ''' </summary>
    Private Sub btnMultiObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiObject.Click
        If MultiObject Then
            Grid.Update()
            For Each dr As UltraGridRow In Grid.Rows
                If IsNull(dr.Cells("IsSelect").Value, 0) = True Then
                    ' The IDs are appended to whatever sSelect already holds, each followed by a
                    ' semicolon.
                    sSelect += dr.Cells("s_ID").Value & ";"
                End If
            Next
            If sSelect.Length > 0 Then
                ' Drops the trailing separator: rows A and C checked give "A;C;" and then "A;C".
                sSelect = sSelect.Substring(0, Len(sSelect) - 1)
            End If
            Me.Close()
        Else

        End If
    End Sub
#End Region

#Region "Value Change Event"
    ''' <summary>
    ''' A status change reloads the list from the source, while a group change below only reruns
    ''' Filter on the loaded rows.
    ''' </summary>
    Private Sub cboStatus_ToolValueChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboStatus.ToolValueChanged
        LoadList("")
    End Sub
#End Region

    ''' <summary>
    ''' Builds the recipient lists for the SMS dialog from the selected rows, after checking right
    ''' code 106.
    ''' </summary>
    Private Sub T_SentSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SentSMS.Click
        Dim p As MFuncRight = getPermitFunc(m_UIDLogin, 106)
        If Not p.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim sPhone As String = ""
        Dim sName As String = ""
        For i As Integer = 0 To Grid.Selected.Rows.Count - 1
            ' Each row uses s_Phone1 when it is not empty and otherwise s_Phone2, so phones "0901"
            ' and "" with s_Phone2 "0902" give "0901;0902;".
            sPhone += IIf(Grid.Selected.Rows(i).Cells("s_Phone1").Value <> "", Grid.Selected.Rows(i).Cells("s_Phone1").Value, Grid.Selected.Rows(i).Cells("s_Phone2").Value) + ";"
            sName += IIf(Grid.Selected.Rows(i).Cells("s_Phone1").Value <> "", Grid.Selected.Rows(i).Cells("s_Phone1").Value, Grid.Selected.Rows(i).Cells("s_Phone2").Value)
            ' Each label reads phone-object ID-name, for example "0901-KH01-An;". The trailing
            ' semicolon is stripped below, and with no selected rows the dialog opens with empty
            ' lists.
            sName += "-" + IsNull(Grid.Selected.Rows(i).Cells("s_Object_ID").Value, "") + "-" + IsNull(Grid.Selected.Rows(i).Cells("s_Name").Value, "") + ";"
        Next
        If sPhone.Length > 0 Then sPhone = sPhone.Substring(0, Len(sPhone) - 1)
        If sName.Length > 0 Then sName = sName.Substring(0, Len(sName) - 1)
        Dim frm As New FrmNewSMS
        frm.ShowDialog(sPhone, sName)
    End Sub

    ''' <summary>
    ''' Opens the mail dialog addressed to the active row's s_Email; the row must be a data row, and
    ''' an empty address shows a message and stops.
    ''' </summary>
    Private Sub T_SendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SendEmail.Click
        Dim drActive As UltraGridRow = Grid.ActiveRow
        If drActive Is Nothing OrElse drActive.Index = -1 OrElse drActive.IsDataRow = False Then Exit Sub
        Dim strId As String = drActive.Cells("s_Email").Value.ToString
        If strId = "" Then
            ShowMsgMultiLang("Khách hàng không có thông tin Email", 0)
            Exit Sub
        End If
        Dim frm As New frmNewMail
        frm.txtTo.Text = strId
        frm.ShowDialog()
    End Sub

    Private Sub cboGroup_ToolValueChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboGroup.ToolValueChanged
        Filter()
    End Sub

    Private Sub T_Dinhtuyen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Dinhtuyen.Click
        Dim frm As New frmSet_Object_Employee_Router
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' In select mode (fSelect), a double click returns the row's s_ID in sSelect and closes the
    ''' form. Otherwise it opens the view/edit screen, or calls ADDContact when arrOContact is set.
    ''' </summary>
    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        Dim dr As UltraGridRow = Grid.ActiveRow
        If dr Is Nothing Then Exit Sub
        If dr.Index = -1 Then Exit Sub
        If fSelect Then
            sSelect = dr.Cells("s_ID").Value
            Me.Close()
        Else
            If arrOContact Is Nothing Then
                T_ViewEdit.PerformClick()
            Else
                ADDContact()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the mobile ordering password for the active customer after a Yes/No confirmation; the
    ''' success message shows only when cls.ResetPwd returns True.
    ''' </summary>
    Private Sub T_ResetPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ResetPwd.Click
        '1. Get Active Row
        Dim drActive As UltraGridRow = Grid.ActiveRow
        If drActive Is Nothing OrElse drActive.Index = -1 OrElse drActive.IsDataRow = False Then Exit Sub
        If ShowMsgYesNo("Reset mật khẩu đăng nhập đặng hàng Mobi?", "Thông báo") <> DialogResult.Yes Then Exit Sub
        If cls.ResetPwd(drActive.Cells("s_ID").Value.ToString) Then ShowMsgInfo("Thực hiện xong!", m_MsgCaption)
    End Sub

    ''' <summary>
    ''' Runs cls.UpdateNameEng over the customers and reloads the list only when it reports success.
    ''' </summary>
    Private Sub T_UpdateNameEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_UpdateNameEng.Click
        If cls.UpdateNameEng Then
            ShowMsgInfo("Done", "Thông báo")
            LoadList("")
        End If
    End Sub

    ''' <summary>
    ''' Applies one chosen price level to every selected customer. The active row is selected first,
    ''' so a single clicked row counts even when nothing was marked.
    ''' </summary>
    Private Sub T_UpdatePriceLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_UpdatePriceLevel.Click
        Dim dr As UltraGridRow = Grid.ActiveRow
        If Not (dr Is Nothing OrElse dr.Index = -1) Then dr.Selected = True
        If Grid.Selected.Rows.Count = 0 Then
            ShowMsg("Chưa chọn khách hàng", "Thông báo")
            Exit Sub
        End If
        Dim frm As New frmSelectPriceLevel
        Dim sSelect As String = frm.ShowForm
        ' A ShowForm result of "-1" ends the handler without changes; this local sSelect is
        ' separate from the form's sSelect field.
        If sSelect = "-1" Then Exit Sub
        Dim sKey As String
        For Each dr In Grid.Selected.Rows
            sKey = dr.Cells("s_ID").Value.ToString
            ' The first failed update stops the loop; earlier rows keep their new level, and there
            ' is no message or reload.
            If cls.UpdatePriceLevel(sKey, sSelect) = False Then Exit Sub
        Next
        ShowMsgInfo("Done", "Thông báo")
        LoadList("")
    End Sub

    ''' <summary>
    ''' Imports CCCD values from Excel, with column 1 as the customer code and column 2 as the
    ''' value, after showing the expected layout.
    ''' </summary>
    Private Sub T_ImportCCCD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ImportCCCD.Click
        Try


            Dim sMsg As String = "File import có cấu trúc như sau:"
            sMsg += ControlChars.NewLine & "Cột 1: Mã khách hàng"
            sMsg += ControlChars.NewLine & "Cột 2: CCCD"
            ShowMsgInfo(sMsg, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then Exit Sub
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If dt.Columns.Contains("strObjKey") = False Then
                dt.Columns.Add("strObjKey")
            End If
            Dim arr() As DataRow = Nothing
            ' Index starts at 2 so error messages give the spreadsheet row, with the header on row
            ' 1: the third data row is reported as row 4. Rows with an empty code still advance
            ' it.
            Dim Index As Integer = 2
            For Each dr As DataRow In dt.Rows
                If dr.RowState = DataRowState.Deleted Then Continue For
                Dim strOldKey As String = dr(0).ToString
                Dim strName As String = dr(1).ToString
                If strOldKey = "" Then
                    Index += 1
                    Continue For
                End If
                ' Every code is resolved before any update, so one unknown code stops the import
                ' with nothing written.
                Dim strNewKey As String = cls.getCode(strOldKey)
                If strNewKey = "" Then
                    ShowMsg("Dòng thứ (" + Index.ToString + ") trong file excel -> Mã khách hàng '" + strOldKey + "' không tồn tại", "Thông báo")
                    Exit Sub
                End If
                dr("strObjKey") = strNewKey
                Index += 1

            Next

            '2.Update
            Index = 0
            For Each drI As DataRow In dt.Rows
                If drI.RowState = DataRowState.Deleted Then Continue For
                Dim strObjKey As String = drI("strObjKey").ToString
                If strObjKey = "" Then Continue For
                Dim strJob As String = drI(1).ToString

                ' A failed update exits without the summary or reload. Rows skipped in the first
                ' pass have an empty strObjKey and are skipped above.
                If cls.UpdateInfo(strObjKey, "CCCD", strJob) = False Then Exit Sub
                Index += 1
            Next
            If Index > 0 Then
                ShowMsgInfo("Có " + Index.ToString + " dòng được import", "Thông báo")
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Imports company names in the same two-pass way as the CCCD import, writing column 2 under
    ''' the "Company" info key.
    ''' </summary>
    Private Sub T_ImportCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ImportCompany.Click
        Try


            Dim sMsg As String = "File import có cấu trúc như sau:"
            sMsg += ControlChars.NewLine & "Cột 1: Mã khách hàng"
            sMsg += ControlChars.NewLine & "Cột 2: Tên đơn vị"
            ShowMsgInfo(sMsg, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then Exit Sub
            If dt.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If dt.Columns.Contains("strObjKey") = False Then
                dt.Columns.Add("strObjKey")
            End If
            Dim arr() As DataRow = Nothing
            ' Index tracks the spreadsheet row for messages, starting at 2 for the first data row,
            ' and advances on blank-code rows too.
            Dim Index As Integer = 2
            For Each dr As DataRow In dt.Rows
                If dr.RowState = DataRowState.Deleted Then Continue For
                Dim strOldKey As String = dr(0).ToString
                Dim strName As String = dr(1).ToString
                If strOldKey = "" Then
                    Index += 1
                    Continue For
                End If
                ' All codes are validated before the update pass, so an unknown code aborts with
                ' no rows changed.
                Dim strNewKey As String = cls.getCode(strOldKey)
                If strNewKey = "" Then
                    ShowMsg("Dòng thứ (" + Index.ToString + ") trong file excel -> Mã khách hàng '" + strOldKey + "' không tồn tại", "Thông báo")
                    Exit Sub
                End If
                dr("strObjKey") = strNewKey
                Index += 1

            Next

            '2.Update
            Index = 0
            For Each drI As DataRow In dt.Rows
                If drI.RowState = DataRowState.Deleted Then Continue For
                Dim strObjKey As String = drI("strObjKey").ToString
                If strObjKey = "" Then Continue For
                Dim strJob As String = drI(1).ToString

                ' A failed update ends the import at once, without the summary or reload; rows
                ' updated before it stay changed.
                If cls.UpdateInfo(strObjKey, "Company", strJob) = False Then Exit Sub
                Index += 1
            Next
            If Index > 0 Then
                ShowMsgInfo("Có " + Index.ToString + " dòng được import", "Thông báo")
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Imports price levels from Excel, with columns for customer code, customer name and
    ''' price-level name; it resolves both keys for every row before updating any customer.
    ''' </summary>
    Private Sub T_ImportPriceLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ImportPriceLevel.Click
        Try
            Dim sMsg As String = "File import có cấu trúc như sau:"
            sMsg += ControlChars.NewLine & "Cột 1: Mã khách hàng"
            sMsg += ControlChars.NewLine & "Cột 2: Tên khách hàng"
            sMsg += ControlChars.NewLine & "Cột 3: Tên mức giá"
            ShowMsgInfo(sMsg, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then Exit Sub
            If dt.Columns.Count < 3 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If dt.Columns.Contains("strObjKey") = False Then
                dt.Columns.Add("strObjKey")
            End If
            If dt.Columns.Contains("strPriceLevelKey") = False Then
                dt.Columns.Add("strPriceLevelKey")
            End If
            ' The price-level list is loaded once so each row's level name can be matched in
            ' memory.
            Dim dtPriceLevel As DataTable = New BPriceLevel().getList
            Dim arr() As DataRow = Nothing
            Dim Index As Integer = 2
            For Each dr As DataRow In dt.Rows
                If dr.RowState = DataRowState.Deleted Then Continue For
                Dim strOldKey As String = dr(0).ToString
                Dim strName As String = dr(1).ToString
                Dim strPriceLeveName As String = dr(2).ToString
                If strOldKey = "" Then
                    Index += 1
                    Continue For
                End If
                Dim strNewKey As String = cls.getCode(strOldKey)
                If strNewKey = "" Then
                    ShowMsg("Dòng thứ (" + Index.ToString + ") trong file excel -> Mã khách hàng '" + strOldKey + "' không tồn tại", "Thông báo")
                    Exit Sub
                End If
                dr("strObjKey") = strNewKey
                ' A blank price-level name leaves strPriceLevelKey unset, so the update pass sends
                ' an empty key for that customer, unless the file already supplied that column.
                If strPriceLeveName <> "" Then
                    ' Single quotes are doubled so a name such as O'Neil stays a valid
                    ' DataTable.Select filter; the first matching row supplies the s_ID.
                    arr = dtPriceLevel.Select("s_Name='" + strPriceLeveName.Replace("'", "''") + "'")
                    If arr.Length = 0 Then
                        ShowMsg("Dòng thứ (" + Index.ToString + ") trong file excel -> Mức giá '" + strPriceLeveName + "' không tồn tại", "Thông báo")
                        Exit Sub
                    End If
                    dr("strPriceLevelKey") = arr(0)("s_ID").ToString
                End If
                Index += 1

            Next

            '2.Update
            Index = 0
            For Each drI As DataRow In dt.Rows
                If drI.RowState = DataRowState.Deleted Then Continue For
                Dim strObjKey As String = drI("strObjKey").ToString
                If strObjKey = "" Then Continue For
                Dim strPriceLevel As String = drI("strPriceLevelKey").ToString

                ' The first failed update ends the import without the summary or reload; rows
                ' updated before it keep their new level.
                If cls.UpdatePriceLevel(strObjKey, strPriceLevel) = False Then Exit Sub
                Index += 1
            Next
            If Index > 0 Then
                ShowMsgInfo("Có " + Index.ToString + " dòng được import", "Thông báo")
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
End Class
