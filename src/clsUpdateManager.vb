' Static helpers that check for and install ClickOnce updates, sharing their results through two
' public fields. CheckForUpdate queries the deployment synchronously and records the details and a
' ready flag. InstallUpdate then shows frmCheckForUpdates, which reads that flag to choose between
' downloading at once and checking first. ShowCheckForUpdateForm clears both fields beforehand so
' the form always starts with a check.
Imports System.Deployment.Application

Public Class clsUpdateManager

    Public Enum UpdateStatus
        NoUpdate = 0
        UpdateReady = 1
        MandatoryUpdate = 2
        UpdateError = 3
        UpdateUnsupported = 4
    End Enum

    Private Shared m_frmUpdate As frmCheckForUpdates

    ''' <summary>
    ''' Details of the last update check.
    ''' </summary>
    Public Shared uciUpdate As UpdateCheckInfo = Nothing

    ''' <summary>
    ''' True when an update is available.
    ''' </summary>
    Public Shared blnUpdateReady As Boolean = False

    ''' <summary>
    ''' Force a user initiated check for application updates.
    ''' </summary>
    Public Shared Sub ShowCheckForUpdateForm()
        Try
            ' Clearing the flag here makes the form's Load handler run a check instead of going
            ' straight to the download.
            uciUpdate = Nothing
            blnUpdateReady = False

            m_frmUpdate = New frmCheckForUpdates
            m_frmUpdate.ShowDialog()

            m_frmUpdate.Dispose()
            m_frmUpdate = Nothing
        Catch ex As Exception
            'Purposely do nothing
        End Try
    End Sub

    ''' <summary>
    ''' When the check finds no update, execution falls off the end and returns the enum's default,
    ''' NoUpdate (0). Any exception, including one from the check itself, becomes UpdateError.
    ''' </summary>
    Public Shared Function CheckForUpdate() As UpdateStatus
        Try
            If Not ApplicationDeployment.IsNetworkDeployed Then
                Return UpdateStatus.UpdateUnsupported
            End If

            uciUpdate = ApplicationDeployment.CurrentDeployment.CheckForDetailedUpdate

            If uciUpdate.UpdateAvailable Then
                blnUpdateReady = True
                If uciUpdate.IsUpdateRequired Then
                    Return UpdateStatus.MandatoryUpdate
                Else
                    Return UpdateStatus.UpdateReady
                End If
            End If
        Catch ex As Exception
            Return UpdateStatus.UpdateError
        End Try
    End Function

    ''' <summary>
    ''' Unlike ShowCheckForUpdateForm, this leaves blnUpdateReady as it is, so after CheckForUpdate
    ''' has found an update the form downloads without checking again.
    ''' </summary>
    Public Shared Sub InstallUpdate()
        Try
            m_frmUpdate = New frmCheckForUpdates
            m_frmUpdate.ShowDialog()

            m_frmUpdate.Dispose()
            m_frmUpdate = Nothing
        Catch ex As Exception
            'Purposely do nothing
        End Try
    End Sub

End Class
