' Starts the program: it stops other running copies, then either opens the normal login path or
' falls back to configuration recovery. On a successful connection it marks the first run as done,
' backs up the configuration and adds any missing lookup rows. It then loops between the login
' dialog and the main form for as long as a logout is requested. On a failed connection it first
' tries to restore the backed-up configuration and, if none is restored, hands over to
' CheckFirstTimeRun. Any exception that escapes is passed to ExceptionHandler.
Imports System.Diagnostics
Imports System.Deployment.Application

Module mdlStartUp
    Sub Main()
        Dim clsLicense As clsLicensing = New clsLicensing
        Dim intPrintHandlingError As Integer = 0
        ' Must run before any form is created so that the controls draw with visual styles.
        Application.EnableVisualStyles()

        Try
            ' Runs first, so every other process with this executable's name is stopped before
            ' this one connects.
            KillProces()
            If ConnectToDatabase(g_strConnectionString) Then
                ' Both the global and the saved FirstRun setting become "0", so a later failed
                ' connection is treated as a lost connection rather than a first-time setup.
                g_strFirstTimeRun = "0"
                clsAppconfigSettings.WriteSetting("FirstRun", "0")
                ' The backup is taken only after a connection succeeds, so RestoreConfig later
                ' restores settings that have connected at least once.
                BackUpConfig(g_strApplicationFolderName)

                LoadProgramDefaults()

                Do
                    Dim m_logOn As New frmLogin(g_blnRequestLogout)
                    Dim ret As DialogResult = m_logOn.ShowDialog()
                    m_logOn.Dispose()
                    m_logOn = Nothing
                    ' The flag is passed to the login form and then cleared, so the loop repeats
                    ' only if the main form sets it again.
                    g_blnRequestLogout = False

                    If ret = Windows.Forms.DialogResult.OK Then
                        Dim frmMainFormLoad As New frmMainQuote()
                        Application.Run(frmMainFormLoad)
                        frmMainFormLoad.Dispose()
                        frmMainFormLoad = Nothing
                    Else
                        ' Login was not accepted. The flag is already False, so the loop ends and
                        ' Main returns.
                        Application.Exit()
                    End If
                Loop While g_blnRequestLogout
            Else
                ' A False result means nothing was restored, so the connection dialogs take over.
                ' Passing False lets them end the process if the user aborts.
                If Not RestoreConfig(g_strApplicationFolderName) Then
                    CheckFirstTimeRun(False)
                Else
                    MessageBox.Show("Settings Changes Detected. Settings Restored. You must restart program to apply", "Settings Restored", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Application.Run(New frmRestartScreen)
                End If
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Example: copies with ids 10 and 11 are running when this one (id 12) starts. Both are killed
    ''' and id 12 continues. The Id test is what keeps the current process alive, since the name
    ''' lookup also returns it.
    ''' </summary>
    Private Sub KillProces()
        Dim arProcess() As Process = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        Dim CurrentProcess As Process
        For Each CurrentProcess In arProcess
            If CurrentProcess.ProcessName = Process.GetCurrentProcess.ProcessName AndAlso CurrentProcess.Id <> Process.GetCurrentProcess.Id Then
                CurrentProcess.Kill()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each default is looked up first and inserted only when the query returns no rows. Repeated
    ''' starts therefore add nothing, and a deleted default row is added back on the next start.
    ''' </summary>
    Private Sub LoadProgramDefaults()
        Dim dstData As DataSet

        'Validate Data
        dstData = StageGetDataset("Current")
        If dstData.Tables(0).Rows.Count < 1 Then
            StageInsert("Current", True)
        End If
        dstData = StageGetDataset("Pending")
        If dstData.Tables(0).Rows.Count < 1 Then
            StageInsert("Pending", True)
        End If
        dstData = StageGetDataset("Lost")
        If dstData.Tables(0).Rows.Count < 1 Then
            StageInsert("Lost", True)
        End If
        dstData = StageGetDataset("Won")
        If dstData.Tables(0).Rows.Count < 1 Then
            StageInsert("Won", True)
        End If

        ' Company types carry a flag in both the lookup and the insert. Default and TradingAs use
        ' False; Customer, Employee and Supplier use True.
        dstData = CompanyTypeGetDataset("Default", False)
        If dstData.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Default", False)
            dstData.Clear()
        End If

        dstData = CompanyTypeGetDataset("Customer", True)
        If dstData.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Customer", True)
            dstData.Clear()
        End If

        dstData = CompanyTypeGetDataset("Employee", True)
        If dstData.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Employee", True)
            dstData.Clear()
        End If

        dstData = CompanyTypeGetDataset("Supplier", True)
        If dstData.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Supplier", True)
            dstData.Clear()
        End If

        dstData = CompanyTypeGetDataset("TradingAs", False)
        If dstData.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("TradingAs", False)
            dstData.Clear()
        End If

        dstData = AddressTypeGetDataset("Postal")
        If dstData.Tables(0).Rows.Count < 1 Then
            AddressTypeInsert("Postal", True)
            dstData.Clear()
        End If

        dstData = AddressTypeGetDataset("Physical")
        If dstData.Tables(0).Rows.Count < 1 Then
            AddressTypeInsert("Physical", True)
            dstData.Clear()
        End If

        ' The check needs both level 1 and this description, so a level 1 row with a different
        ' description still leads to an insert.
        dstData = PrivilegeGetDatasetByLevelByDesc(1, "Administrator")
        If dstData.Tables(0).Rows.Count < 1 Then
            PrivilegeInsert(1, "Administrator")
            dstData.Clear()
        End If

        dstData = SalutationGetDataset("Mr")
        If dstData.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Mr")
            dstData.Clear()
        End If

        dstData = SalutationGetDataset("Mrs")
        If dstData.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Mrs")
            dstData.Clear()
        End If

        dstData = SalutationGetDataset("Miss")
        If dstData.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Miss")
            dstData.Clear()
        End If

        dstData = SalutationGetDataset("Ms")
        If dstData.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Ms")
            dstData.Clear()
        End If

        dstData = SalutationGetDataset("Dr")
        If dstData.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Dr")
            dstData.Clear()
        End If

        dstData = SalutationGetDataset("Prof")
        If dstData.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Prof")
            dstData.Clear()
        End If

        dstData = SalutationGetDataset("Lord")
        If dstData.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Lord")
            dstData.Clear()
        End If

        dstData = StateGetDataset("W.A.")
        If dstData.Tables(0).Rows.Count < 1 Then
            StateInsert("W.A.")
            dstData.Clear()
        End If

        dstData = StateGetDataset("N.S.W.")
        If dstData.Tables(0).Rows.Count < 1 Then
            StateInsert("N.S.W.")
            dstData.Clear()
        End If

        dstData = StateGetDataset("Vic")
        If dstData.Tables(0).Rows.Count < 1 Then
            StateInsert("Vic")
            dstData.Clear()
        End If

        dstData = StateGetDataset("S.A.")
        If dstData.Tables(0).Rows.Count < 1 Then
            StateInsert("S.A.")
            dstData.Clear()
        End If

        dstData = StateGetDataset("Qld")
        If dstData.Tables(0).Rows.Count < 1 Then
            StateInsert("Qld")
            dstData.Clear()
        End If

        dstData = StateGetDataset("N.T.")
        If dstData.Tables(0).Rows.Count < 1 Then
            StateInsert("N.T.")
            dstData.Clear()
        End If

        dstData = StateGetDataset("Tas")
        If dstData.Tables(0).Rows.Count < 1 Then
            StateInsert("Tas")
            dstData.Clear()
        End If

        ' The country is matched on both its code and its name.
        dstData = CountryGetDataset("Aus", "Australia")
        If dstData.Tables(0).Rows.Count < 1 Then
            CountryInsert("Aus", "Australia")
            dstData.Clear()
        End If

        dstData.Dispose()

    End Sub
End Module
