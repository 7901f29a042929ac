' Stand-in for SQL-DMO's Application and NameList (the SQLDMO COM library). The server list is
' asked of this machine's SQL Server Browser (SSRP on UDP 1434).

Imports System.Collections.Generic
Imports System.Net.Sockets
Imports System.Text

Namespace SQLDMO

    Public Class Application

        ''' <summary>
        ''' Sends the SSRP request that lists every instance (CLNT_UCAST_EX, 0x03) to this machine and
        ''' lists "server name\instance name" for each instance in the answer (SVR_RESP, 0x05). No
        ''' answer within a second, or none at all, gives an empty list.
        ''' </summary>
        Public Function ListAvailableSQLServers() As NameList
            Dim lstNames As New List(Of String)
            Try
                Using udp As New UdpClient(Environment.MachineName, 1434)
                    udp.Client.ReceiveTimeout = 1000
                    udp.Send(New Byte() {3}, 1)
                    Dim remote As New System.Net.IPEndPoint(System.Net.IPAddress.Any, 0)
                    Dim resp As Byte() = udp.Receive(remote)
                    If resp.Length > 3 AndAlso resp(0) = 5 Then
                        ' Each instance is "ServerName;x;InstanceName;y;...;;".
                        For Each strInstance As String In Encoding.ASCII.GetString(resp, 3, resp.Length - 3).Split(New String() {";;"}, StringSplitOptions.RemoveEmptyEntries)
                            Dim strParts() As String = strInstance.Split(";"c)
                            Dim intServer As Integer = Array.IndexOf(strParts, "ServerName")
                            Dim intInstance As Integer = Array.IndexOf(strParts, "InstanceName")
                            If intServer >= 0 AndAlso intInstance >= 0 AndAlso intInstance + 1 < strParts.Length Then
                                lstNames.Add(strParts(intServer + 1) & "\" & strParts(intInstance + 1))
                            End If
                        Next
                    End If
                End Using
            Catch ex As SocketException
                ' No browser answered.
            End Try
            Return New NameList(lstNames)
        End Function

    End Class

    ''' <summary>A read-only list of names, indexed from 1 as in SQL-DMO.</summary>
    Public Class NameList
        Private ReadOnly m_lstNames As List(Of String)

        Friend Sub New(ByVal names As IEnumerable(Of String))
            m_lstNames = New List(Of String)(names)
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return m_lstNames.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As String
            Get
                If index < 1 OrElse index > m_lstNames.Count Then
                    Throw New ArgumentOutOfRangeException("index", index, "The list is indexed from 1 to " & m_lstNames.Count & ".")
                End If
                Return m_lstNames(index - 1)
            End Get
        End Property
    End Class

End Namespace
