Imports ValtatiaControlLibrary.Loader
Imports System.Reflection
Imports System.Management
Imports System.Security.Cryptography
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.IO

Public Class frmMainQuote
    Private m_frmDisplayedForm As Form
    Private m_uebiLastItem As UltraExplorerBarItem
    Private m_intLoadingAnimation As Integer ' keeps track (in fact the name says it all)
    Private WithEvents m_bwUpdateWorker As New System.ComponentModel.BackgroundWorker
    Private m_dtLastUpdateCheck As Date

#Region "Form Events"

    Private Sub frmMainQuote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first frame is set before the label becomes visible, so no blank image shows until
        ' the first timer tick.
        UpdateLoadingAnimation()

        'set the window text
        Dim strTitle As String
        ' An empty assembly title falls back to the assembly name without its extension.
        If My.Application.Info.Title <> "" Then
            strTitle = My.Application.Info.Title
        Else
            strTitle = System.IO.Path.GetFileNameWithoutExtension( _
                       My.Application.Info.AssemblyName)
        End If
        ' My.Application.Deployment is only valid for a network-deployed application. Reading it
        ' otherwise throws, hence the fallback text.
        If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            Me.Text = strTitle & String.Format(" - Version {0}", My.Application.Deployment.CurrentVersion.ToString)
        Else
            Me.Text = strTitle & " - Debug Version"
        End If

        ' "Quote" and "List Quotes" are designer keys, so renaming them there stops the start page
        ' from opening.
        SetSelectedItem("Quote", "List Quotes")

        InitiateBackgroundUpdateCheck()
    End Sub

    Private Sub frmMainQuote_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If m_frmDisplayedForm Is Nothing Then Exit Sub

        ' The embedded form follows the main window's state, then is sized to Panel2.
        m_frmDisplayedForm.WindowState = Me.WindowState
        m_frmDisplayedForm.Size = New System.Drawing.Size(scSplit.Panel2.Width, scSplit.Panel2.Height)
    End Sub

    Private Sub frmMainQuote_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        BackUpConfig(g_strApplicationFolderName)  ' should have saved config before already but just to be safe
        m_bwUpdateWorker.CancelAsync()
    End Sub


#End Region

#Region "Menu Strip Events"
    Private Sub mnuFileDBSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileDBSettings.Click
        CheckFirstTimeRun(True)
    End Sub

    Private Sub mnuFileLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileLogout.Click
        ' The flag is set before Close, so it is already True when the closing handlers run.
        g_blnRequestLogout = True
        Me.Close()
    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub

    Private Sub mnuHelpActivateSoftware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpActivateSoftware.Click
        ' The flag is set before frmLicensing is constructed, so it is already True when the form
        ' loads.
        g_blnLicRequested = True

        Dim frmForm As Form = New frmLicensing

        frmForm.ShowDialog()
    End Sub

    Private Sub mnuHelpCheckForUpdates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHelpCheckForUpdates.Click
        clsUpdateManager.ShowCheckForUpdateForm()
    End Sub

    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        Dim frmForm As New frmAboutBox

        frmForm.ShowDialog()
    End Sub

#End Region

#Region "Method for Displaying Tabs"

    Private Sub scSplit_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles scSplit.SizeChanged
        If Not m_frmDisplayedForm Is Nothing Then m_frmDisplayedForm.Size = scSplit.Panel2.Size
    End Sub

    Private Sub scSplit_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles scSplit.SplitterMoved
        If Not m_frmDisplayedForm Is Nothing Then m_frmDisplayedForm.Size = scSplit.Panel2.Size

    End Sub

    Private Sub SetDisplayedForm(ByRef frmForm As Form, Optional ByVal blnShowModal As Boolean = False)
        'First you need a global variable that contains the last Form that was 
        'displayed i.e. m_frmDisplayedForm

        If Not m_frmDisplayedForm Is Nothing Then
            'Next compare the type of the new Form i.e. frmForm to the type of the 
            'previous Form i.e. m_frmDisplayedForm
            If (m_frmDisplayedForm.GetType Is frmForm.GetType) Then
                'If the two types are the same then either you encapsulate the 
                'Form like in a UserControl and fire an event on the UserControl 
                'to cause the reload of the data or set a property
                'on the UserControl like frmDisplayedForm.ForceDataReload = True
                'to flag the UserControl to reload the data.

                ' data is automatically refreshed in list views

                'You need to be able to compare the Form types because if the Form 
                'is of similar type (really the same type), then you would not want 
                'to re add it to the System.Windows.Forms.Control Collection (Panel or 
                'Tab (Which is really just a Panel))or other container control 
                'collection

                '... so do not re add the control to the container Control's Control 
                'Collection
                'Clean up frmForm
                frmForm.Dispose()
                ' frmForm is ByRef, so the caller's variable is cleared along with the disposal.
                frmForm = Nothing
                '... exit
                Exit Sub
            Else
                '... else the types are not the same
                'Hide the last displayed Form i.e. m_frmDisplayedForm
                'you cannot Dispose of frmDisplayedForm prematurely as it may 
                'be used later.
                m_frmDisplayedForm.Hide()
                'Remove the last displayed Form from being in the New Form's 
                'container control.
                m_frmDisplayedForm.Close()
                'clean up frmDisplayedForm
                m_frmDisplayedForm.Dispose()      ' m_frmDisplayedForm should always be set when frmDisplayedForm is set
                ' The previous form is closed and disposed before the new one takes its place.
                ' Only one embedded form exists at a time.
                m_frmDisplayedForm = Nothing
            End If
        End If

        'Set the new form to m_frmDisplayedForm - the best place to do this ofcourse
        'is to wrap it in a property i.e Property DisplayedForm()...
        m_frmDisplayedForm = frmForm
        ' A child form (not MdiParent = Me): Mono refuses to put an MDI child into Panel2's Controls.
        m_frmDisplayedForm.TopLevel = False
        ' The form is hosted inside Panel2, beside the explorer bar. The Resize, SizeChanged and
        ' SplitterMoved handlers keep it sized to that panel.
        m_frmDisplayedForm.Parent = scSplit.Panel2
        m_frmDisplayedForm.WindowState = FormWindowState.Maximized
        m_frmDisplayedForm.Location = New Point(0, 0)
        m_frmDisplayedForm.Size = scSplit.Panel2.Size

        If blnShowModal = True Then     ' for when a modal form is required
            ' ShowDialog blocks until the form closes, and the form stays as m_frmDisplayedForm
            ' afterwards.
            m_frmDisplayedForm.ShowDialog()
        Else
            m_frmDisplayedForm.Show()
        End If


    End Sub

#End Region

#Region " Explorer Bar Methods "

    Private Sub SetHighlightedItem(ByVal uebiItem As UltraExplorerBarItem)
        ' Only one item carries the SelectBox background at a time. The previous item's background
        ' is cleared before the new one is set.
        If Not m_uebiLastItem Is Nothing Then m_uebiLastItem.Settings.AppearancesLarge.Appearance.ImageBackground = Nothing
        m_uebiLastItem = uebiItem
        If Not uebiItem Is Nothing Then uebiItem.Settings.AppearancesLarge.Appearance.ImageBackground = My.Resources.SelectBox
    End Sub

    Public Sub SetSelectedItem(ByVal strGroupKey As String, ByVal strItemKey As String)
        For Each uebgGroup As UltraExplorerBarGroup In UltraExplorerBar1.Groups
            If uebgGroup.Key = strGroupKey Then
                For Each uebiItem As UltraExplorerBarItem In uebgGroup.Items
                    ' Keys must match the designer Key strings exactly. An item with no branch in
                    ' ShowPage shows nothing but is still highlighted.
                    If uebiItem.Key = strItemKey Then
                        ' A False result leaves the group collapsed state and the highlight
                        ' unchanged.
                        If Not ShowPage(uebgGroup, uebiItem) Then Exit Sub
                        uebgGroup.Expanded = True
                        Me.SetHighlightedItem(uebiItem)
                        Return
                    End If
                Next
            End If
        Next
    End Sub

#End Region

#Region "Form Separation"
    Private Function ShowPage(ByVal uebgGroup As UltraExplorerBarGroup, ByVal uebiItem As UltraExplorerBarItem) As Boolean
        Dim strGroupKey As String = uebgGroup.Key
        Dim strItemKey As String
        If strGroupKey = "Administration" Then
            strItemKey = uebiItem.Key
            If strItemKey = "Company Information" Then
                Me.SetDisplayedForm(New frmCompanyInfoView)
            ElseIf strItemKey = "Database Management" Then

            ElseIf strItemKey = "Security" Then

            ElseIf strItemKey = "Options" Then

            ElseIf strItemKey = "License Management" Then
                g_blnLicRequested = True

                Dim frmForm As Form = New frmLicensing

                Me.SetDisplayedForm(frmForm, True)
            ElseIf strItemKey = "Configurations" Then

            ElseIf strItemKey = "Users" Then
                Me.SetDisplayedForm(New frmUsersView)
            End If
        ElseIf strGroupKey = "Maintenance" Then
            strItemKey = uebiItem.Key
            If strItemKey = "Companies" Then
                Me.SetDisplayedForm(New frmCompanyView)
            ElseIf strItemKey = "Privileges" Then
                Me.SetDisplayedForm(New frmPrivilegeView)
            ElseIf strItemKey = "Departments" Then
                Me.SetDisplayedForm(New frmDepartmentView)
            ElseIf strItemKey = "Salutation" Then
                Me.SetDisplayedForm(New frmSalutationView)
            ElseIf strItemKey = "Defaults" Then
                Me.SetDisplayedForm(New frmDefaultView)
            ElseIf strItemKey = "Company Type" Then
                Me.SetDisplayedForm(New frmCompanyTypeView)
            ElseIf strItemKey = "Attachment Type" Then
                Me.SetDisplayedForm(New frmAttachmentTypeView)
            ElseIf strItemKey = "Item Type" Then
                Me.SetDisplayedForm(New frmItemTypeView)
            End If
        ElseIf strGroupKey = "Quote" Then
            strItemKey = uebiItem.Key
            If strItemKey = "List Quotes" Then
                Me.SetDisplayedForm(New frmQuoteView)
            ElseIf strItemKey = "List Items" Then
                Me.SetDisplayedForm(New frmItemView)
            ElseIf strItemKey = "List Companies" Then
                Me.SetDisplayedForm(New frmCompanyView)
            End If
        ElseIf strGroupKey = "Reports" Then
            strItemKey = uebiItem.Key
            If strItemKey = "Report Quote" Then
                Me.SetDisplayedForm(New frmReportQuote)
            ElseIf strItemKey = "Report Referral" Then
                Me.SetDisplayedForm(New frmReportReferral)
            ElseIf strItemKey = "Report Quote By Employee" Then
                Me.SetDisplayedForm(New frmReportQuoteByEmployee)
            ElseIf strItemKey = "Quote Conversion Timeframe" Then
                Me.SetDisplayedForm(New frmReportConversionTimeframe)
            ElseIf strItemKey = "Quote Forecast" Then
                Me.SetDisplayedForm(New frmReportForecast)
            End If
        End If
        Return True
    End Function

#End Region

#Region "Explorer Bar Events"

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        'first param - group key, second - item key
        SetSelectedItem(e.Item.Group.Key, e.Item.Key)
    End Sub
#End Region

#Region "Update Checking"

#Region "Loading Animation Timer"

    Private Sub timLoadingAnimation_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timLoadingAnimation.Tick
        UpdateLoadingAnimation()
    End Sub

    Private Sub UpdateLoadingAnimation()
        slblUpdate.Image = imlLoadingAnimation.Images.Item(m_intLoadingAnimation) ' m_intLoadingAnimation always between 0 and 7
        m_intLoadingAnimation += 1
        ' The wrap uses Images.Count, so adding or removing frames needs no other change.
        If m_intLoadingAnimation >= imlLoadingAnimation.Images.Count Then   ' if the current animation takes it beyond the
            m_intLoadingAnimation = 0       ' animation array indices, reset it to 0 to start from the begining
        End If
    End Sub

#End Region

#Region "Background Update Checking"

    Private Sub InitiateBackgroundUpdateCheck()
        slblUpdate.Visible = True
        ' The manual check stays disabled while the background check runs. It is re-enabled in
        ' RunWorkerCompleted whatever the result.
        mnuHelpCheckForUpdates.Enabled = False
        ' This must be True before CancelAsync is called in FormClosing. BackgroundWorker throws
        ' if cancellation is requested without it.
        m_bwUpdateWorker.WorkerSupportsCancellation = True
        m_bwUpdateWorker.RunWorkerAsync()
        m_dtLastUpdateCheck = Now
    End Sub

    Private Sub m_bwUpdateWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles m_bwUpdateWorker.DoWork
        ' This runs on the worker thread, so it must not touch controls. The result is read back
        ' on the UI thread in RunWorkerCompleted.
        e.Result = clsUpdateManager.CheckForUpdate()
    End Sub

    Private Sub m_bwUpdateWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles m_bwUpdateWorker.RunWorkerCompleted
        slblUpdate.Visible = False
        ' CancelAsync in FormClosing only raises this flag. The check itself still runs to the
        ' end, and its result is then ignored, so no update prompt appears while the window is
        ' closing.
        If Not m_bwUpdateWorker.CancellationPending Then
            ' 2 means a mandatory update, which installs without asking. 1 means an optional
            ' update, which installs only on Yes. Any other value does nothing.
            Select Case CInt(e.Result)
                Case 2
                    MsgBox("A mandatory update for your application has been found. This update will now be downloaded and installed.", MsgBoxStyle.Exclamation, "Update Available")
                    clsUpdateManager.InstallUpdate()
                Case 1
                    If MsgBox("An update for you application has been found. Do you want to download it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Update Available") = MsgBoxResult.Yes Then
                        clsUpdateManager.InstallUpdate()
                    End If
            End Select
        End If
        mnuHelpCheckForUpdates.Enabled = True
    End Sub

#End Region

#Region "Update Timer"

    Private Sub timUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timUpdateTimer.Tick
        'this checks every 10 seconds for an update.
        'BUT it only checks for an update if 4 hours
        'have passed since the last check.
        Dim dtTimeNow As Date = Now
        ' m_dtLastUpdateCheck is stamped when a check starts, not when it ends. For example, a
        ' check started at 09:00 is next repeated on the first 10-second tick at or after 13:00.
        Dim tsTimeSinceLastCheck As New TimeSpan(dtTimeNow.Ticks - m_dtLastUpdateCheck.Ticks)
        ' The timer interval is 10000 ms, so the four-hour limit is reached at most ten seconds
        ' late.
        If tsTimeSinceLastCheck >= New TimeSpan(4, 0, 0) Then
            'four hours have passed, so initiate update check
            InitiateBackgroundUpdateCheck()
        End If
    End Sub

#End Region


#End Region

End Class
