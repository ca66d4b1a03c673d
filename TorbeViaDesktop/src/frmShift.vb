' Edits three fixed work shifts, each with an ID, a start and end time and an active flag, on a
' form backed by a B_Shift business object. On load the form applies the language and checks the
' user's rights. It then reads shifts 1 to 3, and any shift missing from storage is written once
' with the pickers' current times and marked inactive. Saving validates the checked shifts, writes
' all three in order through the same UPDATE call, logs each write as an event and closes the
' form. The two permission flags set at load control both the Save button and the save handler.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TorbeVia.BLL

Public Class frmShift
    ''' <summary>
    ''' Errors reported by the business object arrive through its _errorRaise event, which is
    ''' handled below.
    ''' </summary>
    Private WithEvents cls As New B_Shift
    ''' <summary>
    ''' Add and update rights, filled by Security at load and checked again when saving.
    ''' </summary>
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False

    ''' <summary>
    ''' Shows each business-layer error text in a critical message box.
    ''' </summary>
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Ctrl+F1 opens help topic 61 and skips the other keys. Otherwise Escape closes the form, F2
    ''' acts as Save only while the button is enabled, and Ctrl+L opens the language editor for this
    ''' form.
    ''' </summary>
    Private Sub frmShift_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(61)
        Else
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
            If e.KeyCode = Keys.F2 Then
                If Not Me.btnSave.Enabled Then Exit Sub
                Me.btnSave.PerformClick()
            End If
            If e.Control = True Then
                If e.KeyCode = Keys.L Then
                    FormatLang()
                End If
            End If
        End If
    End Sub

    Private Sub frmShift_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Lang
        If m_Lang <> 1 Then
            LoadLang(m_Lang)
        End If
        'Title
        SetInfoTitle(Me, Me.UltraLabel1.Text)
        '--------Security--------
        Security()
        ' Security runs before LoadInfo, but LoadInfo still writes default shifts whatever rights
        ' the user has.
        LoadInfo()
    End Sub

    Private Sub LoadInfo()
        ' An empty s_ID means the shift has no stored record. The defaults are then saved and the
        ' ID box gets the shift number, so the next save of this shift takes the edit branch and
        ' logs an edit.
        Dim M_Shift1 As MShift = cls.getInfo("1")
        If M_Shift1.s_ID <> "" Then
            txtID1.Text = M_Shift1.s_ID
            dtfromS1.Value = M_Shift1.dt_fromTime
            dtToS1.Value = M_Shift1.dt_toTime
            chCa1.Checked = M_Shift1.b_Valid
        Else
            M_Shift1.IDSys = "1"
            M_Shift1.s_Name = "Ca 1"
            M_Shift1.dt_fromTime = dtfromS1.Value
            M_Shift1.dt_toTime = dtToS1.Value
            M_Shift1.b_Valid = False
            txtID1.Text = "1"
            cls.UPDATE(M_Shift1)
        End If

        Dim M_Shift2 As MShift = cls.getInfo("2")
        If M_Shift2.s_ID <> "" Then
            txtID2.Text = M_Shift2.s_ID
            dtfromS2.Value = M_Shift2.dt_fromTime
            dtToS2.Value = M_Shift2.dt_toTime
            chCa2.Checked = M_Shift2.b_Valid
        Else
            M_Shift2.IDSys = "2"
            M_Shift2.s_Name = "Ca 2"
            M_Shift2.dt_fromTime = dtfromS2.Value
            M_Shift2.dt_toTime = dtToS2.Value
            M_Shift2.b_Valid = False
            txtID2.Text = "2"
            cls.UPDATE(M_Shift2)
        End If

        Dim M_Shift3 As MShift = cls.getInfo("3")
        If M_Shift3.s_ID <> "" Then
            txtID3.Text = M_Shift3.s_ID
            dtfromS3.Value = M_Shift3.dt_fromTime
            dtToS3.Value = M_Shift3.dt_toTime
            chCa3.Checked = M_Shift3.b_Valid
        Else
            M_Shift3.IDSys = "3"
            M_Shift3.s_Name = "Ca 3"
            M_Shift3.dt_fromTime = dtfromS3.Value
            M_Shift3.dt_toTime = dtToS3.Value
            M_Shift3.b_Valid = False
            txtID3.Text = "3"
            cls.UPDATE(M_Shift3)
        End If
    End Sub
    Private Sub Security()
        'Từ MenuID ta sẽ xem quyền của User sau đó tiến hành
        Dim info As MFuncRight = getPermitFunc(m_UIDLogin, 61)
        f_SecA = info.A
        f_SecE = info.U

        ' The button stays enabled if either right is present.
        If Not f_SecA And Not f_SecE Then
            Me.btnSave.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Only checked shifts are validated, and the end must be strictly after the start, so 08:00 to
    ''' 08:00 fails. The first failing shift shows message 148 and puts focus on its end picker, and
    ''' later shifts are not checked.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If chCa1.Checked AndAlso dtfromS1.Value >= dtToS1.Value Then
            ShowMsgMultiLang("Thời gian ca không hợp lệ", 148)
            dtToS1.Focus()
            Return False
        End If
        If chCa2.Checked AndAlso dtfromS2.Value >= dtToS2.Value Then
            ShowMsgMultiLang("Thời gian ca không hợp lệ", 148)
            dtToS2.Focus()
            Return False
        End If
        If chCa3.Checked AndAlso dtfromS3.Value >= dtToS3.Value Then
            ShowMsgMultiLang("Thời gian ca không hợp lệ", 148)
            dtToS3.Focus()
            Return False
        End If
        Return True
    End Function
#Region "Lang"
    Private Sub LoadLang(ByVal lang As Integer)
        ' Applies the stored translation for the given language to this form's controls.
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        ' Opens a non-modal editor for this form's captions.
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#End Region

#Region "Events User"

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Saving needs the add or the update right, matching the state of the Save button.
        If Not f_SecA AndAlso Not f_SecE Then
            ShowMsgMultiLang("Bạn không được cấp quyền chạy chức năng này !", 43)
            Exit Sub
        End If
        If Not CheckOK() Then Exit Sub
        ' One MShift object is reused for all three shifts. Only s_ID, the times, the flag and the
        ' name are overwritten each time, so other fields keep what the previous shift set.
        Dim selInfo As MShift
        Dim strmsg, strmsgLog As String
        'Object 1

        selInfo = New MShift
        strmsg = ""
        selInfo.s_ID = txtID1.Text
        selInfo.dt_fromTime = dtfromS1.Value
        selInfo.dt_toTime = dtToS1.Value
        selInfo.b_Valid = chCa1.Checked
        ' The shift's name comes from its checkbox caption.
        selInfo.s_Name = chCa1.Text
        ' An empty ID picks the add message and any other ID picks the edit message. Both are
        ' logged with TypeEvents.Edited.
        If selInfo.s_ID = "" Then
            strmsg = "Thêm mới ca làm việc " & selInfo.s_Name
        Else
            strmsg = "Hiệu chỉnh ca làm việc " & selInfo.s_Name
        End If
        ' A failed write shows the save-error message and stops. Shifts already written stay
        ' written, and the form stays open.
        If Not cls.UPDATE(selInfo) Then
            ShowMsg(m_SaveDataError, m_MsgCaption)
            Exit Sub
        Else
            UpdateEvent(m_UIDLogin, strmsg, TypeEvents.Edited, "", "")
        End If

        selInfo.s_ID = txtID2.Text
        selInfo.dt_fromTime = dtfromS2.Value
        selInfo.dt_toTime = dtToS2.Value
        selInfo.b_Valid = chCa2.Checked
        selInfo.s_Name = chCa2.Text
        If selInfo.s_ID = "" Then
            strmsg = "Thêm mới ca làm việc " & selInfo.s_Name
        Else
            strmsg = "Hiệu chỉnh ca làm việc " & selInfo.s_Name
        End If
        If Not cls.UPDATE(selInfo) Then
            ShowMsg(m_SaveDataError, m_MsgCaption)
            Exit Sub
        Else
            UpdateEvent(m_UIDLogin, strmsg, TypeEvents.Edited, "", "")
        End If
        ' The third shift follows the same steps as the first two.
        selInfo.s_ID = txtID3.Text
        selInfo.dt_fromTime = dtfromS3.Value
        selInfo.dt_toTime = dtToS3.Value
        selInfo.b_Valid = chCa3.Checked
        selInfo.s_Name = chCa3.Text
        If selInfo.s_ID = "" Then
            strmsg = "Thêm mới ca làm việc " & selInfo.s_Name
        Else
            strmsg = "Hiệu chỉnh ca làm việc " & selInfo.s_Name
        End If
        If Not cls.UPDATE(selInfo) Then
            ShowMsg(m_SaveDataError, m_MsgCaption)
            Exit Sub
        Else
            UpdateEvent(m_UIDLogin, strmsg, TypeEvents.Edited, "", "")
        End If
        'Thông báo
        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        Me.Close()
    End Sub

#End Region

End Class
