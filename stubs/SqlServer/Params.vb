' Stands in for SQL Server: decodes RPC parameter values (TYPE_INFO + value) sent by SqlClient.
Imports System.Text
Imports System.Text.RegularExpressions

Public Module TdsParams
    Private ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

    Public Function ReadValue(r As TdsReader) As Object
        Dim t = r.B()
        Select Case t
            Case &H30 : Return CLng(r.B())                     ' INT1
            Case &H34 : Return CLng(BitConverter.ToInt16(r.Bytes(2), 0))
            Case &H38 : Return CLng(r.I32())
            Case &H7F : Return r.I64()
            Case &H32 : Return r.B() <> 0
            Case &H3E : Return BitConverter.ToDouble(r.Bytes(8), 0)
            Case &H3B : Return CDbl(BitConverter.ToSingle(r.Bytes(4), 0))
            Case &H3D : Return ReadDateTime(r, 8)
            Case &H3A : Return ReadDateTime(r, 4)
            Case &H3C : Return ReadMoney(r, 8)
            Case &H7A : Return ReadMoney(r, 4)
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                r.B()
                Dim len = r.B()
                If len = 0 Then Return DBNull.Value
                Select Case t
                    Case &H26
                        Select Case len
                            Case 1 : Return CLng(r.B())
                            Case 2 : Return CLng(BitConverter.ToInt16(r.Bytes(2), 0))
                            Case 4 : Return CLng(r.I32())
                            Case Else : Return r.I64()
                        End Select
                    Case &H68 : Return r.B() <> 0
                    Case &H6D
                        If len = 4 Then Return CDbl(BitConverter.ToSingle(r.Bytes(4), 0))
                        Return BitConverter.ToDouble(r.Bytes(8), 0)
                    Case &H6E : Return ReadMoney(r, len)
                    Case &H6F : Return ReadDateTime(r, len)
                    Case Else : Return New Guid(r.Bytes(16)).ToString().ToUpperInvariant()
                End Select
            Case &H6A, &H6C
                r.B()
                r.B()
                Dim scale = r.B()
                Dim len = r.B()
                If len = 0 Then Return DBNull.Value
                Dim sign = r.B()
                Dim mag = r.Bytes(len - 1)
                Dim m(15) As Byte
                Buffer.BlockCopy(mag, 0, m, 0, Math.Min(16, mag.Length))
                Dim d As New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), sign = 0, CByte(Math.Min(28, scale)))
                Return d
            Case &H28
                Dim len = r.B()
                If len = 0 Then Return DBNull.Value
                Return New Date(1, 1, 1).AddDays(ReadU24(r))
            Case &H29, &H2A, &H2B
                Dim scale = r.B()
                Dim len = r.B()
                If len = 0 Then Return DBNull.Value
                Dim tlen = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim tb = r.Bytes(tlen)
                Dim units As Long = 0
                For i = tlen - 1 To 0 Step -1
                    units = (units << 8) Or tb(i)
                Next
                Dim ticks = units * CLng(Math.Pow(10, 7 - scale))
                If t = &H29 Then Return New Date(1900, 1, 1).AddTicks(ticks)
                Dim d = New Date(1, 1, 1).AddDays(ReadU24(r)).AddTicks(ticks)
                If t = &H2B Then
                    Dim offMin = BitConverter.ToInt16(r.Bytes(2), 0)
                    d = d.AddMinutes(offMin)
                End If
                Return d
            Case &HE7, &HEF, &HA7, &HAF
                Dim maxLen = r.U16()
                r.Bytes(5)
                Dim enc = If(t = &HE7 OrElse t = &HEF, Encoding.Unicode, Latin1)
                Dim data As Byte()
                If maxLen = &HFFFF Then
                    data = r.Plp()
                Else
                    Dim len = r.U16()
                    data = If(len = &HFFFF, Nothing, r.Bytes(len))
                End If
                If data Is Nothing Then Return DBNull.Value
                Return enc.GetString(data)
            Case &HA5, &HAD
                Dim maxLen = r.U16()
                Dim data As Byte()
                If maxLen = &HFFFF Then
                    data = r.Plp()
                Else
                    Dim len = r.U16()
                    data = If(len = &HFFFF, Nothing, r.Bytes(len))
                End If
                If data Is Nothing Then Return DBNull.Value
                Return data
            Case &H63, &H23, &H22
                r.I32()
                If t <> &H22 Then r.Bytes(5)
                Dim len = r.I32()
                If len = -1 Then Return DBNull.Value
                Dim data = r.Bytes(len)
                If t = &H22 Then Return data
                Return If(t = &H63, Encoding.Unicode, Latin1).GetString(data)
            Case &HF1 ' XML
                If r.B() <> 0 Then
                    r.UStr(r.B()) : r.UStr(r.B()) : r.UStr(r.U16())
                End If
                Dim data = r.Plp()
                If data Is Nothing Then Return DBNull.Value
                Return Encoding.Unicode.GetString(data)
            Case Else
                Throw New NotSupportedException("Parameter type 0x" & t.ToString("X2") & " is not supported.")
        End Select
    End Function

    Private Function ReadU24(r As TdsReader) As Integer
        Dim b = r.Bytes(3)
        Return b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)
    End Function

    Private Function ReadDateTime(r As TdsReader, len As Integer) As Object
        If len = 4 Then
            Dim days = r.U16(), mins = r.U16()
            Return New Date(1900, 1, 1).AddDays(days).AddMinutes(mins)
        End If
        Dim d = r.I32()
        Dim ticks = CLng(CUInt(r.I32() And &HFFFFFFFFL))
        Return New Date(1900, 1, 1).AddDays(d).AddMilliseconds(Math.Round(ticks / 0.3))
    End Function

    Private Function ReadMoney(r As TdsReader, len As Integer) As Object
        If len = 4 Then Return CDec(r.I32()) / 10000D
        Dim hi = CLng(r.I32())
        Dim lo = CLng(CUInt(r.I32() And &HFFFFFFFFL))
        Return CDec((hi << 32) Or lo) / 10000D
    End Function

    ' Parameters declared in sp_executesql's @params but not passed get NULL.
    Public Sub DeclareUnset(decl As String, prms As Dictionary(Of String, Object))
        For Each m As Match In Regex.Matches(decl, "@[\w@#$]+")
            If Not prms.ContainsKey(m.Value) Then prms(m.Value) = DBNull.Value
        Next
    End Sub
End Module
