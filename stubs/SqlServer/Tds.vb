' Stands in for SQL Server: TDS packet framing and the response tokens the stand-in sends.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Enum ColKind
    Int
    BigInt
    SmallInt
    Bit
    DateTime
    Money
    Dec
    Float
    NVarChar
    VarBinary
End Enum

Public Class ResultColumn
    Public Name As String
    Public Kind As ColKind
    Public MaxLen As Integer        ' bytes for NVarChar/VarBinary, -1 = max (PLP)
    Public Precision As Byte = 38
    Public Scale As Byte = 4
End Class

Public Class TdsPacketIO
    Private ReadOnly _s As NetworkStream
    Public PacketSize As Integer = 4096
    Private _packetId As Byte = 1

    Public Sub New(s As NetworkStream)
        _s = s
    End Sub

    Private Function ReadExact(buf As Byte(), off As Integer, count As Integer) As Boolean
        While count > 0
            Dim n = _s.Read(buf, off, count)
            If n <= 0 Then Return False
            off += n : count -= n
        End While
        Return True
    End Function

    ' Reads one message (all packets up to EOM). Returns Nothing at end of stream.
    Public Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream()
        Dim hdr(7) As Byte
        Dim first = True
        Do
            If Not ReadExact(hdr, 0, 8) Then Return Nothing
            Dim len = (CInt(hdr(2)) << 8) Or hdr(3)
            If len < 8 Then Return Nothing
            Dim body(len - 9) As Byte
            If len > 8 AndAlso Not ReadExact(body, 0, len - 8) Then Return Nothing
            If first Then type = hdr(0) : status = hdr(1) : first = False
            ms.Write(body, 0, body.Length)
            If (hdr(1) And 1) = 1 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Public Sub SendMessage(type As Byte, data As Byte())
        Dim max = PacketSize - 8
        Dim off = 0
        Do
            Dim n = Math.Min(max, data.Length - off)
            Dim last = (off + n >= data.Length)
            Dim pkt(n + 7) As Byte
            pkt(0) = type
            pkt(1) = If(last, CByte(1), CByte(0))
            pkt(2) = CByte((n + 8) >> 8) : pkt(3) = CByte((n + 8) And &HFF)
            ' The packet header's SPID is always 51 in this stub. SQL Server puts the session's
            ' own SPID there.
            pkt(4) = 0 : pkt(5) = 51
            pkt(6) = _packetId : _packetId = CByte((_packetId + 1) And &HFF)
            pkt(7) = 0
            Buffer.BlockCopy(data, off, pkt, 8, n)
            _s.Write(pkt, 0, pkt.Length)
            off += n
            If last Then Exit Do
        Loop
        _s.Flush()
    End Sub
End Class

' Builds a token stream (a tabular result message).
Public Class TdsWriter
    Public ReadOnly Buf As New MemoryStream()
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Public Const ServerName As String = "CYROFEN"
    Public HasError As Boolean

    Public Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Public Sub I32(v As Integer)
        Buf.Write(BitConverter.GetBytes(v), 0, 4)
    End Sub
    Public Sub I64(v As Long)
        Buf.Write(BitConverter.GetBytes(v), 0, 8)
    End Sub
    Public Sub Bytes(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub
    Public Sub BVarChar(s As String)
        If s Is Nothing Then s = ""
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarChar(s As String)
        If s Is Nothing Then s = ""
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Function ToArray() As Byte()
        Return Buf.ToArray()
    End Function

    Private Sub WithLength(body As Action(Of TdsWriter), token As Integer)
        Dim w As New TdsWriter()
        body(w)
        Dim a = w.ToArray()
        B(token) : U16(a.Length) : Bytes(a)
    End Sub

    Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        WithLength(Sub(w)
                       w.B(type) : w.BVarChar(newValue) : w.BVarChar(oldValue)
                   End Sub, &HE3)
    End Sub

    Public Sub EnvChangeBytes(type As Integer, newValue As Byte(), oldValue As Byte())
        WithLength(Sub(w)
                       w.B(type)
                       w.B(If(newValue Is Nothing, 0, newValue.Length)) : If newValue IsNot Nothing Then w.Bytes(newValue)
                       w.B(If(oldValue Is Nothing, 0, oldValue.Length)) : If oldValue IsNot Nothing Then w.Bytes(oldValue)
                   End Sub, &HE3)
    End Sub

    Private Sub Message(token As Integer, number As Integer, state As Integer, cls As Integer, text As String)
        WithLength(Sub(w)
                       w.I32(number) : w.B(state) : w.B(cls)
                       ' Each message carries this stub's fixed server name, an empty procedure
                       ' name and line number 1. Its callers also always pass state 1. SQL Server
                       ' fills these fields from the statement that raised the message.
                       w.UsVarChar(text) : w.BVarChar(ServerName) : w.BVarChar("") : w.I32(1)
                   End Sub, token)
    End Sub

    Public Sub Info(number As Integer, text As String)
        Message(&HAB, number, 1, 0, text)
    End Sub

    Public Sub [Error](number As Integer, cls As Integer, text As String)
        HasError = True
        Message(&HAA, number, 1, cls, text)
    End Sub

    Public Sub LoginAck()
        WithLength(Sub(w)
                       w.B(1)
                       ' The interface, TDS version and program version bytes are fixed, whatever
                       ' the client's login asked for. SQL Server answers with the TDS version it
                       ' agreed with the client.
                       w.Bytes(New Byte() {&H74, 0, 0, 4})
                       w.BVarChar("Microsoft SQL Server")
                       w.Bytes(New Byte() {15, 0, 7, &HD0})
                   End Sub, &HAD)
    End Sub

    ' DONE (&HFD), DONEPROC (&HFE), DONEINPROC (&HFF)
    Public Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        B(token) : U16(status) : U16(curCmd) : I64(count)
    End Sub

    Public Sub ReturnStatus(v As Integer)
        B(&H79) : I32(v)
    End Sub

    Public Sub ColMetadata(cols As List(Of ResultColumn))
        B(&H81) : U16(cols.Count)
        For Each c In cols
            ' Every column gets user type 0 and flags 1, which marks it nullable and nothing else.
            ' SQL Server sets these flags per column, for example for non-nullable or identity
            ' columns.
            I32(0) : U16(1)
            Select Case c.Kind
                Case ColKind.Int : B(&H26) : B(4)
                Case ColKind.BigInt : B(&H26) : B(8)
                Case ColKind.SmallInt : B(&H26) : B(2)
                Case ColKind.Bit : B(&H68) : B(1)
                Case ColKind.DateTime : B(&H6F) : B(8)
                Case ColKind.Money : B(&H6E) : B(8)
                Case ColKind.Float : B(&H6D) : B(8)
                ' Decimal columns always declare length 17 whatever their precision, and
                ' WriteValue matches this by sending 17-byte values. SQL Server sizes the field by
                ' precision: 5, 9, 13 or 17 bytes.
                Case ColKind.Dec : B(&H6A) : B(17) : B(c.Precision) : B(c.Scale)
                Case ColKind.NVarChar
                    B(&HE7) : U16(If(c.MaxLen < 0, &HFFFF, c.MaxLen)) : Bytes(Collation)
                Case ColKind.VarBinary
                    B(&HA5) : U16(If(c.MaxLen < 0, &HFFFF, c.MaxLen))
            End Select
            BVarChar(c.Name)
        Next
    End Sub

    Public Sub Row(cols As List(Of ResultColumn), values As Object())
        B(&HD1)
        For i = 0 To cols.Count - 1
            WriteValue(cols(i), values(i))
        Next
    End Sub

    Private Sub WriteValue(c As ResultColumn, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case c.Kind
            Case ColKind.Int, ColKind.BigInt, ColKind.SmallInt
                Dim len = If(c.Kind = ColKind.Int, 4, If(c.Kind = ColKind.BigInt, 8, 2))
                If isNull Then B(0) : Return
                Dim l = CLng(v)
                B(len)
                Dim bs = BitConverter.GetBytes(l)
                Buf.Write(bs, 0, len)
            Case ColKind.Bit
                If isNull Then B(0) : Return
                B(1) : B(If(CBool(v), 1, 0))
            Case ColKind.Float
                If isNull Then B(0) : Return
                B(8) : Bytes(BitConverter.GetBytes(CDbl(v)))
            Case ColKind.Money
                If isNull Then B(0) : Return
                Dim m = CLng(Decimal.Round(CDec(v) * 10000D))
                Dim mb = BitConverter.GetBytes(m)
                B(8) : Buf.Write(mb, 4, 4) : Buf.Write(mb, 0, 4)
            Case ColKind.Dec
                If isNull Then B(0) : Return
                Dim d = Decimal.Round(CDec(v), c.Scale)
                Dim scaled = Decimal.Truncate(Math.Abs(d) * CDec(Math.Pow(10, c.Scale)))
                Dim bits = Decimal.GetBits(scaled)
                B(17) : B(If(d < 0, 0, 1))
                I32(bits(0)) : I32(bits(1)) : I32(bits(2)) : I32(0)
            Case ColKind.DateTime
                If isNull Then B(0) : Return
                Dim dt = CDate(v)
                Dim days = CInt((dt.Date - New Date(1900, 1, 1)).TotalDays)
                Dim ticks = CLng(Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 25920000 Then ticks = 0 : days += 1
                B(8) : I32(days) : I32(CInt(ticks))
            Case ColKind.NVarChar
                Dim data = If(isNull, Nothing, Encoding.Unicode.GetBytes(CStr(v)))
                WriteVarBytes(c, data)
            Case ColKind.VarBinary
                WriteVarBytes(c, If(isNull, Nothing, CType(v, Byte())))
        End Select
    End Sub

    Private Sub WriteVarBytes(c As ResultColumn, data As Byte())
        If c.MaxLen >= 0 Then
            If data Is Nothing Then U16(&HFFFF) : Return
            U16(data.Length) : Bytes(data)
            Return
        End If
        If data Is Nothing Then I64(-1) : Return
        I64(data.Length)
        If data.Length > 0 Then I32(data.Length) : Bytes(data)
        I32(0)
    End Sub
End Class

' Reads little-endian values from a request message.
Public Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer
    Public Sub New(d As Byte(), Optional p As Integer = 0)
        Data = d : Pos = p
    End Sub
    Public ReadOnly Property Remaining As Integer
        Get
            Return Data.Length - Pos
        End Get
    End Property
    Public Function B() As Integer
        Pos += 1 : Return Data(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2 : Return Data(Pos - 2) Or (CInt(Data(Pos - 1)) << 8)
    End Function
    Public Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(Data, Pos - 4)
    End Function
    Public Function I64() As Long
        Pos += 8 : Return BitConverter.ToInt64(Data, Pos - 8)
    End Function
    Public Function Bytes(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Buffer.BlockCopy(Data, Pos, r, 0, n)
        Pos += n
        Return r
    End Function
    Public Function UStr(chars As Integer) As String
        Dim s = Encoding.Unicode.GetString(Data, Pos, chars * 2)
        Pos += chars * 2
        Return s
    End Function
    Public Sub SkipAllHeaders()
        If Remaining < 4 Then Return
        Dim total = BitConverter.ToInt32(Data, Pos)
        If total >= 4 AndAlso total <= Remaining Then Pos += total
    End Sub
    ' Reads a PLP value (after its 8-byte total length was consumed by caller check).
    Public Function Plp() As Byte()
        Dim total = I64()
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n) : Pos += n
        Loop
        Return ms.ToArray()
    End Function
End Class
