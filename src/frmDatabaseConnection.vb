#Region "Imports"

Imports System.Data.SqlClient

#End Region

''' <summary>
''' A Windows form for choosing a SQL Server, a database, a login and a password, testing that
''' connection, and saving it as the program's connection string. On load it splits the current
''' global connection string into the four fields, then fills the server list by network discovery
''' through SQLDMO. Choosing a server connects with Windows authentication and lists that server's
''' non-system databases. Save and Test check the four fields in the same order and build the same
''' string from them. Save also writes the string to the global variable and the config setting,
''' backs up the config, and closes the form with a Yes result.
''' </summary>
Public Class frmDatabaseConnection

#Region "Properties"

    ''' <summary>
    ''' One dialog object is kept for the form's lifetime, so each Browse click reuses it.
    ''' </summary>
    Private WithEvents brsFile As New OpenFileDialog
    ''' <summary>
    ''' Backing field for IsConnectionOk.
    ''' </summary>
    Private blnIsConnectionOk As Boolean
    Public Property IsConnectionOk() As Boolean
        Get
            Return blnIsConnectionOk
        End Get
        Set(ByVal value As Boolean)
            blnIsConnectionOk = value
        End Set
    End Property
    ''' <summary>
    ''' Stays empty when the form is built with the parameterless constructor.
    ''' </summary>
    Private m_SoftwareVersion As String = ""

#End Region

#Region "Methods"

    Public Sub New(ByVal SWVer As String)

        'Very imp call above any other function calls/coads
        InitializeComponent()
        m_SoftwareVersion = SWVer
    End Sub
    Public Sub New()
        'Very imp call above any other function calls/coads
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' A True result only means the setting exists and the dataset call did not throw; the returned
    ''' dataset is not inspected.
    ''' </summary>
    Private Function TestDBConnection() As Boolean
        'This function will call a simple procedure to test the database connection

        Dim dt As DataSet
        Try
            ' Checking the setting first returns False without calling the database when no
            ' connection string is configured.
            If (clsAppconfigSettings.ReadSetting("ExistcoGenericConnectionString") Is Nothing) Then
                Return False
            End If
            dt = clsDatabaseFunctions.CompanyTypeGetDataset("Default", False)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region "Events"

    Private Sub frmDatabaseConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '' Display selected connection
            If Not (ApplicationVariables.g_strConnectionString Is Nothing) Then
                Dim strConStringFromConfig As String
                Dim SplittedStr(), SplittedStrPass(), SplittedStrUSER(), SplittedStrData(), SplittedStrCat() As String
                strConStringFromConfig = ApplicationVariables.g_strConnectionString
                ' For example, "Data Source=SRV;Initial Catalog=Sales;Persist Security
                ' Info=True;User ID=app;Password=x" splits into five parts.
                SplittedStr = Split(strConStringFromConfig, ";")

                Dim strPass, strServer, strDataBase, strUser As String

                ' InStr matches the key anywhere in a part, and the ElseIf chain gives each part
                ' at most one field. If a key appears twice, the later part wins, and "Persist
                ' Security Info" matches no key.
                For I = 0 To SplittedStr.Length - 1
                    If InStr(SplittedStr(I), "Data Source") > 0 Then
                        strServer = SplittedStr(I)

                    ElseIf InStr(SplittedStr(I), "Initial Catalog") > 0 Then
                        strDataBase = SplittedStr(I)
                    ElseIf InStr(SplittedStr(I), "User ID") > 0 Then
                        strUser = SplittedStr(I)
                    ElseIf InStr(SplittedStr(I), "Password") > 0 Then
                        strPass = SplittedStr(I)
                    End If
                Next
                ' Only the first "=" splits, so a value may hold more. A part the string lacks
                ' splits to one empty text and shows empty.
                SplittedStrData = Split(strServer, "=", 2)
                SplittedStrCat = Split(strDataBase, "=", 2)
                SplittedStrUSER = Split(strUser, "=", 2)
                SplittedStrPass = Split(strPass, "=", 2)

                ' UBound takes the last piece. "User ID=app" gives {"User ID", "app"}, so "app" is
                ' shown, while a part with no "=" is shown whole.
                cmbServerNames.Text = SplittedStrData(UBound(SplittedStrData))
                cmbDatabaseNames.Text = SplittedStrCat(UBound(SplittedStrCat))
                txtLogin.Text = SplittedStrUSER(UBound(SplittedStrUSER))
                txtPassword.Text = SplittedStrPass(UBound(SplittedStrPass))
            End If
            ' Discovery runs after the saved values are placed, so the typed server text is kept
            ' while the list fills.
            Dim oSrvDisc As New SQLDMO.Application
            Dim oSrvNames As SQLDMO.NameList

            oSrvNames = oSrvDisc.ListAvailableSQLServers
            ' The SQLDMO name list is indexed from 1, so the loop runs from 1 to Count.
            For i = 1 To oSrvNames.Count
                Try
                    cmbServerNames.Items.Add(oSrvNames.Item(i).ToString)
                    ' DoEvents lets the form repaint between additions.
                    Application.DoEvents()

                Catch exp As Exception
                    ' Return leaves the whole Load handler on the first failing name, keeping the
                    ' names already added.
                    Return
                End Try

            Next i
        Catch ex As Exception
            mdlLogging.ExceptionHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The login timeout is 10 seconds, and LoginSecure uses the current Windows account rather
    ''' than the typed login. The database list is cleared only after Connect succeeds, so on
    ''' failure the old list stays. Errors are swallowed.
    ''' </summary>
    Private Sub cmbServerNames_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbServerNames.SelectedIndexChanged
        Dim oDB As SQLDMO.Database
        Dim oSrv As New SQLDMO.SQLServer
        Try
            With oSrv
                .LoginTimeout = 10
                .LoginSecure = True
                .Connect(cmbServerNames.Text)
                cmbDatabaseNames.Items.Clear()
                For Each oDB In oSrv.Databases
                    ' System databases are left out of the list.
                    If oDB.SystemObject = False Then
                        cmbDatabaseNames.Items.Add(oDB.Name)
                    End If
                Next
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fields are checked in the order server, database, login, password, and the first empty one
    ''' shows a message and stops the save.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If (String.IsNullOrEmpty(cmbServerNames.Text)) Then
                MessageBox.Show("You have not select a SQL server.", "Server Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If (String.IsNullOrEmpty(cmbDatabaseNames.Text)) Then
                MessageBox.Show("You have not select a Database.", "Database Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If (String.IsNullOrEmpty(txtLogin.Text)) Then
                MessageBox.Show("You have not enter a login name.", "Login Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If (String.IsNullOrEmpty(txtPassword.Text)) Then
                MessageBox.Show("You have not enter a password name.", "Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim strData, strCat, strUser, strPass, strBuild As String

            strData = cmbServerNames.Text
            strCat = cmbDatabaseNames.Text
            strUser = txtLogin.Text
            strPass = txtPassword.Text

            ' With server "SRV", database "Sales", user "app" and password "x", this gives "Data
            ' Source=SRV;Initial Catalog=Sales;Persist Security Info=True;User ID=app;Password=x",
            ' the same layout Load splits apart.
            strBuild = "Data Source=" & strData & ";Initial Catalog=" & strCat & ";Persist Security Info=True;User ID=" & strUser & ";Password=" & strPass
            ' The global is set before the config write. If the write or the backup throws, the
            ' global already holds the new string but DialogResult is not set.
            ApplicationVariables.g_strConnectionString = strBuild
            '' save setting value
            clsAppconfigSettings.WriteSetting("ExistcoGenericConnectionString", strBuild)
            clsGeneralMethods.BackUpConfig(ApplicationVariables.g_strApplicationFolderName)
            ' Setting DialogResult on a form shown with ShowDialog closes it and returns Yes to
            ' the caller.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            mdlLogging.ExceptionHandler(ex)

        End Try

    End Sub

    Private Sub chkShowText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowText.CheckedChanged
        If chkShowText.Checked Then
            ' NullChar turns masking off so the password shows as plain text.
            txtPassword.PasswordChar = ControlChars.NullChar
        Else
            txtPassword.PasswordChar = "*"
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the config file's folder by dropping the last "\" segment. For example,
    ''' "C:\App\app.exe.config" becomes "C:\App", and a path with no "\" gives an empty folder.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            Dim SplittedStr() As String
            Dim strPath As String
            strPath = clsAppconfigSettings.getConfigFilePath()
            SplittedStr = Split(strPath, "\")
            strPath = ""
            For i = 0 To SplittedStr.Length - 2
                If String.IsNullOrEmpty(strPath) Then
                    strPath = SplittedStr(i)
                Else
                    strPath = strPath & "\" & SplittedStr(i)
                End If
            Next

            brsFile.InitialDirectory = strPath
            brsFile.Filter = "config files (*.config)|*.config|All files (*.*)|*.*"
            brsFile.FilterIndex = 1
            brsFile.RestoreDirectory = True
            brsFile.ShowDialog()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Closes the dialog with a No result when it is shown modally.
    ''' </summary>
    Private Sub btnExitProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitProgram.Click
        Me.DialogResult = DialogResult.No

    End Sub

    ''' <summary>
    ''' On any read error the exception is logged and an empty string is returned, so a caller sees
    ''' the same result for an empty file and a failed read.
    ''' </summary>
    Function GetFileContents(ByVal strFullPath As String) As String
        Try
            Dim srSource As New System.IO.StreamReader(strFullPath)
            Dim stJamTxt As String = srSource.ReadToEnd
            srSource.Close()
            ' Return the file's text. 
            Return stJamTxt
        Catch ex As Exception
            mdlLogging.ExceptionHandler(ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' StringBuilder.Replace swaps every occurrence of the old string, not just the first. It
    ''' throws ArgumentException when the old string is empty.
    ''' </summary>
    Private Function ParseContents(ByVal strContents As String, ByVal strOldConnectionString As String, ByVal strNewConnectionString As String) As String
        ' Find and replace the old connection string in the contents with the new one

        ' Init.
        Dim p_oStrBuild As New System.Text.StringBuilder(strContents)
        Dim p_oStrBuildNewConnectionString As New System.Text.StringBuilder
        ' Parse.
        p_oStrBuildNewConnectionString.Append(strNewConnectionString.ToString)
        p_oStrBuild.Replace(strOldConnectionString, p_oStrBuildNewConnectionString.ToString)
        Return p_oStrBuild.ToString
    End Function

    ''' <summary>
    ''' This applies the same checks and builds the same string as Save, but only opens a connection
    ''' and reports the result, storing nothing.
    ''' </summary>
    Private Sub btnTestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestConnection.Click
        If (String.IsNullOrEmpty(cmbServerNames.Text)) Then
            MessageBox.Show("You have not select/enter a SQL server.", "Server Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If (String.IsNullOrEmpty(cmbDatabaseNames.Text)) Then
            MessageBox.Show("You have not select/enter a Database.", "Database Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If (String.IsNullOrEmpty(txtLogin.Text)) Then
            MessageBox.Show("You have not enter a login name.", "Login Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If (String.IsNullOrEmpty(txtPassword.Text)) Then
            MessageBox.Show("You have not enter a password name.", "Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim strData, strCat, strUser, strPass, strBuild As String

        strData = cmbServerNames.Text
        strCat = cmbDatabaseNames.Text
        strUser = txtLogin.Text
        strPass = txtPassword.Text

        strBuild = "Data Source=" & strData & ";Initial Catalog=" & strCat & ";Persist Security Info=True;User ID=" & strUser & ";Password=" & strPass
        Dim sqlConn As SqlConnection = Nothing

        ' The Finally block closes the connection after both success and failure. sqlConn stays
        ' Nothing only when the constructor itself throws, for example on a malformed string.
        Try
            sqlConn = New SqlConnection(strBuild)
            sqlConn.Open()
            MsgBox("Connection Successful")
        Catch ex As Exception
            MsgBox("Connection Failure")
        Finally
            If sqlConn IsNot Nothing Then
                sqlConn.Close()
            End If

        End Try
    End Sub

    ''' <summary>
    ''' The list is cleared and discovery is repeated, with a wait cursor while it runs.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            Dim i As Integer
            Cursor.Current = Cursors.WaitCursor
            cmbServerNames.Items.Clear()
            Dim oSrvDisc As New SQLDMO.Application
            Dim oSrvNames As SQLDMO.NameList
            oSrvNames = oSrvDisc.ListAvailableSQLServers
            ' This pauses the UI thread for 5 seconds after discovery and before the list is
            ' filled.
            Threading.Thread.Sleep(5000)
            For i = 1 To oSrvNames.Count
                Try
                    cmbServerNames.Items.Add(oSrvNames.Item(i).ToString)
                    Application.DoEvents()
                Catch exp As Exception
                    ' Unlike Load, a failing name only ends the loop, so the cursor is still reset
                    ' afterwards.
                    Exit For
                End Try
            Next i
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            mdlLogging.ExceptionHandler(ex)
        End Try
    End Sub

#End Region

End Class
