Imports TorbeVia.BLL
Imports TorbeVia.Model

Public Class FrmNewSMS

    Private WithEvents b As New B_SMS
    ''' <summary>
    ''' Set by ShowDialog before the form loads, because Load reads it to prefill the phone box.
    ''' </summary>
    Private s_Phone As String = ""
    ''' <summary>
    ''' Semicolon-separated entries that line up by position with the phone numbers; Createtable
    ''' reads the ID and name from each entry.
    ''' </summary>
    Private s_Name As String = ""

    Private fAdd As Boolean = False
    Private fDel As Boolean = False
    ''' <summary>
    ''' Stores both lists before the modal form is shown, so Load and Createtable can read them.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal sp As String, ByVal sn As String) As String
        s_Phone = sp
        s_Name = sn
        Me.ShowDialog()

        Return ""
    End Function

    Private Sub FrmNewSMS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Escape goes through the Close button, so both paths close the form the same way.
        If e.KeyCode = Keys.Escape Then btnClose.PerformClick()
    End Sub

    Private Sub FrmNewSMS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        lblContent.Text = "Nội dung (0/160)"

        txtPhone.Text = s_Phone
        ' Runs after the phone box is filled, so the send button's state reflects the user's
        ' rights before the form is shown.
        Security()

    End Sub

    Private Sub Security()
        ' The A flag gates sending twice: once through the button's enabled state and again inside
        ' SendSMS through fAdd.
        Dim fr As MFuncRight = getPermitFunc(m_UIDLogin, 106)
        fAdd = fr.A
        fDel = fr.D

        bntSend.Enabled = fr.A
    End Sub

    Private Function Createtable() As DataTable
        Dim tb As New DataTable
        tb.TableName = "tbInfo"
        tb.Columns.Add("Object_ID")
        tb.Columns.Add("Object_name")
        tb.Columns.Add("Phone")
        tb.Columns.Add("Msg")

        ' Builds one row per semicolon-separated number, all with the same message. Names are
        ' matched by index: the entry "x-12-An" gives ID "12" and name "An". An entry with fewer
        ' than three dash parts, or a missing entry, gives an empty ID and name. For example, with
        ' the numbers "0901;0902" and a single name entry, the second row gets empty values.
        Dim sPhone As String = txtPhone.Text.Trim()
        Dim arrPhone() As String = sPhone.Split(";")
        If arrPhone.Length <= 0 Then Return tb

        Dim row As DataRow
        Dim i As Integer
        For i = 0 To arrPhone.Length - 1
            row = tb.NewRow()
            Dim arr() As String = s_Name.Split(";")
            If arr.Length > i Then
                Dim arr1() As String = arr(i).Split("-")
                If arr1.Length >= 3 Then
                    row("Object_ID") = arr1(1).Trim
                    row("Object_name") = arr1(2).Trim
                Else
                    row("Object_ID") = ""
                    row("Object_name") = ""
                End If
            Else
                row("Object_ID") = ""
                row("Object_name") = ""
            End If
            row("Phone") = arrPhone(i).Trim()
            row("Msg") = txtContent.Text.Trim()
            tb.Rows.Add(row)
        Next

        Return tb
    End Function


    Private Function CreateInfoSMS(ByVal tbInfo As DataTable) As DataSet
        Dim tb As New DataTable
        tb.TableName = "tbInfo"
        tb.Columns.Add("Phone")
        tb.Columns.Add("Msg")
        For Each row As DataRow In tbInfo.Rows
            If row.RowState <> DataRowState.Deleted Then
                Dim r As DataRow = tb.NewRow()
                r("Phone") = IsNull(row("Phone"), "")
                r("Msg") = IsNull(row("Msg"), "")
                tb.Rows.Add(r)
            End If
        Next
        Dim ds As New DataSet
        ds.Tables.Add(tb)
        Return ds
    End Function

    Private Sub SendSMS()
        If fAdd = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If

        Dim tbInfo As DataTable = Createtable()
        Try
            Dim msg As String = "", phone As String = "", objName As String = "", objID As String = ""
            ' A result of "-1" stops the send before any message goes out.
            Dim re As String = www.CheckClient(mCfSMS.UID, mCfSMS.PIN)
            If re = "-1" Then
                ShowMsg("Tải khoản và mật khẩu không hợp lệ !", m_MsgCaption)
                Exit Sub
            End If

            ' i is the 1-based position of the current row. The test i < Rows.Count is true only
            ' while rows remain, so a failure on the last row of three (i = 3) shows its error but
            ' no continue prompt.
            Dim i As Int32 = 1
            Dim nOK As Integer = 0
            For Each drSelected As DataRow In tbInfo.Rows
                'lấy thông tin gửi
                objID = drSelected("Object_ID").ToString()
                objName = drSelected("Object_name").ToString()
                phone = drSelected("Phone").ToString()
                msg = drSelected("Msg").ToString()

                Dim result As DataSet = www.SendSMS(mCfSMS.UID, mCfSMS.PIN, phone, msg, mCfSMS.TypeCode)
                If result Is Nothing = False Then
                    Dim ma As String = ""
                    Dim maThongBao As String = ""
                    ' Code and Message are read only from the first row of the first returned
                    ' table; a missing column leaves the value empty, which counts as a failure.
                    If result.Tables.Count > 0 AndAlso result.Tables(0).Rows.Count > 0 Then
                        If result.Tables(0).Columns.Contains("Code") = True Then
                            ma = result.Tables(0).Rows(0)("Code").ToString().Trim()
                        End If
                        If result.Tables(0).Columns.Contains("Message") = True Then
                            maThongBao = result.Tables(0).Rows(0)("Message").ToString().Trim()
                        End If
                    End If
                    ' Only code "200" counts as sent. It increments nOK and passes the row's
                    ' values to b.InsertHisSMS.
                    If ma = "200" Then
                        b.InsertHisSMS(objID, objName, phone, msg, mCfSMS.TypeCode, m_UIDLogin)
                        nOK = nOK + 1
                    Else
                        ShowMsg("Code(" & ma & "); Không gửi được tin nhắn tới số điện thoại(" & phone & ")(" & maThongBao & ")!", m_MsgCaption)
                        If i < tbInfo.Rows.Count Then
                            ' Any answer other than Yes leaves the sub at once, so the success
                            ' count is not shown.
                            If ShowMsgYesNoCancel("Tiếp tục nhắn tin hay dừng lại?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                                Exit Sub
                            End If
                        End If
                    End If
                Else
                    ShowMsg("Hệ thống nhắn tin của RentarelCorp có lỗi. Không gửi được tin nhắn tới số điện thoại(" & phone & ")!", m_MsgCaption)
                    If i < tbInfo.Rows.Count Then
                        If ShowMsgYesNoCancel("Tiếp tục nhắn tin hay dừng lại?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                            Exit Sub
                        End If
                    End If
                End If

                i = i + 1

            Next

            ' The summary appears only when at least one message succeeded; an exception skips it
            ' as well.
            If nOK <> 0 Then
                ShowMsgInfo("Có (" & nOK.ToString() & ") tin nhắn đã được gởi !", m_MsgCaption)
            End If


        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try

    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub bntSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntSend.Click
        'Nếu người dùng chưa nhập số điện thoại thì hiển thị thông báo và yêu cầu nhập số điện thoại   
        If txtPhone.Text.Trim() = "" Then
            ShowMsg("Chưa nhập số điện thoại !", m_MsgCaption)
            txtPhone.Focus()
            Exit Sub
        End If

        Dim sPhone As String = txtPhone.Text.Trim()
        ' Rejects empty segments, such as "0901;;0902" or a trailing semicolon, so Createtable
        ' never builds a row with an empty phone.
        Dim arrPhone() As String = sPhone.Split(";")
        For Each arr As String In arrPhone
            If arr.Trim() = "" Then
                ShowMsg("Chưa nhập số điện thoại hoặc cách nhập số điện thoại không đúng !", m_MsgCaption)
                Exit Sub
            End If
        Next

        'Nếu người dùng chưa nhập nội dung tin nhắn thì yêu cầu nhập nội dung tin nhắn
        If txtContent.Text.Trim() = "" Then
            ShowMsg("Chưa nhập nội dung tin nhắn !", m_MsgCaption)
            txtContent.Focus()
            Exit Sub
        End If

        SendSMS()
    End Sub

    Private Sub txtContent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContent.TextChanged
        ' Shows the current character count against 160 but does not limit the length of the text.
        lblContent.Text = "Nội dung (" & Len(txtContent.Text) & "/160)"
    End Sub


    Private Sub txtPhone_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyUp
        ' Enter moves the focus from the phone box to the message box.
        If e.KeyCode = Keys.Enter Then txtContent.Focus()
    End Sub

End Class
