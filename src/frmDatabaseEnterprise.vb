' Lets the user pick a SQL Server, a database name and a SQL login, then creates that database,
' runs the table-creation scripts and saves the resulting connection string to the application
' config. On load and on Refresh, the server list is filled by SQL-DMO network enumeration.
' Picking a server connects with Windows authentication to list its user databases. Create must
' pass two stages in order, database creation and then the scripts, before the connection string
' is written and the dialog returns Yes; Cancel returns No.
Imports System.Data.SqlClient

Public Class frmDatabaseEnterprise
    Private WithEvents brsFile As New OpenFileDialog
    ''' <summary>
    ''' Prefill values for the form: on load, each one is copied into its control only when
    ''' non-empty, so an empty string leaves the control's designer default.
    ''' </summary>
    Private m_strServer As String = ""
    Private m_strDBName As String = ""
    Private m_strUser As String = ""
    Private m_strPass As String = ""
    Private Sub frmDatabaseEnterprise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If m_strServer.Length > 0 Then
                cmbServerNames.Text = m_strServer
            End If
            ' The database name always comes from the shared application variable, which the
            ' Create handler later overwrites with the chosen name.
            cmbDatabaseNames.Text = ApplicationVariables.g_strDatabaseName
            If m_strUser.Length > 0 Then
                txtLogin.Text = m_strUser
            End If
            If m_strPass.Length > 0 Then
                txtPassword.Text = m_strPass
            End If

            Dim objSqlApp As New SQLDMO.Application
            Dim objSqlNames As SQLDMO.NameList = objSqlApp.ListAvailableSQLServers
            ' The SQL-DMO NameList is 1-based, so the loop runs from 1 to Count; a count of zero
            ' adds nothing.
            For intCount As Integer = 1 To objSqlNames.Count
                Try
                    cmbServerNames.Items.Add(objSqlNames.Item(intCount).ToString)
                    Application.DoEvents()
                Catch ex As Exception
                    ' A failure on any single item ends the whole Load handler, so servers after
                    ' that item are not listed.
                    Exit Sub
                End Try
            Next
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Connects with Windows integrated security and a 10-second login timeout, then appends every
    ''' non-system database name. The list is not cleared first, so choosing a second server adds
    ''' its databases after those of the first. Any error, such as an unreachable server or a denied
    ''' login, is swallowed and leaves the list as it was.
    ''' </summary>
    Private Sub cmbServerNames_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbServerNames.SelectedIndexChanged
        Dim objSvr As New SQLDMO.SQLServer
        Try
            objSvr.LoginTimeout = 10
            objSvr.LoginSecure = True
            objSvr.Connect(cmbServerNames.Text)

            For Each objDB As SQLDMO.Database In objSvr.Databases
                If Not objDB.SystemObject Then
                    cmbDatabaseNames.Items.Add(objDB.Name)
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        Try
            ' All four fields must be non-empty. The first empty one shows a message and returns,
            ' so nothing is created or saved.
            If String.IsNullOrEmpty(cmbServerNames.Text) Then
                System.Windows.Forms.MessageBox.Show("You have not select a SQL server.", "Server Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If String.IsNullOrEmpty(cmbDatabaseNames.Text) Then
                System.Windows.Forms.MessageBox.Show("You have not select a Database.", "Database Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If String.IsNullOrEmpty(txtLogin.Text) Then
                System.Windows.Forms.MessageBox.Show("You have not enter a login name.", "Login Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If String.IsNullOrEmpty(txtPassword.Text) Then
                System.Windows.Forms.MessageBox.Show("You have not enter a password name.", "Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim strServer As String = cmbServerNames.Text
            Dim strDBName As String = cmbDatabaseNames.Text
            Dim strUser As String = txtLogin.Text
            Dim strPass As String = txtPassword.Text

            ' The shared database name is updated before creation, so it keeps the new name even
            ' if creation later fails.
            ApplicationVariables.g_strDatabaseName = strDBName
            ' This SQL-authentication string points at the new catalog. It is used to run the
            ' scripts and is saved to the config only if both stages succeed.
            Dim strConnString As String = "Data Source=" & strServer & ";Initial Catalog=" & strDBName & ";Persist Security Info=True;User ID=" & strUser & ";Password=" & strPass
            Dim strMsg As String = ""
            ' strMsg is passed to both stages to collect failure text, which the matching message
            ' box then shows. Example: if the database is created but the scripts fail, "Failed to
            ' create Tables !" is shown with the message, and the config is not written.
            If CreateDatabaseForEnterprise(strMsg, strServer, strDBName, strUser, strPass) = True Then
                If RunCreateScriptsForSingleEnterprise(strMsg, strConnString) = True Then
                    clsAppconfigSettings.WriteSetting("ExistcoGenericConnectionString", strConnString)

                    ' Setting DialogResult closes the modal form and tells the caller that
                    ' creation succeeded.
                    Me.DialogResult = Windows.Forms.DialogResult.Yes

                Else
                    MsgBox("Failed to create Tables !" & vbCrLf & strMsg, MsgBoxStyle.Exclamation, "Create New Database")
                End If
            Else
                MsgBox("Failed to create Database !" & vbCrLf & strMsg, MsgBoxStyle.Exclamation, "Create New Database")
            End If

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub

    Private Sub chkShowText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowText.CheckedChanged
        If chkShowText.Checked = True Then
            ' An empty PasswordChar removes the mask so the password shows as typed; "*" masks it
            ' again.
            txtPassword.PasswordChar = ""
        Else
            txtPassword.PasswordChar = "*"
        End If
    End Sub

    ''' <summary>
    ''' Builds the config file's folder by dropping the last backslash-separated segment, e.g.
    ''' "C:\App\app.config" becomes "C:\App". It then opens the file dialog there, filtered to
    ''' .config files. The chosen file is not read in this method.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim strMapPath As String = clsAppconfigSettings.getConfigFilePath()
            Dim arrpath() As String = Split(strMapPath, "\")
            strMapPath = ""
            For i As Integer = 0 To arrpath.Length - 2
                If String.IsNullOrEmpty(strMapPath) Then
                    strMapPath = arrpath(i)
                Else
                    strMapPath = strMapPath & "\" & arrpath(i)
                End If
            Next

            brsFile.InitialDirectory = strMapPath
            brsFile.Filter = "config files (*.config)|*.config|All files (*.*)|*.*"
            brsFile.FilterIndex = 1
            brsFile.RestoreDirectory = True
            brsFile.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnTestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        If String.IsNullOrEmpty(cmbServerNames.Text) Then
            System.Windows.Forms.MessageBox.Show("You have not select/enter a SQL server.", "Server Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If String.IsNullOrEmpty(cmbDatabaseNames.Text) Then
            System.Windows.Forms.MessageBox.Show("You have not select/enter a Database.", "Database Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtLogin.Text) Then
            System.Windows.Forms.MessageBox.Show("You have not enter a login name.", "Login Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtPassword.Text) Then
            System.Windows.Forms.MessageBox.Show("You have not enter a password name.", "Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim strServer As String = cmbServerNames.Text
        Dim strDBName As String = cmbDatabaseNames.Text
        Dim strUser As String = txtLogin.Text
        Dim strPass As String = txtPassword.Text

        ' Connects to master rather than the chosen database, so the test checks the server and
        ' login even before the target database exists.
        Dim ConnString As String = "Data Source=" & strServer & ";Initial Catalog=master" & ";Persist Security Info=True;User ID=" & strUser & ";Password=" & strPass
        Dim SqlConn As SqlClient.SqlConnection = Nothing
        Try
            SqlConn = New SqlConnection(ConnString)
            SqlConn.Open()
            MsgBox("Connection Successful")
        Catch ex As Exception
            MsgBox("Connection Failure")
        Finally
            ' Finally closes the connection whether Open succeeded or threw; SqlConn stays Nothing
            ' if the constructor itself failed.
            If SqlConn IsNot Nothing Then
                SqlConn.Close()
            End If
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub

    ''' <summary>
    ''' Clears and rebuilds the server list. Unlike Load, a failing item ends only the loop (Exit
    ''' For), so the cursor is still reset afterwards.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            cmbServerNames.Items.Clear()
            Dim objSqlApp As New SQLDMO.Application
            Dim objSqlNames As SQLDMO.NameList = objSqlApp.ListAvailableSQLServers
            ' Blocks the UI thread for five seconds after enumeration, before any items are added.
            Threading.Thread.Sleep(5000)
            For intCount As Integer = 1 To objSqlNames.Count
                Try
                    cmbServerNames.Items.Add(objSqlNames.Item(intCount).ToString)
                    Application.DoEvents()
                Catch ex As Exception
                    Exit For
                End Try
            Next
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
    End Sub
End Class
