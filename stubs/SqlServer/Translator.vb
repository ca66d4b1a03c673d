' Stands in for Microsoft SQL Server: turns ScriptDom T-SQL statements into SQLite SQL with T-SQL meaning and result types.
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Public Class Translator
    Private ReadOnly S As Session
    Private ReadOnly C As Ctx
    ''' <summary>Variables used by the generated SQL, bound as @v0, @v1 ...</summary>
    Public Vars As New List(Of String)
    Private ReadOnly Scopes As New List(Of List(Of Src))
    Private ReadOnly Ctes As New Dictionary(Of String, List(Of ColDef))(StringComparer.OrdinalIgnoreCase)
    Private wrapTypes As List(Of String)

    Private Class Src
        Public [Alias] As String, Name As String, Cols As List(Of ColDef)
    End Class

    Public Sub New(s As Session, c As Ctx)
        Me.S = s : Me.C = c
    End Sub

    Public Shared Function Q(id As String) As String
        Return """" & id.Replace("""", """""") & """"
    End Function

    Private Shared Function Lit(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    Public Shared Function TableName(o As SchemaObjectName) As String
        Dim n = o.BaseIdentifier.Value
        If o.SchemaIdentifier IsNot Nothing AndAlso o.SchemaIdentifier.Value.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase) Then Return "INFORMATION_SCHEMA." & n.ToUpperInvariant()
        If o.SchemaIdentifier IsNot Nothing AndAlso o.SchemaIdentifier.Value.Equals("sys", StringComparison.OrdinalIgnoreCase) Then Return "sys." & n.ToLowerInvariant()
        Return n
    End Function

    Public Shared Function TypeStr(d As DataTypeReference) As String
        Dim sd = TryCast(d, SqlDataTypeReference)
        If sd Is Nothing Then
            Dim n = d.Name.BaseIdentifier.Value.ToLowerInvariant()
            Return If(n = "sysname", "nvarchar(128)", n)
        End If
        Dim t = sd.SqlDataTypeOption.ToString().ToLowerInvariant()
        If sd.Parameters.Count > 0 Then t &= "(" & String.Join(",", sd.Parameters.Select(Function(p) If(TypeOf p Is MaxLiteral, "max", p.Value))) & ")"
        Return t
    End Function

    Private Function V(name As String) As String
        Dim i = Vars.FindIndex(Function(x) String.Equals(x, name, StringComparison.OrdinalIgnoreCase))
        If i < 0 Then Vars.Add(name) : i = Vars.Count - 1
        Return "@v" & i
    End Function

    Private Function VarType(name As String) As String
        If C.Vars.ContainsKey(name) Then Return C.Vars(name).Type
        Select Case name.ToLowerInvariant()
            Case "@@identity" : Return "numeric(38,0)"
            Case "@@servername", "@@version", "@@error_message" : Return "nvarchar"
        End Select
        Return "int"
    End Function

    ''' <summary>
    ''' Date and time types fall to rank 0 here, as text types do, so Higher lets any numeric type
    ''' win over a date. In SQL Server's type precedence, the date and time types rank above float.
    ''' </summary>
    Private Shared Function Rank(t As String) As Integer
        Select Case Session.BaseType(t)
            Case "float", "real" : Return 7
            Case "decimal", "numeric" : Return 6
            Case "money", "smallmoney" : Return 5
            Case "bigint" : Return 4
            Case "int" : Return 3
            Case "smallint", "tinyint" : Return 2
            Case "bit" : Return 1
        End Select
        Return 0
    End Function

    Private Shared Function Higher(a As String, b As String) As String
        Return If(Rank(a) >= Rank(b), a, b)
    End Function

    ' ---------- queries ----------
    Public Function SelectSql(sel As SelectStatement, cols As List(Of ColDef)) As String
        Dim w = ""
        If sel.WithCtesAndXmlNamespaces IsNot Nothing Then
            Dim parts As New List(Of String)
            For Each cte In sel.WithCtesAndXmlNamespaces.CommonTableExpressions
                Dim cc As New List(Of ColDef)
                Dim cq = Query(cte.QueryExpression, cc)
                For i = 0 To Math.Min(cte.Columns.Count, cc.Count) - 1 : cc(i) = New ColDef(cte.Columns(i).Value, cc(i)?.Type) : Next
                Ctes(cte.ExpressionName.Value) = If(cc.Contains(Nothing), Nothing, cc)
                parts.Add(Q(cte.ExpressionName.Value) & If(cte.Columns.Count > 0, "(" & String.Join(",", cte.Columns.Select(Function(x) Q(x.Value))) & ")", "") & " AS (" & cq & ")")
            Next
            w = "WITH " & String.Join(", ", parts) & " "
        End If
        Return w & Query(sel.QueryExpression, cols)
    End Function

    Public Function Query(q As QueryExpression, cols As List(Of ColDef)) As String
        Dim sql As String
        If TypeOf q Is QuerySpecification Then Return Spec(DirectCast(q, QuerySpecification), cols)
        If TypeOf q Is BinaryQueryExpression Then
            Dim b = DirectCast(q, BinaryQueryExpression)
            Dim c2 As New List(Of ColDef)
            Dim op = If(b.BinaryQueryExpressionType = BinaryQueryExpressionType.Union, "UNION", If(b.BinaryQueryExpressionType = BinaryQueryExpressionType.Except, "EXCEPT", "INTERSECT")) & If(b.All, " ALL", "")
            sql = Part(b.FirstQueryExpression, cols) & " " & op & " " & Part(b.SecondQueryExpression, c2)
            For i = 0 To Math.Min(cols.Count, c2.Count) - 1
                If cols(i) IsNot Nothing AndAlso c2(i) IsNot Nothing AndAlso (cols(i).Type = "" OrElse (Rank(c2(i).Type) > Rank(cols(i).Type) AndAlso Rank(cols(i).Type) > 0)) Then cols(i) = New ColDef(cols(i).Name, c2(i).Type)
            Next
        Else
            sql = "SELECT * FROM (" & Query(DirectCast(q, QueryParenthesisExpression).QueryExpression, cols) & ")"
        End If
        If q.OrderByClause IsNot Nothing Then ' a UNION is ordered by its result columns
            sql &= " ORDER BY " & String.Join(", ", q.OrderByClause.OrderByElements.Select(Function(e) If(TypeOf e.Expression Is ColumnReferenceExpression,
                Translator.Q(DirectCast(e.Expression, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value), Expr(e.Expression, Nothing)) & If(e.SortOrder = SortOrder.Descending, " DESC", "")))
        End If
        Return sql
    End Function

    Private Function Part(q As QueryExpression, cols As List(Of ColDef)) As String
        Dim s = Query(q, cols)
        Dim qs = TryCast(q, QuerySpecification)
        If TypeOf q Is QueryParenthesisExpression OrElse (qs IsNot Nothing AndAlso (qs.TopRowFilter IsNot Nothing OrElse qs.OrderByClause IsNot Nothing)) Then Return "SELECT * FROM (" & s & ")"
        Return s
    End Function

    Private Function OrderBy(o As OrderByClause) As String
        Return " ORDER BY " & String.Join(", ", o.OrderByElements.Select(Function(e) Expr(e.Expression, Nothing) & If(e.SortOrder = SortOrder.Descending, " DESC", "")))
    End Function

    Private Function Spec(qs As QuerySpecification, cols As List(Of ColDef)) As String
        Dim wrapT = wrapTypes
        wrapTypes = Nothing
        Scopes.Add(New List(Of Src))
        Dim from = ""
        If qs.FromClause IsNot Nothing Then from = " FROM " & String.Join(", ", qs.FromClause.TableReferences.Select(Function(t) TableRef(t)))
        Dim items As New List(Of String)
        For Each el In qs.SelectElements
            If TypeOf el Is SelectScalarExpression Then
                Dim se = DirectCast(el, SelectScalarExpression)
                Dim t = ""
                Dim x = Expr(se.Expression, t)
                Dim name = If(se.ColumnName?.Value, "")
                Dim cr = TryCast(se.Expression, ColumnReferenceExpression)
                If name = "" AndAlso cr IsNot Nothing AndAlso cr.MultiPartIdentifier IsNot Nothing Then name = cr.MultiPartIdentifier.Identifiers.Last().Value
                If wrapT IsNot Nothing AndAlso items.Count < wrapT.Count Then x = Wrap(x, wrapT(items.Count), t)
                items.Add(x & If(name <> "", " AS " & Q(name), ""))
                cols.Add(New ColDef(name, t))
            ElseIf TypeOf el Is SelectStarExpression Then
                Dim st = DirectCast(el, SelectStarExpression)
                Dim qual = st.Qualifier?.Identifiers.Last().Value
                Dim srcs = Scopes.Last().Where(Function(sr) qual Is Nothing OrElse String.Equals(sr.Alias, qual, StringComparison.OrdinalIgnoreCase)).ToList()
                If srcs.Count = 0 OrElse srcs.Any(Function(sr) sr.Cols Is Nothing) Then
                    items.Add(If(qual Is Nothing, "*", Q(qual) & ".*"))
                    cols.Add(Nothing)
                Else
                    For Each sr In srcs
                        For Each cd In sr.Cols
                            items.Add(Q(sr.Alias) & "." & Q(cd.Name) & " AS " & Q(cd.Name))
                            cols.Add(New ColDef(cd.Name, cd.Type))
                        Next
                    Next
                End If
            Else
                Dim sv = DirectCast(el, SelectSetVariable)
                Dim t = ""
                items.Add(Expr(sv.Expression, t))
                cols.Add(New ColDef(sv.Variable.Name, t))
            End If
        Next
        Dim sql = "SELECT " & If(qs.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "") & String.Join(", ", items) & from
        If qs.WhereClause IsNot Nothing Then sql &= " WHERE " & Bool(qs.WhereClause.SearchCondition)
        If qs.GroupByClause IsNot Nothing Then sql &= " GROUP BY " & String.Join(", ", qs.GroupByClause.GroupingSpecifications.Select(Function(g) Expr(DirectCast(g, ExpressionGroupingSpecification).Expression, Nothing)))
        If qs.HavingClause IsNot Nothing Then sql &= " HAVING " & Bool(qs.HavingClause.SearchCondition)
        If qs.OrderByClause IsNot Nothing Then sql &= OrderBy(qs.OrderByClause)
        ' A TOP ... PERCENT filter adds no LIMIT, so every row comes back. SQL Server returns only
        ' that share of the rows. WITH TIES is not applied either.
        If qs.TopRowFilter IsNot Nothing AndAlso Not qs.TopRowFilter.Percent Then sql &= " LIMIT " & Expr(qs.TopRowFilter.Expression, Nothing)
        If qs.OffsetClause IsNot Nothing Then
            If qs.TopRowFilter Is Nothing Then sql &= " LIMIT " & Expr(qs.OffsetClause.FetchExpression, Nothing)
            sql &= " OFFSET " & Expr(qs.OffsetClause.OffsetExpression, Nothing)
        End If
        Scopes.RemoveAt(Scopes.Count - 1)
        Return sql
    End Function

    Private Function AddSrc(name As String, [alias] As String, cols As List(Of ColDef)) As String
        Scopes.Last().Add(New Src With {.Alias = If([alias], name), .Name = name, .Cols = cols})
        Return Q(name) & If([alias] IsNot Nothing, " AS " & Q([alias]), "")
    End Function

    Private Function RealName(name As String) As String
        If name.StartsWith("@") AndAlso C.TableVars.ContainsKey(name) Then Return C.TableVars(name)
        Return name
    End Function

    Private Function TableRef(t As TableReference) As String
        Select Case True
            Case TypeOf t Is NamedTableReference
                Dim n = DirectCast(t, NamedTableReference)
                Dim name = TableName(n.SchemaObject)
                Return AddSrc(name, n.Alias?.Value, If(Ctes.ContainsKey(name), Ctes(name), S.Columns(name)))
            Case TypeOf t Is VariableTableReference
                Dim n = DirectCast(t, VariableTableReference)
                Dim name = RealName(n.Variable.Name)
                Return AddSrc(name, If(n.Alias?.Value, n.Variable.Name), S.Columns(name))
            Case TypeOf t Is QualifiedJoin
                Dim j = DirectCast(t, QualifiedJoin)
                Dim kind = Select_(j.QualifiedJoinType)
                Dim second = TableRef(j.SecondTableReference) ' a join nested on the right (A JOIN B JOIN C ON .. ON ..) keeps its own ON
                If TypeOf j.SecondTableReference Is JoinTableReference Then second = "(" & second & ")"
                Return TableRef(j.FirstTableReference) & " " & kind & " " & second & " ON " & Bool(j.SearchCondition)
            Case TypeOf t Is UnqualifiedJoin
                Dim j = DirectCast(t, UnqualifiedJoin)
                If j.UnqualifiedJoinType <> UnqualifiedJoinType.CrossJoin Then Throw New TsqlError(102, "CROSS/OUTER APPLY is not supported by the SQL Server stand-in.")
                Return TableRef(j.FirstTableReference) & " CROSS JOIN " & TableRef(j.SecondTableReference)
            Case TypeOf t Is QueryDerivedTable
                Dim d = DirectCast(t, QueryDerivedTable)
                Dim cc As New List(Of ColDef)
                Dim sub_ = Query(d.QueryExpression, cc)
                For i = 0 To Math.Min(d.Columns.Count, cc.Count) - 1 : cc(i) = New ColDef(d.Columns(i).Value, cc(i)?.Type) : Next
                Scopes.Last().Add(New Src With {.Alias = d.Alias.Value, .Name = d.Alias.Value, .Cols = If(cc.Contains(Nothing), Nothing, cc)})
                Return "(" & sub_ & ") AS " & Q(d.Alias.Value)
            Case TypeOf t Is JoinParenthesisTableReference
                Return "(" & TableRef(DirectCast(t, JoinParenthesisTableReference).Join) & ")"
        End Select
        Throw New TsqlError(102, "Table source not supported by the SQL Server stand-in: " & t.GetType().Name)
    End Function

    Private Shared Function Select_(k As QualifiedJoinType) As String
        Select Case k
            Case QualifiedJoinType.LeftOuter : Return "LEFT JOIN"
            Case QualifiedJoinType.RightOuter : Return "RIGHT JOIN"
            Case QualifiedJoinType.FullOuter : Return "FULL JOIN"
        End Select
        Return "JOIN"
    End Function

    ' ---------- expressions ----------
    Private Function ColRef(c As ColumnReferenceExpression, ByRef t As String) As String
        If c.ColumnType = ColumnType.Wildcard Then t = "int" : Return "*"
        If c.ColumnType = ColumnType.IdentityCol OrElse c.ColumnType = ColumnType.PseudoColumnIdentity Then ' $IDENTITY
            For Each sr In Scopes.Last()
                Dim cd = sr.Cols?.Find(Function(x) x.Ident)
                If cd IsNot Nothing Then t = cd.Type : Return Q(sr.Alias) & "." & Q(cd.Name)
            Next
            Throw New TsqlError(207, "Invalid column name '$IDENTITY'.")
        End If
        If c.MultiPartIdentifier Is Nothing Then Throw New TsqlError(207, "Column form not supported by the SQL Server stand-in: " & c.ColumnType.ToString())
        Dim ids = c.MultiPartIdentifier.Identifiers
        Dim col = ids.Last().Value
        Dim qual = If(ids.Count >= 2, ids(ids.Count - 2).Value, Nothing)
        If qual IsNot Nothing AndAlso qual.StartsWith("@") Then qual = RealName(qual)
        t = ""
        For i = Scopes.Count - 1 To 0 Step -1
            For Each sr In Scopes(i)
                If qual IsNot Nothing AndAlso Not String.Equals(sr.Alias, qual, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim cd = sr.Cols?.Find(Function(x) String.Equals(x.Name, col, StringComparison.OrdinalIgnoreCase))
                If cd IsNot Nothing Then
                    t = cd.Type
                    Return If(qual IsNot Nothing, Q(qual) & ".", "") & Q(col)
                End If
            Next
        Next
        If qual Is Nothing AndAlso ids.Count = 1 AndAlso Scopes.Count = 0 Then
            ' a bare word outside any FROM: T-SQL reads it as a column name; report it like SQL Server
            Throw New TsqlError(207, "Invalid column name '" & col & "'.")
        End If
        Return If(qual IsNot Nothing, Q(qual) & ".", "") & Q(col)
    End Function

    Public Function Expr(e As ScalarExpression, ByRef t As String) As String
        t = ""
        Select Case True
            Case TypeOf e Is ColumnReferenceExpression
                Return ColRef(DirectCast(e, ColumnReferenceExpression), t)
            Case TypeOf e Is IntegerLiteral
                Dim v = DirectCast(e, IntegerLiteral).Value
                ' Any literal of ten or more digits is typed bigint here. SQL Server types a
                ' whole-number constant that fits in int as int and a larger one as decimal, so
                ' 2147483647 is int there and 3000000000 is decimal(10,0).
                t = If(v.Length > 9, "bigint", "int") : Return v
            Case TypeOf e Is NumericLiteral
                Dim v = DirectCast(e, NumericLiteral).Value
                Dim dot = v.IndexOf("."c)
                ' The type always has precision 38 plus the literal's count of decimal places, so
                ' 1.25 gives decimal(38,2). SQL Server uses the count of digits as the precision
                ' and gives decimal(3,2).
                t = "decimal(38," & If(dot >= 0, v.Length - dot - 1, 0) & ")" : Return If(dot >= 0, v, v & ".0")
            Case TypeOf e Is RealLiteral
                t = "float" : Return DirectCast(e, RealLiteral).Value
            Case TypeOf e Is MoneyLiteral
                t = "money" : Return DirectCast(e, MoneyLiteral).Value.TrimStart("$"c)
            Case TypeOf e Is StringLiteral
                ' Every string literal is typed nvarchar here, whereas SQL Server types a literal
                ' without the N prefix as varchar.
                t = "nvarchar" : Return Lit(DirectCast(e, StringLiteral).Value)
            Case TypeOf e Is NullLiteral, TypeOf e Is DefaultLiteral
                Return "NULL"
            Case TypeOf e Is BinaryLiteral
                t = "varbinary"
                Dim hx = DirectCast(e, BinaryLiteral).Value.Substring(2)
                Return "X'" & If(hx.Length Mod 2 = 1, "0", "") & hx & "'"
            Case TypeOf e Is VariableReference
                Dim n = DirectCast(e, VariableReference).Name
                t = VarType(n) : Return V(n)
            Case TypeOf e Is GlobalVariableExpression
                Dim n = DirectCast(e, GlobalVariableExpression).Name
                t = VarType(n) : Return V(n)
            Case TypeOf e Is ParenthesisExpression
                Return "(" & Expr(DirectCast(e, ParenthesisExpression).Expression, t) & ")"
            Case TypeOf e Is UnaryExpression
                Dim u = DirectCast(e, UnaryExpression)
                Dim x = Expr(u.Expression, t)
                Return If(u.UnaryExpressionType = UnaryExpressionType.Negative, "-", If(u.UnaryExpressionType = UnaryExpressionType.BitwiseNot, "~", "")) & x
            Case TypeOf e Is BinaryExpression
                Dim b = DirectCast(e, BinaryExpression)
                Dim ta = "", tb = ""
                Dim a = Expr(b.FirstExpression, ta), c = Expr(b.SecondExpression, tb)
                Return Binary(b.BinaryExpressionType, a, ta, c, tb, t)
            Case TypeOf e Is FunctionCall
                Return Func(DirectCast(e, FunctionCall), t)
            Case TypeOf e Is LeftFunctionCall
                t = "nvarchar" : Return "tleft(" & Args(DirectCast(e, LeftFunctionCall).Parameters) & ")"
            Case TypeOf e Is RightFunctionCall
                t = "nvarchar" : Return "tright(" & Args(DirectCast(e, RightFunctionCall).Parameters) & ")"
            Case TypeOf e Is CastCall
                Dim cc = DirectCast(e, CastCall)
                Return ConvertTo(TypeStr(cc.DataType), cc.Parameter, Nothing, t)
            Case TypeOf e Is ConvertCall
                Dim cc = DirectCast(e, ConvertCall)
                Return ConvertTo(TypeStr(cc.DataType), cc.Parameter, cc.Style, t)
            ' TRY_CAST and TRY_CONVERT produce the same tconvert call as CAST and CONVERT, so a
            ' value that cannot be converted is treated the same by both. SQL Server returns NULL
            ' from the TRY forms instead of raising an error.
            Case TypeOf e Is TryCastCall
                Dim cc = DirectCast(e, TryCastCall)
                Return ConvertTo(TypeStr(cc.DataType), cc.Parameter, Nothing, t)
            Case TypeOf e Is TryConvertCall
                Dim cc = DirectCast(e, TryConvertCall)
                Return ConvertTo(TypeStr(cc.DataType), cc.Parameter, cc.Style, t)
            Case TypeOf e Is SearchedCaseExpression
                Dim sc = DirectCast(e, SearchedCaseExpression)
                Dim sb As New Text.StringBuilder("CASE")
                For Each w In sc.WhenClauses
                    Dim tt = ""
                    sb.Append(" WHEN " & Bool(w.WhenExpression) & " THEN " & Expr(w.ThenExpression, tt))
                    t = CaseType(t, tt)
                Next
                If sc.ElseExpression IsNot Nothing Then
                    Dim tt = ""
                    sb.Append(" ELSE " & Expr(sc.ElseExpression, tt)) : t = CaseType(t, tt)
                End If
                Return sb.Append(" END").ToString()
            Case TypeOf e Is SimpleCaseExpression
                Dim sc = DirectCast(e, SimpleCaseExpression)
                Dim sb As New Text.StringBuilder("CASE " & Expr(sc.InputExpression, Nothing))
                For Each w In sc.WhenClauses
                    Dim tt = ""
                    sb.Append(" WHEN " & Expr(w.WhenExpression, Nothing) & " THEN " & Expr(w.ThenExpression, tt))
                    t = CaseType(t, tt)
                Next
                If sc.ElseExpression IsNot Nothing Then
                    Dim tt = ""
                    sb.Append(" ELSE " & Expr(sc.ElseExpression, tt)) : t = CaseType(t, tt)
                End If
                Return sb.Append(" END").ToString()
            Case TypeOf e Is IIfCall
                Dim ic = DirectCast(e, IIfCall)
                Dim t1 = "", t2 = ""
                Dim r = "CASE WHEN " & Bool(ic.Predicate) & " THEN " & Expr(ic.ThenExpression, t1) & " ELSE " & Expr(ic.ElseExpression, t2) & " END"
                t = CaseType(t1, t2) : Return r
            Case TypeOf e Is ScalarSubquery
                Dim cc As New List(Of ColDef)
                Dim r = "(" & Query(DirectCast(e, ScalarSubquery).QueryExpression, cc) & ")"
                If cc.Count > 0 AndAlso cc(0) IsNot Nothing Then t = cc(0).Type
                Return r
            Case TypeOf e Is CoalesceExpression
                Dim ce = DirectCast(e, CoalesceExpression)
                Dim parts As New List(Of String)
                For Each x In ce.Expressions
                    Dim tt = ""
                    parts.Add(Expr(x, tt)) : t = CaseType(t, tt)
                Next
                Return "coalesce(" & String.Join(", ", parts) & If(parts.Count = 1, ", NULL", "") & ")"
            Case TypeOf e Is NullIfExpression
                Dim n = DirectCast(e, NullIfExpression)
                Return "nullif(" & Expr(n.FirstExpression, t) & ", " & Expr(n.SecondExpression, Nothing) & ")"
            Case TypeOf e Is ParameterlessCall
                Dim p = DirectCast(e, ParameterlessCall)
                ' Only CURRENT_TIMESTAMP is told apart. Every other parameterless call
                ' (CURRENT_USER, SESSION_USER, SYSTEM_USER, USER) gives the fixed text 'dbo',
                ' where SQL Server returns the current user or login name.
                If p.ParameterlessCallType = ParameterlessCallType.CurrentTimestamp Then t = "datetime" : Return "getdate()"
                t = "nvarchar" : Return "'dbo'"
        End Select
        Throw New TsqlError(102, "Expression not supported by the SQL Server stand-in: " & e.GetType().Name)
    End Function

    Private Shared Function CaseType(a As String, b As String) As String
        If a = "" Then Return b
        If b = "" Then Return a
        If Rank(a) > 0 AndAlso Rank(b) > 0 Then Return Higher(a, b)
        Return a
    End Function

    Private Function Binary(k As BinaryExpressionType, a As String, ta As String, b As String, tb As String, ByRef t As String) As String
        Dim na = Rank(ta) > 0, nb = Rank(tb) > 0
        Select Case k
            Case BinaryExpressionType.Add
                If na AndAlso nb Then t = Higher(ta, tb) : Return "(" & a & " + " & b & ")"
                If Session.IsText(ta) AndAlso Session.IsText(tb) Then t = "nvarchar" : Return "(" & a & " || " & b & ")"
                t = If(Session.IsDate(ta) OrElse Session.IsDate(tb), "datetime", If(na, ta, If(nb, tb, If(Session.IsText(ta) OrElse Session.IsText(tb), "nvarchar", ""))))
                Return "tadd(" & a & ", " & b & ")"
            Case BinaryExpressionType.Subtract
                If Session.IsDate(ta) Then t = "datetime" : Return "tadd(" & a & ", -(" & b & "))"
                t = Higher(ta, tb) : Return "(" & a & " - " & b & ")"
            Case BinaryExpressionType.Multiply : t = Higher(ta, tb) : Return "(" & a & " * " & b & ")"
            Case BinaryExpressionType.Divide
                t = Higher(ta, tb)
                ' Money, decimal and float division goes through a REAL cast, so money and decimal
                ' quotients come out as floating point. SQL Server keeps them exact, with a
                ' computed precision and scale.
                If Rank(t) >= 5 Then Return "(CAST(" & a & " AS REAL) / " & b & ")"
                Return "(" & a & " / " & b & ")"
            Case BinaryExpressionType.Modulo : t = Higher(ta, tb) : Return "(" & a & " % " & b & ")"
            Case BinaryExpressionType.BitwiseAnd : t = Higher(ta, tb) : Return "(" & a & " & " & b & ")"
            Case BinaryExpressionType.BitwiseOr : t = Higher(ta, tb) : Return "(" & a & " | " & b & ")"
            Case Else : t = Higher(ta, tb) : Return "((" & a & " | " & b & ") - (" & a & " & " & b & "))"
        End Select
    End Function

    Public Shared Function AssignOp(k As AssignmentKind) As BinaryExpressionType
        Select Case k
            Case AssignmentKind.AddEquals : Return BinaryExpressionType.Add
            Case AssignmentKind.SubtractEquals : Return BinaryExpressionType.Subtract
            Case AssignmentKind.MultiplyEquals : Return BinaryExpressionType.Multiply
            Case AssignmentKind.DivideEquals : Return BinaryExpressionType.Divide
            Case AssignmentKind.ModEquals : Return BinaryExpressionType.Modulo
            Case AssignmentKind.BitwiseAndEquals : Return BinaryExpressionType.BitwiseAnd
            Case AssignmentKind.BitwiseOrEquals : Return BinaryExpressionType.BitwiseOr
        End Select
        Return BinaryExpressionType.BitwiseXor
    End Function

    ''' <summary>SQL for "target op expr" (SET @v += expr, SET col += expr).</summary>
    Public Function Combine(target As ScalarExpression, op As BinaryExpressionType, e As ScalarExpression) As String
        Dim ta = "", tb = "", t = ""
        Dim a = Expr(target, ta), b = Expr(e, tb)
        Return Binary(op, a, ta, b, tb, t)
    End Function

    Private Function Args(ps As IList(Of ScalarExpression)) As String
        Return String.Join(", ", ps.Select(Function(p) Expr(p, Nothing)))
    End Function

    Private Function ConvertTo(type As String, p As ScalarExpression, style As ScalarExpression, ByRef t As String) As String
        Dim src = ""
        Dim x = Expr(p, src)
        t = type
        If Session.IsText(type) AndAlso Not type.Contains("(") Then t = type & "(30)"
        Return "tconvert(" & Lit(t) & ", " & x & ", " & If(style Is Nothing, "NULL", Expr(style, Nothing)) & ", " & Lit(src) & ")"
    End Function

    ''' <summary>Value written into a column of type <paramref name="target"/>: dates and bits are stored in one form.</summary>
    Private Shared Function Wrap(x As String, target As String, src As String) As String
        If target Is Nothing Then Return x
        If Session.IsDate(target) AndAlso Not Session.IsDate(src) Then Return "tconvert(" & Lit(target) & ", " & x & ", NULL, " & Lit(src) & ")"
        If Session.BaseType(target) = "bit" AndAlso Rank(src) = 0 Then Return "tconvert('bit', " & x & ", NULL, " & Lit(src) & ")"
        If Rank(target) > 0 AndAlso Session.BaseType(target) <> "bit" AndAlso (Session.IsText(src) OrElse src = "") AndAlso Not x.StartsWith("'") Then Return "tconvert(" & Lit(target) & ", " & x & ", NULL, " & Lit(src) & ")"
        If Session.IsText(target) AndAlso (Rank(src) >= 5 OrElse Session.IsDate(src)) Then Return "tconvert(" & Lit(target) & ", " & x & ", NULL, " & Lit(src) & ")"
        Return x
    End Function

    Private Function Func(f As FunctionCall, ByRef t As String) As String
        Dim name = f.FunctionName.Value.ToLowerInvariant()
        Dim ps = f.Parameters
        Dim t0 = ""
        Dim a0 = If(ps.Count > 0 AndAlso Not (TypeOf ps(0) Is ColumnReferenceExpression AndAlso DirectCast(ps(0), ColumnReferenceExpression).ColumnType = ColumnType.Wildcard), Nothing, "*")
        Dim r As String = Nothing
        Select Case name
            Case "count", "count_big"
                t = If(name = "count", "int", "bigint")
                r = "count(" & If(f.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "") & If(a0, Expr(ps(0), Nothing)) & ")"
            Case "sum", "avg", "min", "max"
                Dim x = Expr(ps(0), t0)
                r = name & "(" & If(f.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "") & x & ")"
                t = t0
                If name = "sum" AndAlso Rank(t0) <= 3 AndAlso Rank(t0) > 0 Then t = "int"
                ' AVG of decimal(p,s) keeps scale s here, where SQL Server gives decimal(38,
                ' max(s,6)). So AVG over a decimal(10,2) column is typed decimal(38,2) rather than
                ' decimal(38,6).
                If (name = "sum" OrElse name = "avg") AndAlso (Session.BaseType(t0) = "decimal" OrElse Session.BaseType(t0) = "numeric") Then t = "decimal(38," & Session.Scale(t0) & ")"
                ' The integer cast is skipped when an OVER clause is present, so a windowed AVG of
                ' an int column yields a fraction here. SQL Server returns int whether or not OVER
                ' is used.
                If name = "avg" AndAlso Rank(t0) <= 4 AndAlso Rank(t0) > 0 AndAlso f.OverClause Is Nothing Then r = "CAST(" & r & " AS INTEGER)"
            Case "row_number", "rank", "dense_rank", "ntile"
                t = "bigint" : r = name & "(" & Args(ps) & ")"
            Case "isnull"
                Dim t1 = ""
                r = "ifnull(" & Expr(ps(0), t0) & ", " & Expr(ps(1), t1) & ")"
                t = If(t0 = "", t1, t0)
            ' GETUTCDATE and SYSDATETIME translate to the same getdate() call as GETDATE and so
            ' give the same value. SQL Server returns UTC time for GETUTCDATE and a datetime2 for
            ' SYSDATETIME.
            Case "getdate", "getutcdate", "sysdatetime", "current_timestamp"
                t = "datetime" : r = "getdate()"
            Case "datediff", "dateadd", "datepart", "datename"
                Dim part = If(TypeOf ps(0) Is ColumnReferenceExpression, DirectCast(ps(0), ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value, CStr(CObj(ps(0)).Value))
                ' DATEADD is always typed datetime here, whereas SQL Server returns the type of
                ' its date argument, for example date for a date input.
                t = If(name = "dateadd", "datetime", If(name = "datename", "nvarchar", "int"))
                r = name & "(" & Lit(part) & ", " & Args(ps.Skip(1).ToList()) & ")"
            Case "year", "month", "day", "len", "datalength", "charindex", "patindex", "unicode", "ascii", "isnumeric", "isdate"
                t = "int" : r = "t" & name & "(" & Args(ps) & ")"
            Case "left", "right", "substring", "replace", "upper", "lower", "space", "replicate", "stuff", "reverse", "nchar", "char", "str", "concat", "format", "ltrim", "rtrim", "trim"
                t = "nvarchar"
                If name = "format" Then
                    Dim src = ""
                    r = "tformat(" & Expr(ps(0), src) & ", " & Expr(ps(1), Nothing) & ", " & Lit(src) & ")"
                Else
                    r = "t" & name & "(" & Args(ps) & ")"
                End If
            Case "newid"
                t = "uniqueidentifier" : r = "tnewid()"
            Case "round", "abs", "floor", "ceiling", "sign"
                Dim x = Expr(ps(0), t0)
                t = t0
                r = "t" & name & "(" & x & If(ps.Count > 1, ", " & Args(ps.Skip(1).ToList()), "") & ")"
            ' POWER is typed float whatever its inputs. SQL Server returns the type of its first
            ' argument, so POWER(2, 3) is int there.
            Case "power", "sqrt", "exp", "log", "log10", "pi", "rand"
                t = "float" : r = "t" & name & "(" & Args(ps) & ")"
            Case "scope_identity", "ident_current"
                t = "numeric(38,0)"
                If name = "scope_identity" Then
                    ' SCOPE_IDENTITY reads the same bound @@identity value as @@IDENTITY, so the
                    ' two never differ here. In SQL Server, an insert made by a trigger changes
                    ' @@IDENTITY but not SCOPE_IDENTITY.
                    r = V("@@identity")
                Else ' a table with an identity and no rows gives 0, as SQL Server does once the program's delete has reseeded it (DAL_Public.ResetIndentity); the seed itself would give the first two rows the same next number
                    Dim tn = CStr(DirectCast(ps(0), StringLiteral).Value)
                    ' IDENT_CURRENT is read as the largest rowid present, so deleting the newest
                    ' rows lowers it here. SQL Server keeps reporting the last identity value
                    ' generated.
                    r = "coalesce((SELECT max(rowid) FROM " & Q(tn) & "), " & If(If(S.Columns(tn), New List(Of ColDef)).Any(Function(c) c.Ident), "0", "NULL") & ")"
                End If
            Case "object_id"
                t = "int"
                Dim n = DirectCast(ps(0), StringLiteral).Value
                If n.Contains("#") Then
                    n = n.Substring(n.IndexOf("#"c))
                    ' A name containing # is looked up only as a temp table and yields 1 when one
                    ' exists, not an object id. SQL Server returns the temp table's own object id.
                    r = "(SELECT 1 FROM temp.sqlite_master WHERE name=" & Lit(n) & ")"
                Else
                    n = n.Substring(n.LastIndexOf("."c) + 1).Trim("["c, "]"c)
                    r = "(SELECT id FROM __objs WHERE name=" & Lit(n) & ")"
                End If
            Case "objectproperty" ' the one property the code asks: TableHasIdentity
                If Not CStr(DirectCast(ps(1), StringLiteral).Value).Equals("TableHasIdentity", StringComparison.OrdinalIgnoreCase) Then Throw New TsqlError(195, "OBJECTPROPERTY '" & CStr(DirectCast(ps(1), StringLiteral).Value) & "' is not supported by the SQL Server stand-in.")
                t = "int" : r = "(SELECT count(*) > 0 FROM __cols c JOIN __objs o ON o.name = c.tbl WHERE o.id = " & Expr(ps(0), Nothing) & " AND c.ident <> 0)"
            Case "db_name"
                t = "nvarchar" : r = Lit(IO.Path.GetFileNameWithoutExtension(S.Cn.DataSource))
            Case "user_name", "suser_sname", "suser_name", "current_user", "host_name", "app_name"
                ' These functions all give the fixed text 'dbo' here, where SQL Server returns the
                ' actual login, user, host or application name.
                t = "nvarchar" : r = "'dbo'"
            Case "error_message"
                t = "nvarchar" : r = V("@@error_message")
            Case "error_number", "error_severity", "error_state", "error_line"
                ' Every ERROR_ function except ERROR_MESSAGE gives 50000 here, including
                ' ERROR_SEVERITY, ERROR_STATE and ERROR_LINE, and even outside a CATCH block. SQL
                ' Server returns the values of the caught error, and NULL outside CATCH.
                t = "int" : r = "50000"
            Case Else
                Throw New TsqlError(195, "'" & f.FunctionName.Value & "' is not a recognized built-in function name.")
        End Select
        If f.OverClause IsNot Nothing Then
            Dim o = f.OverClause
            Dim w As New List(Of String)
            If o.Partitions.Count > 0 Then w.Add("PARTITION BY " & Args(o.Partitions))
            If o.OrderByClause IsNot Nothing Then w.Add(OrderBy(o.OrderByClause).Trim())
            r &= " OVER (" & String.Join(" ", w) & ")"
        End If
        Return r
    End Function

    ' ---------- predicates ----------
    Public Function Bool(b As BooleanExpression) As String
        Select Case True
            Case TypeOf b Is BooleanComparisonExpression
                Dim c = DirectCast(b, BooleanComparisonExpression)
                Dim ta = "", tb = ""
                Dim x = Expr(c.FirstExpression, ta), y = Expr(c.SecondExpression, tb)
                If Session.IsDate(ta) AndAlso TypeOf c.SecondExpression Is StringLiteral Then y = Lit(CStr(Session.Conv("datetime", DirectCast(c.SecondExpression, StringLiteral).Value, Nothing, "")))
                If Session.IsDate(tb) AndAlso TypeOf c.FirstExpression Is StringLiteral Then x = Lit(CStr(Session.Conv("datetime", DirectCast(c.FirstExpression, StringLiteral).Value, Nothing, "")))
                Return x & " " & CompOp(c.ComparisonType) & " " & y
            Case TypeOf b Is BooleanBinaryExpression
                Dim bb = DirectCast(b, BooleanBinaryExpression)
                Return "(" & Bool(bb.FirstExpression) & If(bb.BinaryExpressionType = BooleanBinaryExpressionType.And, " AND ", " OR ") & Bool(bb.SecondExpression) & ")"
            Case TypeOf b Is BooleanNotExpression
                Return "NOT (" & Bool(DirectCast(b, BooleanNotExpression).Expression) & ")"
            Case TypeOf b Is BooleanParenthesisExpression
                Return "(" & Bool(DirectCast(b, BooleanParenthesisExpression).Expression) & ")"
            Case TypeOf b Is BooleanIsNullExpression
                Dim n = DirectCast(b, BooleanIsNullExpression)
                Return Expr(n.Expression, Nothing) & If(n.IsNot, " IS NOT NULL", " IS NULL")
            Case TypeOf b Is InPredicate
                Dim p = DirectCast(b, InPredicate)
                Dim inner = If(p.Subquery IsNot Nothing, Query(p.Subquery.QueryExpression, New List(Of ColDef)), Args(p.Values))
                Return Expr(p.Expression, Nothing) & If(p.NotDefined, " NOT IN (", " IN (") & inner & ")"
            Case TypeOf b Is LikePredicate
                Dim p = DirectCast(b, LikePredicate)
                Return Expr(p.FirstExpression, Nothing) & If(p.NotDefined, " NOT LIKE ", " LIKE ") & Expr(p.SecondExpression, Nothing) & If(p.EscapeExpression IsNot Nothing, " ESCAPE " & Expr(p.EscapeExpression, Nothing), "")
            Case TypeOf b Is ExistsPredicate
                Return "EXISTS (" & Query(DirectCast(b, ExistsPredicate).Subquery.QueryExpression, New List(Of ColDef)) & ")"
            Case TypeOf b Is BooleanTernaryExpression
                Dim p = DirectCast(b, BooleanTernaryExpression)
                Dim ta = ""
                Dim x = Expr(p.FirstExpression, ta)
                Dim lo = Expr(p.SecondExpression, Nothing), hi = Expr(p.ThirdExpression, Nothing)
                If Session.IsDate(ta) AndAlso TypeOf p.SecondExpression Is StringLiteral Then lo = Lit(CStr(Session.Conv("datetime", DirectCast(p.SecondExpression, StringLiteral).Value, Nothing, "")))
                If Session.IsDate(ta) AndAlso TypeOf p.ThirdExpression Is StringLiteral Then hi = Lit(CStr(Session.Conv("datetime", DirectCast(p.ThirdExpression, StringLiteral).Value, Nothing, "")))
                Return x & If(p.TernaryExpressionType = BooleanTernaryExpressionType.NotBetween, " NOT BETWEEN ", " BETWEEN ") & lo & " AND " & hi
        End Select
        Throw New TsqlError(102, "Condition not supported by the SQL Server stand-in: " & b.GetType().Name)
    End Function

    Private Shared Function CompOp(k As BooleanComparisonType) As String
        Select Case k
            Case BooleanComparisonType.Equals : Return "="
            Case BooleanComparisonType.GreaterThan : Return ">"
            Case BooleanComparisonType.LessThan : Return "<"
            Case BooleanComparisonType.GreaterThanOrEqualTo, BooleanComparisonType.NotLessThan : Return ">="
            Case BooleanComparisonType.LessThanOrEqualTo, BooleanComparisonType.NotGreaterThan : Return "<="
        End Select
        Return "<>"
    End Function

    ' ---------- data changes ----------
    Private Function Target(t As TableReference, ByRef [alias] As String) As String
        If TypeOf t Is VariableTableReference Then [alias] = DirectCast(t, VariableTableReference).Variable.Name : Return RealName([alias])
        Dim n = DirectCast(t, NamedTableReference)
        [alias] = TableName(n.SchemaObject)
        Return [alias]
    End Function

    Public Function Insert(spec As InsertSpecification, ByRef tbl As String, rowValues As Object()) As String
        Dim al As String = Nothing
        tbl = Target(spec.Target, al)
        Dim tcols = S.Columns(tbl)
        Dim names As List(Of String) = spec.Columns.Select(Function(c) c.MultiPartIdentifier.Identifiers.Last().Value).ToList()
        If names.Count = 0 AndAlso tcols IsNot Nothing Then names = tcols.Where(Function(c) Not c.Ident).Select(Function(c) c.Name).ToList()
        Dim types = names.Select(Function(n) tcols?.Find(Function(c) String.Equals(c.Name, n, StringComparison.OrdinalIgnoreCase))?.Type).ToList()
        Dim sql = "INSERT INTO " & Q(tbl) & If(names.Count > 0, "(" & String.Join(",", names.Select(Function(n) Q(n))) & ")", "")
        If rowValues IsNot Nothing Then
            Dim vs As New List(Of String)
            For i = 0 To rowValues.Length - 1
                C.Vars("@__r" & i) = New Variable With {.Type = "", .Value = rowValues(i)}
                vs.Add(Wrap(V("@__r" & i), If(i < types.Count, types(i), Nothing), ""))
            Next
            Return sql & " VALUES(" & String.Join(", ", vs) & ")"
        End If
        Scopes.Add(New List(Of Src))
        If TypeOf spec.InsertSource Is ValuesInsertSource Then
            Dim vi = DirectCast(spec.InsertSource, ValuesInsertSource)
            If vi.IsDefaultValues Then sql &= " DEFAULT VALUES"
            Dim rows As New List(Of String)
            For Each rv In vi.RowValues
                Dim vs As New List(Of String)
                For i = 0 To rv.ColumnValues.Count - 1
                    Dim t = ""
                    Dim x = Expr(rv.ColumnValues(i), t)
                    vs.Add(Wrap(x, If(i < types.Count, types(i), Nothing), t))
                Next
                rows.Add("(" & String.Join(", ", vs) & ")")
            Next
            If rows.Count > 0 Then sql &= " VALUES " & String.Join(", ", rows)
        Else
            wrapTypes = types
            sql &= " " & Query(DirectCast(spec.InsertSource, SelectInsertSource).Select, New List(Of ColDef))
            wrapTypes = Nothing
        End If
        Scopes.RemoveAt(Scopes.Count - 1)
        Return sql
    End Function

    ''' <summary>FROM clause of UPDATE/DELETE; returns the alias of the target inside it.</summary>
    Private Function FromWithTarget(from As FromClause, tbl As String, al As String, ByRef fromSql As String) As String
        fromSql = " FROM " & String.Join(", ", from.TableReferences.Select(Function(t) TableRef(t)))
        Dim sr = Scopes.Last().Find(Function(x) String.Equals(x.Alias, al, StringComparison.OrdinalIgnoreCase))
        If sr Is Nothing Then sr = Scopes.Last().Find(Function(x) String.Equals(x.Name, tbl, StringComparison.OrdinalIgnoreCase))
        If sr Is Nothing Then fromSql = " FROM " & AddSrc(tbl, Nothing, S.Columns(tbl)) & ", " & fromSql.Substring(6) : Return tbl
        Return sr.Alias
    End Function

    Public Function Update(spec As UpdateSpecification) As String
        Dim al As String = Nothing
        Dim tbl = Target(spec.Target, al)
        Scopes.Add(New List(Of Src))
        Dim fromSql = ""
        Dim tal As String = Nothing
        If spec.FromClause IsNot Nothing Then
            tal = FromWithTarget(spec.FromClause, tbl, al, fromSql)
            tbl = Scopes.Last().Find(Function(x) x.Alias = tal).Name
        Else
            AddSrc(tbl, Nothing, S.Columns(tbl))
        End If
        Dim tcols = S.Columns(tbl)
        Dim sets As New List(Of Tuple(Of String, String))
        For Each sc In spec.SetClauses
            Dim a = TryCast(sc, AssignmentSetClause)
            If a Is Nothing OrElse a.Column Is Nothing Then Throw New TsqlError(102, "SET clause not supported by the SQL Server stand-in.")
            Dim col = a.Column.MultiPartIdentifier.Identifiers.Last().Value
            Dim t = ""
            Dim x = If(a.AssignmentKind = AssignmentKind.Equals, Expr(a.NewValue, t), Combine(a.Column, AssignOp(a.AssignmentKind), a.NewValue))
            sets.Add(Tuple.Create(col, Wrap(x, tcols?.Find(Function(c) String.Equals(c.Name, col, StringComparison.OrdinalIgnoreCase))?.Type, t)))
        Next
        Dim where = If(spec.WhereClause IsNot Nothing, " WHERE " & Bool(spec.WhereClause.SearchCondition), "")
        Scopes.RemoveAt(Scopes.Count - 1)
        If tal Is Nothing Then Return "UPDATE " & Q(tbl) & " SET " & String.Join(", ", sets.Select(Function(s) Q(s.Item1) & " = " & s.Item2)) & where
        Dim items = Q(tal) & ".rowid AS __rid" & String.Concat(sets.Select(Function(s, i) ", " & s.Item2 & " AS __c" & i))
        Return "UPDATE " & Q(tbl) & " SET " & String.Join(", ", sets.Select(Function(s, i) Q(s.Item1) & " = __x.__c" & i)) &
            " FROM (SELECT " & items & fromSql & where & ") AS __x WHERE " & Q(tbl) & ".rowid = __x.__rid"
    End Function

    Public Function Delete(spec As DeleteSpecification) As String
        Dim al As String = Nothing
        Dim tbl = Target(spec.Target, al)
        Scopes.Add(New List(Of Src))
        Dim sql As String
        If spec.FromClause IsNot Nothing Then
            Dim fromSql = ""
            Dim tal = FromWithTarget(spec.FromClause, tbl, al, fromSql)
            tbl = Scopes.Last().Find(Function(x) x.Alias = tal).Name
            Dim where = If(spec.WhereClause IsNot Nothing, " WHERE " & Bool(spec.WhereClause.SearchCondition), "")
            sql = "DELETE FROM " & Q(tbl) & " WHERE rowid IN (SELECT " & Q(tal) & ".rowid" & fromSql & where & ")"
        Else
            AddSrc(tbl, Nothing, S.Columns(tbl))
            sql = "DELETE FROM " & Q(tbl) & If(spec.WhereClause IsNot Nothing, " WHERE " & Bool(spec.WhereClause.SearchCondition), "")
        End If
        Scopes.RemoveAt(Scopes.Count - 1)
        Return sql
    End Function

    ' ---------- tables ----------
    Private Shared Function Affinity(t As String) As String
        Select Case Session.BaseType(t)
            Case "int", "bigint", "smallint", "tinyint", "bit" : Return "INTEGER"
            ' Money, smallmoney, decimal and numeric columns get REAL affinity, so they are stored
            ' as floating point here. SQL Server stores them as exact values.
            Case "float", "real", "money", "smallmoney", "decimal", "numeric" : Return "REAL"
            Case "varbinary", "binary", "image", "timestamp", "rowversion" : Return "BLOB"
        End Select
        Return "TEXT COLLATE NOCASE"
    End Function

    Private Function DefaultSql(e As ScalarExpression) As String
        Dim f = TryCast(e, FunctionCall)
        While TypeOf e Is ParenthesisExpression
            e = DirectCast(e, ParenthesisExpression).Expression
            f = TryCast(e, FunctionCall)
        End While
        If f IsNot Nothing Then
            Select Case f.FunctionName.Value.ToLowerInvariant()
                Case "getdate", "getutcdate", "sysdatetime" : Return "(strftime('%Y-%m-%d %H:%M:%f','now','localtime'))"
                Case "newid" : Return "(upper(hex(randomblob(4))||'-'||hex(randomblob(2))||'-'||hex(randomblob(2))||'-'||hex(randomblob(2))||'-'||hex(randomblob(6))))"
            End Select
        End If
        Return "(" & Expr(e, Nothing) & ")"
    End Function

    Private Function ColumnSql(cd As ColumnDefinition, pk As Boolean, ByRef col As ColDef, ByRef rowidPk As Boolean) As String
        Dim t = TypeStr(cd.DataType)
        Dim name = cd.ColumnIdentifier.Value
        ' The identity flag only records that IdentityOptions is present; any seed and increment
        ' it gives are never used. Numbering therefore follows SQLite rowids, where SQL Server
        ' starts at the seed and steps by the increment.
        col = New ColDef(name, t, cd.IdentityOptions IsNot Nothing)
        If cd.ComputedColumnExpression IsNot Nothing Then
            Dim ct = ""
            Dim x = Expr(cd.ComputedColumnExpression, ct)
            col.Type = If(ct = "", "nvarchar", ct)
            Return Q(name) & " AS (" & x & ")"
        End If
        Dim s = Q(name) & " " & Affinity(t)
        For Each k In cd.Constraints
            If TypeOf k Is UniqueConstraintDefinition AndAlso DirectCast(k, UniqueConstraintDefinition).IsPrimaryKey Then pk = True
        Next
        If col.Ident AndAlso pk Then rowidPk = True : Return Q(name) & " INTEGER PRIMARY KEY AUTOINCREMENT"
        For Each k In cd.Constraints
            If TypeOf k Is NullableConstraintDefinition AndAlso Not DirectCast(k, NullableConstraintDefinition).Nullable AndAlso Not col.Ident Then s &= " NOT NULL"
            If TypeOf k Is UniqueConstraintDefinition Then s &= If(DirectCast(k, UniqueConstraintDefinition).IsPrimaryKey, " PRIMARY KEY", " UNIQUE")
            Dim fk = TryCast(k, ForeignKeyConstraintDefinition)
            ' Only ON DELETE CASCADE is carried over. Other delete actions such as SET NULL, and
            ' any ON UPDATE action, are dropped, where SQL Server enforces them.
            If fk IsNot Nothing Then s &= " REFERENCES " & Q(TableName(fk.ReferenceTableName)) & "(" & String.Join(",", fk.ReferencedTableColumns.Select(Function(c) Q(c.Value))) & ")" & If(fk.DeleteAction = DeleteUpdateAction.Cascade, " ON DELETE CASCADE", "")
        Next
        If cd.DefaultConstraint IsNot Nothing Then s &= " DEFAULT " & DefaultSql(cd.DefaultConstraint.Expression)
        Return s
    End Function

    Public Sub CreateTable(ct As CreateTableStatement)
        CreateTable(TableName(ct.SchemaObjectName), ct.Definition)
    End Sub

    Public Sub CreateTable(name As String, def As TableDefinition)
        Scopes.Add(New List(Of Src))
        Dim pkCols As New List(Of String)
        Dim extra As New List(Of String)
        For Each k In def.TableConstraints
            Dim u = TryCast(k, UniqueConstraintDefinition)
            If u Is Nothing Then Continue For
            Dim cs = u.Columns.Select(Function(c) c.Column.MultiPartIdentifier.Identifiers.Last().Value).ToList()
            If u.IsPrimaryKey Then pkCols = cs Else extra.Add("UNIQUE(" & String.Join(",", cs.Select(Function(c) Q(c))) & ")")
        Next
        Dim parts As New List(Of String)
        Dim cols As New List(Of ColDef)
        Dim rowidPk = False
        For Each cd In def.ColumnDefinitions
            Dim col As ColDef = Nothing
            parts.Add(ColumnSql(cd, pkCols.Count = 1 AndAlso String.Equals(pkCols(0), cd.ColumnIdentifier.Value, StringComparison.OrdinalIgnoreCase), col, rowidPk))
            cols.Add(col)
        Next
        For Each k In def.TableConstraints.OfType(Of DefaultConstraintDefinition)()
            Dim i = cols.FindIndex(Function(c) String.Equals(c.Name, k.Column?.Value, StringComparison.OrdinalIgnoreCase))
            If i >= 0 Then parts(i) &= " DEFAULT " & DefaultSql(k.Expression)
        Next
        If pkCols.Count > 0 AndAlso Not rowidPk Then parts.Add("PRIMARY KEY(" & String.Join(",", pkCols.Select(Function(c) Q(c))) & ")")
        parts.AddRange(extra)
        Scopes.RemoveAt(Scopes.Count - 1)
        Make(name, parts, cols, rowidPk)
    End Sub

    ''' <summary>Table from known columns (SELECT INTO).</summary>
    Public Sub CreateTable(name As String, cols As List(Of ColDef))
        Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        ' A missing or repeated column name becomes Column plus its position, so a second Id
        ' column in position 3 becomes Column3. SQL Server's SELECT INTO rejects such columns with
        ' an error.
        Dim cc = cols.Select(Function(c, i) New ColDef(If(c.Name = "" OrElse Not seen.Add(c.Name), "Column" & (i + 1), c.Name), If(c.Type = "", "sql_variant", c.Type))).ToList()
        Make(name, cc.Select(Function(c) Q(c.Name) & " " & If(c.Type = "sql_variant", "", Affinity(c.Type))).ToList(), cc, False)
    End Sub

    Private Sub Make(name As String, parts As List(Of String), cols As List(Of ColDef), rowidPk As Boolean)
        Dim temp = name.StartsWith("#") OrElse name.StartsWith("@")
        If Not temp AndAlso S.Columns(name) IsNot Nothing Then Throw New TsqlError(2714, "There is already an object named '" & name & "' in the database.")
        S.Exec1("CREATE " & If(temp, "TEMP ", "") & "TABLE " & Q(name) & "(" & String.Join(", ", parts) & ")")
        If name.StartsWith("#") Then C.TempTables.Add(name)
        Dim ident = cols.Find(Function(c) c.Ident)
        If ident IsNot Nothing AndAlso Not rowidPk Then
            S.Exec1("CREATE " & If(temp, "TEMP ", "") & "TRIGGER " & Q("__ident_" & name) & " AFTER INSERT ON " & Q(name) & " WHEN NEW." & Q(ident.Name) & " IS NULL BEGIN UPDATE " & Q(name) & " SET " & Q(ident.Name) & " = NEW.rowid WHERE rowid = NEW.rowid; END")
        End If
        S.SetColumns(name, cols, "U", Nothing)
    End Sub

    Public Sub AlterAdd(a As AlterTableAddTableElementStatement)
        Dim name = TableName(a.SchemaObjectName)
        Dim cols = If(S.Columns(name), New List(Of ColDef)).ToList()
        Scopes.Add(New List(Of Src))
        For Each cd In a.Definition.ColumnDefinitions
            Dim col As ColDef = Nothing
            Dim rp = False
            ' PRIMARY KEY and UNIQUE are stripped from an added column, so neither constraint is
            ' applied here, where SQL Server would add them with the column.
            Dim sql = ColumnSql(cd, False, col, rp).Replace(" PRIMARY KEY", "").Replace(" UNIQUE", "")
            ' A GETDATE-style or NEWID default is cut off when the column is added, so neither
            ' existing nor later rows receive it. SQL Server keeps that default on the new column.
            If sql.Contains("DEFAULT (strftime") OrElse sql.Contains("randomblob") Then sql = sql.Substring(0, sql.IndexOf(" DEFAULT"))
            If col.Ident Then sql = sql.Replace(" NOT NULL", "")
            S.Exec1("ALTER TABLE " & Q(name) & " ADD COLUMN " & sql)
            If col.Ident Then S.Exec1("UPDATE " & Q(name) & " SET " & Q(col.Name) & " = rowid")
            cols.Add(col)
        Next
        Scopes.RemoveAt(Scopes.Count - 1)
        S.SetColumns(name, cols, "U", Nothing)
    End Sub
End Class
