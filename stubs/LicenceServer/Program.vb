' Stands in for the licence key server (UDP): answers every 'connect' and 'in' with a refusal; it registers no client, ever.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Program
    ' What the login form shows as the reason (its first ';' part is not "OK").
    Private Const Refusal = "Not registered: this licence server accepts no client;"

    ''' <summary>LicenceServer [--port 1074]: the port the program's SendMessageSRV sends to.</summary>
    Sub Main(args As String())
        Dim port = 1074
        If args.Length > 1 AndAlso args(0) = "--port" Then port = CInt(args(1))
        Using udp As New UdpClient(New IPEndPoint(IPAddress.Loopback, port))
            Console.WriteLine("Licence server stand-in (always refuses) listening on udp 127.0.0.1:" & port)
            Do
                Dim from As IPEndPoint = Nothing
                Dim data = udp.Receive(from)
                ' The program sends "<ip>;connect;<version>", "<ip>;in", "<ip>;out", "<ip>;func;<name>" as UTF-16.
                Dim msg = Encoding.Unicode.GetString(data)
                If Not msg.Contains(";") Then msg = Encoding.UTF8.GetString(data)
                Dim parts = msg.Split(";"c)
                Console.WriteLine(Now.ToString("HH:mm:ss") & " " & from.Address.ToString() & " " & msg)
                If parts.Length < 2 Then Continue Do
                ' The login form listens on 1075 (UTF-16) for the answer to 'connect'; the main window on 1175 (UTF-8) for 'in'.
                Select Case parts(1)
                    Case "connect" : Answer(udp, from.Address, 1075, Encoding.Unicode.GetBytes(Refusal))
                    Case "in" : Answer(udp, from.Address, 1175, Encoding.UTF8.GetBytes(Refusal))
                End Select
            Loop
        End Using
    End Sub

    Private Sub Answer(udp As UdpClient, address As IPAddress, port As Integer, data As Byte())
        udp.Send(data, data.Length, New IPEndPoint(address, port))
    End Sub
End Module
