Imports System.Diagnostics
Imports System.IO

''' <summary>
''' Test helper: starts the SQL Server stand-in on a free TCP port (SSRP on UDP 1434 of the
''' test run's own loopback-only network namespace) with a fresh data folder, creates the
''' program's database through the program's own first-run setup and points
''' g_strConnectionString at it. Stops the server and removes the folder afterwards.
''' </summary>
Public Class clsTestServer
    Implements IDisposable

    Private m_prcServer As Process
    Public ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "quoting-test-" & Guid.NewGuid().ToString("N"))
    Public Port As Integer
    Public SetupError As String = ""
    Public SetupConnectionString As String = ""
    Public SetupSucceeded As Boolean

    Public Sub New()
        Directory.CreateDirectory(DataFolder)
        Dim strExe As String = Path.GetFullPath(Path.Combine(AppPath(), "..", "..", "..", "..", "stubs", "SqlServer", "bin", "Debug", "net48", "SqlServerStandIn.exe"))
        Dim psi As New ProcessStartInfo("mono", """" & strExe & """ --port 0 --browser-port 1434 --data """ & DataFolder & """")
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        m_prcServer = Process.Start(psi)
        Dim strLine As String = m_prcServer.StandardOutput.ReadLine()
        Port = CInt(System.Text.RegularExpressions.Regex.Match(strLine, "127\.0\.0\.1:(\d+)").Groups(1).Value)

        ' The single-install setup, as CheckFirstTimeRun runs it after the setup password.
        SetupSucceeded = CreateDatabaseForSingle(SetupError) AndAlso RunCreateScriptsForSingleEnterprise(SetupError, SetupConnectionString)
        g_strConnectionString = SetupConnectionString
    End Sub

    ''' <summary>The folder of the program, its SQL Scripts and this test assembly.</summary>
    Public Shared Function AppPath() As String
        Return Path.GetDirectoryName(GetType(clsTestServer).Assembly.Location)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not m_prcServer.HasExited Then m_prcServer.Kill()
            m_prcServer.WaitForExit(5000)
            Directory.Delete(DataFolder, True)
        Catch
        End Try
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class clsDatabaseCollection
    Implements ICollectionFixture(Of clsTestServer)
End Class
