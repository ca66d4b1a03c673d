' Modal dialog that takes a date and note and passes them, with m_UIDLogin, to b.ThuchienChotso.
' ShowForm returns fOK, which becomes True only after that call succeeds; messages raised by b
' appear through _errorRaise.
#Region "Imports"
Imports System.Windows.Forms
Imports TorbeVia.BLL
#End Region
Public Class frmNewChotsoton

#Region " Winform Designer "

#End Region

#Region "Member Variables"
    Private WithEvents b As New B_Report
    ''' <summary>
    ''' Stays False when the form is closed by btnClose or a failed check.
    ''' </summary>
    Private fOK As Boolean = False
#End Region

#Region "Constructor - Destructor"

#End Region

#Region "Public Methods"

    ''' <summary>
    '''  Use this function to display the window modally.
    ''' </summary>
    Public Function ShowForm() As Boolean
        Me.ShowDialog()
        Return fOK
    End Function
#End Region

#Region "Private Events Handlers"
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
#End Region


#Region "Private Functions & Subs"

#End Region

#Region "Form Controls Events"

    Private Sub frmNewChotsoton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
        ' Formatting to yyyy-MM-dd and back with CDate drops the time part of the server date.
        dtDate.Value = CDate(Format(ngayserver(), "yyyy-MM-dd"))
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Check tồn tại chốt sổ
        If b.KiemTraNgayChotso(dtDate.Value) = True Then
            ShowMsg("Ngày '" & Format(dtDate.Value, "yyyy-MM-dd") & "' đã có chốt sổ!", "Thông báo")
            dtDate.Focus()
            Exit Sub
        End If
        ' The comparison uses the server's date, not the local clock.
        If dtDate.Value > CDate(Format(ngayserver(), "yyyy-MM-dd")) Then
            ShowMsg("Ngày chốt sổ lớn hơn ngày hiện tại!", "Thông báo")
            dtDate.Focus()
            Exit Sub
        End If

        ' On False the form stays open and fOK stays False.
        If b.ThuchienChotso(dtDate.Value, txtNote.Text, m_UIDLogin) Then

            ShowMsgInfo("Đã thực hiện xong!", m_MsgCaption)
            fOK = True
            Me.Close()
        End If
    End Sub

#End Region

End Class
