Option Explicit On

Imports System.Diagnostics
Imports System.IO
Imports System.Windows.Forms

Module mdlStartUpCheckFirstTimeRun
    Private frm As System.Windows.Forms.Form
    Private intResult As System.Windows.Forms.DialogResult
    Private tempArr As String() = Nothing
    Private strText As String = ""

    ''' <summary>
    ''' Runs the database setup dialogs. With blnViewOnly True every abort just returns to the
    ''' caller. With it False an abort shows a warning and then kills the process or shows the
    ''' restart screen. Nothing happens when g_strFirstTimeRun is Nothing.
    ''' </summary>
    Public Sub CheckFirstTimeRun(ByVal blnViewOnly As Boolean)
        Try
            If Not g_strFirstTimeRun Is Nothing Then
                If g_strFirstTimeRun.Equals("1") Then
                    'Program is running for the first time
                    'call frmDatabaseConnectionLost
                    strText = "Server / Database Not Found !!!" & vbCrLf & vbCrLf & "Please select one of the following options: "
                    frm = New frmDatabaseConnectionLost(strText, True, blnViewOnly)
                    intResult = frm.ShowDialog
                    ' From the connection-lost dialog: Yes edits connection settings, OK creates a
                    ' new database, any other result is treated as exit.
                    If intResult = Windows.Forms.DialogResult.Yes Then
                        'Show Edit Database Settings Form
                        frm = New frmDatabaseConnection(g_strSoftwareVersion)
                        intResult = frm.ShowDialog
                        If intResult = Windows.Forms.DialogResult.No Then
                            'terminate program
                            If Not blnViewOnly Then
                                MessageBox.Show("User aborted operation! Exiting Program!", "Connecting To Database", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Process.GetCurrentProcess.Kill()
                            End If
                            Exit Sub
                        ElseIf intResult = Windows.Forms.DialogResult.Yes Then
                            'database connection string saved      
                            'connection established
                            'terminate program
                            MessageBox.Show("Connection string saved. You must restart program to activate new setting", "Save Connection String", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Application.Run blocks here until the restart screen closes.
                            Application.Run(New frmRestartScreen())
                        End If
                    ElseIf intResult = Windows.Forms.DialogResult.OK Then
                        'show form to create new database and run tables sql script
                        'table sql script is in a collection of SQL files in a sub directory named SQL Scripts
                        'only run is there is no database or connection to database
                        'database name is ExistcoQuote 

                        Dim tmpConnstr As String = ""
                        Dim tmpConnstr2 As String = ""
                        If g_strSoftwareVersion.ToLower.Equals("single") Then
                            'create new database for single installation
                            If CreateDatabaseForSingle(tmpConnstr) Then
                                ' tmpConnstr2 receives the connection string used for the scripts;
                                ' it is only set if at least one script file ran.
                                If RunCreateScriptsForSingleEnterprise(tmpConnstr, tmpConnstr2) Then
                                    'enable connection string and close program
                                    g_strConnectionString = tmpConnstr2
                                    ' The connection string is written before FirstRun is cleared,
                                    ' so stopping in between leaves first-run mode on and these
                                    ' dialogs return.
                                    clsAppconfigSettings.WriteSetting("ExistcoGenericConnectionString", g_strConnectionString)
                                    g_strFirstTimeRun = "0"
                                    clsAppconfigSettings.WriteSetting("FirstRun", "0")
                                    MsgBox("Database and Tables Created. You need to exit and restart application to apply new settings !", MsgBoxStyle.Information, "Create New Database")
                                    Application.Run(New frmRestartScreen())
                                Else
                                    MsgBox("Failed to create Tables !" & vbCrLf & tmpConnstr, MsgBoxStyle.Exclamation, "Create New Database")
                                End If
                            Else
                                MsgBox("Failed to create Database !" & vbCrLf & tmpConnstr, MsgBoxStyle.Exclamation, "Create New Database")
                            End If
                        Else
                            'create new database for enterprise installation
                            frm = New frmDatabaseEnterprise
                            intResult = frm.ShowDialog
                            ' Only DialogResult.Yes from the enterprise form clears the first-run
                            ' flag; any other result leaves it set so the setup shows again next
                            ' start.
                            If intResult = Windows.Forms.DialogResult.Yes Then
                                g_strFirstTimeRun = "0"
                                clsAppconfigSettings.WriteSetting("FirstRun", "0")
                                MsgBox("Database and Tables Created. You need to exit and restart application to apply new settings !", MsgBoxStyle.Information, "Create New Database")
                                Application.Run(New frmRestartScreen())
                            End If
                        End If
                    Else
                        'User has picked exit without setting up server / databases
                        'terminate program
                        If Not blnViewOnly Then
                            MessageBox.Show("User aborted operation! Exiting Program!", "Connecting To Database", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Process.GetCurrentProcess.Kill()
                        End If
                        Exit Sub
                    End If
                Else
                    'program has ran before
                    If Not blnViewOnly Then
                        strText = "System can not connect to Database Server. Please check your connection. Check your cables. Make sure you are connected to the network. Do you want to re-configure Database Settings now?"
                    Else
                        strText = "Do you want to re-configure Database Settings now?"
                    End If
                    frm = New frmDatabaseConnectionLost(strText, False, blnViewOnly)
                    intResult = frm.ShowDialog
                    If intResult = Windows.Forms.DialogResult.Yes Then
                        'show load database settings form
                        frm = New frmDatabaseConnection(g_strSoftwareVersion)
                        intResult = frm.ShowDialog
                        If intResult = Windows.Forms.DialogResult.Yes Then
                            'database connection string saved      
                            'connection established
                            'terminate program
                            MessageBox.Show("Database Settings has been changed. You must restart program to apply", "Database Settings", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Dim RestartScreen As New frmRestartScreen
                            ' Shown modally rather than with Application.Run, so control returns
                            ' to the caller after it closes.
                            RestartScreen.ShowDialog()
                        Else
                            'database connection string not saved
                            'terminate program
                            If Not blnViewOnly Then
                                MessageBox.Show("User aborted operation! Exiting Program!", "Connecting To Database", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Process.GetCurrentProcess.Kill()
                            End If
                            Exit Sub
                        End If
                    Else
                        'user clicked no or close
                        'terminate program
                        If Not blnViewOnly Then
                            MessageBox.Show("User aborted operation! Exiting Program!", "Connecting To Database", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Application.Run(New frmRestartScreen())
                        End If
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only the first script whose file name contains "1" against master. Returns False for an
    ''' empty folder or an empty matching file. If no file name contains "1", nothing runs and the result
    ''' stays True.
    ''' </summary>
    Public Function CreateDatabaseForSingle(ByRef ErrorMessage As String) As Boolean
        CreateDatabaseForSingle = True
        Dim Files() As String
        Dim scripts As String = ""
        Dim connString As String = "Data Source=" & Environment.MachineName & "\CYROFEN;Initial Catalog=master;Persist Security Info=True;User ID=sa;Password=SA_PASSWORD_PLACEHOLDER"

        Try
            'Get the files within the path directory and specify which file type
            ' Get the files within the path directory and specify which file type
            Files = Directory.GetFiles(Application.StartupPath & "\SQL Scripts")
            If Files.Count > 0 Then
                For f As Integer = 0 To Files.Count - 1
                    ' Only the file name is tested, so a "1" in a folder name does not match every file.
                    If Path.GetFileName(Files(f)).Contains("1") Then
                        scripts = GetFileContents(Files(f))
                        If scripts.Length > 0 Then
                            ExecuteScriptBatches(connString, scripts)
                        Else
                            CreateDatabaseForSingle = False
                        End If
                        Exit For
                    End If
                Next
            Else
                CreateDatabaseForSingle = False
            End If

        Catch ex As Exception
            CreateDatabaseForSingle = False
            ErrorMessage = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Same as CreateDatabaseForSingle but against the given server and credentials. The preset
    ''' data and log file paths in the script are swapped for the chosen ones.
    ''' </summary>
    Public Function CreateDatabaseForEnterprise(ByRef ErrorMessage As String, ByVal strServer As String, ByVal strDBName As String, ByVal strUser As String, ByVal strPass As String) As Boolean
        CreateDatabaseForEnterprise = True
        Dim Files() As String
        Dim connString As String = "Data Source=" & strServer & ";Initial Catalog=master;Persist Security Info=True;User ID=" & strUser & ";Password=" & strPass
        Dim scripts As String = ""

        Try
            'Get the files within the path directory and specify which file type
            ' Get the files within the path directory and specify which file type
            Files = Directory.GetFiles(Application.StartupPath & "\SQL Scripts")
            If Files.Count > 0 Then
                For f As Integer = 0 To Files.Count - 1
                    If Path.GetFileName(Files(f)).Contains("1") Then
                        scripts = GetFileContents(Files(f))
                        If scripts.Length > 0 Then
                            scripts = scripts.Replace(g_strPresetDBFilePath, g_strDBFilePath)
                            scripts = scripts.Replace(g_strPresetDBLogPath, g_strDBLogPath)
                            ExecuteScriptBatches(connString, scripts)
                        Else
                            CreateDatabaseForEnterprise = False
                        End If
                        Exit For
                    End If
                Next
            Else
                CreateDatabaseForEnterprise = False
            End If

        Catch ex As Exception
            CreateDatabaseForEnterprise = False
            ErrorMessage = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Runs every file in SQL Scripts against g_strDatabaseName, in the order Directory.GetFiles
    ''' returns them. An exception stops the remaining scripts and returns False with the message.
    ''' An empty file sets False, but later files still run.
    ''' </summary>
    Public Function RunCreateScriptsForSingleEnterprise(ByRef ErrorMessage As String, ByRef ConnectionString As String) As Boolean
        RunCreateScriptsForSingleEnterprise = True
        Dim Files() As String
        Dim scripts As String = ""
        Dim connString As String = "Data Source=" & Environment.MachineName & "\CYROFEN;Initial Catalog=" & g_strDatabaseName & ";Persist Security Info=True;User ID=sa;Password=SA_PASSWORD_PLACEHOLDER"

        Try
            'Get the files within the path directory and specify which file type
            ' Get the files within the path directory and specify which file type
            Files = Directory.GetFiles(Application.StartupPath & "\SQL Scripts")
            If Files.Count > 0 Then
                For f As Integer = 0 To Files.Count - 1
                    scripts = GetFileContents(Files(f))
                    If scripts.Length > 0 Then
                        ExecuteScriptBatches(connString, scripts)
                        ConnectionString = connString
                    Else
                        RunCreateScriptsForSingleEnterprise = False
                    End If
                Next
            Else
                RunCreateScriptsForSingleEnterprise = False
            End If

        Catch ex As Exception
            RunCreateScriptsForSingleEnterprise = False
            ErrorMessage = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' GO is a client batch separator, not T-SQL: each batch between GO lines is sent as a command
    ''' of its own. An error stops the remaining batches and reaches the caller.
    ''' </summary>
    Private Sub ExecuteScriptBatches(ByVal connString As String, ByVal scripts As String)
        For Each strBatch As String In Text.RegularExpressions.Regex.Split(scripts, "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
            If strBatch.Trim.Length > 0 Then SQLHelper.ExecuteNonQuery(connString, CommandType.Text, strBatch)
        Next
    End Sub

    ''' <summary>
    ''' A read failure is reported through ExceptionHandler and returns an empty string, which
    ''' callers treat as a failed script. If the user picks Cancel in that report, the program ends.
    ''' </summary>
    Public Function GetFileContents(ByVal FullPath As String) As String
        Dim strContents As String = ""
        Dim objReader As StreamReader
        Try
            objReader = New System.IO.StreamReader(FullPath)
            strContents = objReader.ReadToEnd()
            objReader.Close()
            Return strContents
        Catch Ex As Exception
            ExceptionHandler(Ex)
            Return strContents
        End Try
    End Function
End Module
