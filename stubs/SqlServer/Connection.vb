' Stands in for SQL Server: one client connection (pre-login, login7, SQL batch, RPC, transaction manager).
Imports System.Net.Sockets
Imports System.Text

Public Class TdsConnection
    Private ReadOnly _client As TcpClient
    Private _io As TdsPacketIO
    Private _db As DbSession

    Public Sub New(client As TcpClient)
        _client = client
    End Sub

    Public Sub Run()
        Try
            _client.NoDelay = True
            _io = New TdsPacketIO(_client.GetStream())
            _db = New DbSession()
            Do
                Dim type As Byte, status As Byte
                Dim msg = _io.ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                ' A reset only does three things: it rolls back an open transaction (status 0x08
                ' alone), turns NOCOUNT off and returns to the login database. SQL Server's reset
                ' also clears other session state, such as temporary tables and SET options.
                If (status And &H8) <> 0 Then _db.ResetConnection(True)
                If (status And &H10) <> 0 Then _db.ResetConnection(False)
                Dim w As New TdsWriter()
                Dim closeAfter = False
                Try
                    Select Case type
                        Case &H12 : PreLogin(w)
                        Case &H10 : closeAfter = Not Login(msg, w)
                        Case &H1 : SqlBatch(msg, w)
                        Case &H3 : Rpc(msg, w)
                        Case &HE : TransactionManager(msg, w)
                        Case &H6 : w.Done(&HFD, &H20, 0, 0)
                        Case Else
                            w.Error(4002, 16, "The incoming tabular data stream (TDS) protocol stream is incorrect.")
                            w.Done(&HFD, 2, 0, 0)
                    End Select
                Catch ex As Exception
                    Log("request failed: " & ex.ToString())
                    w = New TdsWriter()
                    w.Error(50000, 16, ex.Message)
                    w.Done(&HFD, 2, 0, 0)
                End Try
                _io.SendMessage(4, w.ToArray())
                If closeAfter Then Exit Do
            Loop
        Catch ex As Exception
            Log("connection ended: " & ex.Message)
        Finally
            Try
                If _db IsNot Nothing Then _db.Close()
            Catch
            End Try
            Try
                _client.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub PreLogin(w As TdsWriter)
        ' VERSION, ENCRYPTION (NOT_SUP), INSTOPT, THREADID, MARS, terminator
        Dim opts = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim off = opts.Length * 5 + 1
        For i = 0 To opts.Length - 1
            w.B(i) : w.B(off >> 8) : w.B(off And &HFF) : w.B(0) : w.B(opts(i).Length)
            off += opts(i).Length
        Next
        w.B(&HFF)
        For Each o In opts
            w.Bytes(o)
        Next
    End Sub

    Private Function LoginString(msg As Byte(), at As Integer) As String
        Dim ib = BitConverter.ToUInt16(msg, at), cch = BitConverter.ToUInt16(msg, at + 2)
        If cch = 0 OrElse ib + cch * 2 > msg.Length Then Return ""
        Return Encoding.Unicode.GetString(msg, ib, cch * 2)
    End Function

    ''' <summary>
    ''' Any user name is accepted and the password is never read, whereas SQL Server checks the
    ''' login's credentials.
    ''' </summary>
    Private Function Login(msg As Byte(), w As TdsWriter) As Boolean
        Dim packetSize = BitConverter.ToInt32(msg, 8)
        Dim user = LoginString(msg, 40)
        Dim database = LoginString(msg, 68)
        If database = "" Then database = "master"
        Log("login '" & user & "' to database '" & database & "'")
        If Not _db.Open(database) Then
            Log("login failed: no database '" & database & "'")
            w.Error(4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed.")
            w.Error(18456, 14, "Login failed for user '" & user & "'.")
            w.Done(&HFD, 2, 0, 0)
            Return False
        End If
        If packetSize < 512 OrElse packetSize > 32767 Then packetSize = 4096
        w.EnvChange(1, _db.DatabaseName, "master")
        w.Info(5701, "Changed database context to '" & _db.DatabaseName & "'.")
        w.EnvChangeBytes(7, TdsWriter.Collation, Nothing)
        w.EnvChange(2, "us_english", "")
        w.Info(5703, "Changed language setting to us_english.")
        w.LoginAck()
        w.EnvChange(4, packetSize.ToString(), "4096")
        w.Done(&HFD, 0, 0, 0)
        _io.PacketSize = packetSize
        Return True
    End Function

    Private Sub SqlBatch(msg As Byte(), w As TdsWriter)
        Dim r As New TdsReader(msg)
        r.SkipAllHeaders()
        Dim sql = Encoding.Unicode.GetString(msg, r.Pos, r.Remaining - (r.Remaining Mod 2))
        _db.ExecuteBatch(sql, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), w, False)
        w.Done(&HFD, If(w.HasError, 2, 0), 0, 0)
    End Sub

    Private Sub Rpc(msg As Byte(), w As TdsWriter)
        Dim r As New TdsReader(msg)
        r.SkipAllHeaders()
        Do While r.Remaining > 0
            Dim nameLen = r.U16()
            Dim procName As String
            If nameLen = &HFFFF Then
                Dim id = r.U16()
                procName = If(id = 10, "sp_executesql", "#" & id)
            Else
                procName = r.UStr(nameLen)
            End If
            r.U16() ' option flags
            Dim names As New List(Of String), values As New List(Of Object)
            Do While r.Remaining > 0 AndAlso r.Data(r.Pos) <> &H80 AndAlso r.Data(r.Pos) <> &HFF
                Dim pn = r.UStr(r.B())
                r.B() ' status flags
                names.Add(pn) : values.Add(TdsParams.ReadValue(r))
            Loop
            Dim name = procName.ToLowerInvariant()
            If name.StartsWith("[") Then name = name.Trim("["c, "]"c)
            ' Only sp_executesql runs here. Every other procedure, system or user, fails with
            ' 2812, where SQL Server would run it.
            If name.EndsWith("sp_executesql") AndAlso values.Count > 0 Then
                Dim prms As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                For i = 2 To values.Count - 1
                    Dim n = names(i)
                    If Not n.StartsWith("@") Then n = "@" & n
                    prms(n) = values(i)
                Next
                If values.Count > 1 AndAlso TypeOf values(1) Is String Then TdsParams.DeclareUnset(CStr(values(1)), prms)
                _db.ExecuteBatch(If(TypeOf values(0) Is String, CStr(values(0)), ""), prms, w, True)
            Else
                w.Error(2812, 16, "Could not find stored procedure '" & procName & "'.")
            End If
            w.ReturnStatus(0)
            w.Done(&HFE, If(w.HasError, 2, 0), &HE0, 0)
            If r.Remaining > 0 Then r.B() ' batch separator
        Loop
    End Sub

    Private Sub TransactionManager(msg As Byte(), w As TdsWriter)
        Dim r As New TdsReader(msg)
        r.SkipAllHeaders()
        Dim req = r.U16()
        Select Case req
            ' The isolation level and transaction name carried in the begin request are never
            ' read, unlike SQL Server, which applies them.
            Case 5 : _db.BeginTran(w)
            Case 7
                _db.CommitTran(w)
                If r.Remaining > 1 Then
                    r.Pos += 1 + r.Data(r.Pos) * 2
                    If r.Remaining > 0 AndAlso (r.B() And 1) <> 0 Then _db.BeginTran(w)
                End If
            Case 8
                _db.RollbackTran(w)
                If r.Remaining > 1 Then
                    r.Pos += 1 + r.Data(r.Pos) * 2
                    If r.Remaining > 0 AndAlso (r.B() And 1) <> 0 Then _db.BeginTran(w)
                End If
            Case Else
                w.Error(50000, 16, "Unsupported transaction manager request " & req & ".")
        End Select
        w.Done(&HFD, If(w.HasError, 2, 0), 0, 0)
    End Sub

    Public Shared Sub Log(s As String)
        Program.Log(s)
    End Sub
End Class
