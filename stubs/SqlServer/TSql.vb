' Stands in for SQL Server: T-SQL tokenizer and statement splitter (batches become IF/BEGIN/TRY trees of statements).
Imports System.Text

Public Enum TokKind
    Word
    QIdent
    Str
    Num
    Var
    Op
    Blob
    Raw
End Enum

Public Class Token
    Public Kind As TokKind
    Public Text As String
    Public Sub New(k As TokKind, t As String)
        Kind = k : Text = t
    End Sub
    Public ReadOnly Property U As String
        Get
            Return If(Kind = TokKind.Word, Text.ToUpperInvariant(), "")
        End Get
    End Property
    Public Function IsOp(s As String) As Boolean
        Return Kind = TokKind.Op AndAlso Text = s
    End Function
    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TokKind.Word OrElse Kind = TokKind.QIdent
        End Get
    End Property
    Public Function Render() As String
        Select Case Kind
            Case TokKind.QIdent : Return """" & Text.Replace("""", """""") & """"
            Case TokKind.Str : Return "'" & Text.Replace("'", "''") & "'"
            Case TokKind.Blob : Return "X'" & Text & "'"
            Case Else : Return Text
        End Select
    End Function
    Public Overrides Function ToString() As String
        Return Render()
    End Function
End Class

Public Module TSqlLexer
    Public Function Tokenize(sql As String) As List(Of Token)
        Dim r As New List(Of Token)
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim depth = 0
                Do
                    If i + 1 < n AndAlso sql(i) = "/"c AndAlso sql(i + 1) = "*"c Then
                        depth += 1 : i += 2
                    ElseIf i + 1 < n AndAlso sql(i) = "*"c AndAlso sql(i + 1) = "/"c Then
                        depth -= 1 : i += 2
                    Else
                        i += 1
                    End If
                Loop While depth > 0 AndAlso i < n
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                i += 1
                Dim sb As New StringBuilder()
                While i < n
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2
                        Else
                            i += 1 : Exit While
                        End If
                    Else
                        sb.Append(sql(i)) : i += 1
                    End If
                End While
                r.Add(New Token(TokKind.Str, sb.ToString()))
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                i += 1
                Dim sb As New StringBuilder()
                While i < n
                    If sql(i) = close Then
                        If i + 1 < n AndAlso sql(i + 1) = close Then
                            sb.Append(close) : i += 2
                        Else
                            i += 1 : Exit While
                        End If
                    Else
                        sb.Append(sql(i)) : i += 1
                    End If
                End While
                r.Add(New Token(TokKind.QIdent, sb.ToString()))
            ElseIf c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                Dim s = i + 2
                i = s
                While i < n AndAlso Uri.IsHexDigit(sql(i)) : i += 1 : End While
                Dim hex = sql.Substring(s, i - s)
                If hex.Length Mod 2 = 1 Then hex = "0" & hex
                r.Add(New Token(TokKind.Blob, hex))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim s = i
                While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(sql(i + 1)) OrElse ((sql(i + 1) = "-"c OrElse sql(i + 1) = "+"c) AndAlso i + 2 < n AndAlso Char.IsDigit(sql(i + 2)))) Then
                    i += 2
                    While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                End If
                r.Add(New Token(TokKind.Num, sql.Substring(s, i - s)))
            ElseIf c = "@"c Then
                Dim s = i
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse "_@#$".IndexOf(sql(i)) >= 0) : i += 1 : End While
                r.Add(New Token(TokKind.Var, sql.Substring(s, i - s)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim s = i
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse "_@#$".IndexOf(sql(i)) >= 0) : i += 1 : End While
                r.Add(New Token(TokKind.Word, sql.Substring(s, i - s)))
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<>" OrElse two = "!=" OrElse two = ">=" OrElse two = "<=" OrElse two = "!<" OrElse two = "!>" OrElse two = "||" OrElse two = "::" Then
                    r.Add(New Token(TokKind.Op, two)) : i += 2
                Else
                    r.Add(New Token(TokKind.Op, c.ToString())) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    ' Splits script text at lines holding only GO (optionally with a count).
    Public Function SplitGo(sql As String) As List(Of String)
        Dim batches As New List(Of String)
        Dim cur As New StringBuilder()
        For Each line In sql.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
            Dim t = line.Trim()
            If t.Equals("GO", StringComparison.OrdinalIgnoreCase) OrElse
               (t.StartsWith("GO ", StringComparison.OrdinalIgnoreCase) AndAlso Integer.TryParse(t.Substring(3).Trim(), Nothing)) Then
                batches.Add(cur.ToString()) : cur.Clear()
            Else
                cur.Append(line).Append(vbLf)
            End If
        Next
        batches.Add(cur.ToString())
        Return batches
    End Function
End Module

Public Class Stmt
    Public Kind As String          ' SQL, IF, BLOCK, TRY, BEGINTRAN, COMMIT, ROLLBACK, NOP
    Public Toks As New List(Of Token)
    Public Body As New List(Of Stmt)
    Public ElseBody As New List(Of Stmt)
End Class

Public Class TSqlParser
    Private ReadOnly _t As List(Of Token)
    Private _p As Integer

    Public Sub New(toks As List(Of Token))
        _t = toks
    End Sub

    Public Shared Function Parse(sql As String) As List(Of Stmt)
        Dim p As New TSqlParser(Tokenize(sql))
        Dim r As New List(Of Stmt)
        While p._p < p._t.Count
            Dim s = p.ParseStatement()
            If s IsNot Nothing Then r.Add(s)
        End While
        Return r
    End Function

    Private Function PeekU(Optional k As Integer = 0) As String
        Return If(_p + k < _t.Count, _t(_p + k).U, "")
    End Function

    Private Function ParseList(endWord As String, Optional endWord2 As String = Nothing) As List(Of Stmt)
        Dim r As New List(Of Stmt)
        While _p < _t.Count
            While _p < _t.Count AndAlso _t(_p).IsOp(";") : _p += 1 : End While
            If PeekU() = endWord AndAlso (endWord2 Is Nothing OrElse PeekU(1) = endWord2) Then
                _p += If(endWord2 Is Nothing, 1, 2)
                Return r
            End If
            Dim s = ParseStatement()
            If s IsNot Nothing Then r.Add(s)
        End While
        Return r
    End Function

    Public Function ParseStatement() As Stmt
        While _p < _t.Count AndAlso _t(_p).IsOp(";") : _p += 1 : End While
        If _p >= _t.Count Then Return Nothing
        Dim s As New Stmt()
        Select Case PeekU()
            Case "IF", "WHILE"
                s.Kind = If(PeekU() = "IF", "IF", "NOP")
                _p += 1
                s.Toks = Collect("IF")
                Dim th = ParseStatement()
                If th IsNot Nothing Then s.Body.Add(th)
                While _p < _t.Count AndAlso _t(_p).IsOp(";") : _p += 1 : End While
                If PeekU() = "ELSE" Then
                    _p += 1
                    Dim el = ParseStatement()
                    If el IsNot Nothing Then s.ElseBody.Add(el)
                End If
            Case "BEGIN"
                Select Case PeekU(1)
                    Case "TRY"
                        _p += 2
                        s.Kind = "TRY"
                        s.Body = ParseList("END", "TRY")
                        If PeekU() = "BEGIN" AndAlso PeekU(1) = "CATCH" Then
                            _p += 2
                            s.ElseBody = ParseList("END", "CATCH")
                        End If
                    Case "TRAN", "TRANSACTION", "DISTRIBUTED"
                        s.Kind = "BEGINTRAN"
                        _p += 2
                        If PeekU(-1) = "DISTRIBUTED" Then _p += 1
                        SkipTranName()
                    Case Else
                        _p += 1
                        s.Kind = "BLOCK"
                        s.Body = ParseList("END")
                End Select
            Case "COMMIT", "ROLLBACK"
                s.Kind = PeekU()
                _p += 1
                If PeekU() = "TRAN" OrElse PeekU() = "TRANSACTION" OrElse PeekU() = "WORK" Then _p += 1
                SkipTranName()
            Case "END", "ELSE"
                _p += 1
                s.Kind = "NOP"
            Case Else
                s.Kind = "SQL"
                s.Toks = Collect(PeekU())
        End Select
        Return s
    End Function

    Private Sub SkipTranName()
        If _p < _t.Count AndAlso (_t(_p).Kind = TokKind.Var OrElse _t(_p).Kind = TokKind.QIdent OrElse
            (_t(_p).Kind = TokKind.Word AndAlso Not IsKeywordStart(_t(_p).U))) Then _p += 1
    End Sub

    Private Shared Function IsKeywordStart(u As String) As Boolean
        Select Case u
            Case "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "IF", "ELSE", "BEGIN", "END", "USE",
                 "SET", "EXEC", "EXECUTE", "DECLARE", "PRINT", "RETURN", "COMMIT", "ROLLBACK", "WHILE", "TRUNCATE",
                 "GO", "RAISERROR", "THROW", "MERGE", "WITH", "SAVE"
                Return True
        End Select
        Return False
    End Function

    ' Collects the tokens of one simple statement (or of an IF condition) starting at _p.
    Private Function Collect(lead As String) As List(Of Token)
        Dim r As New List(Of Token)
        Dim depth = 0, caseDepth = 0
        Dim seenSet = False, seenSelect = False, seenValues = False
        Dim isCreateRoutine = lead = "CREATE" AndAlso _p + 1 < _t.Count AndAlso
            (",PROCEDURE,PROC,FUNCTION,TRIGGER,".Contains("," & PeekU(1) & ",") OrElse
             (PeekU(1) = "OR" AndAlso PeekU(2) = "ALTER"))
        Dim isCreateView = (lead = "CREATE" OrElse lead = "ALTER") AndAlso PeekU(1) = "VIEW"
        Dim first = lead <> "IF"
        While _p < _t.Count
            Dim t = _t(_p)
            If isCreateRoutine Then r.Add(t) : _p += 1 : Continue While
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            If depth = 0 AndAlso Not first Then
                If t.IsOp(";") Then _p += 1 : Exit While
                Dim u = t.U
                Dim prev = If(r.Count > 0, r(r.Count - 1).U, "")
                Dim prevOp = If(r.Count > 0 AndAlso r(r.Count - 1).Kind = TokKind.Op, r(r.Count - 1).Text, "")
                If u = "CASE" Then caseDepth += 1
                If u = "END" AndAlso caseDepth > 0 Then
                    caseDepth -= 1
                ElseIf u = "VALUES" Then
                    seenValues = True
                ElseIf IsKeywordStart(u) Then
                    Dim starts = True
                    Select Case u
                        Case "SELECT"
                            If prev = "UNION" OrElse prev = "ALL" OrElse prev = "EXCEPT" OrElse prev = "INTERSECT" OrElse prevOp = "(" Then starts = False
                            If lead = "INSERT" AndAlso Not seenValues AndAlso Not seenSelect Then starts = False : seenSelect = True
                            If isCreateView AndAlso prev = "AS" Then starts = False
                            If lead = "WITH" AndAlso Not seenSelect Then starts = False : seenSelect = True
                        Case "INSERT", "UPDATE", "DELETE"
                            If prev = "ON" OrElse prevOp = "," Then starts = False
                        Case "SET"
                            If lead = "UPDATE" AndAlso Not seenSet Then starts = False : seenSet = True
                            If prev = "DELETE" OrElse prev = "UPDATE" Then starts = False
                        Case "DROP"
                            If lead = "ALTER" Then starts = False
                        Case "WITH"
                            starts = _p + 2 < _t.Count AndAlso _t(_p + 1).IsName AndAlso (_t(_p + 2).U = "AS" OrElse _t(_p + 2).IsOp("("))
                        Case "MERGE"
                            starts = False
                        Case "ELSE", "END"
                            If caseDepth > 0 Then starts = False
                    End Select
                    If starts Then Exit While
                End If
            ElseIf depth > 0 Then
                If t.U = "CASE" Then caseDepth += 1
                If t.U = "END" AndAlso caseDepth > 0 Then caseDepth -= 1
            End If
            If depth = 0 AndAlso first AndAlso t.U = "CASE" Then caseDepth += 1
            first = False
            r.Add(t)
            _p += 1
        End While
        Return r
    End Function
End Class
