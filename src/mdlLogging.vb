' Builds one text report from an exception and sends it to up to four places: a database row, a
' text file beside the executable, the Windows Application event log, and a message box.
' ExceptionHandler is the entry point. It builds the report once and passes the same string to
' each place whose constant is True. The database, file and event log writers catch their own
' errors, so none of them can raise from inside the handler.
Option Explicit On

Imports System.Text
Imports System.IO
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Windows.Forms
Imports ExistcoQuote

Module mdlLogging
    ''' <summary>
    ''' Compile-time switches. Setting one to False removes that destination from every
    ''' ExceptionHandler call.
    ''' </summary>
    Private Const LOG_EXCEPTION_DATABASE As Boolean = True
    Private Const LOG_EXCEPTION_FILE As Boolean = True
    Private Const LOG_EXCEPTION_EVENTLOG As Boolean = True
    Private Const LOG_EXCEPTION_USER As Boolean = True

    Sub ExceptionHandler(ByVal ex As Exception)
        Dim strMessage As String = CompileExceptionReport(ex)
        If LOG_EXCEPTION_DATABASE Then LogToDatabase(strMessage)
        If LOG_EXCEPTION_FILE Then LogToFile(strMessage)
        If LOG_EXCEPTION_EVENTLOG Then LogToEventLog(strMessage)
        ' The message box comes last because Cancel there ends the process, so the other records
        ' must already be written.
        If LOG_EXCEPTION_USER Then LogToUser(strMessage)
    End Sub

    Private Function CompileExceptionReport(ByVal ex As Exception) As String
        Dim sbText As New StringBuilder
        ' The header names the method where the exception was thrown, not where it was caught,
        ' taken from TargetSite.
        sbText.AppendLine("Exception in " & ex.TargetSite.DeclaringType.FullName & "." & ex.TargetSite.Name)
        sbText.AppendLine("Exception: " & ex.GetType.ToString & "(""" & ex.Message & """)")
        sbText.AppendLine("Assembley: " & ex.TargetSite.DeclaringType.AssemblyQualifiedName)
        ' Walks the InnerException chain to its end, one line per level, outermost first. The
        ' stack trace below covers only the outer exception.
        Dim exx As Exception = ex.InnerException
        While Not exx Is Nothing
            sbText.AppendLine("Inner Exception: " & exx.GetType.ToString & "(""" & exx.Message & """)")
            exx = exx.InnerException
        End While
        sbText.AppendLine("Stack Trace:")
        sbText.AppendLine(ex.StackTrace)
        Return sbText.ToString
    End Function

    Private Sub LogToDatabase(ByVal strErrorText As String)

        Dim objxErrorLogging As xErrorLoggingDataSet = Nothing
        Dim objxErrorLoggingAdapter As xErrorLoggingDataAdapter
        Dim dtrTransaction As DeklaritTransaction = Nothing

        Try
            dtrTransaction = New DeklaritTransaction
            objxErrorLogging = New xErrorLoggingDataSet
            objxErrorLoggingAdapter = New xErrorLoggingDataAdapter

            ' Each row holds the report text, the current local time and the value of the shared
            ' g_strLoggedInUser global.
            objxErrorLogging.xErrorLogging.AddxErrorLoggingRow(strErrorText, Now, g_strLoggedInUser)

            objxErrorLoggingAdapter.Update(objxErrorLogging)
            ' Commit runs only after Update returns. If Update throws, the Catch skips Commit and
            ' the Finally disposes the transaction.
            dtrTransaction.Commit()

            Exit Sub

        Catch ex As Exception
            Exit Sub
        Finally
            If Not objxErrorLogging Is Nothing Then
                objxErrorLogging.Dispose()
                objxErrorLogging = Nothing
            End If

            If Not dtrTransaction Is Nothing Then
                dtrTransaction.Dispose()
                dtrTransaction = Nothing
            End If
        End Try

    End Sub

    Private Sub LogToFile(ByVal strErrorText As String)

        Dim objFileInfo As New FileInfo(Application.ExecutablePath)
        Dim strLogFilePath As String = Path.Combine(objFileInfo.DirectoryName, "errorlog.txt")

        Try
            ' The True flag appends to errorlog.txt in the executable's folder and creates the
            ' file if it does not exist.
            Using objLogFile As StreamWriter = New StreamWriter(strLogFilePath, True)
                objLogFile.WriteLine("--------------------------------------------")
                objLogFile.WriteLine("Timestamp: " & Now())
                objLogFile.WriteLine("")
                objLogFile.WriteLine(strErrorText)
                objLogFile.Close()
            End Using
        Catch ex As Exception
            'Ignore Exceptions
        End Try
    End Sub

    Private Sub LogToEventLog(ByVal strErrorText As String)

        Try
            'UAC may prevent application from writing to event log
            'First run must be as administrator
            If Not EventLog.SourceExists(Application.ProductName) Then
                ' Creating a source needs administrator rights. If that fails, the Catch drops the
                ' event log entry without any message.
                EventLog.CreateEventSource(Application.ProductName, "Application")
            End If
            EventLog.WriteEntry(Application.ProductName, strErrorText, EventLogEntryType.Error)
            Exit Sub

        Catch ex As Exception
            'Ignore Exceptions
            Exit Sub
        End Try

    End Sub

    Private Sub LogToUser(ByVal strErrorText As String)

        Dim ret As MsgBoxResult
        ret = MsgBox("An application error has occured!" & ControlChars.NewLine & "Press Ok to continue or Cancel to close." & ControlChars.NewLine & ControlChars.NewLine & "Error information:" & ControlChars.NewLine & strErrorText, MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, "Application Error!")
        ' End stops the whole process at once, so Cancel closes the application without returning
        ' to the caller.
        If ret = MsgBoxResult.Cancel Then
            End
        End If

    End Sub

End Module
