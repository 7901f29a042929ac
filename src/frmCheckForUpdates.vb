' Dialog that runs a ClickOnce update check and download, showing status text and a byte-count
' progress bar. Load either starts a download, when clsUpdateManager has already flagged an
' update, or starts an asynchronous check. The check's completion handler asks the user through
' message boxes and may then call UpdateAsync. Progress and completion events all arrive through
' the form's WithEvents deployment field. The caption "&Close" on the cancel button marks the
' dialog as finished, and the click handler reads that caption to decide what to do.
Imports System.Deployment.Application

Public Class frmCheckForUpdates

    Private WithEvents m_adDeployment As ApplicationDeployment

    Private Sub frmCheckForUpdates_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Setting a WithEvents field to Nothing detaches this form's handlers from the deployment
        ' object.
        m_adDeployment = Nothing
    End Sub

    Private Sub frmCheckForUpdates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' CurrentDeployment cannot be used unless the application is network deployed, so in that
        ' case the dialog only offers Close.
        If Not ApplicationDeployment.IsNetworkDeployed Then
            lblStatus.Text = "Application does not support automatic updates."
            butCancel.Text = "&Close"
            butCancel.Enabled = True
            Return
        End If

        m_adDeployment = ApplicationDeployment.CurrentDeployment

        If clsUpdateManager.blnUpdateReady Then
            lblStatus.Text = "Downloading update..."
            m_adDeployment.UpdateAsync()
        Else
            lblStatus.Text = "Checking for updates..."
            m_adDeployment.CheckForUpdateAsync()
        End If

    End Sub

    Private Sub m_adDeployment_CheckForUpdateProgressChanged(ByVal sender As Object, ByVal e As System.Deployment.Application.DeploymentProgressChangedEventArgs) Handles m_adDeployment.CheckForUpdateProgressChanged
        lblStatus.Text = String.Format("Checking for updates...{0}{0}{1} of {2}", vbNewLine, BytesToString(e.BytesCompleted), BytesToString(e.BytesTotal))
        ' The range is reset on every event to the reported total, so the bar tracks raw byte
        ' counts.
        pbProgress.Maximum = e.BytesTotal
        pbProgress.Value = e.BytesCompleted
    End Sub

    Private Sub m_adDeployment_CheckForUpdateCompleted(ByVal sender As Object, ByVal e As System.Deployment.Application.CheckForUpdateCompletedEventArgs) Handles m_adDeployment.CheckForUpdateCompleted

        If Not (e.Error Is Nothing) Then
            lblStatus.Text = "Error checking for updates:" & vbNewLine & e.Error.Message
            butCancel.Text = "&Close"
            butCancel.Enabled = True
            Return
        End If

        If e.Cancelled Then
            lblStatus.Text = "Checking for updates cancelled."
            butCancel.Text = "&Close"
            butCancel.Enabled = True
            Return
        End If

        If Not e.UpdateAvailable Then
            lblStatus.Text = "Your application is up to date."
            butCancel.Text = "&Close"
            butCancel.Enabled = True
            Return
        End If

        ' A mandatory update disables the button before downloading, so the user cannot cancel it
        ' from this dialog.
        If e.IsUpdateRequired Then
            lblStatus.Text = "Mandatory update found."
            butCancel.Enabled = False
            MsgBox("A mandatory update for your application has been found. This update will now be downloaded and installed.", MsgBoxStyle.OkOnly)
            m_adDeployment.UpdateAsync()
        Else
            lblStatus.Text = "Update found."
            ' The button stays disabled while the question is open. It is re-enabled only when a
            ' download starts, and a click then cancels that download.
            butCancel.Enabled = False
            If MsgBox("An application update is available. Would you like to update your application?", (MsgBoxStyle.Question Or MsgBoxStyle.YesNo), "Update Available") = MsgBoxResult.Yes Then
                lblStatus.Text = "Downloading update..."
                butCancel.Enabled = True
                m_adDeployment.UpdateAsync()
            Else
                lblStatus.Text = "Update cancelled."
                butCancel.Text = "&Close"
                butCancel.Enabled = True
                Return
            End If
        End If

    End Sub

    Private Sub m_adDeployment_UpdateProgressChanged(ByVal sender As Object, ByVal e As System.Deployment.Application.DeploymentProgressChangedEventArgs) Handles m_adDeployment.UpdateProgressChanged
        lblStatus.Text = String.Format("Downloading update...{0}{0}{1} of {2}", vbNewLine, BytesToString(e.BytesCompleted), BytesToString(e.BytesTotal))
        pbProgress.Maximum = e.BytesTotal
        pbProgress.Value = e.BytesCompleted
    End Sub

    Private Sub m_adDeployment_UpdateCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles m_adDeployment.UpdateCompleted

        If Not e.Error Is Nothing Then
            lblStatus.Text = "Error downloading update:" & vbNewLine & e.Error.Message
            butCancel.Text = "&Close"
            butCancel.Enabled = True
            Return
        End If

        If e.Cancelled Then
            lblStatus.Text = "Downloading update cancelled."
            butCancel.Text = "&Close"
            butCancel.Enabled = True
            Return
        End If

        ' Clears the bar once the update has been applied.
        pbProgress.Value = 0
        pbProgress.Maximum = 0

        ' Declining the restart leaves the dialog open with only Close available. Accepting calls
        ' Application.Restart.
        If MsgBox("Application update complete. Restart application?", MsgBoxStyle.YesNo, "Update Complete") <> MsgBoxResult.Yes Then
            butCancel.Text = "&Close"
            butCancel.Enabled = True
            Return
        Else
            Application.Restart()
        End If

    End Sub

    ''' <summary>
    ''' Divides by 1024 until the value is below 1024 or the largest unit is reached, then formats
    ''' it with two decimals. For example, 1536 divides once to 1.5 and gives "1.50Kb", while 500
    ''' gives "500.00b".
    ''' </summary>
    Private Function BytesToString(ByVal lngNumBytes As Long) As String

        Dim astrSizes() As String = {"b", "Kb", "Mb", "Gb", "Tb", "Pb"}
        Dim i As Integer
        Dim dblNumBytes As Double = lngNumBytes

        ' The index test stops at the last unit, Pb, so very large counts show as many Pb instead
        ' of reading past the array.
        While (dblNumBytes >= 1024) And (i < (astrSizes.Length - 1))

            dblNumBytes /= 1024
            i += 1

        End While

        Return String.Format("{0:0.00}{1}", dblNumBytes, astrSizes(i))

    End Function

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        ' Any other caption means the dialog has not reached a final state. Both cancels are
        ' issued because the handler does not record whether a check or a download is running.
        If butCancel.Text = "&Close" Then
            Me.Close()
        Else
            m_adDeployment.CheckForUpdateAsyncCancel()
            m_adDeployment.UpdateAsyncCancel()
        End If
    End Sub

End Class
