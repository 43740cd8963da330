' Dialog that collects a shutdown countdown length, reason and abort message, prefilled from
' Config.GameHost settings. It then either starts the countdown through modShutdown or sets that
' module's abort flag.
Imports System.ComponentModel

Public Class FrmShutdown

    Private Sub btnShutdown_Click(sender As Object, e As EventArgs) Handles btnShutdown.Click
        ManualStop = True
        modShutdown.BeginShutdownCounter(spnShutdownTimer.Value, txtShutdownReason.Text, chkFinal10Seconds.Checked, txtShutdownAbortMessage.Text)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancel only sets modShutdown's abort flag; it stops nothing directly here.
        modShutdown.AbortShutdown = True
        Me.Close()
    End Sub

    Private Sub btnClearShutdownMessage_Click(sender As Object, e As EventArgs) Handles btnClearShutdownMessage.Click
        txtShutdownReason.Text = ""
    End Sub

    Private Sub FrmShutdown_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Config.GameHost.ShutdownDelaySeconds > 0 Then
            ' A zero or negative configured delay leaves the spinner at its designer default.
            spnShutdownTimer.Value = Config.GameHost.ShutdownDelaySeconds
        End If
        If Config.GameHost.ShutdownMessage <> "" Then
            txtShutdownReason.Text = Config.GameHost.ShutdownMessage
        End If
        If Config.GameHost.ShutdownAbortMessage <> "" Then
            txtShutdownAbortMessage.Text = Config.GameHost.ShutdownAbortMessage
        End If
        ' An instant request overrides any configured delay, and clearing the flag afterward
        ' limits that zero to this one opening.
        If InstantShutdown = True Then
            spnShutdownTimer.Value = 0
        End If
        InstantShutdown = False

    End Sub

    Private Sub FrmShutdown_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Me.Dispose()
    End Sub

End Class
