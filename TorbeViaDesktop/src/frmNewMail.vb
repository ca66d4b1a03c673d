' A mail-compose dialog that checks the user's rights, collects recipients, subject, body and
' attached files, then sends through ClsMailSender using the SMTP account loaded for the logged-in
' user. On load it fetches that account into mCf, starts an empty attachment list and reads the
' permission flags; btnSend_Click needs all three. Each attachment gets a clickable label in
' PAttach whose GUID name links it to its M_AttachFile entry in arrAttach. The right-click menu
' and the open and remove actions find entries by that name. After a successful send, the message
' is stored through B_Email and the form is cleared.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data
Imports TorbeVia.Model
Imports TorbeVia.BLL
Public Class frmNewMail
    Dim sReturn As String = ""
    Dim clsSend As New ClsMailSender
    Dim mCf As M_ConfigEmail
    Dim arrAttach As IList(Of M_AttachFile)
    ''' <summary>
    ''' WithEvents lets b__errorRaise show any error that B_Email raises while saving a sent
    ''' message.
    ''' </summary>
    Private WithEvents b As New B_Email
    Dim fAdd As Boolean = False
    Dim fDel As Boolean = False
    Dim fEdit As Boolean = False
    ''' <summary>
    ''' The A, U and D flags of the permission record fill fAdd, fEdit and fDel; in this form only
    ''' fAdd is checked, and it gates sending.
    ''' </summary>
    Private Sub Security()
        Dim mFunc As TorbeVia.Model.MFuncRight
        mFunc = getPermitFunc(m_UIDLogin, 111)
        fAdd = mFunc.A
        fEdit = mFunc.U
        fDel = mFunc.D
    End Sub
    Private Sub frmNewMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
        Dim obj As New BLL.B_ConfigEmail
        ' The mail account for the logged-in user is read once here; SendMail uses its Email, Pwd
        ' and smtp values.
        mCf = obj.GetInfo(m_UIDLogin)
        arrAttach = New List(Of M_AttachFile)
        Security()
    End Sub
    Public Function showForm() As String
        Me.ShowDialog()
        Return sReturn
    End Function
    Private Function SendMail(ByVal sTo As String, ByVal cc As String, ByVal bcc As String, ByVal subject As String, ByVal content As String, ByVal arrAttachFile() As String) As String
        Dim rs As String = ""
        Dim port As Integer
        port = 0
        ' AndAlso skips IsNumber when the setting is empty, so "587" gives port 587, and an empty
        ' or non-numeric setting leaves port at 0.
        If My.Settings.Port <> "" AndAlso IsNumber(My.Settings.Port) Then
            port = CInt(My.Settings.Port)
        End If
        rs = clsSend.SendMailConfig(mCf.Email, mCf.Pwd, My.Settings.EnableSsl, sTo, subject, content, mCf.smtp, cc, bcc, arrAttachFile, port)
        ' The sender's result text is shown to the user as-is; btnSend_Click also compares it
        ' against its success strings.
        MsgBox(rs)
        Return rs
    End Function
    ''' <summary>
    ''' Links the label to its attachment only through Name, so callers pass a GUID to keep each
    ''' name unique.
    ''' </summary>
    Private Function CreateLbAttachFile(ByVal ID As String, ByVal text As String) As Label
        Dim lb As New Label
        lb.AutoSize = True
        lb.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Underline, GraphicsUnit.Point, CType(0, Byte))
        lb.ForeColor = Color.Blue
        lb.Name = ID
        lb.Text = text
        Return lb
    End Function
    Private Sub LabelClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lb As Label = sender
        For Each i As M_AttachFile In arrAttach
            If i.lb.Name = lb.Name Then
                System.Diagnostics.Process.Start(i.FullPath)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Holds the name of the label last right-clicked, which the context-menu Open and Remove
    ''' handlers use to find the attachment.
    ''' </summary>
    Dim lbSelect As String = ""
    Private Sub LabelMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Only a right click goes on to open the context menu; left clicks are left to LabelClick.
        If e.Button = Windows.Forms.MouseButtons.Right Then
        Else
            Exit Sub
        End If
        Dim lb As Label = sender
        lbSelect = lb.Name
        CMenu.Show(lb, New Point(e.X, e.Y))
    End Sub
    Private Sub T_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Remove.Click
        For Each i As M_AttachFile In arrAttach
            If i.lb.Name = lbSelect Then
                PAttach.Controls.Remove(i.lb)
                ' The loop exits right after removing the entry, so enumeration never continues
                ' over the changed list.
                arrAttach.Remove(i)
                Exit For
            End If
        Next
    End Sub
    Private Sub T_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Open.Click
        For Each i As M_AttachFile In arrAttach
            If i.lb.Name = lbSelect Then
                System.Diagnostics.Process.Start(i.FullPath)
                Exit For
            End If
        Next
    End Sub
#Region "Convert text to HTML"
    ''' <summary>
    ''' Walks the text one character at a time, selecting each one to read its color, font and
    ''' style. It opens a new span when color, family or size changes, and toggles b or i tags when
    ''' bold or italic changes. Example: for "ab" with only "b" bold, it emits the span, then "a",
    ''' then "&lt;b&gt;b".
    ''' </summary>
    Function ConvertToHTML(ByVal Box As System.Windows.Forms.RichTextBox) As String
        If Box.Text.Length = 0 Then Return ""
        Dim myStart As Long
        Dim myEnd As Long
        Dim myBold As Boolean
        Dim myItalic As Boolean
        Dim myFontName As String
        Dim myFontSize As Short
        myStart = 0
        myEnd = Box.TextLength

        Dim myOutput As String
        Dim myColor As String

        Box.Select(0, 1)
        myOutput = "<html>"
        myColor = Box.SelectionColor.ToKnownColor.ToString()
        myBold = Box.SelectionFont.Bold
        myItalic = Box.SelectionFont.Italic
        myFontName = Box.SelectionFont.FontFamily.Name
        myFontSize = Box.SelectionFont.Size

        myOutput = myOutput & "<span style=""font-family: " & myFontName & "; font-size: " & CStr(myFontSize) & "pt; color: " & myColor & """>"
        If myBold Then myOutput = myOutput & "<b>"
        If myItalic Then myOutput = myOutput & "<i>"
        myOutput = myOutput & Box.Text.Substring(0, 1)

        ' myIndex is 1-based for Mid, while Select takes the 0-based position myIndex - 1.
        For myIndex As Integer = 2 To Box.Text.Length
            Box.Select(myIndex - 1, 1)
            ' A line feed adds "<br>" before the newline character itself is appended.
            If Box.Text.Substring(myIndex - 1, 1) = Convert.ToChar(10) Then
                myOutput = myOutput & "<br>"
            End If

            If Box.SelectionColor.ToKnownColor.ToString() <> myColor Or _
                                Box.SelectionFont.FontFamily.Name <> myFontName Or Box.SelectionFont.Size <> myFontSize Then
                myOutput = myOutput & "</span><span style=""font-family: " & Box.SelectionFont.FontFamily.Name & "; font-size: " & Box.SelectionFont.Size & "pt; color: " & Box.SelectionColor.ToKnownColor.ToString() & """>"
            End If

            If Not Box.SelectionFont.Bold = myBold Then
                If Not Box.SelectionFont.Bold Then
                    myOutput = myOutput & "</b>"
                Else
                    myOutput = myOutput & "<b>"
                End If
            End If
            If Not Box.SelectionFont.Italic = myItalic Then
                If Not Box.SelectionFont.Italic Then
                    myOutput = myOutput & "</i>"
                Else
                    myOutput = myOutput & "<i>"
                End If
            End If

            myOutput = myOutput & Mid(Box.Text, myIndex, 1)

            ' The current character's formatting becomes the baseline that the next character is
            ' compared with.
            myColor = Box.SelectionColor.ToKnownColor.ToString()
            myBold = Box.SelectionFont.Bold
            myItalic = Box.SelectionFont.Italic
            myFontName = Box.SelectionFont.FontFamily.Name
            myFontSize = Box.SelectionFont.Size
        Next

        If myBold Then myOutput = myOutput & ""
        If myItalic Then myOutput = myOutput & ""
        myOutput = myOutput & "</span></html>"
        ' Selects the whole text again after the per-character selections.
        Box.Select(myStart, myEnd)
        Return myOutput
    End Function
#End Region
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        If Not fAdd Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If txtTo.Text.Trim = "" Then
            ShowMsg("Nhập địa chỉ Email cần gởi!", m_MsgCaption)
            txtTo.Focus()
            Exit Sub
        End If
        If txtSubject.Text.Trim = "" AndAlso txtContent.Text.Trim = "" Then
            ShowMsg("Nhập tiêu đề hoặc nội dung mail cần gởi!", m_MsgCaption)
            Exit Sub
        End If
        ' Compares To and Cc after trimming and ignoring case; To is already known to be non-empty
        ' here.
        If txtTo.Text.Trim.ToLower = txtCc.Text.Trim.ToLower Then
            ShowMsg("Trùng địa chỉ mail!", m_MsgCaption)
            txtCc.Focus()
            Exit Sub
        End If
        Dim arr() As String = Nothing
        If arrAttach.Count > 0 Then
            ' The upper bound is Count - 1, so two attachments give slots 0 and 1; with no
            ' attachments, arr stays Nothing.
            Dim arrNew(arrAttach.Count - 1) As String
            For i As Integer = 0 To arrAttach.Count - 1
                arrNew(i) = arrAttach(i).FullPath
            Next
            arr = arrNew
        End If
        Dim content As String = txtContent.Text
        Dim ss As String = SendMail(txtTo.Text, txtCc.Text, "", txtSubject.Text, content, arr)
        ' The message is saved and the form cleared only when the sender returns one of these two
        ' success strings; otherwise the input is kept for another try.
        If ss = "ok" OrElse ss = "Mail đã được gởi" Then
            Dim m As New M_SendMail
            m.cc = txtCc.Text
            m.dt = Now
            m.htmlMsg = txtContent.Text
            m.mailFrom = mCf.Email
            m.mailto = txtTo.Text
            m.msg = txtContent.Text
            m.subject = txtSubject.Text
            m.UID = m_UIDLogin
            b.UpdateDB(m)
            txtCc.Text = ""
            txtTo.Text = ""
            txtContent.Text = ""
            txtSubject.Text = ""
            ' The labels and the list are cleared together, so no label is left pointing at a
            ' removed entry.
            PAttach.Controls.Clear()
            arrAttach.Clear()
        End If
    End Sub
    Private Sub btnTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTo.Click
        Dim win As New frmSelectObjectSendEmail
        ' True is passed for the To picker and False for the Cc picker; an empty result leaves the
        ' current text unchanged.
        Dim s As String = win.showForm(True)
        If s <> "" Then
            txtTo.Text = s
        End If
    End Sub
    Private Sub btnCc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCc.Click
        Dim win As New frmSelectObjectSendEmail
        Dim s As String = win.showForm(False)
        If s <> "" Then
            txtCc.Text = s
        End If
    End Sub
    Private Sub btnAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttach.Click
        Dim o As New OpenFileDialog
        o.Multiselect = True
        If o.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim arr() As String = o.FileNames
            Dim arr1() As String
            For Each i As String In arr
                Dim m As New M_AttachFile
                m.FullPath = i
                ' The file name is the last backslash-separated part, so "C:\docs\a.pdf" gives
                ' "a.pdf".
                arr1 = i.Split("\"c)
                If arr1.Length > 0 Then
                    m.FileName = arr1(arr1.Length - 1)
                End If
                ' Each label gets a fresh GUID as its name, so two files with the same name still
                ' map to separate entries.
                Dim lb As Label = CreateLbAttachFile(Guid.NewGuid.ToString, m.FileName)
                AddHandler lb.Click, New System.EventHandler(AddressOf LabelClick)
                AddHandler lb.MouseDown, New System.Windows.Forms.MouseEventHandler(AddressOf LabelMouseDown)
                PAttach.Controls.Add(lb)
                m.lb = lb
                arrAttach.Add(m)
            Next
        End If
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
End Class
