Partial Public Class frmFootTickleSelector
    Inherits System.Windows.Forms.Form

    'Countdown timer which waits for elapsed time and then ends program when set-up timer has finished
    Private Sub countdownTimer_Tick(sender As Object, e As EventArgs) Handles countdownTimer.Tick
        'If sec and min = 0 end program
        If min = 0 And sec = 0 Then
            'Stop timer and show countdown complete message
            countdownTimer.Stop()
            ' The font is changed before the text is set, so the wider "Time up!" text is drawn
            ' once in the larger bold face.
            lblCountdown.Font = New Font("Courier New", 25, FontStyle.Bold)
            lblCountdown.Text = "Time up!"

            'Set session completed flag
            sessionTimerEnded = True

            'Close open windows
            If frmSelectedTortureWindow.Visible = True Then
                ' Closed before the restart, so the method window is gone before the end message
                ' appears.
                frmSelectedTortureWindow.Close()
            End If

            'Get selected voice
            If cboVoices.SelectedItem <> "None" Then
                'Read out quip in selected voice if voice not set to be muted
                speak("End of session. The time limit of " & originalMinutes & " minutes is up")
                ' The message box blocks until dismissed, so the restart below waits for the user.
                ' With a voice set, the time limit is spoken and the box only announces the reset.
                MsgBox("Session is being reset", vbInformation, "End of session")
            Else
                ' With no voice, the box carries the full end-of-session text instead of speech.
                MsgBox("End of session. The time limit of " & originalMinutes & " minutes is up." & vbNewLine & vbNewLine & "Session is being reset", vbInformation, "End of session")
            End If
            'Restart program to reset the session
            Application.Restart()

            'Otherwise count seconds
        Else
            'Read out quip in selected voice if voice not set to be muted
            If min = 1 And sec = 1 Then
                ' This fires on the tick that turns 01:01 into 01:00, so the announcement matches
                ' the time displayed right after it.
                speakThreaded("One minute remaining on the session timer")
            End If

            'when seconds > 0, add -1 second
            If sec > 0 Then
                sec = sec - 1

                'when seconds reach 00, remove 1 minute and add 59 to seconds
            ElseIf sec <= 0 Then
                ' Reached only when sec is 0, and 00:00 is caught by the first branch, so this
                ' borrows a minute from a positive count. Example: 02:00 becomes 01:59.
                min = min - 1
                sec = 59
            End If

            'Add 0 to seconds if less than 10, to have timer show correct in leading_zero format
            If sec < 10 Then
                ' Pads to two digits. Example: 7 becomes "07".
                secToString = "0" & sec.ToString
            Else
                secToString = sec.ToString
            End If

            'Add 0 to minutes if less than 10, to have timer show correct in leading_zero format
            If min < 10 Then
                ' Pads to two digits. Example: 5 becomes "05", while 125 stays "125" and nothing
                ' is truncated.
                minToString = "0" & min.ToString
            Else
                minToString = min.ToString
            End If

            'Hide pause button if selected torture window is open, as the countdown timer is also obscured
            If frmSelectedTortureWindow.Visible Then
                ' Re-evaluated on every tick, so the pause label follows the method window opening
                ' or closing during the countdown.
                lblTimerPause.Visible = False
            Else
                lblTimerPause.Visible = True
            End If

            'Show countdown
            lblCountdown.Text = minToString & ":" & secToString
        End If
    End Sub

    'Code that hides items and displays selected settings when starting a program manually     
    Private Sub btnMethodSession_Click(sender As Object, e As EventArgs) Handles btnMethodSession.Click
        'Make foot labels not visible
        lblBlanking1.SendToBack()
        lblBlanking2.SendToBack()
        'Remove selection buttons and controls
        btnMethodSession.SendToBack()
        btnTimedSession.SendToBack()
        'Make startup guide and images not visible
        lblStartupGuideMethod.SendToBack()
        lblStartupGuideMethod.Visible = False
        lblStartupGuideTimed.SendToBack()
        lblStartupGuideTimed.Visible = False
        imgDalvaDexLogo.SendToBack()
        imgDalvaDexLogo.Visible = False
        'Remove instructions from heading
        lblStartupGuide.Text = "Ticklee: Select your preferred session options"

        'Hide duration selection buttons and show selected duration
        btnMethodSession.Visible = False
        btnTimedSession.Visible = False
        lblMethodTimeSelected.Visible = True

        'Show interface as session configuration is now active
        'Ensure elements are in expected states (e.g. the timer is hidden other than during sessions, the session has not ended)
        removeItem = True
        ' A method session is untimed. Leaving this False keeps checkSessionTimerEnd returning
        ' False even though min and sec sit at 0.
        timeOptionsSelected = False
        'Now that the system has an active timer, the user can reset it if it encounters, and error, issue, or if they change their mind
        btnReset.Enabled = True
        'Update the button text to explain what it does
        btnStartSession.Text = "Tap/click here to lock selections and start the session"
        'Enable the limits setting group
        grpLimits.Enabled = True
        'Enable the safeword setting group
        grpSafeword.Enabled = True
        'Enable the tortures setting group
        grpTortures.Enabled = True

        'Update UI elements for the tortures lists
        lblSelectedTortures.Text = "Please select tickle methods"
    End Sub

    'Code that hides items and displays selected settings when starting a session with a program time limit  
    Private Sub btnTimedSession_Click(sender As Object, e As EventArgs) Handles btnTimedSession.Click
        'Show countdown
        lblCountdown.Text = ""

        'Show time-selection dialog box
        frmSessionTimeLimit.ShowDialog()

        'Make foot labels not visible
        lblBlanking1.SendToBack()
        lblBlanking2.SendToBack()
        'Remove selection buttons and controls
        btnMethodSession.SendToBack()
        btnTimedSession.SendToBack()
        'Make startup guide and images not visible
        lblStartupGuideMethod.SendToBack()
        lblStartupGuideMethod.Visible = False
        lblStartupGuideTimed.SendToBack()
        lblStartupGuideTimed.Visible = False
        imgDalvaDexLogo.SendToBack()
        imgDalvaDexLogo.Visible = False
        'Remove instructions from heading
        lblStartupGuide.Text = "Ticklee: Select your preferred session options"

        'Hide duration selection buttons and show selected duration
        btnMethodSession.Visible = False
        btnTimedSession.Visible = False
        lblCountdown.Visible = True

        'Show interface as session configuration is now active
        'Ensure elements are in expected states (e.g. the timer is hidden other than during sessions, the session has not ended)
        removeItem = False
        ' Marks a timed session, so checkSessionTimerEnd can report the end once min and sec both
        ' reach 0.
        timeOptionsSelected = True
        'Now that the system has an active timer, the user can reset it if it encounters, and error, issue, or if they change their mind
        btnReset.Enabled = True
        'Update the button text to explain what it does
        btnStartSession.Text = "Tap/click here to lock selections and start the session"
        'Enable the limits setting group
        grpLimits.Enabled = True
        'Enable the safeword setting group
        grpSafeword.Enabled = True
        'Enable the tortures setting group
        grpTortures.Enabled = True

        'Update UI elements for the tortures lists
        lblSelectedTortures.Text = "Please select tickle methods"

    End Sub

    'Code that defines the processing steps taken before starting a new audio playback with the background worker
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        'Cast arguments as they start as System.Object, and thus must be converted from said type
        'Voices and quips are strings, so everything is cast as string, although the first argument is actually an integer for the voice
        Dim args() As String = e.Argument
        'Define voices
        Dim selectedVoice = Integer.Parse(args(0))
        'Define quips
        Dim selectedQuip = args(1)

        'Assign voice-to-speak context according to selection
        'Establish voice selection parameters
        ' A new voice object is created on the worker thread for every request, so no voice
        ' instance is shared with the UI thread.
        Dim speechVoice As New SpeechLib.SpVoice
        ' The voice is chosen by its position in the installed voice list. Integer.Parse above
        ' throws if the first argument is not a whole number, and the worker then ends before
        ' speaking.
        speechVoice.Voice = speechVoice.GetVoices.Item(selectedVoice)

        'Speak voice as a synchronous sound through the inbuilt speakers at default volume, etc.
        speechVoice.Speak(selectedQuip, SpeechLib.SpeechVoiceSpeakFlags.SVSFDefault)
    End Sub

    'Background workers are slow - let the user know when they have completed and that they can use them once more
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        'Let the preview button (as a test example) know that the routine has completed and give control of the preview button back to the user on the UI
        'Note - this also runs when the worker routine itself fails, so the error is shown to the user
        backgroundWorkerAvailable = True
        If e.Error IsNot Nothing Then MsgBox("The voice feedback could not be spoken: " & e.Error.Message, MsgBoxStyle.Critical, "Voice feedback")
        ' SVSFDefault speech is synchronous, so this runs only after the whole quip has been
        ' spoken. The preview button stays disabled until then.
        btnAudioPreview.Enabled = True
    End Sub

    'Pause and resume countdown should the user require it
    'User presses and the timer will pause, and now shows a resume button in place of the pause button
    Private Sub lblCountdown_Click(sender As Object, e As EventArgs) Handles lblCountdown.Click
        'Pause the timer
        'If the timer is working and needs to be paused, run this script
        If timerStarted Then
            'Stop the timer and speak the current time to confirm
            countdownTimer.Stop()
            ' The remaining-time phrase comes from getRemainingMinutesForSpeech. Example: 2 min 5
            ' s gives "2 minutes and 5 seconds ".
            speakThreaded("Session timer paused at " & getRemainingMinutesForSpeech)
            'Set the timer to be paused
            timerStarted = False
            'Show the resume button and hide the pause button
            lblTimerResume.Visible = True
            lblTimerPause.Visible = False

            'Resume the timer
            'If the timer is paused and the task needs to be resumed, run this script
        ElseIf Not timerStarted Then
            'Start the timer and speak the current time to confirm
            countdownTimer.Start()
            ' The phrase already ends in a space, so the spoken text has two spaces before
            ' "remaining". Speech is threaded so the click returns at once.
            speakThreaded("Session timer resumed. " & getRemainingMinutesForSpeech() & " remaining.")
            'Set timer to be on
            timerStarted = True
            'Hide resume button and show pause button
            lblTimerResume.Visible = False
            lblTimerPause.Visible = True
        End If
    End Sub

    'Pause and resume countdown should the user press Resume
    'Hides resume button and shows pause button
    Private Sub lblTimerResume_Click(sender As Object, e As EventArgs) Handles lblTimerResume.Click

        'Pause the timer
        'If the timer is working and needs to be paused, run this script
        If timerStarted Then
            'Stop the timer and speak the current time to confirm
            countdownTimer.Stop()
            ' Same toggle as the countdown label and the pause label. All three share
            ' timerStarted, so a change here must be made in all three.
            speakThreaded("Session timer paused at " & getRemainingMinutesForSpeech)
            'Set the timer to be paused
            timerStarted = False
            'Show the resume button and hide the pause button
            lblTimerResume.Visible = True
            lblTimerPause.Visible = False

            'Resume the timer
            'If the timer is paused and the task needs to be resumed, run this script
        ElseIf Not timerStarted Then
            'Start the timer and speak the current time to confirm
            countdownTimer.Start()
            speakThreaded("Session timer resumed. " & getRemainingMinutesForSpeech() & " remaining.")
            'Set timer to be on
            timerStarted = True
            'Hide resume button and show pause button
            lblTimerResume.Visible = False
            lblTimerPause.Visible = True
        End If
    End Sub

    'Pause and resume countdown should the user press Pause
    'Hides pause button and shows resume button
    Private Sub lblTimerPause_Click(sender As Object, e As EventArgs) Handles lblTimerPause.Click
        'Pause the timer
        'If the timer is working and needs to be paused, run this script
        If timerStarted Then
            'Stop the timer and speak the current time to confirm
            countdownTimer.Stop()
            ' Same toggle as the other two handlers. Either label reaches the same paused or
            ' running state.
            speakThreaded("Session timer paused at " & getRemainingMinutesForSpeech)
            'Set the timer to be paused
            timerStarted = False
            'Show the resume button and hide the pause button
            lblTimerResume.Visible = True
            lblTimerPause.Visible = False

            'Resume the timer
            'If the timer is paused and the task needs to be resumed, run this script
        ElseIf Not timerStarted Then
            'Start the timer and speak the current time to confirm
            countdownTimer.Start()
            speakThreaded("Session timer resumed. " & getRemainingMinutesForSpeech() & " remaining.")
            'Set timer to be on
            timerStarted = True
            'Hide resume button and show pause button
            lblTimerResume.Visible = False
            lblTimerPause.Visible = True
        End If
    End Sub

    'Function to tell the user how much time remains when fetching data and compiling strings
    Private Function getRemainingMinutesForSpeech()
        'Handle minutes grammar
        Dim minWord As String
        ' Example: 1 min gives "1 minute ". At 0 min, only seconds are spoken.
        If min = 0 Then
            minWord = ""
        ElseIf min = 1 Then
            minWord = min & " minute "
        Else
            minWord = min & " minutes "
        End If
        'Handle seconds grammar

        Dim secWord As String
        'Variable used to check if there is an and needed in case of only having seconds remaining
        Dim needAnd As String
        'Check if there is an "and" needed in case only seconds are present
        If min = 0 Or sec = 0 Then
            ' "and" is only needed when both parts are present. Example: 3 min 1 s gives "3
            ' minutes and 1 second ", while 0 min 30 s gives "30 seconds ".
            needAnd = ""
        Else
            needAnd = "and "
        End If
        'Add seconds if needed
        If sec = 0 Then
            ' At 00:00 both parts are empty and the function returns an empty string.
            secWord = ""
        ElseIf sec = 1 Then
            secWord = sec & " second "
        Else
            secWord = sec & " seconds "
        End If
        'Return the remaining time grammar
        Return minWord & needAnd & secWord
    End Function

    'Checks to see if a session timer-selected session has ended
    'Used during window closing monitoring in the sheet code window, to determine if the window closing event is the expected behaviour
    'Otherwise warn the user that closing the window entirely is not recommended, and safeword is used to close the program
    Public Function checkSessionTimerEnd()
        'If the timed session has run out, return true
        If min = 0 And sec = 0 And timeOptionsSelected Then
            ' Both counters must be zero and the session must be timed. A method session never
            ' counts as ended here.
            Return True

            'Otherwise return false
        Else
            Return False
        End If
    End Function

    'Code for the select all checkbox
    'If select all has been clicked, select all, else select none
    Private Sub chkSelectAll_MouseClick(sender As Object, e As MouseEventArgs) Handles chkSelectAll.MouseClick
        'If selected then do below script.
        If chkSelectAll.Checked Then
            'Switch to deselect all and select all checkboxes provided that they are not factory deactivated
            chkSelectAll.Text = "Deselect all"
            ' Hidden boxes are skipped when selecting. Only methods shown to the user get checked.
            If chkTorture0.Visible Then
                chkTorture0.Checked = True
            End If
            If chkTorture1.Visible Then
                chkTorture1.Checked = True
            End If
            If chkTorture2.Visible Then
                chkTorture2.Checked = True
            End If
            If chkTorture3.Visible Then
                chkTorture3.Checked = True
            End If
            If chkTorture4.Visible Then
                chkTorture4.Checked = True
            End If
            If chkTorture5.Visible Then
                chkTorture5.Checked = True
            End If
            If chkTorture6.Visible Then
                chkTorture6.Checked = True
            End If
            If chkTorture7.Visible Then
                chkTorture7.Checked = True
            End If
            If chkTorture8.Visible Then
                chkTorture8.Checked = True
            End If
            If chkTorture9.Visible Then
                chkTorture9.Checked = True
            End If
            If chkTorture10.Visible Then
                chkTorture10.Checked = True
            End If
            If chkTorture11.Visible Then
                chkTorture11.Checked = True
            End If
            If chkTorture12.Visible Then
                chkTorture12.Checked = True
            End If
            If chkTorture13.Visible Then
                chkTorture13.Checked = True
            End If
            If chkTorture14.Visible Then
                chkTorture14.Checked = True
            End If
            If chkTorture15.Visible Then
                chkTorture15.Checked = True
            End If
            If chkTorture16.Visible Then
                chkTorture16.Checked = True
            End If
            If chkTorture17.Visible Then
                chkTorture17.Checked = True
            End If
            If chkTorture18.Visible Then
                chkTorture18.Checked = True
            End If
            If chkTorture19.Visible Then
                chkTorture19.Checked = True
            End If
            If chkTorture20.Visible Then
                chkTorture20.Checked = True
            End If
        End If
        'If Not do below
        If Not chkSelectAll.Checked Then
            'Set checkboxes as unchecked
            chkSelectAll.Text = "Select all"
            ' Deselecting clears every box, hidden ones included. The two If blocks never both
            ' run, because neither changes chkSelectAll.Checked.
            chkTorture0.Checked = False
            chkTorture1.Checked = False
            chkTorture2.Checked = False
            chkTorture3.Checked = False
            chkTorture4.Checked = False
            chkTorture5.Checked = False
            chkTorture6.Checked = False
            chkTorture7.Checked = False
            chkTorture8.Checked = False
            chkTorture9.Checked = False
            chkTorture10.Checked = False
            chkTorture11.Checked = False
            chkTorture12.Checked = False
            chkTorture13.Checked = False
            chkTorture14.Checked = False
            chkTorture15.Checked = False
            chkTorture16.Checked = False
            chkTorture17.Checked = False
            chkTorture18.Checked = False
            chkTorture19.Checked = False
            chkTorture20.Checked = False
        End If
    End Sub

    'Function for checking if checkboxes have been selected
    Private Function checkIfCheckboxesChecked()
        ' True if any of the 21 boxes is checked, hidden ones included. Or evaluates every
        ' operand, which has no side effect here.
        If chkTorture0.Checked Or
            chkTorture1.Checked Or
            chkTorture2.Checked Or
            chkTorture3.Checked Or
            chkTorture4.Checked Or
            chkTorture5.Checked Or
            chkTorture6.Checked Or
            chkTorture7.Checked Or
            chkTorture8.Checked Or
            chkTorture9.Checked Or
            chkTorture10.Checked Or
            chkTorture11.Checked Or
            chkTorture12.Checked Or
            chkTorture13.Checked Or
            chkTorture14.Checked Or
            chkTorture15.Checked Or
            chkTorture16.Checked Or
            chkTorture17.Checked Or
            chkTorture18.Checked Or
            chkTorture19.Checked Or
            chkTorture20.Checked Then
            Return True
        Else
            Return False
        End If
    End Function

    'Test button for troubleshooting purposes, call as required during debugging
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        MsgBox(checkboxesChecked())
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the component list throws.
        Try
            ' components is Nothing when the designer added no non-visual components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
