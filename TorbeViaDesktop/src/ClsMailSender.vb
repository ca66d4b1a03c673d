Imports System.Net
Imports System.Net.Mail
''' <summary>
''' Sends the program's e-mails through the SMTP server of the mail settings.
''' </summary>
Public Class ClsMailSender
    ''' <summary>
    ''' Sends one mail from sFrom (logging in with sPwd) to the addresses in sTo, sCC and sBCC
    ''' (separated by ";" or ","), with the files in arrAttach. Port 0 keeps the client's default
    ''' port. Returns "ok", or the error's message.
    ''' </summary>
    Public Function SendMailConfig(ByVal sFrom As String, ByVal sPwd As String, ByVal EnableSsl As Boolean, ByVal sTo As String, _
                                   ByVal sSubject As String, ByVal sBody As String, ByVal sSmtp As String, ByVal sCC As String, _
                                   ByVal sBCC As String, ByVal arrAttach() As String, ByVal iPort As Integer) As String
        Try
            Using msg As New MailMessage()
                msg.From = New MailAddress(sFrom)
                AddAddresses(msg.To, sTo)
                AddAddresses(msg.CC, sCC)
                AddAddresses(msg.Bcc, sBCC)
                msg.Subject = sSubject
                msg.Body = sBody
                msg.SubjectEncoding = System.Text.Encoding.UTF8
                msg.BodyEncoding = System.Text.Encoding.UTF8
                If arrAttach IsNot Nothing Then
                    For Each f As String In arrAttach
                        If f <> "" Then msg.Attachments.Add(New Attachment(f))
                    Next
                End If
                Dim smtp As New SmtpClient(sSmtp)
                If iPort > 0 Then smtp.Port = iPort
                smtp.EnableSsl = EnableSsl
                smtp.Credentials = New NetworkCredential(sFrom, sPwd)
                smtp.Send(msg)
            End Using
            Return "ok"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub AddAddresses(ByVal list As MailAddressCollection, ByVal s As String)
        If s Is Nothing Then Exit Sub
        For Each a As String In s.Split(New Char() {";"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
            If a.Trim <> "" Then list.Add(a.Trim)
        Next
    End Sub
End Class
