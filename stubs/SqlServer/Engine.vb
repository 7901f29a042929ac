' Stands in for SQL Server: databases as SQLite files, sessions, batch execution and result sets.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class SqlFailure
    Inherits Exception
    Public Number As Integer
    Public Cls As Integer
    Public Sub New(number As Integer, message As String, Optional cls As Integer = 16)
        MyBase.New(message)
        Me.Number = number : Me.Cls = cls
    End Sub
End Class

' Datetime values are stored as 'yyyy-MM-dd HH:mm:ss.fff'; this collation compares a bare date as midnight.
<SqliteFunction(Name:="SQLDATE", FuncType:=FunctionType.Collation)>
Public Class SqlDateCollation
    Inherits SqliteFunction
    Public Overrides Function Compare(a As String, b As String) As Integer
        Return String.CompareOrdinal(Normalize(a), Normalize(b))
    End Function
    Public Shared Function Normalize(s As String) As String
        If s Is Nothing OrElse s.Length < 10 OrElse s(4) <> "-"c OrElse s(7) <> "-"c Then Return s
        Dim t = s.Substring(10).TrimStart("T"c, " "c)
        Const tpl = "00:00:00.000"
        If t.Length < tpl.Length Then t &= tpl.Substring(t.Length)
        Return s.Substring(0, 10) & " " & t
    End Function
End Class

Public Module Catalog
    Public DataDir As String
    Public ReadOnly SyncRoot As New Object()

    Public Sub Init(dir As String)
        DataDir = Path.GetFullPath(dir)
        Directory.CreateDirectory(DataDir)
        SqliteFunction.RegisterFunction(GetType(SqlDateCollation))
        If FindDb("master") Is Nothing Then CreateDb("master")
    End Sub

    Public Function FindDb(name As String) As String
        If String.IsNullOrEmpty(name) Then Return Nothing
        For Each f In Directory.GetFiles(DataDir, "*.sqlite")
            Dim n = Path.GetFileNameWithoutExtension(f)
            If String.Equals(n, name, StringComparison.OrdinalIgnoreCase) Then Return n
        Next
        Return Nothing
    End Function

    Public Function ListDbs() As List(Of String)
        Dim r As New List(Of String)
        For Each f In Directory.GetFiles(DataDir, "*.sqlite")
            Dim n = Path.GetFileNameWithoutExtension(f)
            If Not n.Equals("master", StringComparison.OrdinalIgnoreCase) Then r.Add(n)
        Next
        r.Sort(StringComparer.OrdinalIgnoreCase)
        r.Insert(0, "master")
        Return r
    End Function

    Public Function DbId(name As String) As Object
        Dim l = ListDbs()
        For i = 0 To l.Count - 1
            If l(i).Equals(name, StringComparison.OrdinalIgnoreCase) Then Return If(i = 0, 1, 4 + i)
        Next
        Return DBNull.Value
    End Function

    Public Function OpenConnection(name As String) As SqliteConnection
        Dim c As New SqliteConnection("Data Source=" & Path.Combine(DataDir, name & ".sqlite") & ";Version=3;Pooling=False")
        c.Open()
        Using cmd = c.CreateCommand()
            cmd.CommandText = "PRAGMA foreign_keys=ON; PRAGMA busy_timeout=10000;"
            cmd.ExecuteNonQuery()
        End Using
        Return c
    End Function

    Public Sub CreateDb(name As String)
        If name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 OrElse name.IndexOfAny("/\:".ToCharArray()) >= 0 OrElse name.Contains("..") OrElse name.Trim() = "" Then
            Throw New SqlFailure(1801, "Invalid database name '" & name & "'.")
        End If
        SyncLock SyncRoot
            If FindDb(name) IsNot Nothing Then Throw New SqlFailure(1801, "Database '" & name & "' already exists. Choose a different database name.")
            Using c = OpenConnection(name)
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "PRAGMA journal_mode=WAL;"
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End SyncLock
    End Sub

    Public Sub DropDb(name As String)
        Dim actual = FindDb(name)
        If actual Is Nothing Then Throw New SqlFailure(3701, "Cannot drop the database '" & name & "', because it does not exist or you do not have permission.")
        If actual.Equals("master", StringComparison.OrdinalIgnoreCase) Then Throw New SqlFailure(3708, "Cannot drop the database 'master' because it is a system database.")
        For Each suffix In {"", "-wal", "-shm", "-journal"}
            Dim p = Path.Combine(DataDir, actual & ".sqlite" & suffix)
            If File.Exists(p) Then File.Delete(p)
        Next
    End Sub
End Module

Partial Public Class DbSession
    Public Conn As SqliteConnection
    Public DatabaseName As String = "master"
    Private _loginDb As String = "master"
    Private _tranCount As Integer
    Private _tranId As Long
    Private Shared _nextTranId As Long = 1
    Private _noCount As Boolean

    ' state of the batch being run
    Private _w As TdsWriter
    Private _inProc As Boolean
    Private _vars As Dictionary(Of String, Object)
    Private _tryDepth As Integer
    Private _lastError As SqlFailure
    Private _returned As Boolean

    Public Function Open(db As String) As Boolean
        Dim actual = FindDb(db)
        If actual Is Nothing Then Return False
        SwitchTo(actual)
        _loginDb = actual
        Return True
    End Function

    Private Sub SwitchTo(actual As String)
        If Conn IsNot Nothing Then Conn.Close()
        Conn = OpenConnection(actual)
        DatabaseName = actual
    End Sub

    Public Sub Close()
        If Conn Is Nothing Then Return
        If _tranCount > 0 Then TryExec("ROLLBACK")
        _tranCount = 0
        Conn.Close()
        Conn = Nothing
    End Sub

    Public Sub ResetConnection(rollback As Boolean)
        If rollback AndAlso _tranCount > 0 Then
            TryExec("ROLLBACK") : _tranCount = 0
        End If
        _noCount = False
        If _tranCount = 0 AndAlso Not DatabaseName.Equals(_loginDb, StringComparison.OrdinalIgnoreCase) AndAlso FindDb(_loginDb) IsNot Nothing Then SwitchTo(_loginDb)
    End Sub

    Private Sub TryExec(sql As String)
        Try
            Exec(sql)
        Catch
        End Try
    End Sub

    Private Sub Exec(sql As String)
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Scalar(sql As String, Optional args As Dictionary(Of String, Object) = Nothing) As Object
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            If args IsNot Nothing Then
                For Each kv In args
                    cmd.Parameters.Add(New SqliteParameter(kv.Key, ToSqlite(kv.Value)))
                Next
            End If
            Dim v = cmd.ExecuteScalar()
            Return If(v Is Nothing, DBNull.Value, v)
        End Using
    End Function

    ' ---- transactions ----
    Private Function TranBytes() As Byte()
        Return BitConverter.GetBytes(_tranId)
    End Function

    Public Sub BeginTran(w As TdsWriter)
        If _tranCount = 0 Then
            Exec("BEGIN")
            _tranId = Threading.Interlocked.Increment(_nextTranId)
            _tranCount = 1
            w.EnvChangeBytes(8, TranBytes(), Nothing)
        Else
            _tranCount += 1
        End If
    End Sub

    Public Sub CommitTran(w As TdsWriter)
        If _tranCount = 0 Then
            w.Error(3902, 16, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
            Return
        End If
        _tranCount -= 1
        If _tranCount > 0 Then Return
        Try
            Exec("COMMIT")
        Catch ex As SqliteException
            TryExec("ROLLBACK")
            w.Error(3902, 16, SqliteText(ex))
        End Try
        w.EnvChangeBytes(9, Nothing, TranBytes())
    End Sub

    Public Sub RollbackTran(w As TdsWriter)
        If _tranCount = 0 Then
            w.Error(3903, 16, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
            Return
        End If
        TryExec("ROLLBACK")
        _tranCount = 0
        w.EnvChangeBytes(10, Nothing, TranBytes())
    End Sub

    ' ---- batches ----
    Public Sub ExecuteBatch(sql As String, prms As Dictionary(Of String, Object), w As TdsWriter, inProc As Boolean)
        _w = w : _inProc = inProc : _vars = prms : _tryDepth = 0 : _lastError = Nothing
        For Each batch In SplitGo(sql)
            _returned = False
            Dim stmts As List(Of Stmt)
            Try
                stmts = TSqlParser.Parse(batch)
            Catch ex As Exception
                Report(New SqlFailure(102, "Incorrect syntax: " & ex.Message))
                Continue For
            End Try
            ExecList(stmts)
        Next
    End Sub

    Private ReadOnly Property DoneToken As Integer
        Get
            Return If(_inProc, &HFF, &HFD)
        End Get
    End Property

    Private Sub DoneMore()
        _w.Done(DoneToken, 1, 0, 0)
    End Sub

    Private Sub Report(f As SqlFailure)
        If _tryDepth > 0 Then Throw f
        Program.Log("error " & f.Number & ": " & f.Message)
        If f.Cls <= 10 Then
            _w.Info(f.Number, f.Message)
        Else
            _w.Error(f.Number, f.Cls, f.Message)
            _w.Done(DoneToken, 3, 0, 0)
        End If
    End Sub

    Private Sub ExecList(list As List(Of Stmt))
        For Each s In list
            If _returned Then Exit For
            ExecStmt(s)
        Next
    End Sub

    Private Sub Guard(a As Action)
        Try
            a()
        Catch ex As SqlFailure
            Report(ex)
        Catch ex As SqliteException
            Report(Translate(ex))
        Catch ex As Exception
            Program.Log("statement failed: " & ex.ToString())
            Report(New SqlFailure(50000, ex.Message))
        End Try
    End Sub

    Private Sub ExecStmt(s As Stmt)
        Select Case s.Kind
            Case "IF"
                Dim ok = False, failed = False
                Guard(Sub()
                          Try
                              ok = EvalCond(s.Toks)
                          Catch
                              failed = True
                              Throw
                          End Try
                      End Sub)
                If Not failed Then ExecList(If(ok, s.Body, s.ElseBody))
            Case "BLOCK"
                ExecList(s.Body)
            Case "TRY"
                Dim caught As SqlFailure = Nothing
                _tryDepth += 1
                Try
                    ExecList(s.Body)
                Catch ex As SqlFailure
                    caught = ex
                Finally
                    _tryDepth -= 1
                End Try
                If caught IsNot Nothing Then
                    Dim prev = _lastError
                    _lastError = caught
                    ExecList(s.ElseBody)
                    _lastError = prev
                End If
            Case "BEGINTRAN"
                Guard(Sub()
                          BeginTran(_w)
                          DoneMore()
                      End Sub)
            Case "COMMIT"
                Guard(Sub()
                          If _tranCount = 0 Then Throw New SqlFailure(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                          CommitTran(_w)
                          DoneMore()
                      End Sub)
            Case "ROLLBACK"
                Guard(Sub()
                          If _tranCount = 0 Then Throw New SqlFailure(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                          RollbackTran(_w)
                          DoneMore()
                      End Sub)
            Case "SQL"
                Guard(Sub() ExecSql(s.Toks))
        End Select
    End Sub

    Private Function Translate(ex As SqliteException) As SqlFailure
        Dim msg = SqliteText(ex)
        Dim num = 50000
        If msg.Contains("UNIQUE constraint") Then
            num = 2627
        ElseIf msg.Contains("NOT NULL constraint") Then
            num = 515
        ElseIf msg.Contains("constraint") Then
            num = 547
        ElseIf msg.Contains("syntax error") Then
            num = 102
        ElseIf msg.Contains("no such table") Then
            num = 208
        ElseIf msg.Contains("no such column") Then
            num = 207
        ElseIf msg.Contains("already exists") Then
            num = 2714
        End If
        Return New SqlFailure(num, msg)
    End Function

    Public Shared Function SqliteText(ex As SqliteException) As String
        Dim m = ex.Message.Replace(vbCr, "")
        Dim i = m.IndexOf(vbLf)
        Return If(i >= 0, m.Substring(i + 1).Trim(), m.Trim())
    End Function

    Private Function EvalCond(toks As List(Of Token)) As Boolean
        Dim used As List(Of String) = Nothing
        Dim sql = "SELECT CASE WHEN " & Rewrite(toks, used) & " THEN 1 ELSE 0 END"
        Return CLng(RunScalar(sql, used)) = 1
    End Function

    Private Function EvalExpr(toks As List(Of Token)) As Object
        Dim used As List(Of String) = Nothing
        Return RunScalar("SELECT " & Rewrite(toks, used), used)
    End Function

    Private Function RunScalar(sql As String, used As List(Of String)) As Object
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            Bind(cmd, used)
            Dim v = cmd.ExecuteScalar()
            Return If(v Is Nothing, DBNull.Value, v)
        End Using
    End Function

    Private Sub Bind(cmd As SqliteCommand, used As List(Of String))
        If used Is Nothing Then Return
        For Each n In used
            Dim v As Object = Nothing
            If Not _vars.TryGetValue(n, v) Then Throw New SqlFailure(137, "Must declare the scalar variable """ & n & """.")
            cmd.Parameters.Add(New SqliteParameter(n, ToSqlite(v)))
        Next
    End Sub

    Public Shared Function ToSqlite(v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal Then Return CDbl(v)
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return CLng(v)
        Return v
    End Function

    ' ---- statements ----
    Private Sub ExecSql(toks As List(Of Token))
        If toks.Count = 0 Then Return
        Dim lead = toks(0).U
        Dim second = If(toks.Count > 1, toks(1).U, "")
        Select Case lead
            Case "USE"
                UseDb(NameText(toks(1)))
            Case "SET"
                SetStmt(toks)
            Case "DECLARE"
                DeclareStmt(toks)
            Case "PRINT"
                _w.Info(0, CStr(EvalExpr(toks.GetRange(1, toks.Count - 1))))
            Case "GO", "CHECKPOINT", "DBCC", "GRANT", "DENY", "REVOKE", "SAVE", "WAITFOR"
                DoneMore()
            Case "RETURN"
                _returned = True
            Case "RAISERROR"
                Dim args = SplitArgs(toks, 1)
                Dim msg = If(args.Count > 0, Convert.ToString(EvalExpr(args(0))), "")
                Dim sev = If(args.Count > 1, CInt(EvalExpr(args(1))), 16)
                Throw New SqlFailure(50000, msg, sev)
            Case "THROW"
                If toks.Count = 1 Then
                    If _lastError IsNot Nothing Then Throw _lastError
                    Throw New SqlFailure(10704, "To rethrow an error, a THROW statement must be used inside a CATCH block.")
                End If
                Dim args = SplitArgs(toks, 0)
                Throw New SqlFailure(CInt(EvalExpr(args(0).GetRange(1, args(0).Count - 1))), Convert.ToString(EvalExpr(args(1))))
            Case "EXEC", "EXECUTE"
                ExecProc(toks)
            Case "CREATE"
                Dim kind = second
                If kind = "UNIQUE" OrElse kind = "CLUSTERED" OrElse kind = "NONCLUSTERED" Then kind = "INDEX"
                Select Case kind
                    Case "DATABASE"
                        CreateDb(NameText(toks(2)))
                        DoneMore()
                    Case "TABLE"
                        RunSql(RewriteCreateTable(toks), Nothing, "")
                    Case "VIEW", "INDEX"
                        Dim used As List(Of String) = Nothing
                        RunSql(Rewrite(toks, used), used, "")
                    Case Else
                        DoneMore() ' procedures, functions, triggers, logins, users, schemas: accepted, not kept
                End Select
            Case "ALTER"
                If second = "TABLE" Then AlterTable(toks) Else DoneMore()
            Case "DROP"
                If second = "DATABASE" Then
                    Dim n = NameText(toks(2))
                    If n.Equals(DatabaseName, StringComparison.OrdinalIgnoreCase) Then Throw New SqlFailure(3702, "Cannot drop database """ & n & """ because it is currently in use.")
                    DropDb(n)
                    DoneMore()
                ElseIf second = "TABLE" OrElse second = "VIEW" OrElse second = "INDEX" OrElse second = "TRIGGER" Then
                    Dim t = toks
                    If second = "INDEX" Then
                        Dim onAt = t.FindIndex(Function(x) x.U = "ON")
                        If onAt > 0 Then t = t.GetRange(0, onAt)
                    End If
                    Dim used As List(Of String) = Nothing
                    RunSql(Rewrite(t, used), used, "")
                Else
                    DoneMore()
                End If
            Case "TRUNCATE"
                Dim used As List(Of String) = Nothing
                Dim t As New List(Of Token) From {New Token(TokKind.Word, "DELETE"), New Token(TokKind.Word, "FROM")}
                t.AddRange(toks.GetRange(2, toks.Count - 2))
                RunSql(Rewrite(t, used), used, "")
            Case Else
                Dim used As List(Of String) = Nothing
                Dim t = toks
                If lead = "INSERT" AndAlso second <> "INTO" Then
                    t = New List(Of Token)(toks) : t.Insert(1, New Token(TokKind.Word, "INTO"))
                ElseIf lead = "DELETE" AndAlso second <> "FROM" Then
                    t = New List(Of Token)(toks) : t.Insert(1, New Token(TokKind.Word, "FROM"))
                End If
                RunSql(Rewrite(t, used), used, lead)
        End Select
    End Sub

    Private Shared Function NameText(t As Token) As String
        Return If(t.Kind = TokKind.Str, t.Text, t.Text)
    End Function

    Private Sub UseDb(name As String)
        Dim actual = FindDb(name)
        If actual Is Nothing Then Throw New SqlFailure(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        If _tranCount > 0 AndAlso Not actual.Equals(DatabaseName, StringComparison.OrdinalIgnoreCase) Then
            Throw New SqlFailure(50000, "This stand-in cannot change the database inside a transaction.")
        End If
        Dim old = DatabaseName
        If Not actual.Equals(old, StringComparison.OrdinalIgnoreCase) Then SwitchTo(actual)
        _w.EnvChange(1, actual, old)
        _w.Info(5701, "Changed database context to '" & actual & "'.")
        DoneMore()
    End Sub

    Private Sub SetStmt(toks As List(Of Token))
        If toks.Count > 1 AndAlso toks(1).U = "NOCOUNT" AndAlso toks.Count > 2 Then
            _noCount = toks(2).U = "ON"
        ElseIf toks.Count > 3 AndAlso toks(1).Kind = TokKind.Var AndAlso toks(2).IsOp("=") Then
            _vars(toks(1).Text) = EvalExpr(toks.GetRange(3, toks.Count - 3))
        End If
        DoneMore()
    End Sub

    Private Sub DeclareStmt(toks As List(Of Token))
        For Each part In SplitArgs(toks, 0, 1)
            If part.Count = 0 OrElse part(0).Kind <> TokKind.Var Then Continue For
            Dim eq = part.FindIndex(Function(x) x.IsOp("="))
            _vars(part(0).Text) = If(eq > 0, EvalExpr(part.GetRange(eq + 1, part.Count - eq - 1)), DBNull.Value)
        Next
        DoneMore()
    End Sub

    ' Splits toks(start..) at top-level commas; when the token at start is "(", its content is split.
    Private Shared Function SplitArgs(toks As List(Of Token), start As Integer, Optional skip As Integer = -1) As List(Of List(Of Token))
        Dim r As New List(Of List(Of Token))
        Dim i = If(skip >= 0, skip, start)
        Dim endAt = toks.Count
        If skip < 0 AndAlso i < toks.Count AndAlso toks(i).IsOp("(") Then
            endAt = MatchParen(toks, i) : i += 1
        End If
        Dim cur As New List(Of Token)
        Dim depth = 0
        While i < endAt
            Dim t = toks(i)
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            If depth = 0 AndAlso t.IsOp(",") Then
                r.Add(cur) : cur = New List(Of Token)
            Else
                cur.Add(t)
            End If
            i += 1
        End While
        If cur.Count > 0 Then r.Add(cur)
        Return r
    End Function

    Public Shared Function MatchParen(toks As List(Of Token), open As Integer) As Integer
        Dim depth = 0
        For i = open To toks.Count - 1
            If toks(i).IsOp("(") Then depth += 1
            If toks(i).IsOp(")") Then
                depth -= 1
                If depth = 0 Then Return i
            End If
        Next
        Return toks.Count
    End Function

    Private Sub ExecProc(toks As List(Of Token))
        If toks.Count > 1 AndAlso toks(1).IsOp("(") Then
            Dim inner = toks.GetRange(2, MatchParen(toks, 1) - 2)
            RunNested(Convert.ToString(EvalExpr(inner)), _vars)
            Return
        End If
        Dim nameParts As New List(Of String)
        Dim i = 1
        While i < toks.Count AndAlso (toks(i).IsName OrElse toks(i).IsOp("."))
            If toks(i).IsName Then nameParts.Add(toks(i).Text)
            i += 1
        End While
        Dim proc = If(nameParts.Count > 0, nameParts(nameParts.Count - 1).ToLowerInvariant(), "")
        If proc = "sp_executesql" Then
            Dim args = SplitArgs(toks, i, i)
            Dim stmt = Convert.ToString(EvalExpr(args(0)))
            Dim nv As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For k = 2 To args.Count - 1
                Dim a = args(k)
                If a.Count > 2 AndAlso a(0).Kind = TokKind.Var AndAlso a(1).IsOp("=") Then
                    nv(a(0).Text) = EvalExpr(a.GetRange(2, a.Count - 2))
                End If
            Next
            If args.Count > 1 Then DeclareUnset(Convert.ToString(EvalExpr(args(1))), nv)
            RunNested(stmt, nv)
        ElseIf proc.StartsWith("sp_") Then
            DoneMore()
        Else
            Throw New SqlFailure(2812, "Could not find stored procedure '" & String.Join(".", nameParts) & "'.")
        End If
    End Sub

    Private Sub RunNested(sql As String, vars As Dictionary(Of String, Object))
        Dim saved = _vars
        _vars = vars
        Try
            ExecList(TSqlParser.Parse(sql))
        Finally
            _vars = saved
            _returned = False
        End Try
    End Sub

    ' Runs one SQLite statement and writes its result set or row count.
    Private Sub RunSql(sql As String, used As List(Of String), lead As String)
        Program.Log("sqlite: " & sql)
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            Bind(cmd, used)
            Using r = cmd.ExecuteReader()
                If r.FieldCount > 0 Then
                    Dim n = WriteResult(r)
                    _w.Done(DoneToken, If(_noCount, 1, &H11), &HC1, n)
                    Return
                End If
                r.Close()
                Dim count = r.RecordsAffected
                Select Case lead
                    Case "INSERT" : _w.Done(DoneToken, If(_noCount, 1, &H11), &HC3, Math.Max(count, 0))
                    Case "UPDATE" : _w.Done(DoneToken, If(_noCount, 1, &H11), &HC5, Math.Max(count, 0))
                    Case "DELETE" : _w.Done(DoneToken, If(_noCount, 1, &H11), &HC4, Math.Max(count, 0))
                    Case Else : DoneMore()
                End Select
            End Using
        End Using
    End Sub
End Class
