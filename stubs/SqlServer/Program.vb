' Stands in for Microsoft SQL Server: the console program that serves TDS on 127.0.0.1 and creates databases from scripts.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    ''' <summary>SqlServer [--port 1433] [--data folder] [--init DbName script.sql ...] [--exit]</summary>
    Function Main(args As String()) As Integer
        Dim port = 1433, dataDir = "data", initDb As String = Nothing, exitAfter = False
        Dim scripts As New List(Of String)
        Dim i = 0
        While i < args.Length
            Select Case args(i)
                Case "--port" : i += 1 : port = CInt(args(i))
                Case "--data" : i += 1 : dataDir = args(i)
                Case "--init" : i += 1 : initDb = args(i)
                Case "--exit" : exitAfter = True
                Case Else : scripts.Add(args(i))
            End Select
            i += 1
        End While
        Directory.CreateDirectory(dataDir)
        Dim failed = 0
        If initDb IsNot Nothing Then failed = Init(Path.Combine(dataDir, initDb.ToLowerInvariant() & ".db"), scripts)
        If exitAfter Then Return If(failed > 0, 1, 0)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port & ", data in " & Path.GetFullPath(dataDir))
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim conn As New TdsConnection(client, dataDir)
            Dim th As New Thread(AddressOf conn.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Function

    ''' <summary>Creates the database file afresh and runs the scripts, batches split on GO lines.</summary>
    Private Function Init(file As String, scripts As List(Of String)) As Integer
        For Each f In {file, file & "-wal", file & "-shm"}
            If IO.File.Exists(f) Then IO.File.Delete(f)
        Next
        DbFile.Forget(Path.GetFullPath(file))
        Dim sess As New Session(file)
        Dim failed = 0, total = 0
        For Each sc In scripts.OrderBy(Function(x) Path.GetFileName(x), StringComparer.Ordinal)
            ' A line such as GO 2, which sqlcmd treats as a separator that runs the batch twice,
            ' does not match this pattern and stays in the batch text.
            Dim batches = Text.RegularExpressions.Regex.Split(IO.File.ReadAllText(sc), "^\s*GO\s*;?\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
            For Each b In batches
                If b.Trim() = "" Then Continue For
                total += 1
                Try
                    sess.RunBatch(b, Nothing)
                Catch ex As TsqlError
                    failed += 1
                    Console.Error.WriteLine(Path.GetFileName(sc) & ": " & ex.Message & " in: " & b.Trim().Split(ControlChars.Lf)(0).Trim())
                End Try
                sess.Out.Clear()
            Next
        Next
        sess.Close()
        Console.WriteLine("Database " & file & ": " & total & " batches, " & failed & " failed.")
        Return failed
    End Function
End Module
