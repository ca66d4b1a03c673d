' Stands in for Microsoft SQL Server: runs T-SQL batches (parsed with ScriptDom) on a SQLite file, one per database.
Imports System.Globalization
Imports System.IO
Imports Microsoft.Data.Sqlite
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Public Class TsqlError
    Inherits Exception
    Public Number As Integer
    Public Sub New(number As Integer, message As String)
        MyBase.New(message) : Me.Number = number
    End Sub
End Class

Public Class Variable
    Public Type As String, Value As Object
End Class

Public Class ColDef
    Public Name As String, Type As String, Ident As Boolean
    Public Sub New(name As String, type As String, Optional ident As Boolean = False)
        Me.Name = name : Me.Type = type : Me.Ident = ident
    End Sub
End Class

Public Class ResultSet
    Public Names As New List(Of String), Types As New List(Of String), Rows As New List(Of Object())
End Class

''' <summary>Variables, table variables, cursors and return value of one batch or procedure call.</summary>
Public Class Ctx
    Public Vars As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
    Public Text As String
    Public TableVars As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public Cursors As New Dictionary(Of String, Tuple(Of SelectStatement, List(Of Object())))(StringComparer.OrdinalIgnoreCase)
    Public ReturnValue As Integer
    Public ErrMsg As String = ""
    Public TempTables As New List(Of String)
End Class

''' <summary>State shared by all sessions on one database file: column types of tables and views, parsed procedures.</summary>
Public Class DbFile
    Private Shared ReadOnly All As New Dictionary(Of String, DbFile)
    Public Cols As Dictionary(Of String, List(Of ColDef))
    Public Procs As New Dictionary(Of String, Tuple(Of TSqlFragment, String))(StringComparer.OrdinalIgnoreCase)
    Public Shared Function [Get](path As String) As DbFile
        SyncLock All
            If Not All.ContainsKey(path) Then All(path) = New DbFile
            Return All(path)
        End SyncLock
    End Function
    Public Shared Sub Forget(path As String)
        SyncLock All
            All.Remove(path)
        End SyncLock
    End Sub
End Class

Public Class Session
    Public Cn As SqliteConnection
    Public Db As DbFile
    Public Out As New List(Of Object)
    Public TranCount As Integer
    Public Identity As Object = DBNull.Value
    Public RowCount As Long
    Public FetchStatus As Integer = -1
    Public NoCount As Boolean
    Public Temp As New Dictionary(Of String, List(Of ColDef))(StringComparer.OrdinalIgnoreCase)
    Public Prepared As New Dictionary(Of Integer, Tuple(Of String, String))
    Private nextHandle As Integer = 1, tableVarNo As Integer
    Public Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    ''' <summary>
    ''' These system views are fixed fills of __objs and __cols: uid is always 1, parent_obj 0,
    ''' syscolumns.isnullable 1 and TABLE_SCHEMA 'dbo', and indexes are not listed, where SQL Server
    ''' reports the real owner, parent, nullability and indexes.
    ''' </summary>
    Private Const Meta As String = "CREATE TABLE IF NOT EXISTS __objs(id INTEGER PRIMARY KEY, name TEXT COLLATE NOCASE UNIQUE, xtype TEXT, def TEXT, crdate TEXT);" &
        "CREATE TABLE IF NOT EXISTS __cols(tbl TEXT COLLATE NOCASE, name TEXT COLLATE NOCASE, type TEXT, colid INT, ident INT);" &
        "CREATE VIEW IF NOT EXISTS sysobjects AS SELECT name, id, xtype, xtype AS type, 1 AS uid, crdate, 0 AS parent_obj FROM __objs;" &
        "CREATE VIEW IF NOT EXISTS syscolumns AS SELECT c.name AS name, o.id AS id, c.colid AS colid, c.colid AS colorder, c.type AS typename, 1 AS isnullable FROM __cols c JOIN __objs o ON o.name = c.tbl;" &
        "CREATE VIEW IF NOT EXISTS ""sys.tables"" AS SELECT name, id AS object_id, crdate AS create_date FROM __objs WHERE xtype = 'U';" &
        "CREATE VIEW IF NOT EXISTS ""INFORMATION_SCHEMA.TABLES"" AS SELECT 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE xtype WHEN 'U' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE FROM __objs WHERE xtype IN ('U','V');" &
        "CREATE VIEW IF NOT EXISTS ""INFORMATION_SCHEMA.COLUMNS"" AS SELECT 'dbo' AS TABLE_SCHEMA, tbl AS TABLE_NAME, name AS COLUMN_NAME, colid AS ORDINAL_POSITION, CASE WHEN instr(type,'(')>0 THEN substr(type,1,instr(type,'(')-1) ELSE type END AS DATA_TYPE FROM __cols;" &
        "CREATE VIEW IF NOT EXISTS ""INFORMATION_SCHEMA.ROUTINES"" AS SELECT name AS ROUTINE_NAME, CASE xtype WHEN 'P' THEN 'PROCEDURE' ELSE 'FUNCTION' END AS ROUTINE_TYPE, def AS ROUTINE_DEFINITION FROM __objs WHERE xtype IN ('P','FN');"

    Public Sub New(path As String)
        Db = DbFile.Get(path)
        Cn = New SqliteConnection("Data Source=" & path & ";Pooling=False;Default Timeout=10")
        Cn.Open()
        Functions.Register(Cn)
        ' text columns compare as SQL Server's default collation does: case-insensitive (all letters), trailing spaces ignored
        Cn.CreateCollation("NOCASE", Function(x, y) String.Compare(x.TrimEnd(" "c), y.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase))
        Exec1("PRAGMA busy_timeout=10000")
        Exec1("PRAGMA foreign_keys=ON")
        SyncLock Db
            If Db.Cols Is Nothing Then
                Exec1("PRAGMA journal_mode=WAL")
                Exec1(Meta)
                LoadCols()
            End If
        End SyncLock
    End Sub

    Private Sub LoadCols()
        Db.Cols = New Dictionary(Of String, List(Of ColDef))(StringComparer.OrdinalIgnoreCase)
        Using cmd = Cn.CreateCommand()
            cmd.CommandText = "SELECT tbl, name, type, ident FROM __cols ORDER BY tbl, colid"
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim t = rd.GetString(0)
                    If Not Db.Cols.ContainsKey(t) Then Db.Cols(t) = New List(Of ColDef)
                    Db.Cols(t).Add(New ColDef(rd.GetString(1), rd.GetString(2), rd.GetInt64(3) <> 0))
                End While
            End Using
        End Using
        Db.Cols("sysobjects") = {"name nvarchar", "id int", "xtype nvarchar", "type nvarchar", "uid int", "crdate datetime", "parent_obj int"}.Select(Function(c) New ColDef(c.Split(" "c)(0), c.Split(" "c)(1))).ToList()
        Db.Cols("sys.tables") = {"name nvarchar", "object_id int", "create_date datetime"}.Select(Function(c) New ColDef(c.Split(" "c)(0), c.Split(" "c)(1))).ToList()
    End Sub

    ''' <summary>Columns of a table, view, #temp table or table variable; Nothing when unknown.</summary>
    Public Function Columns(name As String) As List(Of ColDef)
        If Temp.ContainsKey(name) Then Return Temp(name)
        SyncLock Db
            If Not Db.Cols.ContainsKey(name) AndAlso CLng(Scalar1("SELECT count(*) FROM __objs WHERE name=@v0", name)) > 0 Then LoadCols()
            Return If(Db.Cols.ContainsKey(name), Db.Cols(name), Nothing)
        End SyncLock
    End Function

    Public Sub SetColumns(name As String, cols As List(Of ColDef), xtype As String, def As String)
        If name.StartsWith("#") OrElse name.StartsWith("@") Then
            If cols Is Nothing Then Temp.Remove(name) Else Temp(name) = cols
            Return
        End If
        Exec1("DELETE FROM __cols WHERE tbl=@v0", name)
        If xtype Is Nothing Then
            Exec1("DELETE FROM __objs WHERE name=@v0", name)
        Else
            Exec1("INSERT OR REPLACE INTO __objs(name,xtype,def,crdate) VALUES(@v0,@v1,@v2,getdate())", name, xtype, If(def, DBNull.Value))
        End If
        If cols IsNot Nothing Then
            For i = 0 To cols.Count - 1
                Exec1("INSERT INTO __cols VALUES(@v0,@v1,@v2,@v3,@v4)", name, cols(i).Name, cols(i).Type, i + 1, If(cols(i).Ident, 1, 0))
            Next
        End If
        SyncLock Db
            Db.Procs.Remove(name)
            If cols Is Nothing Then Db.Cols.Remove(name) Else Db.Cols(name) = cols
        End SyncLock
    End Sub

    Public Function InTran() As Boolean
        Return SQLitePCL.raw.sqlite3_get_autocommit(Cn.Handle) = 0
    End Function

    Public Sub Reset()
        If InTran() Then Exec1("ROLLBACK")
        TranCount = 0
        For Each t In Temp.Keys.ToList()
            Exec1("DROP TABLE IF EXISTS temp." & Translator.Q(t))
        Next
        Temp.Clear() : Prepared.Clear() : NoCount = False
    End Sub

    Public Sub Close()
        Try
            If InTran() Then Exec1("ROLLBACK")
        Catch
        End Try
        Cn.Close()
    End Sub

    Public Function Prepare(sql As String, decl As String) As Integer
        Dim h = nextHandle
        nextHandle += 1
        Prepared(h) = Tuple.Create(sql, decl)
        Return h
    End Function

    ' ---------- running SQL on SQLite ----------
    Public Function Exec1(sql As String, ParamArray args As Object()) As Integer
        Using cmd = Cn.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To args.Length - 1 : cmd.Parameters.AddWithValue("@v" & i, args(i)) : Next
            Return Run(Function() cmd.ExecuteNonQuery())
        End Using
    End Function

    Public Function Scalar1(sql As String, ParamArray args As Object()) As Object
        Using cmd = Cn.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To args.Length - 1 : cmd.Parameters.AddWithValue("@v" & i, args(i)) : Next
            Return If(Run(Function() cmd.ExecuteScalar()), DBNull.Value)
        End Using
    End Function

    Private Shared Function Run(Of T)(f As Func(Of T)) As T
        Try
            Return f()
        Catch ex As SqliteException
            Dim m = Text.RegularExpressions.Regex.Replace(ex.Message, "^SQLite Error \d+: '(.*)'\.?$", "$1", Text.RegularExpressions.RegexOptions.Singleline)
            ' Any other SQLite error keeps SQLite's own text under number 50000, and a duplicate
            ' in a unique index also gets 2627 here, which SQL Server reports as 2601.
            Dim n = 50000
            If m.Contains("no such table") Then
                n = 208 : m = "Invalid object name '" & Text.RegularExpressions.Regex.Match(m, "no such table: ([^'\s]+)").Groups(1).Value.Trim(""""c) & "'."
            ElseIf m.Contains("has no column named") Then
                n = 207 : m = "Invalid column name '" & m.Substring(m.LastIndexOf(" ") + 1) & "'."
            ElseIf m.Contains("no such column") Then
                n = 207 : m = "Invalid column name '" & Text.RegularExpressions.Regex.Match(m, "no such column: ([^'\s]+)").Groups(1).Value.Replace("""", "") & "'."
            ElseIf m.Contains("UNIQUE constraint") Then
                n = 2627 : m = "Violation of PRIMARY KEY or UNIQUE KEY constraint. Cannot insert duplicate key. (" & m & ")"
            ElseIf m.Contains("FOREIGN KEY constraint") Then
                n = 547 : m = "The statement conflicted with a FOREIGN KEY constraint. (" & m & ")"
            ElseIf m.Contains("NOT NULL constraint") Then
                n = 515 : m = "Cannot insert the value NULL into column. (" & m & ")"
            End If
            Throw New TsqlError(n, m)
        End Try
    End Function

    Private Function Cmd(sql As String, tr As Translator, ctx As Ctx) As SqliteCommand
        Dim c = Cn.CreateCommand()
        c.CommandText = sql
        For i = 0 To tr.Vars.Count - 1 : c.Parameters.AddWithValue("@v" & i, GetVar(tr.Vars(i), ctx)) : Next
        Return c
    End Function

    Public Function GetVar(name As String, ctx As Ctx) As Object
        If ctx.Vars.ContainsKey(name) Then Return ctx.Vars(name).Value
        Select Case name.ToLowerInvariant()
            Case "@@identity" : Return Identity
            Case "@@rowcount" : Return RowCount
            Case "@@fetch_status" : Return CLng(FetchStatus)
            Case "@@trancount" : Return CLng(TranCount)
            ' @@ERROR is always 0 here, while SQL Server gives the error number of the last
            ' statement; @@SPID and @@SERVERNAME are fixed values rather than the real session and
            ' server.
            Case "@@error" : Return 0L
            Case "@@error_message" : Return ctx.ErrMsg
            Case "@@spid" : Return 51L
            Case "@@servername" : Return "TORBEVIA"
            Case "@@version" : Return "Microsoft SQL Server stand-in (SQLite)"
        End Select
        Throw New TsqlError(137, "Must declare the scalar variable """ & name & """.")
    End Function

    Public Function NonQuery(sql As String, tr As Translator, ctx As Ctx) As Integer
        Using c = Cmd(sql, tr, ctx)
            Return Run(Function() c.ExecuteNonQuery())
        End Using
    End Function

    Public Function Scalar(sql As String, tr As Translator, ctx As Ctx) As Object
        Using c = Cmd(sql, tr, ctx)
            Dim v = Run(Function() c.ExecuteScalar())
            Return If(v, DBNull.Value)
        End Using
    End Function

    ''' <summary>Runs a query; rows hold SQLite values (Long, Double, String, Byte(), DBNull).</summary>
    Public Function Rows(sql As String, tr As Translator, ctx As Ctx, ByRef names As List(Of String)) As List(Of Object())
        Dim res As New List(Of Object())
        Using c = Cmd(sql, tr, ctx)
            Dim nm As New List(Of String)
            Run(Function()
                    Using rd = c.ExecuteReader()
                        For i = 0 To rd.FieldCount - 1 : nm.Add(rd.GetName(i)) : Next
                        While rd.Read()
                            Dim row(rd.FieldCount - 1) As Object
                            rd.GetValues(row)
                            res.Add(row)
                        End While
                    End Using
                    Return 0
                End Function)
            names = nm
        End Using
        Return res
    End Function

    Public Function Query(sql As String, tr As Translator, ctx As Ctx, cols As List(Of ColDef)) As ResultSet
        Dim names As List(Of String) = Nothing
        Dim raw = Rows(sql, tr, ctx, names)
        Dim rs As New ResultSet
        Dim known = cols IsNot Nothing AndAlso cols.Count = names.Count AndAlso Not cols.Contains(Nothing)
        For i = 0 To names.Count - 1
            Dim t = If(known, cols(i).Type, "")
            If t = "" Then
                t = "nvarchar"
                Dim ints = 0, longs = 0, dbls = 0, blobs = 0
                For Each r In raw
                    If TypeOf r(i) Is Long Then
                        If CLng(r(i)) > Integer.MaxValue OrElse CLng(r(i)) < Integer.MinValue Then longs += 1 Else ints += 1
                    ElseIf TypeOf r(i) Is Double Then
                        dbls += 1
                    ElseIf TypeOf r(i) Is Byte() Then
                        blobs += 1
                    ElseIf TypeOf r(i) Is String Then
                        ints = -1000000
                    End If
                Next
                ' A column with no rows or only NULLs comes out as nvarchar, since none of the
                ' counts grows, while SQL Server reports the column's declared type even then.
                If ints + longs + dbls > 0 Then t = If(dbls > 0, "float", If(longs > 0, "bigint", "int"))
                If blobs > 0 Then t = "varbinary"
            End If
            rs.Types.Add(t)
            rs.Names.Add(If(known, cols(i).Name, names(i)))
        Next
        For Each r In raw
            For i = 0 To r.Length - 1 : r(i) = ToNet(rs.Types(i), r(i)) : Next
            rs.Rows.Add(r)
        Next
        Return rs
    End Function

    ' ---------- batches and procedures ----------
    Public Shared Function Parse(sql As String) As List(Of TSqlStatement)
        Dim p As New TSql160Parser(True)
        Dim errs As IList(Of ParseError) = Nothing
        Dim f = p.Parse(New StringReader(sql), errs)
        If errs.Count > 0 Then Throw New TsqlError(102, "Incorrect syntax: " & errs(0).Message & " (line " & errs(0).Line & ")")
        Return DirectCast(f, TSqlScript).Batches.SelectMany(Function(b) b.Statements).ToList()
    End Function

    Public Sub RunBatch(sql As String, params As Dictionary(Of String, Variable))
        Dim ctx As New Ctx With {.Text = sql}
        If params IsNot Nothing Then ctx.Vars = params
        Try
            ExecList(Parse(sql), ctx)
        Catch ex As Exception When Not TypeOf ex Is TsqlError
            Console.Error.WriteLine("Stand-in failure in: " & sql)
            Throw
        Finally
            DropTableVars(ctx)
        End Try
    End Sub

    Private Sub DropTableVars(ctx As Ctx)
        For Each t In ctx.TableVars.Values
            Exec1("DROP TABLE IF EXISTS temp." & Translator.Q(t)) : Temp.Remove(t)
        Next
    End Sub

    ''' <summary>Declaration string "@a int,@b nvarchar(10)" as (name, type) pairs.</summary>
    Public Shared Function ParseDecl(decl As String) As List(Of Tuple(Of String, String))
        Dim res As New List(Of Tuple(Of String, String))
        If String.IsNullOrWhiteSpace(decl) Then Return res
        For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(decl, "(@[\w@#$]+)\s+(\w+(\s*\([^)]*\))?)")
            res.Add(Tuple.Create(m.Groups(1).Value, m.Groups(2).Value.ToLowerInvariant().Replace(" ", "")))
        Next
        Return res
    End Function

    ''' <summary>Runs a stored procedure for an RPC request; returns OUTPUT values by argument index.</summary>
    Public Function RunProc(name As String, args As List(Of Tuple(Of String, Object, Boolean)), ByRef ret As Integer) As Dictionary(Of Integer, Tuple(Of String, Object))
        Dim a = args.Select(Function(x) Tuple.Create(x.Item1, ToNative(x.Item2), x.Item3)).ToList()
        Return CallProc(name, a, ret)
    End Function

    Private Function GetProc(name As String) As Tuple(Of TSqlFragment, String)
        SyncLock Db
            If Db.Procs.ContainsKey(name) Then Return Db.Procs(name)
        End SyncLock
        Dim def = Scalar1("SELECT def FROM __objs WHERE name=@v0 AND xtype IN ('P','FN')", name)
        If TypeOf def Is DBNull Then Throw New TsqlError(2812, "Could not find stored procedure '" & name & "'.")
        Dim st = Parse(CStr(def)).First()
        Dim res = Tuple.Create(CType(st, TSqlFragment), CStr(def))
        SyncLock Db
            Db.Procs(name) = res
        End SyncLock
        Return res
    End Function

    Private Function CallProc(name As String, args As List(Of Tuple(Of String, Object, Boolean)), ByRef ret As Integer) As Dictionary(Of Integer, Tuple(Of String, Object))
        If name.Contains(".") Then name = name.Substring(name.LastIndexOf(".") + 1)
        name = name.Trim("["c, "]"c)
        Dim pr = GetProc(name)
        Dim body = TryCast(pr.Item1, ProcedureStatementBody)
        If body Is Nothing Then Throw New TsqlError(2812, "Could not find stored procedure '" & name & "'.")
        Dim ctx As New Ctx With {.Text = pr.Item2}
        Dim outs As New Dictionary(Of Integer, Tuple(Of String, Object))
        Dim used As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Dim pos = 0
        For i = 0 To body.Parameters.Count - 1
            Dim p = body.Parameters(i)
            Dim pn = p.VariableName.Value
            Dim t = Translator.TypeStr(p.DataType)
            Dim idx = args.FindIndex(Function(x) String.Equals(x.Item1, pn, StringComparison.OrdinalIgnoreCase))
            If idx < 0 AndAlso i < args.Count AndAlso String.IsNullOrEmpty(args(i).Item1) Then idx = i
            Dim v As Object
            If idx >= 0 Then
                v = args(idx).Item2
                used(pn) = idx
            ElseIf p.Value IsNot Nothing Then
                v = Eval(p.Value, ctx)
            Else
                Throw New TsqlError(201, "Procedure or function '" & name & "' expects parameter '" & pn & "', which was not supplied.")
            End If
            ctx.Vars(pn) = New Variable With {.Type = t, .Value = Conv(t, v, Nothing, "")}
        Next
        Dim nc = NoCount
        Try
            ExecList(body.StatementList.Statements, ctx)
        Finally
            NoCount = nc
            DropTableVars(ctx)
            For Each t In ctx.TempTables
                Exec1("DROP TABLE IF EXISTS temp." & Translator.Q(t)) : Temp.Remove(t)
            Next
        End Try
        ret = ctx.ReturnValue
        For Each p In body.Parameters
            If p.Modifier = ParameterModifier.Output AndAlso used.ContainsKey(p.VariableName.Value) Then
                Dim v = ctx.Vars(p.VariableName.Value)
                outs(used(p.VariableName.Value)) = Tuple.Create(v.Type, v.Value)
            End If
        Next
        Return outs
    End Function

    Private Enum Flow
        Normal
        Break
        [Continue]
        [Return]
    End Enum

    Private Function ExecList(stmts As IEnumerable(Of TSqlStatement), ctx As Ctx) As Flow
        For Each st In stmts
            Dim f = Exec(st, ctx)
            If f <> Flow.Normal Then Return f
        Next
        Return Flow.Normal
    End Function

    Public Function Eval(e As ScalarExpression, ctx As Ctx) As Object
        Dim tr As New Translator(Me, ctx)
        Return Scalar("SELECT " & tr.Expr(e, Nothing), tr, ctx)
    End Function

    Private Function Test(b As BooleanExpression, ctx As Ctx) As Boolean
        Dim tr As New Translator(Me, ctx)
        Return CLng(Scalar("SELECT CASE WHEN " & tr.Bool(b) & " THEN 1 ELSE 0 END", tr, ctx)) = 1
    End Function

    Private Sub SetVar(ctx As Ctx, name As String, v As Object)
        If Not ctx.Vars.ContainsKey(name) Then Throw New TsqlError(137, "Must declare the scalar variable """ & name & """.")
        Dim x = ctx.Vars(name)
        x.Value = Conv(x.Type, v, Nothing, "")
    End Sub

    Private Sub Count(cmd As Integer, n As Long)
        RowCount = n
        If Not NoCount Then Out.Add(New Long() {cmd, n})
    End Sub

    Private Function Exec(st As TSqlStatement, ctx As Ctx) As Flow
        Dim tr As New Translator(Me, ctx)
        Select Case True
            Case TypeOf st Is SelectStatement
                RunSelect(DirectCast(st, SelectStatement), ctx)
            Case TypeOf st Is InsertStatement
                Dim spec = DirectCast(st, InsertStatement).InsertSpecification
                Dim ex = TryCast(spec.InsertSource, ExecuteInsertSource)
                Dim tbl As String = Nothing
                If ex IsNot Nothing Then
                    Dim saved = Out.ToList()
                    Out.Clear()
                    ExecSpec(ex.Execute, ctx)
                    Dim results = Out.OfType(Of ResultSet).ToList()
                    Out.Clear() : Out.AddRange(saved)
                    Dim n = 0
                    For Each rs In results
                        For Each r In rs.Rows
                            Dim t2 As New Translator(Me, ctx)
                            NonQuery(t2.Insert(spec, tbl, r.Select(Function(x) ToNative(x)).ToArray()), t2, ctx)
                            n += 1
                        Next
                    Next
                    Count(&HC3, n)
                Else
                    Dim n = NonQuery(tr.Insert(spec, tbl, Nothing), tr, ctx)
                    Dim cols = Columns(tbl)
                    If cols IsNot Nothing AndAlso cols.Any(Function(c) c.Ident) Then Identity = Scalar("SELECT last_insert_rowid()", tr, ctx)
                    Count(&HC3, n)
                End If
            Case TypeOf st Is UpdateStatement
                Count(&HC5, NonQuery(tr.Update(DirectCast(st, UpdateStatement).UpdateSpecification), tr, ctx))
            Case TypeOf st Is DeleteStatement
                Count(&HC4, NonQuery(tr.Delete(DirectCast(st, DeleteStatement).DeleteSpecification), tr, ctx))
            Case TypeOf st Is CreateTableStatement
                tr.CreateTable(DirectCast(st, CreateTableStatement))
            Case TypeOf st Is DeclareTableVariableStatement
                Dim b = DirectCast(st, DeclareTableVariableStatement).Body
                tableVarNo += 1
                Dim real = "@" & tableVarNo & "_" & b.VariableName.Value.TrimStart("@"c)
                ctx.TableVars(b.VariableName.Value) = real
                tr.CreateTable(real, b.Definition)
            Case TypeOf st Is AlterTableAddTableElementStatement
                tr.AlterAdd(DirectCast(st, AlterTableAddTableElementStatement))
            Case TypeOf st Is AlterTableDropTableElementStatement
                Dim a = DirectCast(st, AlterTableDropTableElementStatement)
                Dim name = Translator.TableName(a.SchemaObjectName)
                Dim cols = Columns(name)
                For Each el In a.AlterTableDropTableElements
                    If el.TableElementType = TableElementType.Column OrElse el.TableElementType = TableElementType.NotSpecified Then
                        If cols IsNot Nothing AndAlso cols.Any(Function(c) String.Equals(c.Name, el.Name.Value, StringComparison.OrdinalIgnoreCase)) Then
                            Exec1("ALTER TABLE " & Translator.Q(name) & " DROP COLUMN " & Translator.Q(el.Name.Value))
                            cols = cols.Where(Function(c) Not String.Equals(c.Name, el.Name.Value, StringComparison.OrdinalIgnoreCase)).ToList()
                        End If
                    End If
                Next
                SetColumns(name, cols, "U", Nothing)
            Case TypeOf st Is AlterTableAlterColumnStatement
                Dim a = DirectCast(st, AlterTableAlterColumnStatement)
                Dim name = Translator.TableName(a.SchemaObjectName)
                Dim cols = Columns(name)
                If cols IsNot Nothing AndAlso a.DataType IsNot Nothing Then
                    For Each c In cols
                        If String.Equals(c.Name, a.ColumnIdentifier.Value, StringComparison.OrdinalIgnoreCase) Then c.Type = Translator.TypeStr(a.DataType)
                    Next
                    SetColumns(name, cols, "U", Nothing)
                End If
            ' These statements are accepted and do nothing beyond SET NOCOUNT: no trigger is
            ' created or fired, SET ROWCOUNT limits no rows, SET IDENTITY_INSERT is not checked,
            ' and SET DATEFORMAT or LANGUAGE leave date parsing unchanged, all of which SQL Server
            ' acts on.
            Case TypeOf st Is AlterTableStatement, TypeOf st Is SetCommandStatement, TypeOf st Is UseStatement,
                 TypeOf st Is SetTransactionIsolationLevelStatement, TypeOf st Is SetIdentityInsertStatement,
                 TypeOf st Is SetRowCountStatement, TypeOf st Is CreateStatisticsStatement, TypeOf st Is TriggerStatementBody,
                 TypeOf st Is EnableDisableTriggerStatement, TypeOf st Is CreateDatabaseStatement, TypeOf st Is SetOnOffStatement
                If TypeOf st Is PredicateSetStatement Then
                    Dim p = DirectCast(st, PredicateSetStatement)
                    If (p.Options And SetOptions.NoCount) <> 0 Then NoCount = p.IsOn
                End If
            Case TypeOf st Is DropObjectsStatement
                Dim d = DirectCast(st, DropObjectsStatement)
                For Each o In d.Objects
                    Dim name = Translator.TableName(o)
                    Dim kind = If(TypeOf st Is DropTableStatement, "TABLE", If(TypeOf st Is DropViewStatement, "VIEW", ""))
                    Dim exists = Columns(name) IsNot Nothing OrElse CLng(Scalar1("SELECT count(*) FROM __objs WHERE name=@v0", name)) > 0
                    If Not exists Then
                        If d.IsIfExists Then Continue For
                        Throw New TsqlError(3701, "Cannot drop the object '" & name & "', because it does not exist or you do not have permission.")
                    End If
                    If kind <> "" Then Exec1("DROP " & kind & " IF EXISTS " & Translator.Q(name))
                    SetColumns(name, Nothing, Nothing, Nothing)
                Next
            Case TypeOf st Is DropIndexStatement
                For Each c In DirectCast(st, DropIndexStatement).DropIndexClauses.OfType(Of DropIndexClause)()
                    Exec1("DROP INDEX IF EXISTS " & Translator.Q(Translator.TableName(c.Object) & "_" & c.Index.Value))
                Next
            Case TypeOf st Is CreateIndexStatement
                Dim ci = DirectCast(st, CreateIndexStatement)
                Dim tn = Translator.TableName(ci.OnName)
                Exec1("CREATE " & If(ci.Unique, "UNIQUE ", "") & "INDEX IF NOT EXISTS " & Translator.Q(tn & "_" & ci.Name.Value) & " ON " & Translator.Q(tn) & "(" &
                      String.Join(",", ci.Columns.Select(Function(c) Translator.Q(c.Column.MultiPartIdentifier.Identifiers.Last().Value))) & ")")
            Case TypeOf st Is TruncateTableStatement
                Dim tn = Translator.TableName(DirectCast(st, TruncateTableStatement).TableName)
                Exec1("DELETE FROM " & Translator.Q(tn))
                If CLng(Scalar("SELECT count(*) FROM sqlite_master WHERE name='sqlite_sequence'", tr, ctx)) > 0 Then Exec1("DELETE FROM sqlite_sequence WHERE name=@v0", tn)
            Case TypeOf st Is ViewStatementBody
                Dim v = DirectCast(st, ViewStatementBody)
                Dim name = Translator.TableName(v.SchemaObjectName)
                If Not TypeOf st Is CreateViewStatement Then Exec1("DROP VIEW IF EXISTS " & Translator.Q(name))
                Dim cols As New List(Of ColDef)
                Dim sql = tr.SelectSql(v.SelectStatement, cols)
                For i = 0 To Math.Min(v.Columns.Count, cols.Count) - 1 : cols(i) = New ColDef(v.Columns(i).Value, cols(i).Type) : Next
                If v.Columns.Count > 0 Then sql = "SELECT * FROM (" & sql & ")"
                Dim viewSql = "CREATE VIEW " & Translator.Q(name) & If(v.Columns.Count > 0, "(" & String.Join(",", v.Columns.Select(Function(c) Translator.Q(c.Value))) & ")", "") & " AS " & sql
                If tr.Vars.Count > 0 Then Throw New TsqlError(4104, "Views cannot use variables.")
                Exec1(viewSql)
                SetColumns(name, If(cols.Contains(Nothing), Nothing, cols), "V", Fragment(st, ctx))
            Case TypeOf st Is ProcedureStatementBody, TypeOf st Is FunctionStatementBody
                Dim name = If(TypeOf st Is ProcedureStatementBody, DirectCast(st, ProcedureStatementBody).ProcedureReference.Name, DirectCast(st, FunctionStatementBody).Name)
                Dim n = Translator.TableName(name)
                Dim def = Fragment(st, ctx)
                If TypeOf st Is AlterProcedureStatement Then def = Text.RegularExpressions.Regex.Replace(def, "^\s*ALTER", "CREATE", Text.RegularExpressions.RegexOptions.IgnoreCase)
                SetColumns(n, Nothing, If(TypeOf st Is ProcedureStatementBody, "P", "FN"), def)
            Case TypeOf st Is DeclareVariableStatement
                For Each d In DirectCast(st, DeclareVariableStatement).Declarations
                    Dim t = Translator.TypeStr(d.DataType)
                    ctx.Vars(d.VariableName.Value) = New Variable With {.Type = t, .Value = DBNull.Value}
                    If d.Value IsNot Nothing Then SetVar(ctx, d.VariableName.Value, Eval(d.Value, ctx))
                Next
            Case TypeOf st Is SetVariableStatement
                Dim s = DirectCast(st, SetVariableStatement)
                Dim name = s.Variable.Name
                Dim v = Eval(s.Expression, ctx)
                If s.AssignmentKind <> AssignmentKind.Equals Then
                    Dim t2 As New Translator(Me, ctx)
                    Dim op = Translator.AssignOp(s.AssignmentKind)
                    v = Scalar("SELECT " & t2.Combine(s.Variable, op, s.Expression), t2, ctx)
                End If
                SetVar(ctx, name, v)
            Case TypeOf st Is IfStatement
                Dim i = DirectCast(st, IfStatement)
                If Test(i.Predicate, ctx) Then
                    Return Exec(i.ThenStatement, ctx)
                ElseIf i.ElseStatement IsNot Nothing Then
                    Return Exec(i.ElseStatement, ctx)
                End If
            Case TypeOf st Is WhileStatement
                Dim w = DirectCast(st, WhileStatement)
                While Test(w.Predicate, ctx)
                    Dim f = Exec(w.Statement, ctx)
                    If f = Flow.Break Then Exit While
                    If f = Flow.Return Then Return f
                End While
            Case TypeOf st Is BeginEndBlockStatement
                Return ExecList(DirectCast(st, BeginEndBlockStatement).StatementList.Statements, ctx)
            Case TypeOf st Is BreakStatement
                Return Flow.Break
            Case TypeOf st Is ContinueStatement
                Return Flow.Continue
            Case TypeOf st Is ReturnStatement
                Dim r = DirectCast(st, ReturnStatement)
                If r.Expression IsNot Nothing Then ctx.ReturnValue = CInt(Conv("int", Eval(r.Expression, ctx), Nothing, ""))
                Return Flow.Return
            Case TypeOf st Is ExecuteStatement
                ExecSpec(DirectCast(st, ExecuteStatement).ExecuteSpecification, ctx)
            Case TypeOf st Is PrintStatement
                Out.Add(CStr(Conv("nvarchar", Eval(DirectCast(st, PrintStatement).Expression, ctx), Nothing, "")))
            Case TypeOf st Is RaiseErrorStatement
                Dim r = DirectCast(st, RaiseErrorStatement)
                Dim msg = CStr(Conv("nvarchar", Eval(r.FirstParameter, ctx), Nothing, ""))
                Dim sev = CInt(Conv("int", Eval(r.SecondParameter, ctx), Nothing, ""))
                ' Arguments after the severity are not substituted into %s or %d placeholders as
                ' SQL Server does, and the error number is always 50000.
                If sev > 10 Then Throw New TsqlError(50000, msg)
                Out.Add(msg)
            Case TypeOf st Is ThrowStatement
                Dim t = DirectCast(st, ThrowStatement)
                ' A bare THROW raises 50000 with the caught message, where SQL Server re-raises
                ' the caught error with its own number.
                If t.Message Is Nothing Then Throw New TsqlError(50000, ctx.ErrMsg)
                Throw New TsqlError(CInt(Conv("int", Eval(t.ErrorNumber, ctx), Nothing, "")), CStr(Eval(t.Message, ctx)))
            Case TypeOf st Is BeginTransactionStatement
                If TranCount = 0 Then Exec1("BEGIN")
                TranCount += 1
            Case TypeOf st Is CommitTransactionStatement
                If TranCount = 1 AndAlso InTran() Then Exec1("COMMIT")
                ' COMMIT with no open transaction passes silently here, where SQL Server raises
                ' error 3902.
                TranCount = Math.Max(0, TranCount - 1)
            Case TypeOf st Is RollbackTransactionStatement
                If InTran() Then Exec1("ROLLBACK")
                TranCount = 0
            Case TypeOf st Is TryCatchStatement
                Dim t = DirectCast(st, TryCatchStatement)
                Try
                    Return ExecList(t.TryStatements.Statements, ctx)
                Catch ex As TsqlError
                    ctx.ErrMsg = ex.Message
                    Return ExecList(t.CatchStatements.Statements, ctx)
                End Try
            Case TypeOf st Is DbccStatement
                Dim d = DirectCast(st, DbccStatement)
                ' DBCC CHECKIDENT acts only when a new value follows RESEED; with fewer arguments
                ' it does nothing here, where SQL Server reports or corrects the current identity
                ' value.
                If d.Command = DbccCommand.CheckIdent AndAlso d.Literals.Count >= 3 AndAlso CLng(Scalar1("SELECT count(*) FROM sqlite_master WHERE name='sqlite_sequence'")) > 0 Then
                    Exec1("UPDATE sqlite_sequence SET seq=@v0 WHERE name=@v1", Conv("bigint", Eval(d.Literals(2).Value, ctx), Nothing, ""), CStr(Eval(d.Literals(0).Value, ctx)).Trim("["c, "]"c))
                End If
            Case TypeOf st Is BackupDatabaseStatement
                ' BACKUP DATABASE ... TO DISK=file: a copy of the database file, replacing an older one
                Dim file = CStr(Conv("nvarchar", Eval(DirectCast(st, BackupDatabaseStatement).Devices(0).PhysicalDevice, ctx), Nothing, ""))
                ' An existing file is replaced, where SQL Server by default appends a new backup
                ' set to it.
                If IO.File.Exists(file) Then IO.File.Delete(file)
                Exec1("VACUUM INTO @v0", file)
            Case TypeOf st Is RestoreStatement
                ' RESTORE DATABASE ... FROM DISK=file: the copy's pages written over the database
                Dim file = CStr(Conv("nvarchar", Eval(DirectCast(st, RestoreStatement).Devices(0).PhysicalDevice, ctx), Nothing, ""))
                If Not IO.File.Exists(file) Then Throw New TsqlError(3201, "Cannot open backup device '" & file & "'.")
                Using src As New SqliteConnection("Data Source=" & file & ";Mode=ReadOnly;Pooling=False")
                    src.Open()
                    src.BackupDatabase(Cn)
                End Using
                SyncLock Db
                    LoadCols()
                    Db.Procs.Clear()
                End SyncLock
            ' ALTER DATABASE ... SET options are accepted and ignored.
            Case TypeOf st Is AlterDatabaseSetStatement
            Case TypeOf st Is DeclareCursorStatement
                Dim d = DirectCast(st, DeclareCursorStatement)
                ctx.Cursors(d.Name.Value) = Tuple.Create(d.CursorDefinition.Select, CType(Nothing, List(Of Object())))
            Case TypeOf st Is OpenCursorStatement
                Dim nm = DirectCast(st, OpenCursorStatement).Cursor.Name.Value
                Dim cols As New List(Of ColDef)
                Dim sql = tr.SelectSql(ctx.Cursors(nm).Item1, cols)
                ' The query runs once at OPEN and its rows are kept, so later changes to the
                ' tables are not seen, as with a STATIC cursor.
                ctx.Cursors(nm) = Tuple.Create(ctx.Cursors(nm).Item1, Rows(sql, tr, ctx, Nothing))
            Case TypeOf st Is FetchCursorStatement
                Dim f = DirectCast(st, FetchCursorStatement)
                Dim rows = ctx.Cursors(f.Cursor.Name.Value).Item2
                If rows Is Nothing OrElse rows.Count = 0 Then
                    FetchStatus = -1
                Else
                    FetchStatus = 0
                    ' Each FETCH takes the next row whatever direction it names (PRIOR, FIRST,
                    ' ABSOLUTE), and without INTO the row is dropped rather than returned as a
                    ' result set as SQL Server does.
                    For i = 0 To f.IntoVariables.Count - 1 : SetVar(ctx, f.IntoVariables(i).Name, rows(0)(i)) : Next
                    rows.RemoveAt(0)
                End If
            ' CLOSE keeps the cursor's rows, so a later FETCH still reads them, where SQL Server
            ' raises an error for a closed cursor.
            Case TypeOf st Is CloseCursorStatement
            Case TypeOf st Is DeallocateCursorStatement
                ctx.Cursors.Remove(DirectCast(st, DeallocateCursorStatement).Cursor.Name.Value)
            Case Else
                Throw New TsqlError(102, "Statement not supported by the SQL Server stand-in: " & st.GetType().Name)
        End Select
        Return Flow.Normal
    End Function

    Private Shared Function Fragment(f As TSqlFragment, ctx As Ctx) As String
        Return ctx.Text.Substring(f.StartOffset, f.FragmentLength)
    End Function

    Private Sub ExecSpec(spec As ExecuteSpecification, ctx As Ctx)
        Dim pr = TryCast(spec.ExecutableEntity, ExecutableProcedureReference)
        If pr Is Nothing Then
            Dim sl = DirectCast(spec.ExecutableEntity, ExecutableStringList)
            Dim sql = String.Concat(sl.Strings.Select(Function(x) CStr(Conv("nvarchar", Eval(x, ctx), Nothing, ""))))
            RunBatch(sql, Nothing)
            Return
        End If
        Dim name = Translator.TableName(pr.ProcedureReference.ProcedureReference.Name)
        Dim args As New List(Of Tuple(Of String, Object, Boolean))
        For Each p In pr.Parameters
            Dim word = TryCast(p.ParameterValue, ColumnReferenceExpression)
            Dim v = If(word IsNot Nothing AndAlso word.MultiPartIdentifier?.Count = 1, CObj(word.MultiPartIdentifier(0).Value), Eval(p.ParameterValue, ctx))
            args.Add(Tuple.Create(If(p.Variable?.Name, ""), v, p.IsOutput))
        Next
        Dim ret = 0
        Dim outs As Dictionary(Of Integer, Tuple(Of String, Object))
        If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim types = ParseDecl(If(args.Count > 1, CStr(args(1).Item2), ""))
            Dim vars As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
            For i = 2 To args.Count - 1
                Dim nm = If(args(i).Item1 <> "", args(i).Item1, types(i - 2).Item1)
                Dim t = types.Find(Function(x) String.Equals(x.Item1, nm, StringComparison.OrdinalIgnoreCase))?.Item2
                vars(nm) = New Variable With {.Type = If(t, ""), .Value = args(i).Item2}
            Next
            ' OUTPUT parameters of sp_executesql are not copied back to the caller's variables and
            ' EXEC @r = sp_executesql leaves @r unset, unlike SQL Server.
            RunBatch(CStr(args(0).Item2), vars)
            Return
        End If
        outs = CallProc(name, args, ret)
        For Each kv In outs
            Dim p = pr.Parameters(kv.Key)
            Dim vr = TryCast(p.ParameterValue, VariableReference)
            If p.IsOutput AndAlso vr IsNot Nothing Then SetVar(ctx, vr.Name, kv.Value.Item2)
        Next
        If spec.Variable IsNot Nothing Then SetVar(ctx, spec.Variable.Name, CLng(ret))
    End Sub

    Private Sub RunSelect(sel As SelectStatement, ctx As Ctx)
        Dim tr As New Translator(Me, ctx)
        Dim qs = TryCast(sel.QueryExpression, QuerySpecification)
        If qs IsNot Nothing AndAlso qs.SelectElements.Any(Function(e) TypeOf e Is SelectSetVariable) Then
            Dim cols As New List(Of ColDef)
            Dim rows = Me.Rows(tr.SelectSql(sel, cols), tr, ctx, Nothing)
            Dim sets = qs.SelectElements.Cast(Of SelectSetVariable)().ToList()
            For Each r In rows
                For i = 0 To sets.Count - 1
                    Dim v = r(i)
                    If sets(i).AssignmentKind = AssignmentKind.AddEquals Then v = Functions.TAdd(GetVar(sets(i).Variable.Name, ctx), r(i))
                    SetVar(ctx, sets(i).Variable.Name, v)
                Next
            Next
            RowCount = rows.Count
            Return
        End If
        Dim outCols As New List(Of ColDef)
        Dim sql = tr.SelectSql(sel, outCols)
        If sel.Into IsNot Nothing Then
            Dim name = Translator.TableName(sel.Into)
            If outCols.Contains(Nothing) Then ' column types come from the rows themselves
                Dim rs = Query(sql, tr, ctx, outCols)
                tr.CreateTable(name, rs.Names.Select(Function(n, i) New ColDef(n, rs.Types(i))).ToList())
                Dim marks = String.Join(",", rs.Names.Select(Function(n, i) "@v" & i))
                For Each r In rs.Rows : Exec1("INSERT INTO " & Translator.Q(name) & " VALUES(" & marks & ")", r.Select(Function(x) ToNative(x)).ToArray()) : Next
                Count(&HC3, rs.Rows.Count)
                Return
            End If
            tr.CreateTable(name, outCols)
            Count(&HC3, NonQuery("INSERT INTO " & Translator.Q(name) & " " & sql, tr, ctx))
        Else
            Dim rs = Query(sql, tr, ctx, outCols)
            RowCount = rs.Rows.Count
            Out.Add(rs)
        End If
    End Sub

    ' ---------- values ----------
    Public Shared Function BaseType(t As String) As String
        If t Is Nothing Then Return ""
        Dim i = t.IndexOf("("c)
        Return If(i >= 0, t.Substring(0, i), t).Trim().ToLowerInvariant()
    End Function

    Public Shared Function Scale(t As String) As Integer
        Dim b = BaseType(t)
        If b = "money" OrElse b = "smallmoney" Then Return 4
        Dim m = Text.RegularExpressions.Regex.Match(t, "\(\s*\d+\s*,\s*(\d+)\s*\)")
        Return If(m.Success, CInt(m.Groups(1).Value), 0)
    End Function

    Public Shared Function IsDate(t As String) As Boolean
        Dim b = BaseType(t)
        Return b = "datetime" OrElse b = "date" OrElse b = "smalldatetime" OrElse b = "datetime2"
    End Function

    Public Shared Function IsText(t As String) As Boolean
        Select Case BaseType(t)
            Case "nvarchar", "varchar", "char", "nchar", "text", "ntext", "sysname", "xml", "uniqueidentifier" : Return True
        End Select
        Return False
    End Function

    Public Shared Function DStr(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    ''' <summary>.NET value from the client as a SQLite value.</summary>
    Public Shared Function ToNative(v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return DStr(CDate(v))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is Long Then Return CLng(v)
        If TypeOf v Is Decimal OrElse TypeOf v Is Single OrElse TypeOf v Is Double Then Return CDbl(v)
        If TypeOf v Is Guid Then Return v.ToString().ToUpperInvariant()
        Return v
    End Function

    ''' <summary>SQLite value as the .NET value SqlClient expects for the SQL type.</summary>
    Public Shared Function ToNet(t As String, v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Select Case BaseType(t)
            Case "int", "smallint", "tinyint", "bigint", "bit", "float", "real", "money", "smallmoney", "decimal", "numeric", "datetime", "date", "smalldatetime", "datetime2", "time"
                Dim c = Conv(t, v, Nothing, "")
                If TypeOf c Is DBNull Then Return c
                Select Case BaseType(t)
                    Case "bit" : Return CLng(c) <> 0
                    Case "float", "real" : Return CDbl(c)
                    Case "money", "smallmoney", "decimal", "numeric" : Return CDec(CDbl(c))
                    ' A time column comes back as a DateTime on 1900-01-01, while SqlClient gives
                    ' a TimeSpan for SQL Server's time type.
                    Case "datetime", "date", "smalldatetime", "datetime2", "time" : Return DateTime.ParseExact(CStr(c), "yyyy-MM-dd HH:mm:ss.fff", Inv)
                    Case Else : Return CLng(c)
                End Select
            Case "uniqueidentifier"
                Dim g As Guid
                Return If(Guid.TryParse(CStr(v), g), CObj(g), DBNull.Value)
            Case "varbinary", "binary", "image", "timestamp", "rowversion"
                Return If(TypeOf v Is Byte(), v, Text.Encoding.UTF8.GetBytes(Convert.ToString(v, Inv)))
            Case Else
                Return Conv("nvarchar", v, Nothing, "")
        End Select
    End Function

    Public Shared Function ParseDate(v As Object, Optional style As Object = Nothing) As DateTime
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return New DateTime(1900, 1, 1).AddDays(CDbl(v))
        Dim s = Convert.ToString(v, Inv).Trim()
        If s = "" Then Return New DateTime(1900, 1, 1)
        Dim d As DateTime
        Dim fmts = {"yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyyMMdd", "yyyy-MM-ddTHH:mm:ss.fff", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm", "yyyyMMdd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF"}
        If DateTime.TryParseExact(s, fmts, Inv, DateTimeStyles.None, d) Then Return d
        If style IsNot Nothing AndAlso Not TypeOf style Is DBNull Then
            Dim sf = Functions.StyleFormat(CInt(style))
            If sf IsNot Nothing AndAlso DateTime.TryParseExact(s, sf, Inv, DateTimeStyles.None, d) Then Return d
            If {103, 3, 104, 4, 105, 5}.Contains(CInt(style)) AndAlso DateTime.TryParse(s, CultureInfo.GetCultureInfo("fr-FR"), DateTimeStyles.None, d) Then Return d
        End If
        If DateTime.TryParse(s, CultureInfo.GetCultureInfo("en-US"), DateTimeStyles.None, d) Then Return d
        Throw New TsqlError(241, "Conversion failed when converting date and/or time from character string.")
    End Function

    ''' <summary>T-SQL CONVERT/CAST into SQLite storage: dates as 'yyyy-MM-dd HH:mm:ss.fff', numbers as Long/Double.</summary>
    Public Shared Function Conv(t As String, v As Object, style As Object, src As String) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Dim bt = BaseType(t)
        Select Case bt
            Case "int", "bigint", "smallint", "tinyint"
                If TypeOf v Is Long Then Return v
                If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
                ' Binary values convert to 0 here, where SQL Server reads the bytes as the
                ' integer.
                If TypeOf v Is Byte() Then Return 0L
                Dim s = CStr(v).Trim()
                Dim l As Long
                If Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, l) Then Return l
                If IsDate(src) Then Return CLng(Math.Round((ParseDate(s) - New DateTime(1900, 1, 1)).TotalDays))
                If s = "" Then Return 0L
                Throw New TsqlError(245, "Conversion failed when converting the nvarchar value '" & s & "' to data type " & bt & ".")
            Case "bit"
                If TypeOf v Is Long OrElse TypeOf v Is Double Then Return If(CDbl(v) <> 0, 1L, 0L)
                Dim s = CStr(v).Trim()
                If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1L
                If s.Equals("false", StringComparison.OrdinalIgnoreCase) OrElse s = "" Then Return 0L
                Dim d As Double
                If Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return If(d <> 0, 1L, 0L)
                Throw New TsqlError(245, "Conversion failed when converting the nvarchar value '" & s & "' to data type bit.")
            Case "float", "real", "decimal", "numeric", "money", "smallmoney"
                Dim d As Double
                If TypeOf v Is Long OrElse TypeOf v Is Double Then
                    d = CDbl(v)
                ElseIf TypeOf v Is Byte() Then
                    d = 0
                ElseIf IsDate(src) Then
                    d = (ParseDate(v) - New DateTime(1900, 1, 1)).TotalDays
                Else
                    Dim s = CStr(v).Trim()
                    If s = "" AndAlso (bt = "float" OrElse bt = "real") Then Return 0.0
                    If Not Double.TryParse(s, NumberStyles.Float, Inv, d) Then Throw New TsqlError(8114, "Error converting data type nvarchar to " & bt & ".")
                End If
                If bt = "float" OrElse bt = "real" Then Return d
                ' Decimal and money values are rounded to the scale and then kept as Double: 2.345
                ' as decimal(10,2) gives 2.35. The precision is not checked, and digits beyond a
                ' Double's 15 or so are lost, where SQL Server stores exact decimals and raises an
                ' overflow past the precision.
                Return CDbl(Math.Round(CDec(d), Scale(t), MidpointRounding.AwayFromZero))
            Case "datetime", "date", "smalldatetime", "datetime2", "time"
                Dim d = ParseDate(v, style)
                If bt = "date" Then d = d.Date
                If bt = "smalldatetime" Then d = New DateTime(d.Year, d.Month, d.Day, d.Hour, d.Minute, 0).AddMinutes(If(d.Second >= 30, 1, 0))
                If bt = "time" Then d = New DateTime(1900, 1, 1) + d.TimeOfDay
                Return DStr(d)
            Case "varbinary", "binary", "image", "timestamp", "rowversion"
                If TypeOf v Is Byte() Then Return v
                ' Text becomes UTF-16 bytes whatever its source type, where SQL Server uses one
                ' byte per character for varchar.
                If TypeOf v Is String Then Return Text.Encoding.Unicode.GetBytes(CStr(v))
                ' Numbers become eight bytes in BitConverter order, low byte first on
                ' little-endian machines, where SQL Server gives the source type's size with the
                ' high byte first.
                Return BitConverter.GetBytes(CLng(v))
            Case "", "sql_variant"
                Return v
            Case Else
                Dim s As String
                If TypeOf v Is Byte() Then
                    s = Text.Encoding.Unicode.GetString(DirectCast(v, Byte()))
                ElseIf TypeOf v Is Double Then
                    Dim d = CDbl(v)
                    Dim sb = BaseType(src)
                    If sb = "money" OrElse sb = "smallmoney" Then
                        s = d.ToString("0.00", Inv)
                    ElseIf sb = "decimal" OrElse sb = "numeric" Then
                        s = d.ToString("F" & Scale(src), Inv)
                    ElseIf sb = "float" OrElse sb = "real" Then
                        s = d.ToString("G6", Inv).Replace("E+0", "e+00").Replace("E-0", "e-00")
                    Else
                        s = d.ToString("0.##########", Inv)
                    End If
                ElseIf TypeOf v Is Long Then
                    s = CLng(v).ToString(Inv)
                Else
                    s = CStr(v)
                    If IsDate(src) OrElse (src = "" AndAlso style IsNot Nothing AndAlso Not TypeOf style Is DBNull AndAlso Text.RegularExpressions.Regex.IsMatch(s, "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\.\d{3}$")) Then
                        s = Functions.FormatDate(ParseDate(s), If(style Is Nothing OrElse TypeOf style Is DBNull, 0, CInt(style)))
                    End If
                End If
                Dim m = Text.RegularExpressions.Regex.Match(t, "\(\s*(\d+)\s*\)")
                ' A length in the type cuts the text, so 'abcdef' as char(3) gives 'abc'. A type
                ' without a length is never cut, where SQL Server's CAST and CONVERT cut varchar
                ' and nvarchar without a length at 30 characters.
                If m.Success AndAlso s.Length > CInt(m.Groups(1).Value) Then s = s.Substring(0, CInt(m.Groups(1).Value))
                Return s
        End Select
    End Function
End Class
