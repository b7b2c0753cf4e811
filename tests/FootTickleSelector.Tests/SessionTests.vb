Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit
Imports App = FootTickleSelector.My.MyProject

''' <summary>
''' Each test first writes the saved settings with SaveMethods, then drives the main window inside
''' Ui.Run, where message boxes and named windows are answered by the handlers the test queues
''' before the click that opens them.
''' </summary>
Public Class SessionTests
    ''' <summary>
    ''' Registry path under the current user's hive where SaveMethods writes the run flag, the audio
    ''' choice and the method slots before a test opens the main window.
    ''' </summary>
    Friend Const Key = "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr"

    ''' <summary>Saves these methods in the first slots, the rest blank, with no voice chosen.</summary>
    Friend Shared Sub SaveMethods(ParamArray methods As String())
        ' Both values are written as strings, and the audio value is "None".
        Registry.SetValue(Key, "RunOnce", "True")
        Registry.SetValue(Key, "Audio", "None")
        ' Slots 0 to 20 make 21 values; every slot past the given methods is overwritten with an
        ' empty string, so methods saved by an earlier test cannot carry over.
        For slot = 0 To 20
            Registry.SetValue(Key, "Torture" & slot, If(slot < methods.Length, methods(slot), ""))
        Next
    End Sub

    ''' <summary>
    ''' Uses the default instance from My.Forms; Ui.Run disposes every default form after each test,
    ''' so each call in a new test gets a fresh window.
    ''' </summary>
    Friend Shared Function OpenMain() As frmFootTickleSelector
        Dim main = App.Forms.frmFootTickleSelector
        main.Show()
        Return main
    End Function

    ''' <summary>Opens the main window with a method session of the two first methods ticked.</summary>
    Private Shared Function StartMethodSession() As frmFootTickleSelector
        Dim main = OpenMain()
        main.btnMethodSession.PerformClick()
        main.chkTorture0.Checked = True
        main.chkTorture1.Checked = True
        main.btnStartSession.PerformClick()
        Return main
    End Function

    ''' <summary>
    ''' Joins the method, time and countdown labels with "|" so a single Equal can compare all three
    ''' against what the main window shows.
    ''' </summary>
    Private Shared Function ShownIn(window As frmSelectedTortureWindow) As String
        Return window.lblTorture.Text & "|" & window.lblTime.Text & "|" & window.lblCountdown.Text
    End Function

    <Fact>
    Public Sub GoShowsTheDrawInItsWindowAndTakesTheMethodOffTheList()
        SaveMethods("Alpha", "Beta")
        Ui.Run(Sub(ui)
                   Dim main = StartMethodSession()
                   Dim shown As String = ""
                   ' The first Close is answered No and must leave the window open; the second is
                   ' answered Yes. This yields the two messages counted below, and the first of
                   ' them must be the early-close warning.
                   ui.OnWindow("frmSelectedTortureWindow", Sub(window)
                                                              shown = ShownIn(window)
                                                              ui.Answer(MsgBoxResult.No, MsgBoxResult.Yes)
                                                              window.Close()
                                                              Assert.True(window.Visible)
                                                              window.Close()
                                                          End Sub)
                   main.btnGo.PerformClick()
                   Dim drawn = main.lblSelectedTorture.Text
                   ' The drawn minutes come back as text; converting them lets the test build the
                   ' expected wording and countdown.
                   Dim minutes = CInt(main.lblSelectedMinutes.Text)
                   Assert.InRange(minutes, 1, 5)
                   ' A draw of 1 gives "1 minute" and a draw of 3 gives "3 minutes"; the optional
                   ' s in the pattern accepts both.
                   Assert.Matches("^" & minutes & " minutes?$", main.lblNumber.Text)
                   ' With minutes in 1 to 5, the countdown is one digit padded to "0N:00". For
                   ' example, Alpha drawn for 3 minutes must have shown "Alpha|3 minutes|03:00".
                   Assert.Equal(drawn & "|" & main.lblNumber.Text & "|0" & minutes & ":00", shown)
                   Assert.Equal(2, ui.Messages.Count)
                   Assert.StartsWith("Closing this window before its countdown ends is not recommended.", ui.Messages(0))
                   ' Only the method that was not drawn may stay in the list, followed by a line
                   ' break.
                   Assert.Equal({"Alpha", "Beta"}.Single(Function(m) m <> drawn) & Environment.NewLine, main.txtSelectedTortures.Text)
                   Assert.Equal("1 tickle method remaining", main.lblSelectedTortures.Text)
                   Assert.True(main.btnGo.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectedWindowCountsDownAndClosesItself()
        SaveMethods("Alpha", "Beta")
        Ui.Run(Sub(ui)
                   Dim main = OpenMain()
                   ' Setting the maximum to 1 before the session starts forces a one-minute draw,
                   ' so the countdown runs from 00:59 down to 00:00.
                   main.lblMinutesMax.Text = "1"
                   main.btnMethodSession.PerformClick()
                   main.chkSafeWord.Checked = True
                   main.lblSafeword.Text = "Pear"
                   main.chkTorture0.Checked = True
                   main.chkTorture1.Checked = True
                   main.btnStartSession.PerformClick()
                   Dim counted As New List(Of String)
                   ui.OnWindow("frmSelectedTortureWindow", Sub(window)
                                                              Dim selected = CType(window, frmSelectedTortureWindow)
                                                              ' The time label adds the safeword set on the main
                                                              ' window after the minutes.
                                                              Assert.Equal("1 minute or say ""Pear""", selected.lblTime.Text)
                                                              AddHandler selected.lblCountdown.TextChanged, Sub() counted.Add(selected.lblCountdown.Text)
                                                              ' A 5 ms interval lets the sixty countdown steps
                                                              ' finish within the test; the handler is added
                                                              ' before the first step, so every text from 00:59 on
                                                              ' is recorded.
                                                              selected.tmrCountdown.Interval = 5
                                                          End Sub)
                   main.btnGo.PerformClick()
                   Assert.Equal({"00:59", "00:58"}, counted.Take(2))
                   Assert.Equal("00:00", counted.Last())
                   ' No message is recorded because a window that closes after its countdown ends
                   ' raises no early-close warning.
                   Assert.Empty(ui.Messages)
                   Assert.False(App.Forms.frmSelectedTortureWindow.Visible)
                   Assert.True(main.btnGo.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub NextGoShowsTheNextDrawAndTheLastEndsTheSession()
        SaveMethods("Alpha", "Beta")
        Ui.Run(Sub(ui)
                   Dim main = StartMethodSession()
                   Dim shown As New List(Of String)
                   ' One closer serves both draws; it answers the close prompt with Yes so each
                   ' window goes at its first Close.
                   Dim closeWindow = Sub(window As Form)
                                         shown.Add(ShownIn(window))
                                         ui.Answer(MsgBoxResult.Yes)
                                         window.Close()
                                     End Sub
                   ui.OnWindow("frmSelectedTortureWindow", closeWindow)
                   main.btnGo.PerformClick()
                   Dim first = main.lblSelectedTorture.Text
                   ' OnWindow handlers run only once, so the closer must be queued again for the
                   ' second draw.
                   ui.OnWindow("frmSelectedTortureWindow", closeWindow)
                   ' With both methods used, the second Go ends the session and resets through
                   ' Application.Restart, which Ui.Restarts detects.
                   Assert.True(Ui.Restarts(Sub() main.btnGo.PerformClick()))
                   Assert.StartsWith(first & "|", shown(0))
                   Assert.StartsWith(main.lblSelectedTorture.Text & "|", shown(1))
                   Assert.NotEqual(first, main.lblSelectedTorture.Text)
                   Assert.Equal("End of session. All selected tickle methods have been completed. " & vbCrLf & vbCrLf & "Session is being reset", ui.Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub TimedSessionCountsDownToTimeUp()
        SaveMethods("Alpha")
        Ui.Run(Sub(ui)
                   Dim main = OpenMain()
                   ' Index 0 picks the first voice; spoken lines are prefixed with its name, so
                   ' the expected phrases are built from it.
                   main.cboVoices.SelectedIndex = 0
                   Dim voice = CStr(main.cboVoices.SelectedItem)
                   ' The pad types "2" and saves, giving a two-minute session that shows as 02:00.
                   ui.OnPad("frmSessionTimeLimit", "2")
                   main.btnTimedSession.PerformClick()
                   Assert.Equal("02:00", main.lblCountdown.Text)
                   main.chkTorture0.Checked = True
                   main.btnStartSession.PerformClick()
                   Dim counted As New List(Of String)
                   AddHandler main.lblCountdown.TextChanged, Sub() counted.Add(main.lblCountdown.Text)
                   ' A 5 ms interval runs the 120 session steps quickly; the handler added just
                   ' before records every text from 01:59 on.
                   main.countdownTimer.Interval = 5
                   Dim restarted As Boolean
                   ' Spoken collects the phrases and the countdown labels while Go runs the whole
                   ' session, until the time limit resets it.
                   Dim spoken = Ui.Spoken(main, Sub() restarted = Ui.Restarts(Sub() main.btnGo.PerformClick()))
                   Assert.True(restarted)
                   Assert.Contains(voice & ": Session timer started. 2minutes.", spoken)
                   Assert.Contains(voice & ": Alpha", spoken)
                   Assert.Contains(voice & ": " & main.lblNumber.Text, spoken)
                   Assert.Equal({"01:59", "01:58"}, counted.Take(2))
                   ' The step after 01:00 must still be 00:59, so the one-minute announcement does
                   ' not stall the countdown.
                   Assert.Equal({"01:00", "00:59"}, counted.SkipWhile(Function(c) c <> "01:00").Take(2))
                   Assert.Contains(voice & ": One minute remaining on the session timer", spoken)
                   ' The last two label texts are the final second and then "Time up!".
                   Assert.Equal({"00:00", "Time up!"}, counted.Skip(counted.Count - 2))
                   Assert.Contains(voice & ": End of session. The time limit of 2 minutes is up", spoken)
                   Assert.Equal({"Session is being reset"}, ui.Messages)
                   Assert.False(App.Forms.frmSelectedTortureWindow.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub CountdownPausesAndResumes()
        SaveMethods("Alpha", "Beta")
        Ui.Run(Sub(ui)
                   Dim main = OpenMain()
                   main.cboVoices.SelectedIndex = 0
                   Dim voice = CStr(main.cboVoices.SelectedItem)
                   ui.OnPad("frmSessionTimeLimit", "5")
                   main.btnTimedSession.PerformClick()
                   main.chkTorture0.Checked = True
                   main.btnStartSession.PerformClick()
                   ui.OnWindow("frmSelectedTortureWindow", Sub(window)
                                                              ui.Answer(MsgBoxResult.Yes)
                                                              window.Close()
                                                          End Sub)
                   main.btnGo.PerformClick()
                   ' Waiting until the label has moved off 05:00 ensures the session countdown is
                   ' running before the first pause.
                   Ui.WaitFor(Function() main.lblCountdown.Text <> "05:00")
                   ' Clicks pause, resume, then the countdown label twice; the label clicks must
                   ' pause and then resume in the same way the two buttons do.
                   For Each control In {main.lblTimerPause, main.lblTimerResume, main.lblCountdown, main.lblCountdown}
                       ' A visible pause label means the countdown is running, so this click is
                       ' expected to pause it.
                       Dim paused = main.lblTimerPause.Visible
                       Dim spoken = Ui.Spoken(main, Sub() Ui.Click(control))
                       Dim shown = main.lblCountdown.Text
                       ' Pumping for 1.1 s is long enough for a running countdown to change, so an
                       ' unchanged label proves the pause.
                       Ui.Pump(1100)
                       If paused Then
                           Assert.Equal(shown, main.lblCountdown.Text)
                           ' The remaining-time words end in a space, as the cases in
                           ' RemainingTimeIsSpokenInWords show, hence the space before the end of
                           ' the pattern.
                           Assert.Matches("^" & Text.RegularExpressions.Regex.Escape(voice) & ": Session timer paused at 4 minutes and \d+ seconds? $", spoken.Trim(ChrW(10), ChrW(13)))
                           Assert.True(main.lblTimerResume.Visible)
                       Else
                           Assert.NotEqual(shown, main.lblCountdown.Text)
                           ' The same trailing space followed by the " remaining." text gives two
                           ' spaces before "remaining".
                           Assert.Matches("^" & Text.RegularExpressions.Regex.Escape(voice) & ": Session timer resumed. 4 minutes and \d+ seconds?  remaining.$", spoken.Trim(ChrW(10), ChrW(13)))
                           Assert.True(main.lblTimerPause.Visible)
                       End If
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub RemainingTimeIsSpokenInWords()
        SaveMethods("Alpha")
        Ui.Run(Sub(ui)
                   Dim main = OpenMain()
                   ' The sec field and the words method are not public, so they are reached by
                   ' reflection; min is set directly.
                   Dim sec = GetType(frmFootTickleSelector).GetField("sec", BindingFlags.NonPublic Or BindingFlags.Instance)
                   Dim words = GetType(frmFootTickleSelector).GetMethod("getRemainingMinutesForSpeech", BindingFlags.NonPublic Or BindingFlags.Instance)
                   ' Each case holds minutes, seconds and the expected words. Zero parts are left
                   ' out, a count of 1 takes the singular, every non-empty result ends in a space,
                   ' and 0 minutes with 0 seconds gives an empty string.
                   For Each remaining In {({2, 5, "2 minutes and 5 seconds "}), ({1, 1, "1 minute and 1 second "}), ({0, 30, "30 seconds "}), ({3, 0, "3 minutes "}), ({0, 0, ""})}
                       main.min = remaining(0)
                       sec.SetValue(main, remaining(1))
                       Assert.Equal(remaining(2), words.Invoke(main, Nothing))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub SessionTypeUnlocksTheOptions()
        SaveMethods("Alpha")
        Ui.Run(Sub(ui)
                   Dim main = OpenMain()
                   ' All three option groups stay disabled until a session type is chosen.
                   Assert.False(main.grpTortures.Enabled Or main.grpLimits.Enabled Or main.grpSafeword.Enabled)
                   main.btnMethodSession.PerformClick()
                   Assert.True(main.grpTortures.Enabled And main.grpLimits.Enabled And main.grpSafeword.Enabled)
                   Assert.True(main.lblMethodTimeSelected.Visible)
                   ' A method session hides both the session countdown and the timed-session
                   ' button, and it reports no end of session timer.
                   Assert.False(main.lblCountdown.Visible Or main.btnTimedSession.Visible)
                   Assert.False(main.checkSessionTimerEnd())
               End Sub)
    End Sub

    <Fact>
    Public Sub SessionLengthIsTypedOnItsPad()
        SaveMethods("Alpha")
        Ui.Run(Sub(ui)
                   Dim main = OpenMain()
                   ui.OnWindow("frmSessionTimeLimit", Sub(window)
                                                         Dim pad = CType(window, frmSessionTimeLimit)
                                                         ' The 0 key is disabled on an empty pad, so a length
                                                         ' cannot begin with zero.
                                                         Assert.False(pad.btn0.Enabled)
                                                         ' Typing 1, 2 and 0 gives 120; the 9 would make
                                                         ' 1209, which brings up "max 999" and is not kept.
                                                         For Each button In {pad.btn1, pad.btn2, pad.btn0, pad.btn9}
                                                             button.PerformClick()
                                                         Next
                                                         pad.btnSave.PerformClick()
                                                     End Sub)
                   main.btnTimedSession.PerformClick()
                   Assert.Equal({"max 999"}, ui.Messages)
                   Assert.Equal("120:00", main.lblCountdown.Text)
                   Assert.Equal(120, main.originalMinutes)
                   Assert.True(main.lblCountdown.Visible And main.grpTortures.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheSessionLengthPadUnsavedRestarts()
        SaveMethods("Alpha")
        Ui.Run(Sub(ui)
                   Dim main = OpenMain()
                   Dim restarted As Boolean
                   ui.OnWindow("frmSessionTimeLimit", Sub(pad)
                                                         ' Closing the pad without saving resets the program
                                                         ' through Application.Restart; the pad is disposed
                                                         ' afterwards because that close did not end
                                                         ' normally.
                                                         restarted = Ui.Restarts(Sub() pad.Close())
                                                         pad.Dispose()
                                                     End Sub)
                   main.btnTimedSession.PerformClick()
                   Assert.True(restarted)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartSessionChecksMinutesAndMethods()
        SaveMethods("Alpha")
        Ui.Run(Sub(ui)
                   Dim main = OpenMain()
                   main.btnMethodSession.PerformClick()
                   main.chkTorture0.Checked = True
                   ' The cases are an empty minimum, a zero minimum, a minimum above the maximum,
                   ' and valid limits with no method ticked. Each case is rejected by a different
                   ' check, in the order of the messages below.
                   For Each limits In {({"", "5"}), ({"0", "5"}), ({"6", "5"}), ({"2", "5"})}
                       main.lblMinutesMin.Text = limits(0)
                       main.lblMinutesMax.Text = limits(1)
                       ' The method is unticked only for the valid "2" and "5" case, so that case
                       ' fails on the missing method alone.
                       main.chkTorture0.Checked = limits(0) <> "2"
                       main.btnStartSession.PerformClick()
                   Next
                   Assert.Equal({"The minimum and maximum minutes must be filled in",
                                 "The minimum and maximum minutes must be greater than 0",
                                 "The minimum minutes cannot be greater than the maximum minutes" & vbNewLine & vbNewLine & "Please adjust this and try again",
                                 "You must select at least one tickle method"}, ui.Messages)
                   ' None of the rejected starts may reveal the Go button.
                   Assert.False(main.btnGo.Visible)
                   main.chkTorture0.Checked = True
                   main.btnStartSession.PerformClick()
                   ' A valid start adds no message, so the count stays at the four rejections.
                   Assert.Equal(4, ui.Messages.Count)
                   Assert.False(main.grpTortures.Enabled Or main.grpLimits.Enabled Or main.grpSafeword.Enabled Or main.btnStartSession.Visible)
                   Assert.True(main.btnGo.Visible And main.btnGo.Enabled)
                   Assert.Equal("1 tickle method remaining", main.lblSelectedTortures.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub MinutePadsOfferTheOtherLimit()
        SaveMethods("Alpha")
        Ui.Run(Sub(ui)
                   Dim main = OpenMain()
                   ui.OnWindow("frmNumberPadMinMin", Sub(window)
                                                        Dim pad = CType(window, frmNumberPadMinMin)
                                                        Assert.False(pad.btn0.Enabled)
                                                        ' Saving the empty pad must be refused with the
                                                        ' "enter a number" message before any digit is
                                                        ' typed.
                                                        Ui.Click(pad.btnSave)
                                                        ' The message names 70, so the pad holds 70 after
                                                        ' the 7, 0 and 1 clicks. Answering Yes to the offer
                                                        ' takes the maximum, 5.
                                                        For Each button In {pad.btn7, pad.btn0, pad.btn1}
                                                            button.PerformClick()
                                                        Next
                                                        ui.Answer(MsgBoxResult.Yes)
                                                        pad.btnSave.PerformClick()
                                                    End Sub)
                   Ui.Click(main.lblMinutesMin)
                   Assert.Equal({"You must enter a number for minutes",
                                 "The minimum minutes cannot be set to 70 because the maximum minutes is set to 5." & vbNewLine & vbNewLine & "Set the minimum minutes to 5?"}, ui.Messages)
                   Assert.Equal("5", main.lblMinutesMin.Text)
                   ui.OnWindow("frmNumberPadMinMax", Sub(window)
                                                        Dim pad = CType(window, frmNumberPadMinMax)
                                                        pad.btn3.PerformClick()
                                                        ' Answering No to the offer clears the pad and
                                                        ' leaves the maximum unchanged, so the following 9
                                                        ' is what gets saved.
                                                        ui.Answer(MsgBoxResult.No)
                                                        pad.btnSave.PerformClick()
                                                        Assert.Equal("", pad.txtNumber.Text)
                                                        pad.btn9.PerformClick()
                                                        pad.btnSave.PerformClick()
                                                    End Sub)
                   Ui.Click(main.lblMinutesMax)
                   Assert.Equal("The maximum minutes cannot be set to 3 because the minimum minutes is set to 5." & vbNewLine & vbNewLine & "Set the maximum minutes to 5?", ui.Messages.Last())
                   Assert.Equal("9", main.lblMinutesMax.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SafewordKeyboardPutsTheWordOnTheMainWindow()
        SaveMethods("Alpha")
        Ui.Run(Sub(ui)
                   Dim main = OpenMain()
                   main.cboVoices.SelectedIndex = 0
                   main.btnMethodSession.PerformClick()
                   Ui.Click(main.chkSafeWord)
                   Dim keyboard = App.Forms.frmSafewordKeyboard
                   Assert.True(keyboard.Visible)
                   ' Q and W are cleared, P, E, A and R give "Pear", and Backspace removes the X.
                   For Each button In {keyboard.btnQ, keyboard.btnW, keyboard.btnClear, keyboard.btnP, keyboard.btnE, keyboard.btnA, keyboard.btnR, keyboard.btnX, keyboard.btnBackspace}
                       button.PerformClick()
                   Next
                   Assert.Equal("Pear", keyboard.txtSafeword.Text)
                   ' Pressing Enter in the keyboard's text box is raised directly, because a text
                   ' box has no PerformClick.
                   Dim spoken = Ui.Spoken(main, Sub() Ui.Raise(keyboard.txtSafeword, "KeyDown", New KeyEventArgs(Keys.Enter)))
                   Assert.False(keyboard.Visible)
                   Assert.Equal("Pear", main.lblSafeword.Text)
                   Assert.True(main.chkSafeWord.Checked And main.lblSafeword.Visible)
                   Assert.Contains(main.cboVoices.SelectedItem & ": The safeword is Pear", spoken)
                   ' The first click unticks the safeword; the second ticks it again and reopens
                   ' the keyboard.
                   Ui.Click(main.chkSafeWord)
                   Ui.Click(main.chkSafeWord)
                   ' Typing T and closing the keyboard without Enter must leave the safeword
                   ' unticked and empty.
                   App.Forms.frmSafewordKeyboard.btnT.PerformClick()
                   App.Forms.frmSafewordKeyboard.Close()
                   Assert.False(main.chkSafeWord.Checked)
                   Assert.Equal("", main.lblSafeword.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ResetSessionAsksThenRestarts()
        SaveMethods("Alpha")
        Ui.Run(Sub(ui)
                   Dim main = OpenMain()
                   main.btnMethodSession.PerformClick()
                   ' The first reset prompt is answered No and must not restart; the second is
                   ' answered Yes and must restart.
                   ui.Answer(MsgBoxResult.No, MsgBoxResult.Yes)
                   Assert.False(Ui.Restarts(Sub() main.btnReset.PerformClick()))
                   Assert.True(Ui.Restarts(Sub() main.btnReset.PerformClick()))
                   ' Both prompts open with the same warning about clearing the selected options.
                   Assert.All(ui.Messages, Sub(m) Assert.StartsWith("This will clear selected options!", m))
               End Sub)
    End Sub
End Class
