''' <summary>
''' Shows the drawn method and time over the main window's session area and counts the drawn
''' minutes down, closing itself at 00:00.
''' </summary>
Public Class frmSelectedTortureWindow
    Dim min As Integer
    Dim sec As Integer
    'Records the end of this window's own countdown, so that closing then asks nothing
    Dim countdownEnded As Boolean

    Private Sub frmSelectedTortureWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = frmFootTickleSelector.PointToScreen(frmFootTickleSelector.lblSelectedTorture.Location)
        lblTorture.Text = frmFootTickleSelector.lblSelectedTorture.Text
        lblTime.Text = frmFootTickleSelector.lblNumber.Text
        min = frmFootTickleSelector.lblSelectedMinutes.Text
        sec = 0
        countdownEnded = False
        showCountdown()
        tmrCountdown.Start()
    End Sub

    Private Sub tmrCountdown_Tick(sender As Object, e As EventArgs) Handles tmrCountdown.Tick
        'when seconds reach 00, remove 1 minute and add 59 to seconds
        If sec > 0 Then
            sec = sec - 1
        Else
            min = min - 1
            sec = 59
        End If
        showCountdown()
        If min = 0 And sec = 0 Then
            countdownEnded = True
            Close()
        End If
    End Sub

    Private Sub showCountdown()
        'Pads to two digits as the session countdown does: 5 minutes 7 seconds shows "05:07"
        lblCountdown.Text = min.ToString("00") & ":" & sec.ToString("00")
    End Sub

    ''' <summary>
    ''' Close() from code also comes as UserClosing, so countdownEnded and the session's own end
    ''' tell the expected closes from the user's.
    ''' </summary>
    Private Sub frmSelectedTortureWindow_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing And Not countdownEnded And Not frmFootTickleSelector.checkSessionTimerEnd() Then
            If MsgBox("Closing this window before its countdown ends is not recommended." & vbNewLine & vbNewLine & "To stop, say the safeword instead." & vbNewLine & vbNewLine & "Close it anyway?",
                      vbYesNo + vbExclamation, "Close the tickle method window?") <> vbYes Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        tmrCountdown.Stop()
    End Sub
End Class
