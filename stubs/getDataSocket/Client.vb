' Stand-in for getDataSocket.Rentarel.Client: a UDP listener on ClientPort raising AfterReceive for each message.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace getDataSocket.Rentarel

    Public Enum EncodingType
        UTF8
        Unicode
    End Enum

    Public Class Client
        Private udp As UdpClient
        Private context As SynchronizationContext

        Public Property ClientPort As Integer
        Public Property Encode As EncodingType = EncodingType.UTF8
        ' Only UDP is spoken.
        Public Property Protocol As ProtocolType = ProtocolType.Udp
        ' The last message received.
        Public ReadOnly Property Message As String = ""
        Public Event AfterReceive As EventHandler

        Private ReadOnly Property TextEncoding As Encoding
            Get
                Return If(Encode = EncodingType.Unicode, Encoding.Unicode, Encoding.UTF8)
            End Get
        End Property

        ' Listens on ClientPort; AfterReceive comes on the thread that called Start when it has a message loop.
        Public Sub Start()
            udp = New UdpClient(New IPEndPoint(IPAddress.Any, ClientPort))
            context = SynchronizationContext.Current
            Dim t As New Thread(AddressOf Listen) With {.IsBackground = True}
            t.Start(udp)
        End Sub

        Private Sub Listen(state As Object)
            Dim u = DirectCast(state, UdpClient)
            Try
                Do
                    Dim from As IPEndPoint = Nothing
                    Dim text = TextEncoding.GetString(u.Receive(from))
                    If context Is Nothing Then Received(text) Else context.Post(AddressOf Received, text)
                Loop
            Catch ex As SocketException
            Catch ex As ObjectDisposedException
            End Try
        End Sub

        Private Sub Received(state As Object)
            _Message = CStr(state)
            RaiseEvent AfterReceive(Me, EventArgs.Empty)
        End Sub

        Public Sub [Stop]()
            If udp IsNot Nothing Then udp.Close()
            udp = Nothing
        End Sub
    End Class

End Namespace
