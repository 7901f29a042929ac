' Stands in for SQL Server: databases as SQLite files, sessions, batch execution and result sets.
Imports System.Globalization
Imports System.IO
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
            ' Ids come from name order: master is 1 and the other databases follow from 5 in
            ' sorted order. Adding a database file can therefore shift the ids of others, whereas
            ' SQL Server keeps each database's id fixed.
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
        _w = w : _inProc = inProc : _vars = prms
        Dim stmts As List(Of Stmt)
        Try
            stmts = TSqlParser.Parse(sql)
        Catch ex As Exception
            Report(New SqlFailure(102, "Incorrect syntax: " & ex.Message))
            Return
        End Try
        ExecList(stmts)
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
        Program.Log("error " & f.Number & ": " & f.Message)
        _w.Error(f.Number, f.Cls, f.Message)
        _w.Done(DoneToken, 3, 0, 0)
    End Sub

    Private Sub ExecList(list As List(Of Stmt))
        For Each s In list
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
                Dim ok = False
                Guard(Sub() ok = EvalCond(s.Toks))
                If ok Then ExecList(s.Body)
            Case "SQL"
                Guard(Sub() ExecSql(s.Toks))
        End Select
    End Sub

    ''' <summary>
    ''' Error numbers are guessed from SQLite's message text, and the message keeps SQLite's
    ''' wording, so clients see different text than SQL Server would send.
    ''' </summary>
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
        ' Decimals are passed on as doubles, so they keep only double precision, unlike SQL
        ' Server's exact decimal type.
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
                If second = "NOCOUNT" AndAlso toks.Count > 2 Then _noCount = toks(2).U = "ON"
                DoneMore() ' other SET options: accepted, nothing to do
            Case Else
                If lead = "CREATE" AndAlso second = "DATABASE" Then
                    ' Only the name token is read. Any file, collation or other options that SQL
                    ' Server would apply are ignored.
                    CreateDb(NameText(toks(2)))
                    DoneMore()
                ElseIf lead = "CREATE" AndAlso second = "TABLE" Then
                    RunSql(RewriteCreateTable(toks), Nothing, "")
                Else
                    Dim used As List(Of String) = Nothing
                    RunSql(Rewrite(toks, used), used, lead)
                End If
        End Select
    End Sub

    Private Shared Function NameText(t As Token) As String
        Return t.Text
    End Function

    Private Sub UseDb(name As String)
        Dim actual = FindDb(name)
        If actual Is Nothing Then Throw New SqlFailure(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        ' SQL Server allows USE inside a transaction, but this stub refuses to switch to another
        ' database while a transaction is open.
        If _tranCount > 0 AndAlso Not actual.Equals(DatabaseName, StringComparison.OrdinalIgnoreCase) Then
            Throw New SqlFailure(50000, "This stand-in cannot change the database inside a transaction.")
        End If
        Dim old = DatabaseName
        If Not actual.Equals(old, StringComparison.OrdinalIgnoreCase) Then SwitchTo(actual)
        _w.EnvChange(1, actual, old)
        _w.Info(5701, "Changed database context to '" & actual & "'.")
        DoneMore()
    End Sub

    ' Splits the content of the parentheses at toks(open) at top-level commas.
    Private Shared Function SplitArgs(toks As List(Of Token), open As Integer) As List(Of List(Of Token))
        Dim r As New List(Of List(Of Token))
        Dim i = open + 1
        Dim endAt = MatchParen(toks, open)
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
