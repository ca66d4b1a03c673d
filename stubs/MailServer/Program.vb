' Stands in for the SMTP server ClsMailSender sends through: receives each message on 127.0.0.1 and writes it to a .eml file.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program
    Private Folder As String

    ''' <summary>MailServer [--port 2525] [--data folder]</summary>
    Sub Main(args As String())
        Dim port = 2525
        Folder = "mail"
        For i = 0 To args.Length - 2
            If args(i) = "--port" Then port = CInt(args(i + 1))
            If args(i) = "--data" Then Folder = args(i + 1)
        Next
        Directory.CreateDirectory(Folder)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SMTP stand-in listening on 127.0.0.1:" & port & ", messages in " & Path.GetFullPath(Folder))
        Do
            Dim client = listener.AcceptTcpClient()
            Dim th As New Thread(AddressOf Serve) With {.IsBackground = True}
            th.Start(client)
        Loop
    End Sub

    ''' <summary>One SMTP session: any login is taken (AUTH LOGIN/PLAIN), each DATA block becomes a file.</summary>
    Private Sub Serve(state As Object)
        Using client = CType(state, TcpClient), stream = client.GetStream(),
              r As New StreamReader(stream, Encoding.Latin1), w As New StreamWriter(stream, Encoding.Latin1) With {.NewLine = vbCrLf, .AutoFlush = True}
            Dim from = "", rcpt As New List(Of String)
            Try
                w.WriteLine("220 localhost SMTP stand-in")
                Do
                    Dim line = r.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim cmd = line.ToUpperInvariant()
                    If cmd.StartsWith("EHLO") Then
                        w.WriteLine("250-localhost")
                        w.WriteLine("250-AUTH LOGIN PLAIN")
                        w.WriteLine("250 8BITMIME")
                    ElseIf cmd.StartsWith("HELO") Then
                        w.WriteLine("250 localhost")
                    ElseIf cmd.StartsWith("AUTH LOGIN") Then
                        If line.Split(" "c).Length < 3 Then
                            w.WriteLine("334 VXNlcm5hbWU6")
                            r.ReadLine()
                        End If
                        w.WriteLine("334 UGFzc3dvcmQ6")
                        r.ReadLine()
                        w.WriteLine("235 Authenticated")
                    ElseIf cmd.StartsWith("AUTH PLAIN") Then
                        If line.Split(" "c).Length < 3 Then
                            w.WriteLine("334 ")
                            r.ReadLine()
                        End If
                        w.WriteLine("235 Authenticated")
                    ElseIf cmd.StartsWith("MAIL FROM:") Then
                        from = line.Substring(10).Trim()
                        rcpt.Clear()
                        w.WriteLine("250 OK")
                    ElseIf cmd.StartsWith("RCPT TO:") Then
                        ' A recipient is taken even before any MAIL FROM, where a standard SMTP
                        ' server answers 503 for that order of commands.
                        rcpt.Add(line.Substring(8).Trim())
                        w.WriteLine("250 OK")
                    ElseIf cmd = "DATA" Then
                        If rcpt.Count = 0 Then
                            w.WriteLine("503 No recipients")
                            Continue Do
                        End If
                        w.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        Dim body As New StringBuilder
                        Do
                            Dim l = r.ReadLine()
                            If l Is Nothing OrElse l = "." Then Exit Do
                            body.Append(If(l.StartsWith(".."), l.Substring(1), l)).Append(vbCrLf)
                        Loop
                        Dim file = Path.Combine(Folder, Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".eml")
                        IO.File.WriteAllText(file, "X-Envelope-From: " & from & vbCrLf & "X-Envelope-To: " & String.Join(", ", rcpt) & vbCrLf & body.ToString(), Encoding.Latin1)
                        Console.WriteLine(Now.ToString("HH:mm:ss") & " " & from & " -> " & String.Join(", ", rcpt) & ": " & file)
                        rcpt.Clear()
                        w.WriteLine("250 OK: stored")
                    ElseIf cmd = "RSET" Then
                        rcpt.Clear()
                        w.WriteLine("250 OK")
                    ElseIf cmd = "NOOP" Then
                        w.WriteLine("250 OK")
                    ElseIf cmd = "QUIT" Then
                        w.WriteLine("221 Bye")
                        Exit Do
                    Else
                        w.WriteLine("502 Command not implemented")
                    End If
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub
End Module
