''' <summary>
''' Counts down to an application restart. A 100 ms timer moves a 0–100 progress bar one step per
''' tick and rewrites the message every tenth tick, so the bar fills in about ten seconds. Each tick
''' turns the timer off while it runs and back on at the end, so ticks never overlap. The restart
''' button skips the wait, and cancel stops the timer and closes the form.
''' </summary>
Public Class frmRestartScreen

    Private WithEvents trm As Timer
    Private intProgress As Integer

    Private Sub frmRestartScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Step = 1
        intProgress = 0

        lblmsg.Text = "Program will restart in 10 seconds"

        trm = New Timer()
        trm.Interval = 100
        trm.Enabled = True
    End Sub

    Private Sub trm_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles trm.Tick
        trm.Enabled = False
        intProgress = intProgress + 1
        ProgressBar1.PerformStep()

        ' Tick 10 is one second in, so it shows 9; tick 100 shows 0, one interval before the
        ' restart.
        Select Case intProgress
            Case 10
                lblmsg.Text = "Program will restart in " & 9 & " seconds"
            Case 20
                lblmsg.Text = "Program will restart in " & 8 & " seconds"
            Case 30
                lblmsg.Text = "Program will restart in " & 7 & " seconds"
            Case 40
                lblmsg.Text = "Program will restart in " & 6 & " seconds"
            Case 50
                lblmsg.Text = "Program will restart in " & 5 & " seconds"
            Case 60
                lblmsg.Text = "Program will restart in " & 4 & " seconds"
            Case 70
                lblmsg.Text = "Program will restart in " & 3 & " seconds"
            Case 80
                lblmsg.Text = "Program will restart in " & 2 & " seconds"
            Case 90
                lblmsg.Text = "Program will restart in " & 1 & " seconds"
            Case 100
                lblmsg.Text = "Program will restart in " & 0 & " seconds"
        End Select

        ' This check runs after the label update, so the restart comes on tick 101 and the 0
        ' message stays up for one interval first.
        If intProgress >= 101 Then
            Application.Restart()
            ' The timer stays off once the restart is asked for, so no later tick starts another copy.
            Exit Sub
        End If

        trm.Enabled = True
    End Sub

    Private Sub btnRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestart.Click
        Application.Restart()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The timer exists only once Load has run, so this check keeps cancel from touching a
        ' timer that was never created.
        If trm IsNot Nothing Then
            trm.Enabled = False
        End If
        Me.Close()
    End Sub
End Class
