' Stand-in for SQL-DMO's SQLServer and Database (the SQLDMO COM library): connects through
' System.Data.SqlClient and reads the server's databases with "SELECT name FROM sys.databases".

Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Data.SqlClient

Namespace SQLDMO

    Public Class SQLServer

        Private m_strConnectionString As String

        ''' <summary>Seconds to wait for a login; 0 or less leaves the driver's default.</summary>
        Public Property LoginTimeout() As Integer = -1

        ''' <summary>Set True by every caller: Windows authentication, the only login used here.</summary>
        Public Property LoginSecure() As Boolean

        ''' <summary>Connects to the server (a login is tried at once, as SQL-DMO does); fails like SqlConnection.Open.</summary>
        Public Sub Connect(ByVal ServerName As Object)
            Dim csb As New SqlConnectionStringBuilder()
            csb.DataSource = Convert.ToString(ServerName)
            csb.InitialCatalog = "master"
            If Environment.OSVersion.Platform <> PlatformID.Unix Then
                csb.IntegratedSecurity = True
            Else
                ' Windows authentication can't be had here: Mono's SqlClient tries Kerberos and fails
                ' before the login is sent. The trusted login stands in as a SQL login named after
                ' the current user, with no password.
                csb.UserID = Environment.UserName
                csb.Password = ""
            End If
            If LoginTimeout > 0 Then csb.ConnectTimeout = LoginTimeout

            Using cn As New SqlConnection(csb.ConnectionString)
                cn.Open()
            End Using
            m_strConnectionString = csb.ConnectionString
        End Sub

        ''' <summary>The server's databases, read when asked for.</summary>
        Public ReadOnly Property Databases() As ReadOnlyCollection(Of Database)
            Get
                If m_strConnectionString Is Nothing Then
                    Throw New InvalidOperationException("[SQL-DMO]This object is not connected to a SQL Server.")
                End If
                Dim lstDatabases As New List(Of Database)
                Using cn As New SqlConnection(m_strConnectionString)
                    cn.Open()
                    Using cmd As New SqlCommand("SELECT name FROM sys.databases", cn)
                        Using dr As SqlDataReader = cmd.ExecuteReader()
                            While dr.Read()
                                lstDatabases.Add(New Database(dr.GetString(0)))
                            End While
                        End Using
                    End Using
                End Using
                Return lstDatabases.AsReadOnly()
            End Get
        End Property

    End Class

    Public Class Database
        Private ReadOnly m_strName As String

        Friend Sub New(ByVal name As String)
            m_strName = name
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return m_strName
            End Get
        End Property

        ''' <summary>True for the databases SQL Server installs itself: master, model, msdb and tempdb.</summary>
        Public ReadOnly Property SystemObject() As Boolean
            Get
                Select Case m_strName.ToLowerInvariant()
                    Case "master", "model", "msdb", "tempdb"
                        Return True
                    Case Else
                        Return False
                End Select
            End Get
        End Property
    End Class

End Namespace
