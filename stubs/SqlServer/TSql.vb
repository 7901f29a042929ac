' Stands in for SQL Server: T-SQL tokenizer and statement splitter (a batch becomes a list of statements and IF guards).
Imports System.Text

Public Enum TokKind
    Word
    QIdent
    Str
    Num
    Var
    Op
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
            Case Else : Return Text
        End Select
    End Function
    Public Overrides Function ToString() As String
        Return Render()
    End Function
End Class

Public Module TSqlLexer
    ' Reads the text after the opening quote at i up to the closing one (a doubled closing quote
    ' stands for itself) and leaves i after it.
    Private Function ReadQuoted(sql As String, ByRef i As Integer, close As Char) As String
        Dim n = sql.Length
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
        Return sb.ToString()
    End Function

    Public Function Tokenize(sql As String) As List(Of Token)
        Dim r As New List(Of Token)
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                r.Add(New Token(TokKind.Str, ReadQuoted(sql, i, "'"c)))
            ElseIf c = "["c OrElse c = """"c Then
                r.Add(New Token(TokKind.QIdent, ReadQuoted(sql, i, If(c = "["c, "]"c, """"c))))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim s = i
                ' An exponent such as 1E5 is not read as part of the number; the E starts a
                ' separate word token.
                While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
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
                ' Other two-character operators that SQL Server accepts, such as != and +=, come
                ' out here as two single-character tokens.
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<>" OrElse two = ">=" OrElse two = "<=" Then
                    r.Add(New Token(TokKind.Op, two)) : i += 2
                Else
                    r.Add(New Token(TokKind.Op, c.ToString())) : i += 1
                End If
            End If
        End While
        Return r
    End Function
End Module

Public Class Stmt
    Public Kind As String          ' SQL, IF
    Public Toks As New List(Of Token)
    Public Body As New List(Of Stmt)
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

    Private Function PeekU() As String
        Return If(_p < _t.Count, _t(_p).U, "")
    End Function

    Public Function ParseStatement() As Stmt
        While _p < _t.Count AndAlso _t(_p).IsOp(";") : _p += 1 : End While
        If _p >= _t.Count Then Return Nothing
        Dim s As New Stmt()
        ' Only the next single statement becomes the IF body. BEGIN ... END and ELSE get no
        ' special handling, unlike in SQL Server.
        If PeekU() = "IF" Then
            s.Kind = "IF"
            _p += 1
            s.Toks = Collect("IF")
            Dim th = ParseStatement()
            If th IsNot Nothing Then s.Body.Add(th)
        Else
            s.Kind = "SQL"
            s.Toks = Collect(PeekU())
        End If
        Return s
    End Function

    Private Shared Function IsKeywordStart(u As String) As Boolean
        Select Case u
            ' Only these keywords or a semicolon end a statement here, so DECLARE, EXEC, DROP or
            ' ALTER run on into the preceding statement, though SQL Server needs no semicolon
            ' between them.
            Case "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "IF", "USE", "SET"
                Return True
        End Select
        Return False
    End Function

    ' Collects the tokens of one simple statement (or of an IF condition) starting at _p.
    Private Function Collect(lead As String) As List(Of Token)
        Dim r As New List(Of Token)
        Dim depth = 0
        Dim seenSet = False, seenSelect = False
        Dim first = lead <> "IF"
        While _p < _t.Count
            Dim t = _t(_p)
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            If depth = 0 AndAlso Not first Then
                If t.IsOp(";") Then _p += 1 : Exit While
                Dim u = t.U
                If IsKeywordStart(u) Then
                    Dim starts = True
                    Select Case u
                        Case "SELECT"
                            If lead = "INSERT" AndAlso Not seenSelect Then starts = False : seenSelect = True
                        Case "SET"
                            If lead = "UPDATE" AndAlso Not seenSet Then starts = False : seenSet = True
                    End Select
                    If starts Then Exit While
                End If
            End If
            first = False
            r.Add(t)
            _p += 1
        End While
        Return r
    End Function
End Class
