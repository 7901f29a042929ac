Imports System.IO

''' <summary>Error log: a failure reported by ExceptionHandler is stored and shown.</summary>
<Collection("Database")>
Public Class ErrorLogTests
    Public Sub New(ByVal objServer As clsTestServer)
    End Sub

    <Fact>
    Public Sub ExceptionHandlerWritesTheDatabaseRowAndTheLogFileAndTellsTheUser()
        ' The log file is looked for in the directory of the running executable.
        Dim strLogFile As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "errorlog.txt")
        ' A GUID in the message picks this failure out of earlier entries in the dialog, the file
        ' and the table.
        Dim strMarker As String = "Marker " & Guid.NewGuid().ToString("N")
        Dim lstMessages As List(Of String)
        Try
            Throw New InvalidOperationException(strMarker)
        Catch ex As Exception
            lstMessages = RunAnsweringDialogs(Sub() ExceptionHandler(ex))
        End Try
        ' Single means ExceptionHandler shows exactly one message, and that text carries the
        ' exception's message.
        Assert.Contains(strMarker, lstMessages.Single())
        Assert.Contains(strMarker, File.ReadAllText(strLogFile))
        ' The whole xErrorLogging table is read and searched, since it may hold rows from other
        ' runs.
        Dim dsLog As DataSet = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, "SELECT ErrorLoggingText FROM xErrorLogging")
        Assert.Contains(dsLog.Tables(0).Rows.Cast(Of DataRow)(), Function(dr) CStr(dr(0)).Contains(strMarker))
    End Sub
End Class
