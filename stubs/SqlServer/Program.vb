' Stands in for SQL Server: entry point, TCP listener on 127.0.0.1 and the SQL Server Browser (SSRP) responder.
Imports System.Configuration
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module Program
    Public Verbose As Boolean
    Private _port As Integer
    Private ReadOnly LogLock As New Object()

    Public Sub Log(s As String)
        If Not Verbose Then Return
        SyncLock LogLock
            Console.Error.WriteLine(Date.Now.ToString("HH:mm:ss.fff") & " [" & Thread.CurrentThread.ManagedThreadId & "] " & s)
        End SyncLock
    End Sub

    Private Function Setting(key As String, def As String) As String
        Try
            Dim v = ConfigurationManager.AppSettings(key)
            If Not String.IsNullOrEmpty(v) Then Return v
        Catch
        End Try
        Return def
    End Function

    Public Function Main(args As String()) As Integer
        Dim port = CInt(Setting("Port", "1433"))
        Dim browserPort = CInt(Setting("BrowserPort", "1434"))
        Dim data = Setting("DataFolder", "data")
        Verbose = Setting("Verbose", "false").Equals("true", StringComparison.OrdinalIgnoreCase)
        Dim i = 0
        While i < args.Length
            Select Case args(i).ToLowerInvariant()
                Case "--port" : i += 1 : port = CInt(args(i))
                Case "--browser-port" : i += 1 : browserPort = CInt(args(i))
                Case "--data" : i += 1 : data = args(i)
                Case "--verbose" : Verbose = True
                Case "--help", "-h"
                    Console.WriteLine("SqlServerStandIn [--port 1433] [--browser-port 1434 (0 = off)] [--data DIR] [--verbose]")
                    Return 0
                Case Else
                    Console.Error.WriteLine("unknown argument: " & args(i)) : Return 2
            End Select
            i += 1
        End While
        Catalog.Init(data)
        _port = port
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        _port = CType(listener.LocalEndpoint, IPEndPoint).Port
        If browserPort > 0 Then
            Try
                Dim udp As New UdpClient(New IPEndPoint(IPAddress.Loopback, browserPort))
                Dim t As New Thread(Sub() Browser(udp)) With {.IsBackground = True}
                t.Start()
            Catch ex As Exception
                Console.Error.WriteLine("SQL Server Browser stand-in not started on UDP " & browserPort & ": " & ex.Message)
            End Try
        End If
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & _port & ", browser UDP " & browserPort & ", data " & Catalog.DataDir)
        Console.Out.Flush()
        Do
            Try
                Dim client = listener.AcceptTcpClient()
                Log("connection from " & client.Client.RemoteEndPoint.ToString())
                Dim c As New TdsConnection(client)
                Dim t As New Thread(AddressOf c.Run) With {.IsBackground = True}
                t.Start()
            Catch ex As Exception
                Console.Error.WriteLine("accept failed: " & ex.Message)
                Thread.Sleep(100)
            End Try
        Loop
    End Function

    ' SSRP: CLNT_UCAST_INST (4), as SqlClient sends it for host\INSTANCE, where any instance maps to our
    ' port; and CLNT_UCAST_EX (3), the list of instances, which names this one CYROFEN.
    Private Sub Browser(udp As UdpClient)
        Do
            Try
                Dim remote As New IPEndPoint(IPAddress.Any, 0)
                Dim req = udp.Receive(remote)
                Dim inst As String
                If req.Length = 1 AndAlso req(0) = 3 Then
                    inst = "CYROFEN"
                ElseIf req.Length >= 2 AndAlso req(0) = 4 Then
                    inst = Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0))
                Else
                    ' Broadcast (2) and dedicated-admin (0x0F) requests get no reply here, though
                    ' the real Browser service answers them.
                    Continue Do
                End If
                ' This reply is also sent for an instance name that does not exist, where the real
                ' Browser service stays silent.
                Dim s = "ServerName;" & Environment.MachineName & ";InstanceName;" & inst & ";IsClustered;No;Version;15.0.2000.5;tcp;" & _port & ";;"
                Dim b = Encoding.ASCII.GetBytes(s)
                Dim resp = New Byte(b.Length + 2) {}
                resp(0) = 5 : resp(1) = CByte(b.Length And &HFF) : resp(2) = CByte(b.Length >> 8)
                Buffer.BlockCopy(b, 0, resp, 3, b.Length)
                Log("SSRP request for instance '" & inst & "' from " & remote.ToString())
                udp.Send(resp, resp.Length, remote)
            Catch ex As Exception
                Log("browser: " & ex.Message)
            End Try
        Loop
    End Sub
End Module
