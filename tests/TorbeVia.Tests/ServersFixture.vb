Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Starts the built stand-ins of the outside servers (stubs/WebServices, stubs/MailServer, stubs/LicenceServer, run with
''' dotnet) on 127.0.0.1 with a fresh temp data folder each, and stops them on Dispose. The web services and mail get free
''' ports; the licence server gets 1074, the port the program's SendMessageSRV always sends to.
''' </summary>
Public Class ServersFixture
    Implements IDisposable

    Public Const SmsId = "demo", SmsPin = "1234", SmsBalance = 100000
    Public Const LicencePort = 1074
    ''' <summary>Base address of the SOAP stand-ins; the service is chosen by the last part (Service.asmx, ...).</summary>
    Public ReadOnly Property WebUrl As String
    Public ReadOnly Property MailPort As Integer
    Public ReadOnly Property MailFolder As String
    Public ReadOnly Property LicenceStarted As Boolean
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "torbevia-srv-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly procs As New List(Of Process)
    Private ReadOnly output As New StringBuilder

    Public Sub New()
        Dim webPort = FreePort()
        MailPort = FreePort()
        MailFolder = Path.Combine(folder, "mail")
        If Not Start("WebServices", "--port " & webPort & " --data """ & Path.Combine(folder, "ws") & """ --sms-account " & SmsId & ":" & SmsPin & ":" & SmsBalance) Then Throw New InvalidOperationException("WebServices stopped: " & Log)
        If Not Start("MailServer", "--port " & MailPort & " --data """ & MailFolder & """") Then Throw New InvalidOperationException("MailServer stopped: " & Log)
        ' Port 1074 is fixed: when another run holds it, only the licence test fails.
        LicenceStarted = Start("LicenceServer", "--port " & LicencePort)
        WebUrl = "http://127.0.0.1:" & webPort & "/"
    End Sub

    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = DirectCast(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>Starts stubs/name and waits for its "listening" line; False when it stopped before that.</summary>
    Private Function Start(ByVal name As String, ByVal args As String) As Boolean
        Dim root = Path.GetDirectoryName(GetType(SqlServerFixture).Assembly.Location)
        While Not File.Exists(Path.Combine(root, "TorbeVia.sln"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim dll = Path.Combine(root, "stubs", name, "bin", "Debug", "net10.0", name & ".dll")
        If Not File.Exists(dll) Then Throw New InvalidOperationException("Build stubs/" & name & " first: " & dll & " is missing.")
        Dim ready As New Threading.ManualResetEventSlim
        Dim p As New Process With {.StartInfo = New ProcessStartInfo("dotnet", """" & dll & """ " & args) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .CreateNoWindow = True}}
        Dim collect As DataReceivedEventHandler = Sub(s, e)
                                                      If e.Data Is Nothing Then Return
                                                      SyncLock output
                                                          output.AppendLine(name & ": " & e.Data)
                                                      End SyncLock
                                                      If e.Data.Contains("listening") Then ready.Set()
                                                  End Sub
        AddHandler p.OutputDataReceived, collect
        AddHandler p.ErrorDataReceived, collect
        p.Start()
        procs.Add(p)
        p.BeginOutputReadLine()
        p.BeginErrorReadLine()
        Dim deadline = Now.AddSeconds(60)
        While Not ready.Wait(200)
            If p.HasExited Then Return False
            If Now > deadline Then Throw New TimeoutException(name & " did not start: " & Log)
        End While
        Return True
    End Function

    ''' <summary>What the stand-ins printed so far (each call they took, faults among it).</summary>
    Public ReadOnly Property Log As String
        Get
            SyncLock output
                Return output.ToString()
            End SyncLock
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p In procs
            Try
                If Not p.HasExited Then p.Kill()
                p.WaitForExit(5000)
            Catch ex As InvalidOperationException
            End Try
        Next
        Try
            Directory.Delete(folder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
