Imports TorbeVia.BLL

Public Class frmUprageDB
    ''' <summary>
    ''' Declared WithEvents so that its _errorRaise event reaches the handler below, which shows it
    ''' as a critical message box. The same object runs each script batch and the version update.
    ''' </summary>
    Private WithEvents b As New BObject
    Private f_SecA As Boolean = False 'Có phép thêm dữ liệu không ?
    Private f_SecE As Boolean = False 'Có phép chỉnh sửa dữ liệu không ?
    Private Const s_SearchFile As String = "SearchOption"
    Private strSQL As String = ""
    Private tbName As String
    Private colName As String
    Private iTag As Integer = -1, tb As DataTable = Nothing
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Private Sub frmUprageDB_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Ctrl+L opens the language-formatting window for this form without blocking it.
        If e.Control Then
            If e.KeyCode = Keys.L Then Call FormatLang()
        End If
    End Sub

    Private Sub frmUprageDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' Language 1 keeps the captions as designed. Any other value goes through LoadLang to
        ' translate the controls.
        If m_Lang = 1 Then Exit Sub Else Call LoadLang(m_Lang)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub


    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Dim str As String = ""
        ' Custom text and file modes take a script from the user and require a system login. Auto
        ' mode, with neither of them checked, runs the embedded UpdateDB resource and skips the
        ' login.
        If RCustom.Checked Or RFromfile.Checked Then
            If RCustom.Checked Then
                If Me.txt.Text.Trim = "" Then
                    ShowMsgMultiLang("Không có nội dung !", 1009)
                    Exit Sub
                Else
                    str = Me.txt.Text
                End If
            Else
                If CType(Me.txtAddress, Infragistics.Win.UltraWinEditors.UltraTextEditor).Text.Trim = "" Then
                    ShowMsgMultiLang("Chưa chọn file cần Update !", 1011)
                    Exit Sub
                Else
                    Try
                        str = My.Computer.FileSystem.ReadAllText(CType(Me.txtAddress, Infragistics.Win.UltraWinEditors.UltraTextEditor).Text)
                    Catch ex As Exception
                        ShowMsgMultiLang("Không đọc được file !", 1013)
                        Exit Sub
                    End Try
                End If
            End If

            ' The flag is read again after the dialog closes, so the update only goes on if the
            ' login dialog set it.
            If Not m_LoginSystem Then
                Using Frm As New FrmPWDSystem()
                    Frm.ShowDialog()
                End Using
            End If

            If Not m_LoginSystem Then
                Exit Sub
            End If
        Else
            str = My.Resources.UpdateDB
        End If


        ' This local b hides the BObject field, which is why the calls below use Me.b explicitly.
        Dim b As New BLogin
        If Not b.CheckVersion_Name(m_s_Version_Name) Then
            ShowMsg("Database và Source không đồng bộ nên không được nâng cấp.", "Thông báo")
            Exit Sub
        End If

        ' A batch separator is GO followed by a carriage return. For example, "A" & vbCr & "GO" &
        ' vbCr & "B" becomes "A" & vbCr & "~B". That splits into two parts, and trimming leaves A
        ' and B as separate commands.
        Dim s1 As String = "", s_New_Line As String = "GO" & vbCr
        str = str.Replace(s_New_Line, "~")
        Dim spl2 As String() = str.Split("~"c)
        For Each s As String In spl2
            If Not s.Trim = "" Then
                ' A failing batch does not stop the loop. Its trimmed text is appended to s1, and
                ' later batches still run.
                If Not Me.b.ExcecSQLCondition(s.Trim) Then
                    If m_Lang = 1 Then
                        s1 &= "Không thực thi được lệnh : (" & s.Trim & ")" & vbCr
                    Else
                        s1 &= clsLang.getLang(m_Lang, 687) & ": (" & s.Trim & ")" & vbCr
                    End If
                End If
            End If
        Next
        ' All failures are shown together in one message, in the order the batches ran.
        If Not s1 = "" Then
            ShowMsg(s1, m_MsgCaption)
        End If

        ' The version record is written even when some batches failed. The event log entry and the
        ' completion message depend only on this update succeeding.
        If Me.b.UpdateSysvsoft(1, m_DateUpdateDB, m_NoteDB) Then
            If m_Lang = 1 Then
                UpdateEvent(m_UIDLogin, "Thực hiện nâng cấp dữ liệu.", TypeEvents.View, "", "")
            Else
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 43), TypeEvents.View, "", "")
            End If
            ShowMsgInfoMultiLang("Đã thực thi xong !", 1014)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three radio buttons, so any change of mode rebuilds the layout.
    ''' </summary>
    Private Sub RAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RFromfile.CheckedChanged, RCustom.CheckedChanged, RAuto.CheckedChanged
        Radiochange()
    End Sub
    Private Sub btnAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddress.Click
        Dim open As New OpenFileDialog()
        open.Title = TextMultiLang(m_Lang, "Chọn file dữ liệu", 1016)
        open.Filter = "SQL Files(*.sql)|*.sql"
        open.FilterIndex = (1)
        open.FileName = ""
        Dim result As DialogResult = open.ShowDialog()
        ' Cancel, or an empty file name, leaves the existing path unchanged.
        If result = DialogResult.Cancel Then
            Exit Sub
        Else
            Dim str As String = open.FileName
            If str = "" Then
                Exit Sub
            Else
                CType(Me.txtAddress, Infragistics.Win.UltraWinEditors.UltraTextEditor).Text = str
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the path and hides the file-picker controls, then shows them again only in file mode.
    ''' The script box stays editable only in custom mode.
    ''' </summary>
    Private Sub Radiochange()
        CType(Me.txtAddress, Infragistics.Win.UltraWinEditors.UltraTextEditor).Text = ""
        Me.lblAddress.Visible = False : Me.txtAddress.Visible = False : Me.btnAddress.Visible = False
        Me.txt.ReadOnly = False
        If RAuto.Checked Then
            Me.txt.ReadOnly = True
        ElseIf RFromfile.Checked Then
            Me.lblAddress.Visible = True : Me.txtAddress.Visible = True : Me.btnAddress.Visible = True
            Me.txt.ReadOnly = True
        End If
    End Sub

    Private Sub FormatLang()
        Dim formatlangfrm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        formatlangfrm.Show()
    End Sub

    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
End Class
