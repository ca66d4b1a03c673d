' Runs the SMS screen: it loads the saved SMS settings into the form, binds grids for sent
' history, message templates and recipients, and lets the user queue recipients into GridInfo and
' send each queued row. Double-clicking a row in Grid copies that recipient and the current
' cboList text into the queue table that NewInfo creates, and SendSMS later walks that table row
' by row. The state shared between methods is mCfSMS for credentials and type code,
' fAdd/fEdit/fDel from Security, and the fGrid/fGridFormSMS/fGridSendSMS flags that keep each
' grid's layout setup to one run. Edits to the template and recipient grids are written back as
' soon as a cell changes.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Web
Imports System.Data.SqlClient
Imports TorbeVia.Ulti
Partial Public Class frmSMS
    Inherits System.Windows.Forms.Form
#Region "--------------Khai bao bien-------------"
#End Region
#Region "------------------Su Kien----------"
    ''' <summary>
    ''' Shows the message text carried by the _errorRaise event of b in a box with the form's usual
    ''' caption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
#End Region

#Region "----------- Function------------"
    ''' <summary>
    ''' Reads the logged-in user's rights for function 106. Send follows the add right, history
    ''' deletion follows the delete right and the change-password link follows the update right.
    ''' SendSMS checks fAdd again, so a disabled button is not the only guard.
    ''' </summary>
    Private Sub Security()
        Dim c As MFuncRight = getPermitFunc(m_UIDLogin, 106)
        fAdd = c.A
        fEdit = c.U
        fDel = c.D
        bntSend.Enabled = c.A
        bntDelHistory.Enabled = c.D
        LinkChangePass.Enabled = c.U
    End Sub


    ''' <summary>
    ''' Calls ClearMemoryUses when the form closes.
    ''' </summary>
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()

    End Sub

    ''' <summary>
    ''' Order matters here: the settings fill the text boxes first, the grids are bound next,
    ''' NewInfo prepares the queue before any double-click can use it, and Security and Money run
    ''' last so button states and the balance reflect the finished form.
    ''' </summary>
    Private Sub frmSMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        cboTypeObject.SelectedIndex = 0
        txtAddress.Text = "http://sms.service.example/ws/"
        Dim tbsend As DataTable

        ' With no mCfSMS the default address stays and the other fields stay empty.
        If mCfSMS IsNot Nothing Then
            ' An empty configured host keeps the default address instead of blanking the field.
            If mCfSMS.addressHost <> "" Then txtAddress.Text = mCfSMS.addressHost
            txtPIN.Text = mCfSMS.PIN
            txtUID.Text = mCfSMS.UID
            txtSMSName.Text = mCfSMS.SMSName
            ' TypeCode 1 selects the first entry and 94 the second. Any other value, for example
            ' 2, falls through to the third.
            Select Case mCfSMS.TypeCode
                Case 1
                    cboType.SelectedIndex = 0
                Case 94
                    cboType.SelectedIndex = 1
                Case Else
                    cboType.SelectedIndex = 2
            End Select
        End If
        ' Opening the form at 10:00 shows history from 10:00 the previous day until now.
        dtFrom.Value = Now.AddDays(-1)
        dtTo.Value = Now
        tbsend = b.getListSMSSend(ChAll.Checked, dtFrom.Value, dtTo.Value)
        GridSendSMS.DataSource = tbsend
        GridFormSMS.DataSource = b.getListFormSMS
        ' The three grids share one KeyDown handler.
        AddHandler GridFormSMS.KeyDown, AddressOf GridKeyDown2
        LoadCombo()
        NewInfo()
        AddHandler Grid.KeyDown, AddressOf GridKeyDown2
        AddHandler GridInfo.KeyDown, AddressOf GridKeyDown2
        Security()
        Money()
    End Sub
    ''' <summary>
    ''' Builds an empty queue with untyped columns, so all values are strings. Rebinding discards
    ''' anything queued before. SendSMS reads "Object_name" and "Msg" from these columns, which
    ''' works because DataRow lookup by column name falls back to a case-insensitive match.
    ''' </summary>
    Private Sub NewInfo()
        Dim tb As New DataTable
        tb.Columns.Add("Object_ID")
        tb.Columns.Add("Object_Name")
        tb.Columns.Add("Phone")
        tb.Columns.Add("MSG")
        GridInfo.DataSource = tb
    End Sub
    ''' <summary>
    ''' The template combo shows each Msg and holds its s_ID. The recipient grid starts with the
    ''' unfiltered list.
    ''' </summary>
    Private Sub LoadCombo()
        cboList.DisplayMember = "Msg"
        cboList.ValueMember = "s_ID"
        cboList.DataSource = b.getListFormSMS
        Grid.DataSource = b.getListObject
        Dim Tbl As DataTable
        Tbl = b.getListGroupObject

        cboGroupObj.DisplayMember = "s_Name"
        cboGroupObj.ValueMember = "s_ID"
        cboGroupObj.DataSource = Tbl
        ' When the group list has more than one item the second item is preselected. For example,
        ' a count of 3 selects index 1, while a single item is left as the combo sets it.
        If cboGroupObj.DataSource IsNot Nothing AndAlso cboGroupObj.Items.Count > 1 Then
            cboGroupObj.SelectedIndex = 1
        End If
    End Sub
    ''' <summary>
    ''' Commits a pending edit on the active row first so that it does not survive the bulk change.
    ''' Changes to IsSelect are ignored by Grid_AfterCellUpdate, so this loop writes nothing to the
    ''' database.
    ''' </summary>
    Private Sub SelectAllObj(ByVal fChoose As Boolean)
        If Not Grid.ActiveRow Is Nothing AndAlso Grid.ActiveRow.Index <> -1 Then
            Grid.ActiveRow.Update()
        End If
        For Each r As UltraGridRow In Grid.Rows
            r.Cells("IsSelect").Value = fChoose
            r.Update()
        Next
    End Sub
    ''' <summary>
    ''' Copies only Phone and Msg into a table named tbInfo inside a new DataSet, turning nulls into
    ''' empty strings. Deleted rows are skipped because reading their current values throws.
    ''' </summary>
    Private Function CreateInfoSMS(ByVal tbInfo As DataTable) As DataSet
        Dim tbSend As New DataTable
        tbSend.TableName = "tbInfo"
        tbSend.Columns.Add("Phone")
        tbSend.Columns.Add("Msg")
        For Each r As DataRow In tbInfo.Rows
            If r.RowState <> DataRowState.Deleted Then
                Dim rS As DataRow = tbSend.NewRow

                rS("Phone") = IsNull(r("Phone"), "")
                rS("Msg") = IsNull(r("Msg"), "")
                tbSend.Rows.Add(rS)
            End If
        Next
        Dim DSSend As New DataSet
        DSSend.Tables.Add(tbSend)
        Return DSSend
    End Function
    ''' <summary>
    ''' Validates the queue, checks the account once, then sends each row separately. Success and
    ''' failure are decided per row, and the user may stop after any failure.
    ''' </summary>
    Private Sub SendSMS()
        If Not fAdd Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
        ' Commits a cell still being edited so the loop below reads what the user typed.
        If Not GridInfo.ActiveRow Is Nothing AndAlso GridInfo.ActiveRow.Index <> -1 Then
            GridInfo.ActiveRow.Update()
        End If
        Dim s As String
        
        ' The first row without a phone is activated and nothing is sent at all.
        For Each r As UltraGridRow In GridInfo.Rows
            s = IsNull(r.Cells("Phone").Value, "")
            If s = "" Then
                ShowMsg("Nhập số diện thoại cho dòng hiện tại !", m_MsgCaption)
                r.Activated = True
                Exit Sub
            End If
        Next

        Dim tb As DataTable = GridInfo.DataSource
        If tb Is Nothing OrElse GridInfo.Rows.Count = 0 Then ShowMsg("Không có thông tin !", m_MsgCaption) : Exit Sub
        Try
            ' A "-1" reply means the stored UID/PIN were rejected, and sending stops before any
            ' message goes out.
            Dim flag = www.CheckClient(mCfSMS.UID, mCfSMS.PIN)
            If flag = "-1" Then
                ShowMsg("Tải khoản và mật khẩu không hợp lệ !", m_MsgCaption)
                Exit Sub
            End If
            Dim nStart, nSend As Integer
            ' nStart is the 1-based position of the current row, and nSend counts confirmed sends.
            nStart = 1 : nSend = 0
            For Each r As DataRow In tb.Rows
                Dim SOID = r("Object_ID").ToString
                Dim Name = r("Object_name").ToString
                Dim Phone As String = r("Phone").ToString
                Dim s_Msg As String = r("Msg").ToString
                ' Credentials and type code come from mCfSMS, not from the text boxes on the form.
                Dim dsResult As DataSet = www.SendSMS(mCfSMS.UID, mCfSMS.PIN, Phone, s_Msg, mCfSMS.TypeCode)

                If dsResult IsNot Nothing Then

                    Dim Code As String = ""
                    Dim Message As String = ""

                    ' Code and Message come from the first row of the first table when those
                    ' columns exist, and stay empty otherwise.
                    If dsResult.Tables.Count > 0 AndAlso dsResult.Tables(0).Rows.Count > 0 Then
                        If dsResult.Tables(0).Columns.Contains("Code") Then
                            Code = dsResult.Tables(0).Rows(0)("Code").ToString.Trim
                        End If
                        If dsResult.Tables(0).Columns.Contains("Message") Then
                            Message = dsResult.Tables(0).Rows(0)("Message").ToString.Trim
                        End If

                    End If
                    
                    ' Only code "200" counts as sent, and only then is the send written to history
                    ' and counted.
                    If Code = "200" Then
                        b.InsertHisSMS(SOID, Name, Phone, s_Msg, mCfSMS.TypeCode, m_UIDLogin)
                        nSend += 1

                    Else
                        ShowMsg("Code(" + Code + "); Không gửi được tin nhắn tới số điện thoại(" + Phone + ")(" + Message + ")!", m_MsgCaption)
                        ' The continue prompt appears only if rows remain. With 3 rows, a failure
                        ' on row 3 has nStart = 3, so no prompt is shown. Any answer but Yes
                        ' exits, which also skips the sent-count summary.
                        If nStart < tb.Rows.Count Then
                            If ShowMsgYesNoCancel("Tiếp tục nhắn tin hay dừng lại?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                                Exit Sub
                            End If
                        End If
                    End If
                    
                Else
                    ' A null result is handled like a failed code: the user sees an error message
                    ' and then gets the same continue-or-stop prompt.
                    ShowMsg("Hệ thống nhắn tin của RentarelCorp có lỗi. Không gửi được tin nhắn tới số điện thoại(" + Phone + ")!", m_MsgCaption)
                    If nStart < tb.Rows.Count Then
                        If ShowMsgYesNoCancel("Tiếp tục nhắn tin hay dừng lại?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                            Exit Sub
                        End If
                    End If
                End If
                nStart += 1
            Next

            ' The summary appears only when at least one message went out.
            If nSend <> 0 Then ShowMsgInfo("Có (" + nSend.ToString + ") tin nhắn đã được gởi !", m_MsgCaption)
        Catch ex As Exception
            ' An exception ends the loop, and rows already sent stay in history.
            ShowMsg(ex.Message, m_MsgCaption)
        End Try

    End Sub
    ''' <summary>
    ''' Reloads recipients for the chosen object type. Type index 3 ignores the group and passes an
    ''' empty s_ID.
    ''' </summary>
    Private Sub LoadObject()

        If cboGroupObj.DataSource Is Nothing Then Exit Sub
        Dim nTypeObj As Integer = cboTypeObject.SelectedIndex
        Dim s_ID As String = ""
        If cboGroupObj.SelectedValue IsNot Nothing AndAlso nTypeObj <> 3 Then s_ID = cboGroupObj.SelectedValue

        Grid.DataSource = b.getListObject(nTypeObj, s_ID)
    End Sub
    ''' <summary>
    ''' Does nothing without a configured UID. Otherwise it resets the label to 0 first, so an empty
    ''' reply leaves 0 showing. The balance is taken from the first row's Balance, with null treated
    ''' as 0, and is formatted with m_strFormatCur and m_SysCurChar.
    ''' </summary>
    Private Sub Money()
        Try
            If mCfSMS Is Nothing OrElse mCfSMS.UID = "" Then Exit Sub
            LinkMoney.Text = "Số tiền hiện tại : " + "0 "
            Dim s As DataSet
            ' Both date arguments are the current moment.
            s = www.GetInfoAccount(mCfSMS.UID, mCfSMS.PIN, Now, Now)
            If s IsNot Nothing Then
                Dim t As DataTable
                t = s.Tables(0)
                If t IsNot Nothing AndAlso t.Rows.Count > 0 Then
                    Dim Money As Double = IsNull(t.Rows(0)("Balance"), 0)
                    LinkMoney.Text = "Số tiền hiện tại : " + Format(Money, m_strFormatCur) + " " + m_SysCurChar
                End If
            End If
            
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
      
    End Sub
    
   
#End Region
#Region "------------Su kien--------------------"
    ''' <summary>
    ''' Saves the template row after any cell edit except to s_ID. A new row gets a GUID. Writing
    ''' that GUID fires this event again, but the s_ID check above stops the second pass. A null
    ''' Ordinal is sent as -1. After a successful save, cboList is rebound so it shows the new text.
    ''' </summary>
    Private Sub GridFormSMS_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridFormSMS.AfterCellUpdate
        Dim s_Key As String = e.Cell.Column.Key
        If s_Key.ToLower = "s_id" Then Exit Sub
        Dim r As UltraGridRow = e.Cell.Row
        If IsDBNull(r.Cells("s_ID").Value) Then r.Cells("s_ID").Value = Guid.NewGuid().ToString
        Dim s_ID As String = r.Cells("s_ID").Value.ToString
        Dim Msg As String = r.Cells("Msg").Value.ToString
        Dim Note As String = r.Cells("Note").Value.ToString
        Dim Ordinal As Integer = IsNull(r.Cells("Ordinal").Value, -1)
        If b.UpdateFromSMS(s_ID, Msg, Note, Ordinal) Then
            cboList.DisplayMember = "Msg"
            cboList.ValueMember = "s_ID"
            cboList.DataSource = b.getListFormSMS
        End If
    End Sub
    Private Sub GridFormSMS_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridFormSMS.BeforeRowsDeleted
        ' Any answer but Yes cancels the deletion. The grid's own prompt is suppressed so the user
        ' is asked only once, and each row is deleted by its s_ID.
        If ShowMsgYesNoCancel("Xóa các dòng đang chọn?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then e.Cancel = True : Exit Sub
        e.DisplayPromptMsg = False
        For Each r As UltraGridRow In e.Rows
            b.DeleteFormDB(r.Cells("s_ID").Value.ToString)
        Next
    End Sub
    ''' <summary>
    ''' Limits template text to 160 characters while typing. Text of 165 characters is cut to its
    ''' first 160.
    ''' </summary>
    Private Sub GridFormSMS_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridFormSMS.CellChange
        If GridFormSMS.ActiveCell Is Nothing Then Exit Sub
        Dim s_KeyCur As String = GridFormSMS.ActiveCell.Column.Key
        If s_KeyCur = "Msg" Then
            If e.Cell.Text.Length > 160 Then e.Cell.Value = e.Cell.Text.Substring(0, 160)
        End If

    End Sub
    ''' <summary>
    ''' The flag limits this setup to the first layout event. It hides IsChange and s_ID and orders
    ''' Ordinal, Msg and Note at positions 0, 1 and 2.
    ''' </summary>
    Private Sub GridFormSMS_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridFormSMS.InitializeLayout
        If fGridFormSMS Then Exit Sub
        fGridFormSMS = True
        GridFormSMS.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        e.Layout.Bands(0).Columns("IsChange").Hidden = True
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        Dim v As Integer = 0
        e.Layout.Bands(0).Columns("Ordinal").Header.Caption = "STT"
        e.Layout.Bands(0).Columns("Ordinal").Header.VisiblePosition = v
        e.Layout.Bands(0).Columns("Ordinal").Width = 70
        e.Layout.Bands(0).Columns("Ordinal").CellAppearance.TextHAlign = HAlign.Center
        v = v + 1
        e.Layout.Bands(0).Columns("Msg").Header.Caption = "Nội dung tin nhắn"
        e.Layout.Bands(0).Columns("Msg").Header.VisiblePosition = v
        e.Layout.Bands(0).Columns("Msg").Width = 200
        e.Layout.Bands(0).Columns("Msg").CellAppearance.TextHAlign = HAlign.Center
        v = v + 1
        e.Layout.Bands(0).Columns("Note").Header.Caption = "Ghi chú"
        e.Layout.Bands(0).Columns("Note").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Note").Header.VisiblePosition = v
    End Sub
    ''' <summary>
    ''' Applies the column formatting stored under this form's name, once per form instance.
    ''' </summary>
    Private Sub GridSendSMS_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridSendSMS.InitializeLayout
        If fGridSendSMS Then Exit Sub
        fGridSendSMS = True
        clsuf.FormatGridFromDB(Me.Name, GridSendSMS)
        GridSendSMS.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the grid-format dialog for the history grid.
    ''' </summary>
    Private Sub GridSendSMS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridSendSMS.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim Frm As New FrmFormatUltraGrid(Me.Name, GridSendSMS, m_Lang)
            Frm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Toggling IsSelect is ignored. Any other edit saves the row's Phone under its s_ID.
    ''' </summary>
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        Dim s_Key As String = e.Cell.Column.Key
        If s_Key.ToLower = "IsSelect".ToLower Then Exit Sub
        Dim Phone As String
        Dim s_ID As String = e.Cell.Row.Cells("s_ID").Value.ToString
        Phone = e.Cell.Row.Cells("Phone").Value.ToString
        b.UpdateInfoObj(s_ID, Phone)
    End Sub
    ''' <summary>
    ''' Adds the recipient to the queue or refreshes it if already present, so each Object_ID
    ''' appears only once. Update commits a phone typed just before the double-click. The message is
    ''' whatever text cboList shows, which may have been typed by hand.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim r As UltraGridRow = Grid.ActiveRow
        If Not r Is Nothing AndAlso r.Index <> -1 Then
            r.Update()
        Else
            Exit Sub
        End If

        Dim Dt As DataTable
        Dt = GridInfo.DataSource
        Dim rowS As DataRow
        Dim Msg, Name, Phone As String
        Msg = cboList.Text
        Name = IsNull(r.Cells("Name").Value, "")
        Phone = IsNull(r.Cells("Phone").Value, "")
        If Phone.Trim = "" Then ShowMsg("Chưa nhập số điện thoại !", m_MsgCaption) : Exit Sub
        ' Quotes are doubled for the Select filter, so an ID of O'B becomes 'O''B'.
        Dim rr() As DataRow = Dt.Select("Object_ID='" + r.Cells("s_ID").Value.ToString.Replace("'", "''") + "'")
        If rr.Length = 0 Then
            rowS = Dt.NewRow
            rowS("Object_ID") = r.Cells("s_ID").Value
            rowS("Object_Name") = Name
            rowS("Phone") = Phone
            rowS("MSG") = Msg
            Dt.Rows.Add(rowS)
        Else
            rr(0)("Object_Name") = Name
            rr(0)("Phone") = Phone
            rr(0)("MSG") = Msg
        End If
    End Sub
    ''' <summary>
    ''' Hides every column, then shows only IsSelect, Name and Phone in that order. Only IsSelect
    ''' and Phone open for editing on click.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor


        For c As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(c).Hidden = True
        Next
        Dim nPos As Integer = 0
        e.Layout.Bands(0).Columns("IsSelect").Hidden = False
        e.Layout.Bands(0).Columns("IsSelect").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("IsSelect").Header.Caption = "Chọn"
        e.Layout.Bands(0).Columns("IsSelect").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("IsSelect").Header.VisiblePosition = nPos
        nPos += 1

        e.Layout.Bands(0).Columns("Name").Hidden = False
        e.Layout.Bands(0).Columns("Name").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Name").Header.Caption = "Đối tượng"
        e.Layout.Bands(0).Columns("Name").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("Name").Header.VisiblePosition = nPos
        nPos += 1

        e.Layout.Bands(0).Columns("Phone").Hidden = False
        e.Layout.Bands(0).Columns("Phone").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Phone").Header.Caption = "Điện thoại"
        e.Layout.Bands(0).Columns("Phone").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("Phone").Header.VisiblePosition = nPos
        nPos += 1


    End Sub
    ''' <summary>
    ''' Applies the same 160-character limit to the queued MSG text. The column key must match "MSG"
    ''' exactly.
    ''' </summary>
    Private Sub GridInfo_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridInfo.CellChange
        If GridInfo.ActiveCell Is Nothing Then Exit Sub
        Dim s_KeyCur As String = GridInfo.ActiveCell.Column.Key
        If s_KeyCur = "MSG" Then
            If e.Cell.Text.Length > 160 Then e.Cell.Value = e.Cell.Text.Substring(0, 160)
        End If
    End Sub
#End Region

End Class
