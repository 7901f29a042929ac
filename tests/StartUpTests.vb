Imports System.IO
Imports System.Reflection
Imports System.Xml

''' <summary>Start-up: first-run setup, the start-up connection and its defaults, the setup
''' password, database settings, restoring the settings backup and the update check.</summary>
<Collection("Database")>
Public Class StartUpTests
    ''' <summary>
    ''' xUnit builds one clsTestServer for the whole Database collection, so every test here shares
    ''' its database and server, and tests that change globals or files put them back afterwards.
    ''' </summary>
    Private ReadOnly m_objServer As clsTestServer

    Public Sub New(ByVal objServer As clsTestServer)
        m_objServer = objServer
    End Sub

    <Fact>
    Public Sub FirstRunSetupCreatesTheDatabaseThatTheNextStartConnectsTo()
        ' SetupError is passed as the failure message so that a failed first-run setup reports its
        ' own reason.
        Assert.True(m_objServer.SetupSucceeded, m_objServer.SetupError)
        ' Setup must target the named instance on this machine, because the next start connects to
        ' that server.
        Assert.Contains(Environment.MachineName & "\CYROFEN", m_objServer.SetupConnectionString)
        Assert.True(ConnectToDatabase(m_objServer.SetupConnectionString))
        ' Setup leaves exactly one user row for these arguments; a second run of the seeding would
        ' make it two.
        Dim dsUsers As DataSet = clsDatabaseFunctions.UsersGetDataset("admin", "", True)
        Assert.Equal(1, dsUsers.Tables(0).Rows.Count)

        ' A script's batches run as written: an upper-case word holding the separator's letters stays whole.
        Dim strScript As String = Path.Combine(clsTestServer.AppPath(), "SQL Scripts", "Add Country.sql")
        ' The IF NOT EXISTS guard makes the script idempotent, so the count below is 1 only if
        ' this one batch ran intact. A split inside "MONGOLIA" would send broken SQL instead.
        File.WriteAllText(strScript, "IF NOT EXISTS (SELECT 1 FROM xCountries WHERE CountryName = 'MONGOLIA')" & vbLf & "INSERT INTO xCountries (CountryName) VALUES ('MONGOLIA')" & vbLf & "GO" & vbLf)
        Try
            ' Rerunning the create scripts against the existing database picks up every file in
            ' SQL Scripts, including the one just written.
            Assert.True(RunCreateScriptsForSingleEnterprise("", ""))
        Finally
            ' The script sits in the shared program folder, so it is removed even on failure, or
            ' later script runs would pick it up too.
            File.Delete(strScript)
        End Try
        Assert.Equal(1, CInt(SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, "SELECT COUNT(*) FROM xCountries WHERE CountryName = 'MONGOLIA'").Tables(0).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub ConnectionToAMissingDatabaseFails()
        ' Only the database name changes and the server stays reachable, so the failure comes from
        ' the missing catalogue.
        Assert.False(ConnectToDatabase(m_objServer.SetupConnectionString.Replace("CyrofenQuotationSystem", "NoSuchDatabase")))
    End Sub

    <Fact>
    Public Sub SeedingTheDefaultsOnEveryStartAddsNoDuplicates()
        ' LoadProgramDefaults is private in a module, so it is reached by reflection as a
        ' non-public static method.
        Dim mthLoad As MethodInfo = GetType(frmMainQuote).Assembly.GetType("mdlStartUp").GetMethod("LoadProgramDefaults", BindingFlags.NonPublic Or BindingFlags.Static)
        ' It is called twice to stand for two starts; each default must still appear once
        ' afterwards.
        mthLoad.Invoke(Nothing, Nothing)
        mthLoad.Invoke(Nothing, Nothing)
        For Each strCount As String In {"SELECT COUNT(*) FROM qStage WHERE StageDescription = 'Current'",
                                        "SELECT COUNT(*) FROM xCompanyTypes WHERE CompanyTypeName = 'Customer'",
                                        "SELECT COUNT(*) FROM xPrivileges WHERE PrivilegeDescription = 'Administrator'",
                                        "SELECT COUNT(*) FROM xStates WHERE StateName = 'W.A.'",
                                        "SELECT COUNT(*) FROM xCountries WHERE CountryName = 'Australia'"}
            Assert.Equal(1, CInt(SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strCount).Tables(0).Rows(0)(0)))
        Next
    End Sub

    ''' <summary>The password the shipped settings hold (as ApplicationVariables decrypts it at start)
    ''' is "setup"; anything else is refused and the dialog stays open.</summary>
    <Fact>
    Public Sub SetupPasswordIsRefusedUnlessItIsTheOneTheSettingsHold()
        ' The setup password is a process-wide global, so it is saved here and restored in Finally
        ' for the other tests.
        Dim strSaved As String = g_strDBSetupPass
        ' The setting is decrypted exactly as start-up does, so the test compares against what the
        ' program really holds.
        g_strDBSetupPass = DESDecryptString(ConfigurationManagerForProgram().AppSettings.Settings("DBSetUpPass").Value)
        Try
            Using frmLost As New frmDatabaseConnectionLost("", False, True)
                ' The refusal message box is recorded and answered OK, and the input box, a
                ' non-message modal form, is answered by AnswerInputBox.
                Dim lstMessages As List(Of String) = RunAnsweringDialogs(Sub() CallHandler(frmLost, "btnOk_Click", EventArgs.Empty), DialogResult.OK, Sub(frm) AnswerInputBox(frm, "wrong"))
                Assert.Equal({"Invalid Password or User Cancelled! Please try again!"}, lstMessages)
                ' DialogResult None keeps a modal form open, so the wrong password leaves the
                ' dialog waiting.
                Assert.Equal(DialogResult.None, frmLost.DialogResult)

                ' The same form is reused, which shows that a refused attempt does not block a
                ' later correct one.
                RunAnsweringDialogs(Sub() CallHandler(frmLost, "btnOk_Click", EventArgs.Empty), DialogResult.OK, Sub(frm) AnswerInputBox(frm, "setup"))
                Assert.Equal(DialogResult.Yes, frmLost.DialogResult)
            End Using
        Finally
            g_strDBSetupPass = strSaved
        End Try
    End Sub

    ''' <summary>File / Database Settings saves the connection string under the key start-up reads
    ''' and backs the settings up; a start that cannot connect restores that backup only when the
    ''' string it holds connects.</summary>
    <Fact>
    Public Sub SavedSettingsAreReadByTheNextStartAndRestoredFromTheirBackup()
        ' The config, its backup and the connection string are snapshotted first, because this
        ' test overwrites all three.
        Dim strConfig As String = clsAppconfigSettings.getConfigFilePath()
        Dim strBackup As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), g_strApplicationFolderName, Path.GetFileName(strConfig))
        Dim strSavedConfig As String = File.ReadAllText(strConfig)
        ' Nothing records that no backup existed, so Finally deletes the file rather than leaving
        ' a new one behind.
        Dim strSavedBackup As String = If(File.Exists(strBackup), File.ReadAllText(strBackup), Nothing)
        Dim strSavedConnection As String = g_strConnectionString
        Try
            ' The saved string is shown whole: a password may hold "=", and a string may hold no login.
            g_strConnectionString = "Data Source=.;Initial Catalog=Q;User ID=sa;Password=a=b"
            Using frmSettings As New frmDatabaseConnection("Single")
                Assert.Empty(RunAnsweringDialogs(Sub() frmSettings.Show()))
                Assert.Equal("a=b", frmSettings.txtPassword.Text)
            End Using
            ' This string has no login or password, and the form must still open without a
            ' message.
            g_strConnectionString = "Data Source=.;Initial Catalog=Q;Integrated Security=True"
            Using frmSettings As New frmDatabaseConnection("Single")
                ' Its Load lists the servers that this machine's SQL Server Browser names.
                Assert.Empty(RunAnsweringDialogs(Sub() frmSettings.Show()))
                ' The list holds one entry, which shows that Load asked the local browser service
                ' and nothing else.
                Assert.Equal({Environment.MachineName & "\CYROFEN"}, frmSettings.cmbServerNames.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray())
                frmSettings.cmbServerNames.Text = Environment.MachineName & "\CYROFEN"
                frmSettings.cmbDatabaseNames.Text = "CyrofenQuotationSystem"
                frmSettings.txtLogin.Text = "sa"
                frmSettings.txtPassword.Text = "SA_PASSWORD_PLACEHOLDER"
                ' The Save handler is private, so it is invoked through CallHandler; Yes marks a
                ' successful save.
                CallHandler(frmSettings, "btnSave_Click", EventArgs.Empty)
                Assert.Equal(DialogResult.Yes, frmSettings.DialogResult)
            End Using
            ' The saved value is read from the file on disk rather than from memory, proving it
            ' was written where start-up reads.
            Dim strSaved As String = ConnectionStringIn(strConfig)
            Assert.Contains("Data Source=" & Environment.MachineName & "\CYROFEN;Initial Catalog=CyrofenQuotationSystem;", strSaved)
            Assert.Equal(strSaved, ConnectionStringIn(strBackup))

            ' A start whose connection fails: the backup is copied back and its string is used.
            File.WriteAllText(strConfig, strSavedConfig)
            ' The global is pointed at an address that does not connect, so the start counts as
            ' failed and RestoreConfig must fall back.
            g_strConnectionString = "Data Source=127.0.0.1,1;Initial Catalog=Nowhere"
            ' True means the backup connected, its string became the global, and the file was
            ' copied back over the config.
            Assert.True(RestoreConfig(g_strApplicationFolderName))
            Assert.Equal(strSaved, g_strConnectionString)
            Assert.Equal(strSaved, ConnectionStringIn(strConfig))

            ' A backup that does not connect either is not taken up.
            clsAppconfigSettings.WriteSetting("ExistcoGenericConnectionString", strSaved.Replace("CyrofenQuotationSystem", "NoSuchDatabase"))
            ' The backup now holds a string naming a missing database, so restoring from it must
            ' fail.
            BackUpConfig(g_strApplicationFolderName)
            g_strConnectionString = "Data Source=127.0.0.1,1;Initial Catalog=Nowhere"
            Assert.False(RestoreConfig(g_strApplicationFolderName))
        Finally
            ' Everything is put back even on failure, because later tests and starts read these
            ' files.
            File.WriteAllText(strConfig, strSavedConfig)
            If strSavedBackup Is Nothing Then File.Delete(strBackup) Else File.WriteAllText(strBackup, strSavedBackup)
            g_strConnectionString = strSavedConnection
        End Try
    End Sub

    ''' <summary>Not network-deployed here: the background check reports it unsupported and
    ''' Help / Check for Updates says so and offers Close.</summary>
    <Fact>
    Public Sub UpdateCheckTakesTheNotDeployedPath()
        ' CheckForUpdate runs the background check directly, without any form.
        Assert.Equal(clsUpdateManager.UpdateStatus.UpdateUnsupported, clsUpdateManager.CheckForUpdate())
        Dim strStatus As String = Nothing
        Dim strButton As String = Nothing
        RunAnsweringDialogs(AddressOf clsUpdateManager.ShowCheckForUpdateForm, DialogResult.OK,
            Sub(frm)
                ' Finally closes the dialog even if a cast fails; otherwise ShowCheckForUpdateForm
                ' would stay blocked in its modal loop.
                Try
                    strStatus = CType(frm, frmCheckForUpdates).lblStatus.Text
                    strButton = CType(frm, frmCheckForUpdates).butCancel.Text
                Finally
                    frm.Close()
                End Try
            End Sub)
        Assert.Equal("Application does not support automatic updates.", strStatus)
        ' The ampersand is the button's mnemonic marker, kept as part of Text.
        Assert.Equal("&Close", strButton)
    End Sub

    ''' <summary>Types the answer into InputBox's text box and presses its OK button.</summary>
    Private Shared Sub AnswerInputBox(ByVal frm As Form, ByVal strAnswer As String)
        ' A stack walk collects every nested control, because the text box and buttons may sit
        ' inside containers.
        Dim lstControls As New List(Of Control)
        Dim stkControls As New Stack(Of Control)({frm})
        While stkControls.Count > 0
            Dim ctl As Control = stkControls.Pop()
            lstControls.Add(ctl)
            For Each ctlChild As Control In ctl.Controls
                stkControls.Push(ctlChild)
            Next
        End While
        ' The first text box is taken as the answer field, and First throws if the form has none.
        lstControls.OfType(Of TextBox)().First().Text = strAnswer
        ' The "&" is stripped so that a mnemonic in the caption still matches OK.
        lstControls.OfType(Of Button)().First(Function(btn) btn.Text.Replace("&", "") = "OK").PerformClick()
    End Sub

    Private Shared Function ConfigurationManagerForProgram() As System.Configuration.Configuration
        ' The configuration is opened by the program assembly's path, so it is the program's
        ' settings file rather than the test host's.
        Return System.Configuration.ConfigurationManager.OpenExeConfiguration(GetType(frmMainQuote).Assembly.Location)
    End Function

    Private Shared Function ConnectionStringIn(ByVal strConfigFile As String) As String
        Dim xdoc As New XmlDocument()
        xdoc.Load(strConfigFile)
        ' The XPath selects the value attribute of that key in appSettings; the key must exist, or
        ' .Value is read on Nothing.
        Return xdoc.SelectSingleNode("//appSettings/add[@key='ExistcoGenericConnectionString']/@value").Value
    End Function
End Class
