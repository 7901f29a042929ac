' Stands in for SQL Server: rewrites the T-SQL the program sends into SQLite (names, functions, TOP, DDL, sys.databases).
Imports System.Globalization
Imports System.Text

Partial Public Class DbSession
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

    ' dbo.x, db.dbo.x -> x ; sys.databases -> the list of databases
    Private Function CollapseNames(t As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)
        Dim i = 0
        While i < t.Count
            If t(i).IsName AndAlso i + 1 < t.Count AndAlso t(i + 1).IsOp(".") AndAlso Not (i > 0 AndAlso t(i - 1).IsOp(".")) Then
                Dim parts As New List(Of Token) From {t(i)}
                Dim j = i + 1
                While j + 1 < t.Count AndAlso t(j).IsOp(".") AndAlso t(j + 1).IsName
                    parts.Add(t(j + 1)) : j += 2
                End While
                Dim p0 = parts(0).Text.ToUpperInvariant()
                Dim p1 = If(parts.Count > 1, parts(1).Text.ToUpperInvariant(), "")
                If parts.Count = 2 AndAlso p0 = "SYS" Then
                    r.Add(Raw(CatalogView(parts(1).Text))) : i = j : Continue While
                End If
                ' The database part is dropped along with dbo, so db1.dbo.x and db2.dbo.x reach
                ' the same table x here, where SQL Server looks each one up in its own database.
                If parts.Count >= 3 AndAlso p1 = "DBO" Then
                    parts.RemoveRange(0, 2)
                ElseIf parts.Count >= 2 AndAlso p0 = "DBO" Then
                    parts.RemoveAt(0)
                End If
                For k = 0 To parts.Count - 1
                    If k > 0 Then r.Add(New Token(TokKind.Op, "."))
                    r.Add(parts(k))
                Next
                i = j
            Else
                r.Add(t(i)) : i += 1
            End If
        End While
        Return r
    End Function

    Private Function ConstText(arg As List(Of Token)) As String
        If arg Is Nothing OrElse arg.Count = 0 OrElse arg(0).Kind <> TokKind.Str Then Return ""
        Return arg(0).Text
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
            If tk.Kind = TokKind.Word AndAlso i + 1 < t.Count AndAlso t(i + 1).IsOp("(") Then
                Dim close = MatchParen(t, i + 1)
                Dim args = SplitArgs(t, i + 1)
                Dim handled = True
                Select Case tk.U
                    ' SQLite's last_insert_rowid() gives 0 when no row has been inserted on the
                    ' connection, where SCOPE_IDENTITY gives NULL.
                    Case "SCOPE_IDENTITY" : r.Add(Raw("last_insert_rowid()"))
                    Case "OBJECT_ID"
                        ' Only a string-literal first argument is used, any object-type argument
                        ' is ignored and only tables are found, so a view or procedure gives NULL
                        ' here, where SQL Server returns its id.
                        Dim o = FindObject(ConstText(If(args.Count > 0, args(0), Nothing)))
                        r.Add(Raw(If(TypeOf o Is DBNull, "NULL", o.ToString())))
                    Case "DB_ID"
                        Dim v = DbId(If(args.Count > 0, ConstText(args(0)), DatabaseName))
                        r.Add(Raw(If(TypeOf v Is DBNull, "NULL", v.ToString())))
                    Case Else : handled = False
                End Select
                If handled Then i = close + 1 : Continue While
            End If
            r.Add(tk) : i += 1
        End While
        Return r
    End Function

    ' SELECT TOP (n) PERCENT: all rows (the program sends only TOP (100) PERCENT)
    Private Shared Function RewriteTop(t As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)(t)
        Dim i = 0
        While i < r.Count
            If r(i).U = "SELECT" AndAlso i + 2 < r.Count AndAlso r(i + 1).U = "TOP" AndAlso r(i + 2).IsOp("(") Then
                Dim close = MatchParen(r, i + 2)
                If close + 1 < r.Count AndAlso r(close + 1).U = "PERCENT" Then r.RemoveRange(i + 1, close - i + 1)
            End If
            i += 1
        End While
        Return r
    End Function

    ' 'a' + x -> 'a' || x
    Private Function Misc(t As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)
        Dim i = 0
        While i < t.Count
            Dim tk = t(i)
            ' Only a + next to a string literal becomes concatenation. Two text columns joined
            ' with + are added as numbers by SQLite, where SQL Server concatenates them.
            If tk.IsOp("+") AndAlso ((r.Count > 0 AndAlso r(r.Count - 1).Kind = TokKind.Str) OrElse (i + 1 < t.Count AndAlso t(i + 1).Kind = TokKind.Str)) Then
                r.Add(Raw("||")) : i += 1 : Continue While
            End If
            r.Add(tk) : i += 1
        End While
        Return r
    End Function

    ' ---- catalog ----
    ' OBJECT_ID: the table's rowid in sqlite_master, DBNull when there is no such table
    Private Function FindObject(name As String) As Object
        Return Scalar("SELECT rowid FROM sqlite_master WHERE type = 'table' AND name = @n COLLATE NOCASE", New Dictionary(Of String, Object) From {{"@n", LastNamePart(name)}})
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
        sb.Append(" FROM (VALUES ")
        For k = 0 To rows.Count - 1
            If k > 0 Then sb.Append(", ")
            sb.Append("(" & String.Join(", ", rows(k).Select(Function(x) Lit(x))) & ")")
        Next
        sb.Append("))")
        Return sb.ToString()
    End Function

    ' sys.databases (SQL-DMO's database list); master is always there
    Private Function CatalogView(name As String) As String
        ' Only sys.databases exists here, with just a name column. Any other sys view fails with
        ' error 208, though SQL Server provides many.
        If Not name.Equals("databases", StringComparison.OrdinalIgnoreCase) Then Throw New SqlFailure(208, "Invalid object name 'sys." & name & "'.")
        Return ValuesView({"name"}, ListDbs().Select(Function(d) New Object() {d}).ToList())
    End Function

    ' ---- DDL ----
    Private Shared ReadOnly TextTypes As String = ",nvarchar,"
    Private Shared ReadOnly DateTypes As String = ",datetime,"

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
        Dim parts As New List(Of String)
        Dim used As List(Of String) = Nothing
        For Each it In items
            If it.Count = 0 Then Continue For
            ' a table-level UNIQUE (...) goes to SQLite as it is
            parts.Add(If(it(0).U = "UNIQUE", Finish(it, used), ColumnDef(it)))
        Next
        Return Finish(t.GetRange(0, p), used) & " (" & String.Join(", ", parts) & ")"
    End Function

    Private Function ColumnDef(item As List(Of Token)) As String
        Dim outT As New List(Of Token) From {New Token(TokKind.QIdent, item(0).Text)}
        Dim k = 1
        Dim typeName = ""
        Dim typeText = ""
        If k < item.Count AndAlso item(k).Kind <> TokKind.Op Then
            typeName = item(k).Text.ToLowerInvariant()
            typeText = item(k).Text
            k += 1
            If k < item.Count AndAlso item(k).IsOp("(") Then
                Dim c = MatchParen(item, k)
                typeText &= "(" & String.Join(",", item.GetRange(k + 1, c - k - 1).Where(Function(x) Not x.IsOp(",")).Select(Function(x) If(x.U = "MAX", "-1", x.Text))) & ")"
                k = c + 1
            End If
        End If
        Dim rest = item.GetRange(k, item.Count - k)
        Dim identity = False
        Dim r As New List(Of Token)
        Dim i = 0
        While i < rest.Count
            If rest(i).U = "IDENTITY" Then
                identity = True
                i += 1
                ' The seed and increment of IDENTITY(seed, step) are skipped, so new rows are
                ' numbered by SQLite's AUTOINCREMENT rather than from the given seed and step.
                If i < rest.Count AndAlso rest(i).IsOp("(") Then i = MatchParen(rest, i) + 1
                Continue While
            End If
            r.Add(rest(i)) : i += 1
        End While
        If identity Then
            ' drop the column's PRIMARY KEY: ours comes with the rowid alias
            Dim pk = r.FindIndex(Function(x) x.U = "PRIMARY")
            If pk >= 0 AndAlso pk + 1 < r.Count AndAlso r(pk + 1).U = "KEY" Then r.RemoveRange(pk, 2)
            outT.Add(Raw("INTEGER PRIMARY KEY AUTOINCREMENT"))
        ElseIf typeName <> "" Then
            outT.Add(Raw(typeText))
            If TextTypes.Contains("," & typeName & ",") Then outT.Add(Raw("COLLATE NOCASE"))
            If DateTypes.Contains("," & typeName & ",") Then outT.Add(Raw("COLLATE SQLDATE"))
        End If
        outT.AddRange(r)
        Dim used As List(Of String) = Nothing
        Return Finish(outT, used)
    End Function
End Class
