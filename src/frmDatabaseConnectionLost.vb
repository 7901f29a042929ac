' Shows a dialog for a lost or missing database connection, filling the server and database boxes
' from the global connection string and, on first run, offering to create a new database with
' chosen data and log file paths. Unless opened view-only, it starts minimized to the tray, and a
' 30-second System.Timers.Timer marshals a desktop alert onto the UI thread while the form is not
' in the Normal state. OK asks for the setup password, then closes with DialogResult.OK (new
' database, with the paths saved to ApplicationVariables) or Yes; Cancel closes with No. The timer
' is created in Load and torn down in FormClosed, so those two must stay paired.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Public Class frmDatabaseConnectionLost
    Private WithEvents brsFile As New System.Windows.Forms.OpenFileDialog
    Private blnIsConnectionOk As Boolean
    Private m_strServer As String = ""
    Private m_strDBName As String = ""
    Private m_strText As String = ""
    Private m_blnFirstTimeRun As Boolean = False
    Private m_blnViewOnly As Boolean = False
    Private m_timerDatabaseLostAlert As System.Timers.Timer
    ''' <summary>
    ''' Shared across all instances, so it holds the info for whichever dialog raised the most
    ''' recent alert.
    ''' </summary>
    Private Shared windowDatabaseLostAlertInfo As UltraDesktopAlertWindowInfo
    Public Property IsConnectionOk() As Boolean
        Get
            Return blnIsConnectionOk
        End Get
        Set(ByVal blnConnetionOK As Boolean)
            blnIsConnectionOk = blnConnetionOK
        End Set
    End Property
    ''' <summary>
    ''' Only stores the arguments; they take effect in Load, where strText becomes the label text if
    ''' the connection string parses, blnFirstTimeRun picks the layout, and blnViewOnly chooses
    ''' between a plain dialog and the tray-plus-timer mode.
    ''' </summary>
    Public Sub New(ByVal strText As String, ByVal blnFirstTimeRun As Boolean, ByVal blnViewOnly As Boolean)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_strText = strText
        m_blnFirstTimeRun = blnFirstTimeRun
        m_blnViewOnly = blnViewOnly
    End Sub

    Private Sub frmDatabaseConnectionLost_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateFormData()
        InitFormLayout()
        ' View-only mode never creates the timer, leaving m_timerDatabaseLostAlert as Nothing,
        ' which FormClosed tests for before stopping it.
        If m_blnViewOnly Then
            btnMinimize.Visible = False
            btnOk.Location = btnMinimize.Location
            Me.WindowState = FormWindowState.Normal
            notifyIcon.Visible = False
        Else
            ' 1000 * 30 = 30,000 ms, so one check every 30 seconds. Each dialog has its own timer.
            m_timerDatabaseLostAlert = New System.Timers.Timer(1000 * 30)
            ' The handler has no parameters; VB's relaxed delegate conversion lets AddressOf bind
            ' it to the Elapsed signature.
            AddHandler m_timerDatabaseLostAlert.Elapsed, AddressOf OnTimedDesktopAlert
            m_timerDatabaseLostAlert.Start()
            ' Starting minimized matters because ShowAlert returns early in the Normal state, so
            ' alerts can only appear from here.
            Me.WindowState = FormWindowState.Minimized
            notifyIcon.Visible = True
        End If
    End Sub
    Private Sub frmDatabaseConnectionLost_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Otherwise the alert timer outlives the dialog, and its next tick invokes on a closed form.
        If m_timerDatabaseLostAlert IsNot Nothing Then
            m_timerDatabaseLostAlert.Stop()
            m_timerDatabaseLostAlert.Dispose()
            m_timerDatabaseLostAlert = Nothing
        End If
    End Sub
    Private Sub InitFormLayout()
        ' First run uses the taller 458-pixel layout, with the create/configure choice and path
        ' fields prefilled from the preset globals; their Enabled state is left to the designer
        ' defaults and radCreateNewDB_CheckedChanged.
        If m_blnFirstTimeRun Then
            Me.Size = New System.Drawing.Size(Me.Size.Width, 458)
            radCreateNewDB.Visible = True
            radConfigDB.Visible = True
            lblDBFilePath.Visible = True
            lblDBLogPath.Visible = True
            txtDBFilePath.Visible = True
            txtDBLogPath.Visible = True
            btnDBFilePath.Visible = True
            btnDBLogPath.Visible = True

            txtDBFilePath.Text = ApplicationVariables.g_strPresetDBFilePath
            txtDBLogPath.Text = ApplicationVariables.g_strPresetDBLogPath

        Else
            ' Otherwise the 364-pixel layout both hides and disables the path controls.
            Me.Size = New System.Drawing.Size(Me.Size.Width, 364)
            radCreateNewDB.Visible = False
            radConfigDB.Visible = False
            lblDBFilePath.Visible = False
            lblDBLogPath.Visible = False
            txtDBFilePath.Visible = False
            txtDBLogPath.Visible = False
            btnDBFilePath.Visible = False
            btnDBLogPath.Visible = False

            lblDBFilePath.Enabled = False
            lblDBLogPath.Enabled = False
            txtDBFilePath.Enabled = False
            txtDBLogPath.Enabled = False
            btnDBFilePath.Enabled = False
            btnDBLogPath.Enabled = False
        End If

        Me.Update()
    End Sub
    Private Sub PopulateFormData()
        Dim strConnectionStringArray As String() = Nothing
        Try
            If ApplicationVariables.g_strConnectionString IsNot Nothing Then
                ' Expects exactly five ';'-separated parts, taking the value after '=' in the
                ' first as the server and in the second as the database name; for example
                ' "k1=SRV;k2=QM;k3=a;k4=b;k5=c" gives SRV and QM. Any other part count leaves the
                ' boxes and lblText unchanged.
                strConnectionStringArray = ApplicationVariables.g_strConnectionString.Split(";"c)
                If strConnectionStringArray.Length = 5 Then
                    ' Index (1) is the text between the first and second '='; a part without '='
                    ' throws, and the Catch logs it instead of failing the load.
                    m_strServer = strConnectionStringArray(0).Split("="c)(1).Trim()
                    m_strDBName = strConnectionStringArray(1).Split("="c)(1).Trim()

                    txtServerName.Text = m_strServer
                    txtDBName.Text = m_strDBName

                    lblText.Text = m_strText
                End If

            End If

        Catch ex As Exception
            mdlLogging.ExceptionHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the chosen folder with no file name, or an empty string if the user cancels.
    ''' </summary>
    Private Function BrowseFile() As String
        Dim f As New FolderBrowserDialog
        Dim folderName As String = ""
        f.ShowNewFolderButton = True
        f.RootFolder = Environment.SpecialFolder.MyComputer
        Dim dr As DialogResult = f.ShowDialog
        If dr = DialogResult.OK Then
            folderName = f.SelectedPath
        End If
        f.Dispose()

        Return folderName
    End Function
    Private Function FormValidate() As Boolean
        Dim blnIsValid As Boolean = True
        ' Outside first run the path fields are hidden, so nothing is checked.
        If Not m_blnFirstTimeRun Then Return True
        ' A path passes only if it names a .mdf or .ldf file and the placeholder name has been
        ' replaced: D:\SQL\AddDBFileNameHere.mdf fails, while D:\SQL\QM.mdf passes. The checks run
        ' whichever radio button is selected.
        If txtDBFilePath.Text.Contains("AddDBFileNameHere.mdf") Then blnIsValid = False
        If Not txtDBFilePath.Text.Contains(".mdf") Then blnIsValid = False
        If txtDBLogPath.Text.Contains("AddDBLogFileNameHere.ldf") Then blnIsValid = False
        If Not txtDBLogPath.Text.Contains(".ldf") Then blnIsValid = False

        Return blnIsValid
    End Function
    Private Sub radCreateNewDB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCreateNewDB.CheckedChanged
        If radCreateNewDB.Checked Then
            lblDBFilePath.Enabled = True
            lblDBLogPath.Enabled = True
            txtDBFilePath.Enabled = True
            txtDBLogPath.Enabled = True
            btnDBFilePath.Enabled = True
            btnDBLogPath.Enabled = True
        Else
            lblDBFilePath.Enabled = False
            lblDBLogPath.Enabled = False
            txtDBFilePath.Enabled = False
            txtDBLogPath.Enabled = False
            btnDBFilePath.Enabled = False
            btnDBLogPath.Enabled = False
        End If
    End Sub

    Private Sub btnDBFilePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBFilePath.Click
        ' Appends a placeholder file name to the picked folder, so D:\SQL becomes
        ' D:\SQL\AddDBFileNameHere.mdf, and FormValidate rejects it until the user types a real
        ' name.
        txtDBFilePath.Text = BrowseFile() & "\AddDBFileNameHere.mdf"
    End Sub

    Private Sub btnDBLogPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBLogPath.Click
        txtDBLogPath.Text = BrowseFile() & "\AddDBLogFileNameHere.ldf"
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If FormValidate() Then
            Dim strInput As String = InputBox("Please enter DB SetUp Password:", "Password required!")
            If strInput.Equals(ApplicationVariables.g_strDBSetupPass) Then
                ' Setting DialogResult on a modal form closes it; OK means create a new database
                ' and hands the paths to the caller through ApplicationVariables, while Yes means
                ' the configure option.
                If radCreateNewDB.Checked Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    ApplicationVariables.g_strDBFilePath = txtDBFilePath.Text
                    ApplicationVariables.g_strDBLogPath = txtDBLogPath.Text

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.Yes
                End If
            Else
                MsgBox("Invalid Password or User Cancelled! Please try again!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Invalid Login")
                Return
            End If
        Else
            MsgBox("Please check your DB File and DB Log File Paths !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Invalid File Path")
            Return
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.No

    End Sub

    Private Sub notifyIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles notifyIcon.MouseDoubleClick
        ' Double-clicking the tray icon, clicking an alert button or clicking the alert link all
        ' restore the form the same way; once it is Normal, ShowAlert stops raising alerts.
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub alertWindow_AlertButtonClicked(ByVal sender As Object, ByVal e As Infragistics.Win.Misc.AlertButtonClickedEventArgs) Handles alertWindow.AlertButtonClicked
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub alertWindow_DesktopAlertLinkClicked(ByVal sender As Object, ByVal e As Infragistics.Win.Misc.DesktopAlertLinkClickedEventArgs) Handles alertWindow.DesktopAlertLinkClicked
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Shared and set only by this initializer, so for every instance alerts stay suppressed until
    ''' 30 seconds after the class is first initialized.
    ''' </summary>
    Private Shared dateTimeSnoozedUntil As DateTime = DateTime.Now.AddSeconds(30)

    Private Sub ShowAlert()
        ' Returns without an alert while the form is Normal, so alerts appear only while it is
        ' minimized or maximized.
        If Me.WindowState = FormWindowState.Normal Then Return
        windowDatabaseLostAlertInfo = alertWindow.Show("Quote Manager", "System can not connect to Database !")
    End Sub

    Private Delegate Sub MakeDelegate()

    Private Sub OnTimedDesktopAlert()
        Try
            ' Elapsed runs on a thread-pool thread; stopping first keeps ticks from overlapping
            ' while Invoke blocks, and Invoke runs ShowAlert on the UI thread that owns
            ' alertWindow.
            m_timerDatabaseLostAlert.Stop()
            If DateTime.Compare(dateTimeSnoozedUntil, DateTime.Now) < 0 Then
                Dim d As New MakeDelegate(AddressOf ShowAlert)
                Me.Invoke(d)
            End If
            ' If Invoke throws, this restart is skipped and the timer stays stopped after the
            ' error is logged.
            m_timerDatabaseLostAlert.Start()
        Catch ex As Exception
            mdlLogging.ExceptionHandler(ex)
        End Try
    End Sub
    Private Sub btnMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimize.Click
        ' Minimizing again lets alerts resume on the next tick, since ShowAlert skips only the
        ' Normal state.
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
