Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Starts the already-built SQL Server stand-in (stubs/SqlServer, run with dotnet) on a free 127.0.0.1 port with a
''' fresh data folder whose TorbeVia database is created from db/*.sql, and stops it on Dispose.
''' ConnectionString lists server, database, user and password in that order, so it also suits
''' DALSQL.ConnectString2WebReport.
''' </summary>
Public Class SqlServerFixture
    Implements IDisposable

    Public ReadOnly Property Port As Integer
    Public ReadOnly Property DataFolder As String
    Public ReadOnly Property ConnectionString As String
    Private ReadOnly proc As Process
    Private ReadOnly dll As String, scripts As String
    Private ReadOnly output As New StringBuilder

    ''' <summary>What the stand-in printed so far (script errors of the database creation among it).</summary>
    Public ReadOnly Property Log As String
        Get
            ' Output lines come in on the process's reader threads, so every access to the builder
            ' takes this lock.
            SyncLock output
                Return output.ToString()
            End SyncLock
        End Get
    End Property

    Public Sub New()
        Dim root = Path.GetDirectoryName(GetType(SqlServerFixture).Assembly.Location)
        ' The loop walks up from the test assembly's folder until one holds TorbeVia.sln; a
        ' Nothing root means the top was passed.
        While Not File.Exists(Path.Combine(root, "TorbeVia.sln"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
            If root Is Nothing Then Throw New InvalidOperationException("TorbeVia.sln not found above the test folder.")
        End While
        dll = Path.Combine(root, "stubs", "SqlServer", "bin", "Debug", "net10.0", "SqlServer.dll")
        ' The Debug build is preferred; Release is the fallback.
        If Not File.Exists(dll) Then dll = Path.Combine(root, "stubs", "SqlServer", "bin", "Release", "net10.0", "SqlServer.dll")
        If Not File.Exists(dll) Then Throw New InvalidOperationException("Build stubs/SqlServer first: " & dll & " is missing.")

        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Port = DirectCast(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        DataFolder = Path.Combine(Path.GetTempPath(), "torbevia-sql-" & Guid.NewGuid().ToString("N"))
        ' Scripts run in file-name order compared ordinally, not by culture, so 01_tables.sql runs
        ' before 02_data.sql on every machine; each path is quoted for spaces.
        scripts = String.Join(" ", Directory.GetFiles(Path.Combine(root, "db"), "*.sql").OrderBy(Function(f) Path.GetFileName(f), StringComparer.Ordinal).Select(Function(f) """" & f & """"))
        Dim args = """" & dll & """ --port " & Port & " --data """ & DataFolder & """ --init TorbeVia " & scripts
        Dim psi As New ProcessStartInfo("dotnet", args) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .CreateNoWindow = True}
        ' The handlers are added before the asynchronous reads begin, so no early line is lost.
        proc = Process.Start(psi)
        AddHandler proc.OutputDataReceived, AddressOf Collect
        AddHandler proc.ErrorDataReceived, AddressOf Collect
        proc.BeginOutputReadLine()
        proc.BeginErrorReadLine()

        ' Readiness is a successful TCP connect, retried every 200 ms for up to 120 seconds; an
        ' exited process fails at once with what it printed.
        Dim deadline = DateTime.Now.AddSeconds(120)
        Do
            If proc.HasExited Then Throw New InvalidOperationException("The SQL Server stand-in stopped: " & Log)
            Try
                Using c As New TcpClient()
                    c.Connect(IPAddress.Loopback, Port)
                End Using
                Exit Do
            Catch ex As SocketException
                If DateTime.Now > deadline Then Throw New TimeoutException("The SQL Server stand-in did not start: " & Log)
                Threading.Thread.Sleep(200)
            End Try
        Loop
        ConnectionString = "data source=127.0.0.1," & Port & ";initial catalog=TorbeVia;user id=sa;password=sa"
    End Sub

    ''' <summary>Creates one more database from db/*.sql beside TorbeVia (the running stand-in serves it too); returns its connection string.</summary>
    Public Function AddDatabase(ByVal name As String) As String
        Using p = Process.Start(New ProcessStartInfo("dotnet", """" & dll & """ --data """ & DataFolder & """ --init " & name & " " & scripts & " --exit") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .CreateNoWindow = True})
            ' Standard error is read asynchronously while standard output is drained, so neither
            ' pipe can fill and stall the child.
            Dim err = p.StandardError.ReadToEndAsync()
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            ' Success is judged by the database file, named in lower case: Branch2 gives
            ' branch2.db.
            If Not File.Exists(Path.Combine(DataFolder, name.ToLowerInvariant() & ".db")) Then Throw New InvalidOperationException("Database " & name & " not created: " & err.Result)
        End Using
        ' The fixture's connection string with only the catalog swapped.
        Return ConnectionString.Replace("initial catalog=TorbeVia", "initial catalog=" & name)
    End Function

    Private Sub Collect(sender As Object, e As DataReceivedEventArgs)
        ' Nothing marks the end of the stream.
        If e.Data Is Nothing Then Return
        SyncLock output
            output.AppendLine(e.Data)
        End SyncLock
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' Kill can still throw InvalidOperationException when the process exits right after
            ' the check; that case is ignored.
            If Not proc.HasExited Then proc.Kill()
            proc.WaitForExit(5000)
        Catch ex As InvalidOperationException
        End Try
        Try
            Directory.Delete(DataFolder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

''' <summary>Tests marked &lt;Collection("SqlServer")&gt; share one running stand-in.</summary>
<CollectionDefinition("SqlServer")>
Public Class SqlServerCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class
