' Stands in for SQL Server: decodes RPC parameter values (TYPE_INFO + value) sent by SqlClient.
Imports System.Text
Imports System.Text.RegularExpressions

Public Module TdsParams
    Public Function ReadValue(r As TdsReader) As Object
        Dim t = r.B()
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F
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
                    Case Else : Return ReadDateTime(r, len)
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
                ' A .NET Decimal holds only the low 12 bytes of the magnitude and a scale of at
                ' most 28, so a numeric value with more digits or a larger scale comes out changed
                ' here, whereas SQL Server accepts it intact.
                Dim d As New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), sign = 0, CByte(Math.Min(28, scale)))
                Return d
            Case &HE7
                Dim maxLen = r.U16()
                r.Bytes(5)
                Dim data = ReadVarData(r, maxLen)
                If data Is Nothing Then Return DBNull.Value
                Return Encoding.Unicode.GetString(data)
            Case &HA5
                Dim data = ReadVarData(r, r.U16())
                If data Is Nothing Then Return DBNull.Value
                Return data
            Case Else
                Throw New NotSupportedException("Parameter type 0x" & t.ToString("X2") & " is not supported.")
        End Select
    End Function

    ' A nvarchar/varbinary value: PLP when its maximum length is 0xFFFF, else a USHORT length
    ' (0xFFFF for NULL, returned as Nothing).
    Private Function ReadVarData(r As TdsReader, maxLen As Integer) As Byte()
        If maxLen = &HFFFF Then Return r.Plp()
        Dim len = r.U16()
        Return If(len = &HFFFF, Nothing, r.Bytes(len))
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
            ' SQL Server rejects an sp_executesql call that omits a declared parameter which has
            ' no default; here the call still goes ahead.
            If Not prms.ContainsKey(m.Value) Then prms(m.Value) = DBNull.Value
        Next
    End Sub
End Module
