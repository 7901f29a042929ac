''' <summary>
''' Session: logging in, File / Logout showing the login again and Help / About.
''' </summary>
<Collection("Database")>
Public Class SessionTests

    Public Sub New(ByVal objServer As clsTestServer)
    End Sub

    ''' <summary>Types a user name and password into the login form and presses Login.</summary>
    Private Shared Function LogIn(ByVal frmLogOn As frmLogin, ByVal strUser As String, ByVal strPassword As String) As List(Of String)
        frmLogOn.txtUserName.Text = strUser
        frmLogOn.txtPassword.Text = strPassword
        ' Calls the login handler directly. The returned list holds the texts of any messages
        ' shown during the click.
        Return RunAnsweringDialogs(Sub() CallHandler(frmLogOn, "btnLogin_Click", EventArgs.Empty))
    End Function

    <Fact>
    Public Sub RightPasswordLogsInAndSetsTheLoggedInUser()
        ' Clears all three login globals, so the checks below prove that this login set them.
        g_strLoggedInUser = Nothing
        g_lngLoggedInUserID = 0
        g_intLoggedInUserPrivLevel = 0
        Using frmLogOn As New frmLogin(False)
            frmLogOn.Show()
            ' The name is padded with spaces and in capitals, yet login succeeds with no message.
            ' The global afterwards holds "admin".
            Assert.Empty(LogIn(frmLogOn, " ADMIN ", "admin"))
            Assert.Equal(DialogResult.OK, frmLogOn.DialogResult)
        End Using
        ' Reads the expected user ID from the users table rather than assuming a value.
        Dim drAdmin As DataRow = clsDatabaseFunctions.UsersGetDataset("admin", "", True).Tables(0).Rows(0)
        Assert.Equal("admin", g_strLoggedInUser)
        Assert.Equal(CLng(drAdmin("UserID")), g_lngLoggedInUserID)
        Assert.Equal(1, g_intLoggedInUserPrivLevel)
    End Sub

    ''' <summary>A missing name or password, or a wrong password, is reported; the form stays open
    ''' and nobody is logged in.</summary>
    <Fact>
    Public Sub WrongOrMissingCredentialsAreReportedAndTheFormStays()
        g_strLoggedInUser = Nothing
        Using frmLogOn As New frmLogin(False)
            frmLogOn.Show()
            ' Each attempt returns exactly one message. A name made only of spaces counts as
            ' missing.
            Assert.Equal({"Please enter a user name."}, LogIn(frmLogOn, " ", "admin"))
            Assert.Equal({"Please enter a password."}, LogIn(frmLogOn, "admin", ""))
            ' "Admin" is rejected where "admin" was accepted, so the password check is
            ' case-sensitive.
            Assert.Equal({"The user name or password is incorrect."}, LogIn(frmLogOn, "admin", "Admin"))
            ' A failed attempt empties the password box.
            Assert.Equal("", frmLogOn.txtPassword.Text)
            Assert.Equal(DialogResult.None, frmLogOn.DialogResult)
            Assert.True(frmLogOn.Visible)
        End Using
        Assert.Null(g_strLoggedInUser)
    End Sub

    ''' <summary>File / Logout asks start-up for the login again, which offers the last user.</summary>
    <Fact>
    Public Sub LogoutAsksForTheLoginAgainWithTheLastUser()
        g_strLoggedInUser = "admin"
        g_blnRequestLogout = False
        Try
            Using frmMain As New frmMainQuote
                ' Calls the logout handler without showing the main form. The handler only needs
                ' to set the request flag.
                CallHandler(frmMain, "mnuFileLogout_Click", EventArgs.Empty)
            End Using
            Assert.True(g_blnRequestLogout)
            ' Passing the flag into the constructor is what makes the form fill in the last user's
            ' name.
            Using frmLogOn As New frmLogin(g_blnRequestLogout)
                frmLogOn.Show()
                Assert.Equal("admin", frmLogOn.txtUserName.Text)
            End Using
        Finally
            ' The flag is shared state, so it is cleared even on failure. Otherwise later tests in
            ' the Database collection would start with a logout pending.
            g_blnRequestLogout = False
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramTitleAndVersion()
        Dim strShown As String = ""
        ' The main form is built inside the action, so the About box opened by its handler reaches
        ' the lambda below.
        RunAnsweringDialogs(Sub()
                                Using frmMain As New frmMainQuote
                                    CallHandler(frmMain, "mnuHelpAbout_Click", EventArgs.Empty)
                                End Using
                            End Sub, ,
                            Sub(frmDialog)
                                Dim frmAbout As frmAboutBox = CType(frmDialog, frmAboutBox)
                                strShown = frmAbout.lblTitle.Text & "|" & frmAbout.lblVersion.Text
                                ' Closes the box through its own OK handler, as a user would.
                                CallHandler(frmAbout, "btnOK_Click", EventArgs.Empty)
                            End Sub)
        ' The expected version is read from the assembly containing frmAboutBox rather than
        ' written into the test.
        Assert.Equal("Quotation System|Version " & GetType(frmAboutBox).Assembly.GetName().Version.ToString(), strShown)
    End Sub
End Class
