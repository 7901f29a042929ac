' Stands in for SQL Server: rewrites the T-SQL the program sends into SQLite (names, functions, TOP, DDL, catalog views).
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Partial Public Class DbSession
    Private Const NowExpr As String = "strftime('%Y-%m-%d %H:%M:%f','now','localtime')"
    Private Const UtcNowExpr As String = "strftime('%Y-%m-%d %H:%M:%f','now')"

    Private Shared Function Raw(s As String) As Token
        Return New Token(TokKind.Raw, s)
    End Function

    Public Function Rewrite(toks As List(Of Token), ByRef used As List(Of String)) As String
        Dim t = CollapseNames(toks)
        Return Finish(t, used)
    End Function

    Private Function Finish(t As List(Of Token), ByRef used As List(Of String)) As String
        t = RewriteFunctions(t)
        t = RewriteTop(t)
        t = Misc(t)
        used = New List(Of String)
        For Each x In t
            If x.Kind = TokKind.Var AndAlso Not used.Contains(x.Text) Then used.Add(x.Text)
        Next
        Return String.Join(" ", t.Select(Function(x) x.Render()))
    End Function

    ' dbo.x, db.dbo.x, db..x -> x ; sys.* and INFORMATION_SCHEMA.* -> catalog subqueries
    Private Function CollapseNames(t As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)
        Dim i = 0
        While i < t.Count
            If t(i).IsName AndAlso i + 1 < t.Count AndAlso t(i + 1).IsOp(".") AndAlso Not (i > 0 AndAlso t(i - 1).IsOp(".")) Then
                Dim parts As New List(Of Token) From {t(i)}
                Dim j = i + 1
                While j < t.Count AndAlso t(j).IsOp(".")
                    If j + 1 < t.Count AndAlso t(j + 1).IsName Then
                        parts.Add(t(j + 1)) : j += 2
                    ElseIf j + 1 < t.Count AndAlso t(j + 1).IsOp(".") Then
                        parts.Add(Nothing) : j += 1
                    Else
                        Exit While
                    End If
                End While
                Dim p0 = parts(0).Text.ToUpperInvariant()
                Dim p1 = If(parts.Count > 1 AndAlso parts(1) IsNot Nothing, parts(1).Text.ToUpperInvariant(), "")
                If parts.Count = 2 AndAlso parts(1) IsNot Nothing AndAlso (p0 = "SYS" OrElse p0 = "INFORMATION_SCHEMA") Then
                    r.Add(Raw(CatalogView(p0, parts(1).Text))) : i = j : Continue While
                End If
                If parts.Count = 3 AndAlso parts(2) IsNot Nothing AndAlso (p1 = "SYS" OrElse p1 = "INFORMATION_SCHEMA") Then
                    r.Add(Raw(CatalogView(p1, parts(2).Text))) : i = j : Continue While
                End If
                If parts.Count >= 3 AndAlso (parts(1) Is Nothing OrElse p1 = "DBO") Then
                    parts.RemoveRange(0, 2)
                ElseIf parts.Count >= 2 AndAlso p0 = "DBO" Then
                    parts.RemoveAt(0)
                End If
                For k = 0 To parts.Count - 1
                    If k > 0 Then r.Add(New Token(TokKind.Op, "."))
                    If parts(k) IsNot Nothing Then r.Add(parts(k))
                Next
                i = j
            Else
                r.Add(t(i)) : i += 1
            End If
        End While
        Return r
    End Function

    Private Function ConstText(arg As List(Of Token)) As String
        If arg Is Nothing OrElse arg.Count = 0 Then Return ""
        If arg(0).Kind = TokKind.Str Then Return arg(0).Text
        If arg(0).Kind = TokKind.Var Then
            Dim v As Object = Nothing
            If _vars.TryGetValue(arg(0).Text, v) AndAlso Not TypeOf v Is DBNull Then Return Convert.ToString(v)
        End If
        Return Convert.ToString(EvalExpr(arg))
    End Function

    Private Shared Function LastNamePart(name As String) As String
        Dim parts = name.Split("."c)
        Return parts(parts.Length - 1).Trim().Trim("["c, "]"c, """"c)
    End Function

    Private Function RewriteFunctions(t As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)
        Dim i = 0
        While i < t.Count
            Dim tk = t(i)
            If tk.Kind = TokKind.Var AndAlso tk.Text.StartsWith("@@") Then
                Select Case tk.Text.ToUpperInvariant()
                    Case "@@IDENTITY" : r.Add(Raw("last_insert_rowid()"))
                    Case "@@ROWCOUNT" : r.Add(Raw("changes()"))
                    Case "@@TRANCOUNT" : r.Add(Raw(_tranCount.ToString()))
                    Case "@@ERROR" : r.Add(Raw("0"))
                    Case "@@SPID" : r.Add(Raw("51"))
                    Case "@@VERSION" : r.Add(New Token(TokKind.Str, "Microsoft SQL Server stand-in on SQLite"))
                    Case "@@SERVERNAME", "@@SERVICENAME" : r.Add(New Token(TokKind.Str, TdsWriter.ServerName))
                    Case Else : r.Add(Raw("NULL"))
                End Select
                i += 1 : Continue While
            End If
            If tk.Kind = TokKind.Word Then
                Dim u = tk.U
                Select Case u
                    Case "CURRENT_TIMESTAMP" : r.Add(Raw(NowExpr)) : i += 1 : Continue While
                    Case "CURRENT_USER", "SYSTEM_USER", "SESSION_USER" : r.Add(New Token(TokKind.Str, "dbo")) : i += 1 : Continue While
                End Select
                If i + 1 < t.Count AndAlso t(i + 1).IsOp("(") Then
                    Dim close = MatchParen(t, i + 1)
                    Dim args = SplitArgs(t, i + 1)
                    Dim handled = True
                    Select Case u
                        Case "GETDATE", "SYSDATETIME", "SYSDATETIMEOFFSET" : r.Add(Raw(NowExpr))
                        Case "GETUTCDATE", "SYSUTCDATETIME" : r.Add(Raw(UtcNowExpr))
                        Case "SCOPE_IDENTITY", "IDENT_CURRENT" : r.Add(Raw("last_insert_rowid()"))
                        Case "NEWID" : r.Add(Raw("upper(hex(randomblob(16)))"))
                        Case "OBJECT_ID"
                            Dim o = FindObject(ConstText(If(args.Count > 0, args(0), Nothing)), If(args.Count > 1, ConstText(args(1)), ""))
                            r.Add(Raw(If(o Is Nothing, "NULL", o.Id.ToString())))
                        Case "DB_ID"
                            Dim v = DbId(If(args.Count > 0, ConstText(args(0)), DatabaseName))
                            r.Add(Raw(If(TypeOf v Is DBNull, "NULL", v.ToString())))
                        Case "DB_NAME" : r.Add(New Token(TokKind.Str, DatabaseName))
                        Case "SUSER_SNAME", "SUSER_NAME", "USER_NAME", "ORIGINAL_LOGIN" : r.Add(New Token(TokKind.Str, "sa"))
                        Case "HOST_NAME" : r.Add(New Token(TokKind.Str, Environment.MachineName))
                        Case "SERVERPROPERTY" : r.Add(New Token(TokKind.Str, TdsWriter.ServerName))
                        Case "ERROR_MESSAGE" : r.Add(If(_lastError Is Nothing, Raw("NULL"), New Token(TokKind.Str, _lastError.Message)))
                        Case "ERROR_NUMBER" : r.Add(Raw(If(_lastError Is Nothing, "NULL", _lastError.Number.ToString())))
                        Case "ERROR_SEVERITY" : r.Add(Raw(If(_lastError Is Nothing, "NULL", _lastError.Cls.ToString())))
                        Case "ERROR_STATE", "ERROR_LINE" : r.Add(Raw(If(_lastError Is Nothing, "NULL", "1")))
                        Case "ERROR_PROCEDURE" : r.Add(Raw("NULL"))
                        Case "CHARINDEX"
                            If Not (args.Count >= 2) Then
                                handled = False
                            Else
                                r.Add(Raw("instr(")) : r.AddRange(RewriteFunctions(args(1))) : r.Add(Raw(",")) : r.AddRange(RewriteFunctions(args(0))) : r.Add(Raw(")"))
                            End If
                        Case "CONVERT"
                            If Not (args.Count >= 2) Then
                                handled = False
                            Else
                                EmitCast(r, args(1), args(0))
                            End If
                        Case "CAST"
                            If Not (args.Count = 1) Then
                                handled = False
                            Else
                                Dim a = args(0)
                                Dim asAt = -1, d = 0
                                For k = 0 To a.Count - 1
                                    If a(k).IsOp("(") Then d += 1
                                    If a(k).IsOp(")") Then d -= 1
                                    If d = 0 AndAlso a(k).U = "AS" Then asAt = k
                                Next
                                If asAt > 0 Then
                                    EmitCast(r, a.GetRange(0, asAt), a.GetRange(asAt + 1, a.Count - asAt - 1))
                                Else
                                    handled = False
                                End If
                            End If
                        Case "YEAR", "MONTH", "DAY"
                            If Not (args.Count = 1) Then
                                handled = False
                            Else
                                Dim f = If(u = "YEAR", "%Y", If(u = "MONTH", "%m", "%d"))
                                r.Add(Raw("CAST(strftime('" & f & "',")) : r.AddRange(RewriteFunctions(args(0))) : r.Add(Raw(") AS INTEGER)"))
                            End If
                        Case "DATEADD"
                            If Not (args.Count = 3) Then
                                handled = False
                            Else
                                Dim unit = DateUnit(args(0))
                                r.Add(Raw("strftime('%Y-%m-%d %H:%M:%f',")) : r.AddRange(RewriteFunctions(args(2)))
                                r.Add(Raw(",(")) : r.AddRange(RewriteFunctions(args(1))) : r.Add(Raw(") || ' " & unit & "')"))
                            End If
                        Case "DATEDIFF"
                            If Not (args.Count = 3) Then
                                handled = False
                            Else
                                Dim unit = DateUnit(args(0))
                                Dim a = RewriteFunctions(args(1)), b = RewriteFunctions(args(2))
                                Dim fmt As String
                                Select Case unit
                                    Case "years" : fmt = "(CAST(strftime('%Y',{1}) AS INTEGER) - CAST(strftime('%Y',{0}) AS INTEGER))"
                                    Case "months" : fmt = "((CAST(strftime('%Y',{1}) AS INTEGER) - CAST(strftime('%Y',{0}) AS INTEGER)) * 12 + CAST(strftime('%m',{1}) AS INTEGER) - CAST(strftime('%m',{0}) AS INTEGER))"
                                    Case "hours" : fmt = "CAST(round((julianday(strftime('%Y-%m-%d %H:00',{1})) - julianday(strftime('%Y-%m-%d %H:00',{0}))) * 24) AS INTEGER)"
                                    Case "minutes" : fmt = "CAST(round((julianday(strftime('%Y-%m-%d %H:%M',{1})) - julianday(strftime('%Y-%m-%d %H:%M',{0}))) * 1440) AS INTEGER)"
                                    Case "seconds" : fmt = "CAST(round((julianday(strftime('%Y-%m-%d %H:%M:%S',{1})) - julianday(strftime('%Y-%m-%d %H:%M:%S',{0}))) * 86400) AS INTEGER)"
                                    Case Else : fmt = "CAST(julianday(date({1})) - julianday(date({0})) AS INTEGER)"
                                End Select
                                r.Add(Raw(String.Format(fmt, Join(a), Join(b))))
                            End If
                        Case "ISNULL" : r.Add(Raw("IFNULL")) : i += 1 : Continue While
                        Case "LEN", "DATALENGTH" : r.Add(Raw("LENGTH")) : i += 1 : Continue While
                        Case "COUNT_BIG" : r.Add(Raw("COUNT")) : i += 1 : Continue While
                        Case "SUBSTRING" : r.Add(Raw("substr")) : i += 1 : Continue While
                        Case "CEILING" : r.Add(Raw("ceil")) : i += 1 : Continue While
                        Case Else : handled = False
                    End Select
                    If handled Then i = close + 1 : Continue While
                End If
            End If
            r.Add(tk) : i += 1
        End While
        Return r
    End Function

    Private Shared Function Join(t As List(Of Token)) As String
        Return String.Join(" ", t.Select(Function(x) x.Render()))
    End Function

    Private Shared Function DateUnit(a As List(Of Token)) As String
        Dim u = If(a.Count > 0, a(0).Text.ToLowerInvariant().Trim("'"c), "day")
        Select Case u
            Case "year", "yy", "yyyy" : Return "years"
            Case "month", "mm", "m", "quarter", "qq", "q" : Return "months"
            Case "hour", "hh" : Return "hours"
            Case "minute", "mi", "n" : Return "minutes"
            Case "second", "ss", "s" : Return "seconds"
            Case Else : Return "days"
        End Select
    End Function

    Private Sub EmitCast(r As List(Of Token), expr As List(Of Token), type As List(Of Token))
        Dim tn = If(type.Count > 0, type(0).Text.ToLowerInvariant(), "")
        Dim e = RewriteFunctions(expr)
        Select Case tn
            Case "datetime", "date", "smalldatetime", "datetime2", "datetimeoffset", "time"
                r.Add(Raw("(")) : r.AddRange(e) : r.Add(Raw(")"))
            Case "bit"
                r.Add(Raw("(CASE WHEN (")) : r.AddRange(e) : r.Add(Raw(") IS NULL THEN NULL WHEN (")) : r.AddRange(e) : r.Add(Raw(") IN (0, '0', 'false', 'False') THEN 0 ELSE 1 END)"))
            Case "money", "smallmoney", "decimal", "numeric", "float", "real"
                r.Add(Raw("CAST(")) : r.AddRange(e) : r.Add(Raw(" AS REAL)"))
            Case "int", "bigint", "smallint", "tinyint"
                r.Add(Raw("CAST(")) : r.AddRange(e) : r.Add(Raw(" AS INTEGER)"))
            Case Else
                r.Add(Raw("CAST(")) : r.AddRange(e) : r.Add(Raw(" AS TEXT)"))
        End Select
    End Sub

    ' SELECT TOP (n) [PERCENT] -> LIMIT n at the end of that SELECT (100 PERCENT and other percents: all rows)
    Private Shared Function RewriteTop(t As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)(t)
        Dim i = 0
        While i < r.Count
            If r(i).U = "SELECT" Then
                Dim j = i + 1
                If j < r.Count AndAlso (r(j).U = "DISTINCT" OrElse r(j).U = "ALL") Then j += 1
                If j < r.Count AndAlso r(j).U = "TOP" Then
                    Dim k = j + 1
                    Dim expr As List(Of Token)
                    If k < r.Count AndAlso r(k).IsOp("(") Then
                        Dim close = MatchParen(r, k)
                        expr = r.GetRange(k, close - k + 1)
                        k = close + 1
                    Else
                        expr = New List(Of Token) From {r(k)}
                        k += 1
                    End If
                    Dim percent = k < r.Count AndAlso r(k).U = "PERCENT"
                    If percent Then k += 1
                    If k + 1 < r.Count AndAlso r(k).U = "WITH" AndAlso r(k + 1).U = "TIES" Then k += 2
                    r.RemoveRange(j, k - j)
                    If Not percent Then
                        Dim d = 0, endAt = r.Count
                        For m = j To r.Count - 1
                            If r(m).IsOp("(") Then d += 1
                            If r(m).IsOp(")") Then
                                If d = 0 Then endAt = m : Exit For
                                d -= 1
                            End If
                        Next
                        r.Insert(endAt, Raw("LIMIT"))
                        r.InsertRange(endAt + 1, expr)
                    End If
                End If
            End If
            i += 1
        End While
        Return r
    End Function

    Private Function IsStringValue(t As Token) As Boolean
        If t.Kind = TokKind.Str Then Return True
        If t.Kind = TokKind.Var Then
            Dim v As Object = Nothing
            Return _vars.TryGetValue(t.Text, v) AndAlso TypeOf v Is String
        End If
        Return False
    End Function

    Private Function Misc(t As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)
        Dim i = 0
        While i < t.Count
            Dim tk = t(i)
            ' nvarchar(max) -> nvarchar(-1)
            If tk.U = "MAX" AndAlso i >= 2 AndAlso t(i - 1).IsOp("(") AndAlso i + 1 < t.Count AndAlso t(i + 1).IsOp(")") AndAlso
               ",NVARCHAR,VARCHAR,VARBINARY,".Contains("," & t(i - 2).U & ",") Then
                r.Add(Raw("-1")) : i += 1 : Continue While
            End If
            If tk.U = "COLLATE" AndAlso i + 1 < t.Count Then
                Dim c = t(i + 1).Text.ToUpperInvariant()
                r.Add(tk)
                If c = "NOCASE" OrElse c = "BINARY" OrElse c = "RTRIM" OrElse c = "SQLDATE" Then
                    r.Add(t(i + 1))
                Else
                    r.Add(Raw(If(c.Contains("_CS") OrElse c.Contains("BIN"), "BINARY", "NOCASE")))
                End If
                i += 2 : Continue While
            End If
            ' table hints
            If (tk.U = "WITH" AndAlso i + 2 < t.Count AndAlso t(i + 1).IsOp("(") AndAlso IsHint(t(i + 2))) OrElse
               (tk.IsOp("(") AndAlso i + 1 < t.Count AndAlso IsHint(t(i + 1)) AndAlso i > 0 AndAlso t(i - 1).IsName) Then
                i = MatchParen(t, If(tk.IsOp("("), i, i + 1)) + 1 : Continue While
            End If
            If tk.IsOp("+") AndAlso ((r.Count > 0 AndAlso IsStringValue(r(r.Count - 1))) OrElse (i + 1 < t.Count AndAlso IsStringValue(t(i + 1)))) Then
                r.Add(Raw("||")) : i += 1 : Continue While
            End If
            If tk.IsOp("!<") Then r.Add(Raw(">=")) : i += 1 : Continue While
            If tk.IsOp("!>") Then r.Add(Raw("<=")) : i += 1 : Continue While
            r.Add(tk) : i += 1
        End While
        Return r
    End Function

    Private Shared Function IsHint(t As Token) As Boolean
        Return ",NOLOCK,READUNCOMMITTED,ROWLOCK,UPDLOCK,HOLDLOCK,TABLOCK,TABLOCKX,PAGLOCK,READPAST,XLOCK,NOWAIT,SERIALIZABLE,READCOMMITTED,REPEATABLEREAD,".Contains("," & t.U & ",") AndAlso t.U <> ""
    End Function

    ' ---- catalog ----
    Public Class CatObj
        Public Name As String, Id As Long, Type As String, TypeDesc As String, ParentId As Long, ParentName As String
    End Class

    Private Function CatalogObjects() As List(Of CatObj)
        Dim r As New List(Of CatObj)
        Dim tables As New List(Of Object())
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = "SELECT name, rowid, type, sql, tbl_name FROM sqlite_master WHERE type IN ('table','view','trigger') AND name NOT LIKE 'sqlite!_%' ESCAPE '!'"
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    tables.Add(New Object() {rd.GetString(0), rd.GetInt64(1), rd.GetString(2), If(rd.IsDBNull(3), "", rd.GetString(3)), rd.GetString(4)})
                End While
            End Using
        End Using
        Dim extra = 1000000L
        For Each row In tables
            Dim tp = CStr(row(2))
            Dim o As New CatObj With {.Name = CStr(row(0)), .Id = CLng(row(1)), .ParentId = 0}
            Select Case tp
                Case "table" : o.Type = "U" : o.TypeDesc = "USER_TABLE"
                Case "view" : o.Type = "V" : o.TypeDesc = "VIEW"
                Case Else
                    o.Type = "TR" : o.TypeDesc = "SQL_TRIGGER"
            End Select
            r.Add(o)
            If tp = "table" Then
                For Each m As Match In Regex.Matches(CStr(row(3)), "CONSTRAINT\s+(?:""([^""]+)""|(\w+))\s+(PRIMARY|UNIQUE|FOREIGN|CHECK|DEFAULT)", RegexOptions.IgnoreCase)
                    Dim nm = If(m.Groups(1).Success, m.Groups(1).Value, m.Groups(2).Value)
                    Dim c As New CatObj With {.Name = nm, .ParentId = o.Id, .ParentName = o.Name}
                    extra += 1 : c.Id = extra + o.Id * 1000
                    Select Case m.Groups(3).Value.ToUpperInvariant()
                        Case "PRIMARY" : c.Type = "PK" : c.TypeDesc = "PRIMARY_KEY_CONSTRAINT"
                        Case "UNIQUE" : c.Type = "UQ" : c.TypeDesc = "UNIQUE_CONSTRAINT"
                        Case "FOREIGN" : c.Type = "F" : c.TypeDesc = "FOREIGN_KEY_CONSTRAINT"
                        Case "CHECK" : c.Type = "C" : c.TypeDesc = "CHECK_CONSTRAINT"
                        Case Else : c.Type = "D" : c.TypeDesc = "DEFAULT_CONSTRAINT"
                    End Select
                    r.Add(c)
                Next
            End If
        Next
        Return r
    End Function

    Private Function FindObject(name As String, type As String) As CatObj
        Dim n = LastNamePart(name)
        If n = "" OrElse n.StartsWith("#") Then Return Nothing
        For Each o In CatalogObjects()
            If o.Name.Equals(n, StringComparison.OrdinalIgnoreCase) AndAlso (type = "" OrElse o.Type.Equals(type.Trim(), StringComparison.OrdinalIgnoreCase)) Then Return o
        Next
        Return Nothing
    End Function

    Private Shared Function Lit(v As Object) As String
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return "NULL"
        If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ValuesView(cols As String(), rows As List(Of Object())) As String
        Dim sb As New StringBuilder("(SELECT ")
        For k = 0 To cols.Length - 1
            If k > 0 Then sb.Append(", ")
            Dim textCol = rows.Count > 0 AndAlso TypeOf rows(0)(k) Is String
            sb.Append("column" & (k + 1) & If(textCol, " COLLATE NOCASE", "") & " AS " & cols(k))
        Next
        If rows.Count = 0 Then
            sb.Append(" FROM (SELECT " & String.Join(", ", Enumerable.Range(1, cols.Length).Select(Function(x) "NULL AS column" & x)) & ") WHERE 0)")
            Return sb.ToString()
        End If
        sb.Append(" FROM (VALUES ")
        For k = 0 To rows.Count - 1
            If k > 0 Then sb.Append(", ")
            sb.Append("(" & String.Join(", ", rows(k).Select(Function(x) Lit(x))) & ")")
        Next
        sb.Append("))")
        Return sb.ToString()
    End Function

    Private Function CatalogView(schema As String, name As String) As String
        Dim v = name.ToLowerInvariant()
        If schema = "SYS" Then
            Select Case v
                Case "databases", "sysdatabases"
                    Dim dbs = ListDbs()
                    Return ValuesView({"name", "database_id", "state", "state_desc"}, dbs.Select(Function(d) New Object() {d, DbId(d), 0L, "ONLINE"}).ToList())
                Case "schemas"
                    Return ValuesView({"name", "schema_id"}, New List(Of Object()) From {New Object() {"dbo", 1L}})
                Case "columns", "all_columns"
                    Return "(SELECT m.rowid AS object_id, p.name COLLATE NOCASE AS name, p.cid + 1 AS column_id, p.type AS type_name, CASE WHEN p.""notnull"" THEN 0 ELSE 1 END AS is_nullable FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view'))"
                Case "indexes"
                    Return "(SELECT i.name COLLATE NOCASE AS name, t.rowid AS object_id FROM sqlite_master i JOIN sqlite_master t ON t.name = i.tbl_name AND t.type = 'table' WHERE i.type = 'index')"
                Case "procedures", "types", "synonyms", "sequences"
                    Return ValuesView({"name", "object_id", "schema_id", "type"}, New List(Of Object()))
            End Select
            Dim filter As Func(Of CatObj, Boolean)
            Select Case v
                Case "tables" : filter = Function(o) o.Type = "U"
                Case "views" : filter = Function(o) o.Type = "V"
                Case "foreign_keys" : filter = Function(o) o.Type = "F"
                Case "key_constraints" : filter = Function(o) o.Type = "PK" OrElse o.Type = "UQ"
                Case "check_constraints" : filter = Function(o) o.Type = "C"
                Case "default_constraints" : filter = Function(o) o.Type = "D"
                Case "triggers" : filter = Function(o) o.Type = "TR"
                Case Else : filter = Function(o) True
            End Select
            Dim rows = CatalogObjects().Where(filter).Select(Function(o) New Object() {o.Name, o.Id, 1L, o.ParentId, o.Type, o.TypeDesc, 0L}).ToList()
            Return ValuesView({"name", "object_id", "schema_id", "parent_object_id", "type", "type_desc", "is_ms_shipped"}, rows)
        End If
        Select Case v
            Case "columns"
                Return "(SELECT '" & DatabaseName.Replace("'", "''") & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, m.name COLLATE NOCASE AS TABLE_NAME, p.name COLLATE NOCASE AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.type AS DATA_TYPE, CASE WHEN p.""notnull"" THEN 'NO' ELSE 'YES' END AS IS_NULLABLE FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view'))"
            Case "table_constraints"
                Dim rows = CatalogObjects().Where(Function(o) o.ParentId <> 0).Select(Function(o) New Object() {o.Name, "dbo", o.ParentName, "dbo",
                    If(o.Type = "PK", "PRIMARY KEY", If(o.Type = "UQ", "UNIQUE", If(o.Type = "F", "FOREIGN KEY", "CHECK")))}).ToList()
                Return ValuesView({"CONSTRAINT_NAME", "CONSTRAINT_SCHEMA", "TABLE_NAME", "TABLE_SCHEMA", "CONSTRAINT_TYPE"}, rows)
            Case "routines"
                Return ValuesView({"ROUTINE_NAME", "ROUTINE_SCHEMA", "ROUTINE_TYPE"}, New List(Of Object()))
            Case Else ' tables, views
                Dim rows = CatalogObjects().Where(Function(o) o.Type = "U" OrElse o.Type = "V").Where(Function(o) v <> "views" OrElse o.Type = "V").
                    Select(Function(o) New Object() {DatabaseName, "dbo", o.Name, If(o.Type = "U", "BASE TABLE", "VIEW")}).ToList()
                Return ValuesView({"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}, rows)
        End Select
    End Function

    ' ---- DDL ----
    Private Shared ReadOnly TextTypes As String = ",nvarchar,varchar,nchar,char,ntext,text,sysname,uniqueidentifier,xml,"
    Private Shared ReadOnly DateTypes As String = ",datetime,smalldatetime,date,datetime2,datetimeoffset,"

    Private Shared Function SplitTop(t As List(Of Token), from As Integer, upto As Integer) As List(Of List(Of Token))
        Dim r As New List(Of List(Of Token))
        Dim cur As New List(Of Token)
        Dim d = 0
        For i = from To upto - 1
            If t(i).IsOp("(") Then d += 1
            If t(i).IsOp(")") Then d -= 1
            If d = 0 AndAlso t(i).IsOp(",") Then
                r.Add(cur) : cur = New List(Of Token)
            Else
                cur.Add(t(i))
            End If
        Next
        If cur.Count > 0 Then r.Add(cur)
        Return r
    End Function

    Private Function RewriteCreateTable(toks As List(Of Token)) As String
        Dim t = CollapseNames(toks)
        Dim p = t.FindIndex(Function(x) x.IsOp("("))
        If p < 0 Then Throw New SqlFailure(102, "Incorrect syntax near CREATE TABLE.")
        Dim close = MatchParen(t, p)
        Dim items = SplitTop(t, p + 1, close)
        Dim identCol As String = Nothing
        For Each it In items
            If it.Count > 0 AndAlso Not IsTableConstraint(it(0)) AndAlso it.Any(Function(x) x.U = "IDENTITY") Then identCol = it(0).Text
        Next
        Dim parts As New List(Of String)
        For Each it In items
            If it.Count = 0 Then Continue For
            Dim s = If(IsTableConstraint(it(0)), TableConstraint(it, identCol), ColumnDef(it))
            If s IsNot Nothing Then parts.Add(s)
        Next
        Dim used As List(Of String) = Nothing
        Return Finish(t.GetRange(0, p), used) & " (" & String.Join(", ", parts) & ")"
    End Function

    Private Shared Function IsTableConstraint(t As Token) As Boolean
        Return ",CONSTRAINT,PRIMARY,UNIQUE,FOREIGN,CHECK,INDEX,".Contains("," & t.U & ",") AndAlso t.U <> ""
    End Function

    Private Function TableConstraint(item As List(Of Token), identCol As String) As String
        Dim k = 0
        Dim outT As New List(Of Token)
        If item(0).U = "CONSTRAINT" AndAlso item.Count > 2 Then
            outT.Add(item(0)) : outT.Add(New Token(TokKind.QIdent, item(1).Text)) : k = 2
        End If
        Dim kind = item(k).U
        If kind = "INDEX" Then Return Nothing
        If kind = "PRIMARY" AndAlso identCol IsNot Nothing Then
            Dim op = item.FindIndex(k, Function(x) x.IsOp("("))
            If op > 0 Then
                Dim cols = SplitTop(item, op + 1, MatchParen(item, op))
                If cols.Count = 1 AndAlso cols(0).Count > 0 AndAlso cols(0)(0).Text.Equals(identCol, StringComparison.OrdinalIgnoreCase) Then Return Nothing
            End If
        End If
        outT.AddRange(CleanDdl(item.GetRange(k, item.Count - k)))
        Dim used As List(Of String) = Nothing
        Return Finish(outT, used)
    End Function

    ' Drops CLUSTERED, WITH (...), ON [PRIMARY] and similar storage options.
    Private Shared Function CleanDdl(t As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)
        Dim i = 0
        While i < t.Count
            Dim u = t(i).U
            If u = "CLUSTERED" OrElse u = "NONCLUSTERED" OrElse u = "ROWGUIDCOL" OrElse u = "SPARSE" OrElse u = "FILESTREAM" Then i += 1 : Continue While
            If u = "WITH" AndAlso i + 1 < t.Count AndAlso t(i + 1).IsOp("(") Then i = MatchParen(t, i + 1) + 1 : Continue While
            If u = "WITH" AndAlso i + 1 < t.Count AndAlso t(i + 1).U = "FILLFACTOR" Then i += 4 : Continue While
            If (u = "ON" OrElse u = "TEXTIMAGE_ON") AndAlso i + 1 < t.Count AndAlso t(i + 1).Text.Equals("PRIMARY", StringComparison.OrdinalIgnoreCase) Then i += 2 : Continue While
            If u = "NOT" AndAlso i + 2 < t.Count AndAlso t(i + 1).U = "FOR" AndAlso t(i + 2).U = "REPLICATION" Then i += 3 : Continue While
            r.Add(t(i)) : i += 1
        End While
        Return r
    End Function

    Private Function ColumnDef(item As List(Of Token)) As String
        Dim outT As New List(Of Token) From {New Token(TokKind.QIdent, item(0).Text)}
        Dim k = 1
        Dim typeName = ""
        Dim typeText = ""
        If k < item.Count AndAlso item(k).Kind <> TokKind.Op AndAlso item(k).U <> "AS" Then
            typeName = item(k).Text.ToLowerInvariant()
            typeText = item(k).Text
            k += 1
            If k < item.Count AndAlso item(k).IsOp("(") Then
                Dim c = MatchParen(item, k)
                typeText &= "(" & String.Join(",", item.GetRange(k + 1, c - k - 1).Where(Function(x) Not x.IsOp(",")).Select(Function(x) If(x.U = "MAX", "-1", x.Text))) & ")"
                k = c + 1
            End If
        End If
        Dim rest = CleanDdl(item.GetRange(k, item.Count - k))
        Dim identity = False, hasCollate = False
        Dim r As New List(Of Token)
        Dim i = 0
        While i < rest.Count
            Dim u = rest(i).U
            If u = "IDENTITY" Then
                identity = True
                i += 1
                If i < rest.Count AndAlso rest(i).IsOp("(") Then i = MatchParen(rest, i) + 1
                Continue While
            End If
            If u = "COLLATE" Then hasCollate = True
            If u = "FOREIGN" AndAlso i + 1 < rest.Count AndAlso rest(i + 1).U = "KEY" Then i += 2 : Continue While
            If u = "DEFAULT" AndAlso i + 1 < rest.Count AndAlso Not rest(i + 1).IsOp("(") AndAlso rest(i + 1).Kind = TokKind.Word AndAlso rest(i + 1).U <> "NULL" Then
                r.Add(rest(i)) : r.Add(New Token(TokKind.Op, "("))
                Dim j = i + 1
                If j + 1 < rest.Count AndAlso rest(j + 1).IsOp("(") Then
                    Dim c = MatchParen(rest, j + 1)
                    r.AddRange(rest.GetRange(j, c - j + 1)) : i = c + 1
                Else
                    r.Add(rest(j)) : i = j + 1
                End If
                r.Add(New Token(TokKind.Op, ")"))
                Continue While
            End If
            r.Add(rest(i)) : i += 1
        End While
        If identity Then
            ' drop a column-level PRIMARY KEY [ASC|DESC]: ours comes with the rowid alias
            Dim pk = r.FindIndex(Function(x) x.U = "PRIMARY")
            If pk >= 0 AndAlso pk + 1 < r.Count AndAlso r(pk + 1).U = "KEY" Then
                Dim n = 2
                If pk + 2 < r.Count AndAlso (r(pk + 2).U = "ASC" OrElse r(pk + 2).U = "DESC") Then n = 3
                r.RemoveRange(pk, n)
            End If
            outT.Add(Raw("INTEGER PRIMARY KEY AUTOINCREMENT"))
        ElseIf typeName <> "" Then
            outT.Add(Raw(typeText))
            If TextTypes.Contains("," & typeName & ",") AndAlso Not hasCollate Then outT.Add(Raw("COLLATE NOCASE"))
            If DateTypes.Contains("," & typeName & ",") AndAlso Not hasCollate Then outT.Add(Raw("COLLATE SQLDATE"))
        End If
        outT.AddRange(r)
        Dim used As List(Of String) = Nothing
        Return Finish(outT, used)
    End Function

    Private Sub AlterTable(toks As List(Of Token))
        Dim t = CollapseNames(toks)
        Dim tbl = t(2)
        Dim i = 3
        If i < t.Count AndAlso t(i).U = "WITH" Then i += 2
        Dim verb = If(i < t.Count, t(i).U, "")
        Select Case verb
            Case "ADD"
                For Each item In SplitTop(t, i + 1, t.Count)
                    If item.Count = 0 Then Continue For
                    If IsTableConstraint(item(0)) OrElse item(0).U = "DEFAULT" Then
                        Dim k = 0
                        Dim cname As String = Nothing
                        If item(0).U = "CONSTRAINT" Then cname = item(1).Text : k = 2
                        Dim kind = item(k).U
                        Select Case kind
                            Case "PRIMARY", "UNIQUE"
                                Dim op = item.FindIndex(k, Function(x) x.IsOp("("))
                                Dim cols = SplitTop(item, op + 1, MatchParen(item, op)).Select(Function(c) c(0).Text).ToList()
                                Dim pkCol = CStr(Scalar("SELECT name FROM pragma_table_info(@t) WHERE pk = 1 AND lower(type) = 'integer'", New Dictionary(Of String, Object) From {{"@t", tbl.Text}}).ToString())
                                If Not (kind = "PRIMARY" AndAlso cols.Count = 1 AndAlso cols(0).Equals(pkCol, StringComparison.OrdinalIgnoreCase)) Then
                                    Exec("CREATE UNIQUE INDEX IF NOT EXISTS """ & If(cname, "UQ_" & tbl.Text & "_" & String.Join("_", cols)).Replace("""", "") & """ ON """ & tbl.Text & """ (" & String.Join(", ", cols.Select(Function(c) """" & c & """")) & ")")
                                End If
                            Case "FOREIGN", "CHECK"
                                Dim used As List(Of String) = Nothing
                                Dim clause = Finish(CleanDdl(item.GetRange(k, item.Count - k)), used)
                                AppendTableConstraint(tbl.Text, If(cname Is Nothing, "", "CONSTRAINT """ & cname & """ ") & clause, cname)
                            Case Else
                                ' DEFAULT ... FOR col: not kept (defaults belong in CREATE TABLE here)
                        End Select
                    Else
                        Exec("ALTER TABLE """ & tbl.Text & """ ADD COLUMN " & ColumnDef(item))
                    End If
                Next
            Case "DROP"
                If i + 2 < t.Count AndAlso t(i + 1).U = "COLUMN" Then
                    Exec("ALTER TABLE """ & tbl.Text & """ DROP COLUMN """ & t(i + 2).Text & """")
                End If
            Case Else
                ' ALTER COLUMN, CHECK/NOCHECK CONSTRAINT, SET (...): accepted, nothing to do
        End Select
        DoneMore()
    End Sub

    Private Sub AppendTableConstraint(tbl As String, clause As String, cname As String)
        Dim args As New Dictionary(Of String, Object) From {{"@t", tbl}}
        Dim sqlObj = Scalar("SELECT sql FROM sqlite_master WHERE type = 'table' AND name = @t COLLATE NOCASE", args)
        If TypeOf sqlObj Is DBNull Then Throw New SqlFailure(4902, "Cannot find the object """ & tbl & """ because it does not exist or you do not have permissions.")
        Dim sql = CStr(sqlObj)
        If cname IsNot Nothing AndAlso Regex.IsMatch(sql, "CONSTRAINT\s+""?" & Regex.Escape(cname) & """?\s", RegexOptions.IgnoreCase) Then
            Throw New SqlFailure(2714, "There is already an object named '" & cname & "' in the database.")
        End If
        Dim at = sql.LastIndexOf(")"c)
        Dim newSql = sql.Substring(0, at) & ", " & clause & sql.Substring(at)
        Dim ver = CLng(Scalar("PRAGMA schema_version"))
        Exec("PRAGMA writable_schema=ON")
        Try
            Scalar("UPDATE sqlite_master SET sql = @s WHERE type = 'table' AND name = @t COLLATE NOCASE", New Dictionary(Of String, Object) From {{"@t", tbl}, {"@s", newSql}})
            Exec("PRAGMA schema_version=" & (ver + 1))
        Finally
            Exec("PRAGMA writable_schema=OFF")
        End Try
        If _tranCount = 0 Then SwitchTo(DatabaseName)
    End Sub
End Class
