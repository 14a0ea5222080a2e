''' <summary>
''' Counts down ten seconds with a progress bar and label, then restarts the application. The user
''' can instead restart at once, or cancel to stop the timer and close the form.
''' </summary>
Public Class frmRestartScreen

#Region "CODE"

    Private intProgress As Integer
    Private WithEvents trm As Timer

    Private Sub frmRestartScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Step = 1
        intProgress = 0
        lblmsg.Text = "Program will restart in 10 seconds"
        trm = New Timer
        ' A 100 ms interval over 100 steps gives about ten seconds, and the label drops one second
        ' every ten ticks; tick 30, for example, shows 7.
        trm.Interval = 100
        trm.Enabled = True

    End Sub
    Private Sub trm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trm.Tick
        ' Disabling here and re-enabling at the end restarts the interval, so the next tick is
        ' timed from the end of this handler.
        trm.Enabled = False

        intProgress = intProgress + 1
        ProgressBar1.PerformStep()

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

        ' The restart comes on tick 101, one tick after the label reaches 0.
        If intProgress >= 101 Then
            Application.Restart()
        End If
        trm.Enabled = True
    End Sub

    Private Sub btnRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestart.Click
        Application.Restart()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        trm.Enabled = False
        Me.Close()
    End Sub
#End Region
End Class
