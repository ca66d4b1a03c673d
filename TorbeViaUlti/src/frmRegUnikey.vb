''' <summary>
''' A Windows Forms dialog for typing a key split across four text boxes. Each box turns its text
''' upper case, keeps the caret at the end, and passes focus to the next box once it holds four
''' characters, with the last box handing focus to the OK button. ShowDialog(String) shows the form
''' modally and, after it closes, returns the flag fOK.
''' </summary>
Public Class frmRegUnikey
    Dim cls As New ClsSecAppKey
    Dim sSerial As String = ""
    Public fReg As Boolean = False
    Dim fOK As Boolean = False

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Stores the given serial in sSerial. The parameterless constructor leaves it as an empty
    ''' string.
    ''' </summary>
    Sub New(ByVal s_Serial As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        sSerial = s_Serial
    End Sub


#Region " My procedures "

    ''' <summary>
    ''' The check is "&gt;= 4" rather than "= 4", so pasting five characters also moves focus on.
    ''' For example, once the fourth character is typed, TextLength is 4 and focus jumps to txtKey2.
    ''' </summary>
    Private Sub txtKey1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKey1.KeyUp
        If txtKey1.TextLength >= 4 Then
            txtKey2.Focus()
        End If
    End Sub
    Private Sub txtKey2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKey2.KeyUp
        If txtKey2.TextLength >= 4 Then
            txtKey3.Focus()
        End If
    End Sub
    Private Sub txtKey3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKey3.KeyUp
        If txtKey3.TextLength >= 4 Then
            txtKey4.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The last box sends focus to cmdOK instead of another box, so Enter or Space can then press
    ''' it.
    ''' </summary>
    Private Sub txtKey4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKey4.KeyUp
        If txtKey4.TextLength >= 4 Then
            cmdOK.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Closing here leaves fOK untouched, so ShowDialog(String) returns False on this path.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

    End Sub

#End Region

    Private Sub frmRegAppKey_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' It blocks until the form closes and then returns fOK as it stands at that moment.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal sMsg As String) As Boolean
        Me.ShowDialog()
        Return fOK
    End Function

    ''' <summary>
    ''' Assigning Text moves the caret to the start, so SelectionStart puts it back at the end for
    ''' the next typed character.
    ''' </summary>
    Private Sub txtKey1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKey1.TextChanged
        txtKey1.Text = txtKey1.Text.ToUpper
        txtKey1.SelectionStart = txtKey1.TextLength
    End Sub

    Private Sub txtKey2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKey2.TextChanged
        txtKey2.Text = txtKey2.Text.ToUpper
        txtKey2.SelectionStart = txtKey2.TextLength
    End Sub

    Private Sub txtKey3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKey3.TextChanged
        txtKey3.Text = txtKey3.Text.ToUpper
        txtKey3.SelectionStart = txtKey3.TextLength
    End Sub

    Private Sub txtKey4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKey4.TextChanged
        txtKey4.Text = txtKey4.Text.ToUpper
        txtKey4.SelectionStart = txtKey4.TextLength
    End Sub
End Class
