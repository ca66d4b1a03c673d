' Stands in for Microsoft SQL Server: the TDS 7.4 wire protocol (plain TCP, no TLS) as Mono's SqlClient speaks it.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

''' <summary>One client connection: reads TDS requests, runs them on a Session, writes the token stream back.</summary>
Public Class TdsConnection
    Private ReadOnly s As NetworkStream
    Private ReadOnly dataDir As String
    Private sess As Session
    Private tranId As Long

    Public Sub New(client As TcpClient, dataDir As String)
        s = client.GetStream() : Me.dataDir = dataDir
    End Sub

    Public Sub Run()
        Try
            Do
                Dim status As Byte
                Dim type As Byte
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                If (status And &H8) <> 0 AndAlso sess IsNot Nothing Then sess.Reset() : tranId = 0
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : If Not Login(msg) Then Exit Do
                    Case &H1 : Batch(msg)
                    Case &H3 : Rpc(msg)
                    Case &HE : TranMgr(msg)
                    Case &H6 : Dim w As New TokenWriter : w.Done(&HFD, &H20, 0, 0) : Send(w)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        Finally
            If sess IsNot Nothing Then sess.Close()
            s.Close()
        End Try
    End Sub

    Private Shared Function ErrNo(ex As Exception) As Integer
        If TypeOf ex Is TsqlError Then Return DirectCast(ex, TsqlError).Number
        Console.Error.WriteLine(ex.ToString())
        Return 50000
    End Function

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim first = True
        Do
            Dim h(7) As Byte
            If Not ReadFull(h) Then Return Nothing
            Dim len = (CInt(h(2)) << 8) Or h(3)
            Dim body(len - 9) As Byte
            If Not ReadFull(body) Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Function ReadFull(b As Byte()) As Boolean
        Dim n = 0
        While n < b.Length
            Dim r = s.Read(b, n, b.Length - n)
            If r <= 0 Then Return False
            n += r
        End While
        Return True
    End Function

    Private Sub Send(w As TokenWriter, Optional type As Byte = 4)
        Dim data = w.ToArray()
        Dim pos = 0, id As Byte = 1
        Do
            ' Packets are always cut at 4096 bytes including the 8-byte header; the packet size
            ' asked for at login is not read, and no packet-size ENVCHANGE is sent as SQL Server
            ' does.
            Dim n = Math.Min(4088, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim h As Byte() = {type, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, id, 0}
            s.Write(h, 0, 8) : s.Write(data, pos, n)
            pos += n : id = CByte((id + 1) And 255)
        Loop While pos < data.Length
        s.Flush()
    End Sub

    Private Sub PreLogin()
        Dim w As New TokenWriter
        ' VERSION at offset 11 (6 bytes), ENCRYPTION at 17 (1 byte = not supported), terminator
        w.Bytes({0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 16, 0, 0, 0, 0, 0, 2})
        Send(w)
    End Sub

    Private Function Login(m As Byte()) As Boolean
        ' Only the database name is read from LOGIN7; user name and password are never checked,
        ' whereas SQL Server rejects bad credentials with error 18456.
        Dim dbOff = BitConverter.ToUInt16(m, 68), dbLen = BitConverter.ToUInt16(m, 70)
        Dim dbName = Encoding.Unicode.GetString(m, dbOff, dbLen * 2)
        If dbName = "" Then dbName = "master"
        Dim w As New TokenWriter
        Dim path = IO.Path.Combine(dataDir, dbName.ToLowerInvariant() & ".db")
        Dim master = dbName.Equals("master", StringComparison.OrdinalIgnoreCase)
        If Not File.Exists(path) AndAlso Not master Then
            w.Err(4060, 1, 11, "Cannot open database """ & dbName & """ requested by the login. The login failed.", "")
            w.Done(&HFD, 2, 0, 0) : Send(w) : Return False
        End If
        sess = New Session(path)
        w.Env(1, Encoding.Unicode.GetBytes(dbName), Encoding.Unicode.GetBytes("master"), True)
        w.Env(7, TokenWriter.Collation, {}, False)
        Dim ack As New TokenWriter
        ack.B(1) : ack.Bytes({&H74, 0, 0, 4}) : ack.BVarChar("Microsoft SQL Server") : ack.Bytes({16, 0, 0, 0})
        Dim a = ack.ToArray()
        w.B(&HAD) : w.U16(a.Length) : w.Bytes(a)
        w.Done(&HFD, 0, 0, 0)
        Send(w)
        Return True
    End Function

    Private Shared Function SkipHeaders(m As Byte()) As Integer
        Return CInt(BitConverter.ToUInt32(m, 0))
    End Function

    ''' <summary>sysdatabases, seen from every database as on SQL Server: the files in the data folder, listed for each batch that reads it.</summary>
    Private Sub ListDatabases(sql As String)
        If sql.IndexOf("sysdatabases", StringComparison.OrdinalIgnoreCase) < 0 Then Return
        sess.Exec1("CREATE TEMP TABLE IF NOT EXISTS sysdatabases(name TEXT COLLATE NOCASE, dbid INTEGER)")
        sess.Exec1("DELETE FROM temp.sysdatabases")
        For Each f In Directory.GetFiles(dataDir, "*.db")
            ' dbid follows the order the files are listed, starting at 1; on SQL Server master,
            ' tempdb, model and msdb always exist with ids 1 to 4.
            sess.Exec1("INSERT INTO temp.sysdatabases VALUES(@v0, (SELECT count(*) + 1 FROM temp.sysdatabases))", IO.Path.GetFileNameWithoutExtension(f))
        Next
    End Sub

    Private Sub Batch(m As Byte())
        Dim p = SkipHeaders(m)
        Dim sql = Encoding.Unicode.GetString(m, p, m.Length - p)
        Dim w As New TokenWriter
        Try
            ListDatabases(sql)
            sess.RunBatch(sql, Nothing)
            WriteOut(w, False)
            w.Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            ' Every error goes out with state 1 and severity 16, where SQL Server sends each
            ' error's own, for example severity 15 for syntax error 102.
            WriteOut(w, False) : w.Err(ErrNo(ex), 1, 16, ex.Message, "") : w.Done(&HFD, 2, 0, 0)
        End Try
        Send(w)
    End Sub

    Private Sub WriteOut(w As TokenWriter, inProc As Boolean)
        Dim tok As Byte = If(inProc, &HFF, &HFD)
        For Each o In sess.Out
            If TypeOf o Is ResultSet Then
                Dim r = DirectCast(o, ResultSet)
                w.ColMeta(r)
                For Each row In r.Rows : w.Row(r, row) : Next
                w.Done(tok, &H11, &HC1, r.Rows.Count)
            ElseIf TypeOf o Is String Then
                w.Err(0, 1, 0, CStr(o), "", &HAB)
            Else
                Dim c = DirectCast(o, Long())
                w.Done(tok, &H11, CInt(c(0)), c(1))
            End If
        Next
        sess.Out.Clear()
    End Sub

    Private Class RpcParam
        Public Name As String, Output As Boolean, Type As String, Value As Object
    End Class

    Private Sub Rpc(m As Byte())
        Dim r As New PacketReader(m, SkipHeaders(m))
        Dim nameLen = r.U16()
        Dim procName As String = Nothing, procId = 0
        If nameLen = &HFFFF Then procId = r.U16() Else procName = r.Str(nameLen)
        r.U16()
        Dim ps As New List(Of RpcParam)
        While r.Pos < m.Length
            Dim p As New RpcParam With {.Name = r.Str(r.B()).Trim()}
            p.Output = (r.B() And 1) <> 0
            p.Value = r.TypedValue(p.Type)
            ps.Add(p)
        End While
        Dim w As New TokenWriter
        Dim outs As New List(Of RpcParam)
        Dim ret = 0
        Try
            Select Case procId
                Case 10 ' sp_executesql: @stmt, @params, values
                    RunText(CStr(ps(0).Value), If(ps.Count > 1, CStr(ps(1).Value), ""), ps, 2, outs)
                Case 13 ' sp_prepexec: @handle OUTPUT, @params, @stmt, values
                    Dim decl = If(TypeOf ps(1).Value Is String, CStr(ps(1).Value), "")
                    ps(0).Value = sess.Prepare(CStr(ps(2).Value), decl) : ps(0).Type = "int" : outs.Add(ps(0))
                    RunText(CStr(ps(2).Value), decl, ps, 3, outs)
                Case 11 ' sp_prepare
                    ps(0).Value = sess.Prepare(CStr(ps(2).Value), If(TypeOf ps(1).Value Is String, CStr(ps(1).Value), "")) : ps(0).Type = "int" : outs.Add(ps(0))
                Case 12 ' sp_execute
                    Dim pr = sess.Prepared(CInt(ps(0).Value))
                    RunText(pr.Item1, pr.Item2, ps, 1, outs)
                Case 15 ' sp_unprepare
                    sess.Prepared.Remove(CInt(ps(0).Value))
                Case 0
                    Dim a As New List(Of Tuple(Of String, Object, Boolean))
                    For Each p In ps : a.Add(Tuple.Create(p.Name, p.Value, p.Output)) : Next
                    Dim res = sess.RunProc(procName, a, ret)
                    For i = 0 To ps.Count - 1
                        If ps(i).Output AndAlso res.ContainsKey(i) Then
                            ps(i).Value = res(i).Item2 : ps(i).Type = res(i).Item1 : outs.Add(ps(i))
                        End If
                    Next
                ' Only procedure ids 10 to 13 and 15 are handled; the cursor procedures and
                ' sp_prepexecrpc, which SQL Server accepts by id, end in error 2812 here.
                Case Else
                    Throw New TsqlError(2812, "Could not find stored procedure with id " & procId & ".")
            End Select
            WriteOut(w, True)
            For Each p In outs
                w.B(&HAC) : w.U16(ps.IndexOf(p)) : w.BVarChar(p.Name) : w.B(1) : w.I32(0) : w.U16(1)
                w.TypeInfo(p.Type) : w.Value(p.Type, Session.ToNet(p.Type, p.Value))
            Next
            w.B(&H79) : w.I32(ret)
            w.Done(&HFE, 0, 0, 0)
        Catch ex As Exception
            WriteOut(w, True) : w.Err(ErrNo(ex), 1, 16, ex.Message, If(procName, "")) : w.Done(&HFE, 2, 0, 0)
        End Try
        Send(w)
    End Sub

    Private Sub RunText(sql As String, decl As String, ps As List(Of RpcParam), start As Integer, outs As List(Of RpcParam))
        Dim d = Args(ps, start, decl)
        ListDatabases(sql)
        sess.RunBatch(sql, d)
        For k = start To ps.Count - 1
            If ps(k).Output AndAlso d.ContainsKey(ps(k).Name) Then
                ps(k).Value = d(ps(k).Name).Value : ps(k).Type = d(ps(k).Name).Type : outs.Add(ps(k))
            End If
        Next
    End Sub

    ''' <summary>Named values after index <paramref name="start"/>, typed by the declaration string.</summary>
    Private Function Args(ps As List(Of RpcParam), start As Integer, decl As String) As Dictionary(Of String, Variable)
        Dim d As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
        Dim types = Session.ParseDecl(decl)
        Dim i = 0
        For k = start To ps.Count - 1
            Dim p = ps(k)
            Dim nm = If(p.Name = "", If(i < types.Count, types(i).Item1, "@p" & i), p.Name)
            Dim t = If(types.Find(Function(x) String.Equals(x.Item1, nm, StringComparison.OrdinalIgnoreCase))?.Item2, p.Type)
            d(nm) = New Variable With {.Type = t, .Value = Session.Conv(t, Session.ToNative(p.Value), Nothing, p.Type)}
            i += 1
        Next
        Return d
    End Function

    Private Sub TranMgr(m As Byte())
        Dim r As New PacketReader(m, SkipHeaders(m))
        Dim req = r.U16()
        Dim w As New TokenWriter
        Try
            ' Only begin (5), commit (7) and rollback (8) act, and the isolation level sent with a
            ' begin is not read; any other request, such as a save point, gets a plain DONE and
            ' has no effect, unlike SQL Server.
            Select Case req
                Case 5
                    If sess.TranCount = 0 Then sess.Exec1("BEGIN")
                    sess.TranCount += 1
                    tranId += 1
                    w.Env(8, BitConverter.GetBytes(tranId), {}, False)
                Case 7, 8
                    If sess.InTran() Then sess.Exec1(If(req = 7, "COMMIT", "ROLLBACK"))
                    sess.TranCount = 0
                    w.Env(If(req = 7, 9, 10), {}, BitConverter.GetBytes(tranId), False)
                    ' The flag asking for a new transaction right after the commit or rollback is
                    ' read and discarded, so none starts, unlike SQL Server.
                    If r.Pos + 2 < m.Length Then r.B() : r.B()
            End Select
            w.Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            w.Err(ErrNo(ex), 1, 16, ex.Message, "") : w.Done(&HFD, 2, 0, 0)
        End Try
        Send(w)
    End Sub
End Class

''' <summary>Reads values of an RPC request.</summary>
Public Class PacketReader
    Private ReadOnly m As Byte()
    Public Pos As Integer
    Public Sub New(m As Byte(), pos As Integer)
        Me.m = m : Me.Pos = pos
    End Sub
    Public Function B() As Byte
        Pos += 1 : Return m(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(m, Pos - 2)
    End Function
    Public Function Take(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(m, Pos, r, 0, n) : Pos += n : Return r
    End Function
    Public Function Str(chars As Integer) As String
        Return Encoding.Unicode.GetString(Take(chars * 2))
    End Function

    Private Function Plp() As Byte()
        Dim total = BitConverter.ToUInt64(Take(8), 0)
        If total = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = BitConverter.ToInt32(Take(4), 0)
            If n = 0 Then Exit Do
            ms.Write(Take(n), 0, n)
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>TYPE_INFO then value; returns a .NET value or DBNull and the SQL type name.</summary>
    Public Function TypedValue(ByRef typeName As String) As Object
        Dim t = B()
        Select Case t
            Case &HE7, &HA7, &HEF, &HAF ' nvarchar, varchar, nchar, char
                Dim max = U16() : Take(5)
                typeName = "nvarchar"
                Dim bytes As Byte()
                If max = &HFFFF Then
                    bytes = Plp()
                Else
                    Dim n = U16()
                    bytes = If(n = &HFFFF, Nothing, Take(n))
                End If
                If bytes Is Nothing Then Return DBNull.Value
                ' varchar and char bytes are decoded as Latin-1 whatever collation the client
                ' sent; SQL Server uses the collation's code page, which for the default
                ' Windows-1252 collation differs at bytes 0x80 to 0x9F.
                Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(bytes), Encoding.Latin1.GetString(bytes))
            Case &HA5, &HAD ' varbinary, binary
                Dim max = U16()
                typeName = "varbinary"
                If max = &HFFFF Then
                    Dim bb = Plp() : Return If(bb Is Nothing, DBNull.Value, bb)
                End If
                Dim n = U16()
                Return If(n = &HFFFF, DBNull.Value, Take(n))
            Case &H22, &H23, &H63 ' image, text, ntext
                B() : B() : B() : B()
                If t <> &H22 Then Take(5)
                typeName = If(t = &H22, "varbinary", "nvarchar")
                Dim n = BitConverter.ToInt32(Take(4), 0)
                If n < 0 Then Return DBNull.Value
                Dim bb = Take(n)
                If t = &H22 Then Return bb
                Return If(t = &H63, Encoding.Unicode.GetString(bb), Encoding.Latin1.GetString(bb))
            Case &H6A, &H6C ' decimal, numeric
                B() : Dim prec = B(), scale = B()
                typeName = "decimal(" & prec & "," & scale & ")"
                Dim n = B()
                If n = 0 Then Return DBNull.Value
                Dim sign = B()
                Dim mag = Take(n - 1)
                Dim bi As New BigInteger(mag.Concat({CByte(0)}).ToArray())
                Dim d = CDec(bi) / CDec(Math.Pow(10, scale))
                Return If(sign = 0, -d, d)
            Case &H28 ' date
                typeName = "datetime"
                Dim n = B()
                If n = 0 Then Return DBNull.Value
                Dim bb = Take(3)
                Return New DateTime(1, 1, 1).AddDays(bb(0) Or (CInt(bb(1)) << 8) Or (CInt(bb(2)) << 16))
            Case &H29, &H2A, &H2B ' time, datetime2, datetimeoffset
                Dim scale = B()
                typeName = "datetime"
                Dim n = B()
                If n = 0 Then Return DBNull.Value
                Dim bb = Take(n)
                Dim tl = If(t = &H2B, n - 5, If(t = &H2A, n - 3, n))
                Dim ticks As Long = 0
                For i = tl - 1 To 0 Step -1 : ticks = ticks * 256 + bb(i) : Next
                ticks = CLng(ticks * Math.Pow(10, 7 - scale))
                If t = &H29 Then Return New DateTime(1900, 1, 1).AddTicks(ticks)
                Dim days = bb(tl) Or (CInt(bb(tl + 1)) << 8) Or (CInt(bb(tl + 2)) << 16)
                Return New DateTime(1, 1, 1).AddDays(days).AddTicks(ticks)
            Case Else ' fixed-length nullable types: INTN, BITN, FLTN, MONEYN, DATETIMN, GUID and the fixed ones
                Dim fixedLen = FixedLength(t)
                Dim n As Integer
                If fixedLen >= 0 Then
                    n = fixedLen
                Else
                    B() : n = B()
                End If
                Dim bb = Take(n)
                Select Case t
                    Case &H26, &H30, &H34, &H38, &H7F
                        typeName = If(n = 8, "bigint", "int")
                        If n = 0 Then Return DBNull.Value
                        Return If(n = 1, CInt(bb(0)), If(n = 2, CInt(BitConverter.ToInt16(bb, 0)), If(n = 4, CObj(BitConverter.ToInt32(bb, 0)), CObj(BitConverter.ToInt64(bb, 0)))))
                    Case &H68, &H32
                        typeName = "bit"
                        If n = 0 Then Return DBNull.Value
                        Return bb(0) <> 0
                    Case &H6D, &H3E, &H3B
                        typeName = "float"
                        If n = 0 Then Return DBNull.Value
                        Return If(n = 4, CDbl(BitConverter.ToSingle(bb, 0)), BitConverter.ToDouble(bb, 0))
                    Case &H6E, &H3C, &H7A
                        typeName = "money"
                        If n = 0 Then Return DBNull.Value
                        If n = 4 Then Return BitConverter.ToInt32(bb, 0) / 10000D
                        Return ((CLng(BitConverter.ToInt32(bb, 0)) << 32) Or BitConverter.ToUInt32(bb, 4)) / 10000D
                    Case &H6F, &H3D, &H3A
                        typeName = "datetime"
                        If n = 0 Then Return DBNull.Value
                        If n = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(bb, 0)).AddMinutes(BitConverter.ToUInt16(bb, 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(bb, 0)).AddMilliseconds(BitConverter.ToUInt32(bb, 4) * 10.0 / 3)
                    Case &H24
                        typeName = "uniqueidentifier"
                        If n = 0 Then Return DBNull.Value
                        Return New Guid(bb)
                    Case Else
                        Throw New TsqlError(8016, "Unsupported parameter type 0x" & Hex(t) & ".")
                End Select
        End Select
    End Function

    Private Shared Function FixedLength(t As Byte) As Integer
        Select Case t
            Case &H30 : Return 1
            Case &H32 : Return 1
            Case &H34 : Return 2
            Case &H38, &H3B, &H7A, &H3A : Return 4
            Case &H3E, &H3C, &H3D, &H7F : Return 8
            Case Else : Return -1
        End Select
    End Function
End Class

''' <summary>Builds a TDS token stream.</summary>
Public Class TokenWriter
    Private ReadOnly ms As New MemoryStream
    ''' <summary>SQL_Latin1_General_CP1_CI_AS</summary>
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Public Function ToArray() As Byte()
        Return ms.ToArray()
    End Function
    Public Sub B(v As Integer)
        ms.WriteByte(CByte(v And 255))
    End Sub
    Public Sub Bytes(b As Byte())
        ms.Write(b, 0, b.Length)
    End Sub
    Public Sub U16(v As Integer)
        Bytes(BitConverter.GetBytes(CUShort(v And &HFFFF)))
    End Sub
    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub BVarChar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub USVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub Done(token As Byte, status As Integer, cmd As Integer, count As Long)
        B(token) : U16(status) : U16(cmd) : I64(count)
    End Sub

    Public Sub Env(type As Integer, newVal As Byte(), oldVal As Byte(), chars As Boolean)
        Dim d = If(chars, 2, 1)
        B(&HE3) : U16(3 + newVal.Length + oldVal.Length) : B(type)
        B(newVal.Length \ d) : Bytes(newVal) : B(oldVal.Length \ d) : Bytes(oldVal)
    End Sub

    Public Sub Err(number As Integer, state As Integer, cls As Integer, text As String, proc As String, Optional token As Byte = &HAA)
        If text.Length > 4000 Then text = text.Substring(0, 4000)
        ' Every ERROR and INFO token carries this fixed server name and line number 1; SQL Server
        ' sends its own instance name and the line in the batch where the message arose.
        Dim srv = "TORBEVIA"
        B(token) : U16(4 + 1 + 1 + 2 + text.Length * 2 + 1 + srv.Length * 2 + 1 + proc.Length * 2 + 4)
        I32(number) : B(state) : B(cls) : USVarChar(text) : BVarChar(srv) : BVarChar(proc) : I32(1)
    End Sub

    Public Sub ColMeta(r As ResultSet)
        B(&H81) : U16(r.Types.Count)
        For i = 0 To r.Types.Count - 1
            I32(0) : U16(&H9) : TypeInfo(r.Types(i)) : BVarChar(r.Names(i))
        Next
    End Sub

    Public Sub Row(r As ResultSet, row As Object())
        B(&HD1)
        For i = 0 To r.Types.Count - 1 : Value(r.Types(i), row(i)) : Next
    End Sub

    Public Sub TypeInfo(t As String)
        Select Case Session.BaseType(t)
            Case "int" : B(&H26) : B(4)
            Case "bigint" : B(&H26) : B(8)
            Case "smallint" : B(&H26) : B(2)
            Case "tinyint" : B(&H26) : B(1)
            Case "bit" : B(&H68) : B(1)
            ' real is reported as an 8-byte float rather than SQL Server's 4-byte real.
            Case "float", "real" : B(&H6D) : B(8)
            Case "money", "smallmoney" : B(&H6E) : B(8)
            ' Decimals always go out with precision 38 and their own scale, whatever precision the
            ' column declared on SQL Server.
            Case "decimal", "numeric" : B(&H6C) : B(17) : B(38) : B(Session.Scale(t))
            ' date, time, datetime2 and smalldatetime are all sent as 8-byte datetime, so clients
            ' get 1/300-second precision instead of SQL Server's own date and time types.
            Case "datetime", "date", "smalldatetime", "datetime2", "time" : B(&H6F) : B(8)
            Case "uniqueidentifier" : B(&H24) : B(16)
            Case "varbinary", "binary", "image", "timestamp", "rowversion" : B(&HA5) : U16(&HFFFF)
            ' Every other type, varchar and char included, is described as nvarchar(max) sent in
            ' PLP chunks, rather than with the declared type and length SQL Server reports.
            Case Else : B(&HE7) : U16(&HFFFF) : Bytes(Collation)
        End Select
    End Sub

    Public Sub Value(t As String, v As Object)
        Dim bt = Session.BaseType(t)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case bt
            Case "int", "bigint", "smallint", "tinyint"
                If isNull Then B(0) : Return
                Select Case bt
                    Case "int" : B(4) : I32(CInt(v))
                    Case "bigint" : B(8) : I64(CLng(v))
                    Case "smallint" : B(2) : Bytes(BitConverter.GetBytes(CShort(v)))
                    Case Else : B(1) : B(CByte(v))
                End Select
            Case "bit"
                If isNull Then B(0) Else B(1) : B(If(CBool(v), 1, 0))
            Case "float", "real"
                If isNull Then B(0) Else B(8) : Bytes(BitConverter.GetBytes(CDbl(v)))
            Case "money", "smallmoney"
                If isNull Then B(0) : Return
                Dim m = BitConverter.GetBytes(CLng(Math.Round(CDec(v) * 10000D)))
                B(8) : Bytes(m.Skip(4).ToArray()) : Bytes(m.Take(4).ToArray())
            Case "decimal", "numeric"
                If isNull Then B(0) : Return
                Dim d = Math.Round(CDec(v), Session.Scale(t), MidpointRounding.AwayFromZero)
                Dim bi = New BigInteger(Math.Abs(d) * CDec(Math.Pow(10, Session.Scale(t))))
                Dim mag(15) As Byte
                Dim bb = bi.ToByteArray()
                Array.Copy(bb, mag, Math.Min(16, bb.Length))
                B(17) : B(If(d < 0, 0, 1)) : Bytes(mag)
            Case "datetime", "date", "smalldatetime", "datetime2", "time"
                If isNull Then B(0) : Return
                Dim d = CDate(v)
                Dim days = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 25920000 Then ticks = 25919999
                B(8) : I32(days) : I32(CInt(ticks))
            Case "uniqueidentifier"
                If isNull Then B(0) Else B(16) : Bytes(CType(v, Guid).ToByteArray())
            Case Else
                If isNull Then I64(-1) : Return
                Dim bb = If(TypeOf v Is Byte(), DirectCast(v, Byte()), Encoding.Unicode.GetBytes(CStr(v)))
                I64(bb.Length)
                If bb.Length > 0 Then I32(bb.Length) : Bytes(bb)
                I32(0)
        End Select
    End Sub
End Class
