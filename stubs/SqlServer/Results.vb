' Stands in for SQL Server: turns SQLite rows into TDS result sets with SQL Server column types.
Imports System.Globalization
Imports System.Text
Imports Mono.Data.Sqlite

Partial Public Class DbSession
    Private Function WriteResult(r As SqliteDataReader) As Integer
        Dim n = r.FieldCount
        Dim decl(n - 1) As String
        For i = 0 To n - 1
            Try
                decl(i) = r.GetDataTypeName(i)
            Catch
                decl(i) = ""
            End Try
        Next
        Dim rows As New List(Of Object())
        While r.Read()
            Dim vals(n - 1) As Object
            For i = 0 To n - 1
                vals(i) = SafeGet(r, i, decl(i))
            Next
            rows.Add(vals)
        End While
        Dim cols As New List(Of ResultColumn)
        For i = 0 To n - 1
            cols.Add(BuildColumn(r.GetName(i), decl(i), rows, i))
        Next
        _w.ColMetadata(cols)
        For Each row In rows
            _w.Row(cols, row)
        Next
        Return rows.Count
    End Function

    Private Shared Function SafeGet(r As SqliteDataReader, i As Integer, decl As String) As Object
        Try
            If r.IsDBNull(i) Then Return DBNull.Value
        Catch
        End Try
        Try
            Return r.GetValue(i)
        Catch
        End Try
        Try
            Return r.GetString(i)
        Catch
            Return DBNull.Value
        End Try
    End Function

    Private Shared Function KindOf(decl As String, c As ResultColumn) As Boolean
        If String.IsNullOrEmpty(decl) Then Return False
        Dim d = decl.ToLowerInvariant().Trim()
        Dim name = d, args As String = ""
        Dim p = d.IndexOf("("c)
        If p >= 0 Then name = d.Substring(0, p).Trim() : args = d.Substring(p + 1).TrimEnd(")"c)
        Dim a = args.Split(","c)
        Select Case name
            Case "int", "integer" : c.Kind = ColKind.Int
            Case "bigint" : c.Kind = ColKind.BigInt
            Case "smallint" : c.Kind = ColKind.SmallInt
            Case "bit" : c.Kind = ColKind.Bit
            Case "datetime" : c.Kind = ColKind.DateTime
            Case "money" : c.Kind = ColKind.Money
            Case "decimal"
                c.Kind = ColKind.Dec
                Dim pr = 18, sc = 0
                If a.Length > 0 Then Integer.TryParse(a(0).Trim(), pr)
                If a.Length > 1 Then Integer.TryParse(a(1).Trim(), sc)
                c.Precision = CByte(Math.Max(1, Math.Min(38, pr))) : c.Scale = CByte(Math.Max(0, Math.Min(c.Precision, sc)))
            Case "float" : c.Kind = ColKind.Float
            Case "nvarchar"
                c.Kind = ColKind.NVarChar
                Dim len = 4000
                If a.Length > 0 AndAlso a(0).Trim() <> "" AndAlso Integer.TryParse(a(0).Trim(), len) AndAlso len < 0 Then c.MaxLen = -1 Else c.MaxLen = Math.Min(8000, Math.Max(2, len * 2))
            Case "varbinary", "image"
                c.Kind = ColKind.VarBinary
                Dim len = 8000
                If name = "image" Then len = -1 Else If a.Length > 0 AndAlso a(0).Trim() <> "" Then Integer.TryParse(a(0).Trim(), len)
                c.MaxLen = If(len < 0, -1, Math.Min(8000, Math.Max(1, len)))
            Case Else
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' In SQL Server the query alone fixes a result column's type. Here it comes from SQLite's
    ''' declared type or, for an expression, from the returned values. It can also widen to fit the
    ''' data: SmallInt to Int, Int to BigInt, or nvarchar and varbinary up to 8000 bytes or MAX.
    ''' </summary>
    Private Shared Function BuildColumn(name As String, decl As String, rows As List(Of Object()), i As Integer) As ResultColumn
        Dim c As New ResultColumn With {.Name = name, .MaxLen = 8000}
        If Not KindOf(decl, c) Then
            ' expression: type from the values
            Dim anyLong = False, anyDbl = False, anyStr = False, anyBlob = False, anyVal = False
            For Each row In rows
                Dim v = row(i)
                If TypeOf v Is DBNull Then Continue For
                anyVal = True
                If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Boolean Then
                    anyLong = True
                ElseIf TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Single Then
                    anyDbl = True
                ElseIf TypeOf v Is Byte() Then
                    anyBlob = True
                Else
                    anyStr = True
                End If
            Next
            If anyStr Then
                c.Kind = ColKind.NVarChar
            ElseIf anyBlob Then
                c.Kind = ColKind.VarBinary
            ElseIf anyDbl Then
                c.Kind = ColKind.Float
            Else
                c.Kind = ColKind.Int
            End If
            ' An expression column with no non-null values is reported as int, where SQL Server
            ' would report the expression's own type.
            If Not anyVal Then c.Kind = ColKind.Int
        End If
        Dim maxBytes = 0
        For Each row In rows
            Dim v = Norm(c.Kind, row(i))
            row(i) = v
            If TypeOf v Is DBNull Then Continue For
            Select Case c.Kind
                Case ColKind.Int
                    Dim l = CLng(v)
                    If l > Integer.MaxValue OrElse l < Integer.MinValue Then c.Kind = ColKind.BigInt
                Case ColKind.NVarChar
                    maxBytes = Math.Max(maxBytes, CStr(v).Length * 2)
                Case ColKind.VarBinary
                    maxBytes = Math.Max(maxBytes, CType(v, Byte()).Length)
            End Select
        Next
        If (c.Kind = ColKind.NVarChar OrElse c.Kind = ColKind.VarBinary) AndAlso c.MaxLen >= 0 AndAlso maxBytes > c.MaxLen Then
            c.MaxLen = If(maxBytes > 8000, -1, 8000)
        End If
        If c.Kind = ColKind.SmallInt Then
            For Each row In rows
                If TypeOf row(i) Is DBNull Then Continue For
                Dim l = CLng(row(i))
                If l > Short.MaxValue OrElse l < Short.MinValue Then c.Kind = ColKind.Int
            Next
        End If
        Return c
    End Function

    ''' <summary>
    ''' A value that will not convert to the column's type becomes NULL and the row is still sent,
    ''' where SQL Server stops the query with a conversion error.
    ''' </summary>
    Private Shared Function Norm(kind As ColKind, v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Dim inv = CultureInfo.InvariantCulture
        Try
            Select Case kind
                Case ColKind.Int, ColKind.BigInt, ColKind.SmallInt
                    If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
                    If TypeOf v Is String Then
                        Dim d As Double
                        If Double.TryParse(CStr(v), NumberStyles.Float, inv, d) Then Return CLng(Math.Truncate(d))
                        Return DBNull.Value
                    End If
                    If TypeOf v Is Date OrElse TypeOf v Is Byte() Then Return DBNull.Value
                    Return Convert.ToInt64(Math.Truncate(Convert.ToDouble(v, inv)))
                Case ColKind.Bit
                    If TypeOf v Is Boolean Then Return v
                    If TypeOf v Is String Then
                        Dim s = CStr(v).Trim()
                        If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
                        If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
                        Dim d As Double
                        If Double.TryParse(s, NumberStyles.Float, inv, d) Then Return d <> 0
                        Return DBNull.Value
                    End If
                    Return Convert.ToDouble(v, inv) <> 0
                Case ColKind.DateTime
                    If TypeOf v Is Date Then Return v
                    If TypeOf v Is String Then
                        Dim d As Date
                        If Date.TryParse(CStr(v), inv, DateTimeStyles.None, d) Then Return d
                    End If
                    Return DBNull.Value
                Case ColKind.Money, ColKind.Dec
                    If TypeOf v Is Decimal Then Return v
                    If TypeOf v Is Double Then Return Decimal.Round(CDec(CDbl(v)), 4)
                    If TypeOf v Is String Then
                        Dim d As Decimal
                        If Decimal.TryParse(CStr(v), NumberStyles.Float, inv, d) Then Return d
                        Return DBNull.Value
                    End If
                    Return Convert.ToDecimal(v, inv)
                Case ColKind.Float
                    If TypeOf v Is String Then
                        Dim d As Double
                        If Double.TryParse(CStr(v), NumberStyles.Float, inv, d) Then Return d
                        Return DBNull.Value
                    End If
                    Return Convert.ToDouble(v, inv)
                Case ColKind.NVarChar
                    If TypeOf v Is String Then Return v
                    If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", inv)
                    If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
                    ' Bytes are read as UTF-8 text here, whereas SQL Server converts varbinary to
                    ' nvarchar by taking the bytes as UTF-16 code units.
                    If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
                    If TypeOf v Is Double Then Return CDbl(v).ToString("R", inv)
                    Return Convert.ToString(v, inv)
                Case ColKind.VarBinary
                    If TypeOf v Is Byte() Then Return v
                    Return Encoding.UTF8.GetBytes(Convert.ToString(v, inv))
            End Select
        Catch
            Return DBNull.Value
        End Try
        Return v
    End Function
End Class
