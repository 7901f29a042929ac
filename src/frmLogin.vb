''' <summary>
''' Login dialog shown by mdlStartUp.Main before the main window, and again after File / Logout.
''' The user name and password are checked against the active users. On success the logged-in
''' user's name, ID and privilege level are stored in the g_*LoggedIn* globals and the dialog
''' returns OK; Exit returns Cancel, which ends the program. A wrong name or password is reported
''' and the dialog stays open.
''' </summary>
Public Class frmLogin

    ''' <summary>
    ''' True when the dialog is shown after File / Logout rather than at start-up.
    ''' </summary>
    Private m_blnRequestLogout As Boolean

    Public Sub New(ByVal blnRequestLogout As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_blnRequestLogout = blnRequestLogout

    End Sub

#Region " Form Events "

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strTitle As String

        ' The same title the main window uses: the assembly title, or the assembly name without
        ' its extension when no title is set.
        If My.Application.Info.Title <> "" Then
            strTitle = My.Application.Info.Title
        Else
            strTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = strTitle & " - Login"

        ' After a logout the last user's name is offered again, so only the password is needed.
        If m_blnRequestLogout AndAlso Not String.IsNullOrEmpty(g_strLoggedInUser) Then
            txtUserName.Text = g_strLoggedInUser
        End If

    End Sub

    Private Sub frmLogin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The dialog is the first window of the program, so it is brought to the front.
        Me.Activate()
        If String.IsNullOrEmpty(txtUserName.Text) Then
            txtUserName.Focus()
        Else
            txtPassword.Focus()
        End If
    End Sub

#End Region

#Region " Methods "

    Private Function ValidateForm() As Boolean

        If String.IsNullOrEmpty(txtUserName.Text.Trim) Then
            MsgBox("Please enter a user name.", MsgBoxStyle.Exclamation, "Missing Data")
            txtUserName.Focus()
            txtUserName.SelectAll()
            Return False
        End If

        If String.IsNullOrEmpty(txtPassword.Text) Then
            MsgBox("Please enter a password.", MsgBoxStyle.Exclamation, "Missing Data")
            txtPassword.Focus()
            txtPassword.SelectAll()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Looks the user up among the active users. The user name is matched without regard to case
    ''' or outer spaces, the password exactly. Returns the matching user row, or Nothing.
    ''' The users table itself is read (UserID, UserName, UserPassword, UserIsActive, PrivilegeID),
    ''' and inactive users are skipped here.
    ''' </summary>
    Private Function GetLoginUser(ByVal strUserName As String, ByVal strPassword As String) As DataRow

        Dim dtsUsers As DataSet = clsDatabaseFunctions.UsersGetDataset()

        For Each rowUser As DataRow In dtsUsers.Tables(0).Rows
            If CBool(rowUser("UserIsActive")) AndAlso _
               String.Equals(CStr(rowUser("UserName")).Trim, strUserName.Trim, StringComparison.OrdinalIgnoreCase) AndAlso _
               String.Equals(CStr(rowUser("UserPassword")), strPassword, StringComparison.Ordinal) Then
                Return rowUser
            End If
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns the PrivilegeLevel of the privilege with this ID, or 0 when there is none.
    ''' </summary>
    Private Function GetPrivilegeLevel(ByVal lngPrivilegeID As Long) As Integer

        Dim dtsPrivileges As DataSet = clsDatabaseFunctions.PrivilegeGetDataset()

        For Each rowPrivilege As DataRow In dtsPrivileges.Tables(0).Rows
            If CLng(rowPrivilege("PrivilegeID")) = lngPrivilegeID Then
                Return CInt(rowPrivilege("PrivilegeLevel"))
            End If
        Next

        Return 0

    End Function

#End Region

#Region " Buttons "

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click

        Dim rowUser As DataRow

        Try
            If Not ValidateForm() Then Exit Sub

            rowUser = GetLoginUser(txtUserName.Text, txtPassword.Text)

            If rowUser Is Nothing Then
                ' One message for both cases, so it does not tell which of the two was wrong.
                MsgBox("The user name or password is incorrect.", MsgBoxStyle.Exclamation, "Login Failed")
                txtPassword.Text = ""
                txtPassword.Focus()
                Exit Sub
            End If

            g_strLoggedInUser = CStr(rowUser("UserName"))
            g_lngLoggedInUserID = CLng(rowUser("UserID"))
            g_intLoggedInUserPrivLevel = GetPrivilegeLevel(CLng(rowUser("PrivilegeID")))

            ' Closes the dialog; mdlStartUp.Main then opens the main window.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

    End Sub

#End Region

End Class
