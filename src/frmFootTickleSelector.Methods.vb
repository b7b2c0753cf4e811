' Code-behind for a form that picks tickle methods at random, along with a random number of
' minutes for each, from a set of 21 checkboxes whose captions the user can edit. Ticking a box
' calls readTortures, which keeps listOfTortures in step with the checkboxes. selectTorture
' flashes random entries from that list in lblSelectedTorture and then either removes the final
' pick or rebuilds the list. chooseMinutes rolls a duration between the two minute fields,
' announces it, shows frmSelectedTortureWindow modally and then calls checkGo. checkGo either ends
' the session when the list is empty or re-enables the buttons for the next round, while
' btnEditSave switches the checkboxes between a selecting mode and an editing mode.
Partial Public Class frmFootTickleSelector
    Inherits System.Windows.Forms.Form

    Private randomGenerator As Random

    ''' <summary>
    ''' Classifies the selection as "All", "None" or "Some" by counting the boxes in panTortures.
    ''' Hidden boxes are the slots with empty captions, and they are left out of the visible and
    ''' unchecked counts but not out of the checked count. Example: with 6 visible boxes, 2 of them
    ''' checked, the counts are 6 visible, 2 checked and 4 unchecked, so neither test matches and
    ''' the result is "Some". With no visible and no checked boxes the first test already matches (0
    ''' = 0), so the result is "All". There is no declared return type, so the caller gets a String
    ''' typed as Object.
    ''' </summary>
    Private Function checkboxesChecked()
        Dim arrayOfTypes = panTortures.Controls.OfType(Of CheckBox).ToList
        Dim numOfVisibleTypes As Integer = 0
        Dim numOfCheckedTypes As Integer = 0
        Dim numOfUncheckedTypes As Integer = 0

        ' The visible, checked and unchecked counts use three separate passes over the same list,
        ' so the counts are independent and can be changed one at a time.
        For loopKeyNum = 0 To arrayOfTypes.Count - 1 Step 1
            If arrayOfTypes(loopKeyNum).Visible = True Then
                numOfVisibleTypes = numOfVisibleTypes + 1
            End If
        Next

        For loopKeyNum = 0 To arrayOfTypes.Count - 1 Step 1
            If arrayOfTypes(loopKeyNum).Checked = True Then
                numOfCheckedTypes = numOfCheckedTypes + 1
            End If
        Next

        For loopKeyNum = 0 To arrayOfTypes.Count - 1 Step 1
            If arrayOfTypes(loopKeyNum).Visible = True And arrayOfTypes(loopKeyNum).Checked = False Then
                numOfUncheckedTypes = numOfUncheckedTypes + 1
            End If
        Next

        ' The "All" test runs before the "None" test, so when both counts equal the visible count,
        ' "All" wins.
        If numOfVisibleTypes = numOfCheckedTypes Then
            Return "All"
        ElseIf numOfVisibleTypes = numOfUncheckedTypes Then
            Return "None"
        Else
            Return "Some"
        End If
    End Function

    ''' <summary>
    ''' Runs after each round. An empty list means every selected method has been drawn and removed,
    ''' which ends the session. Otherwise control goes back to the user for the next draw.
    ''' </summary>
    Private Sub checkGo()
        If listOfTortures.Count < 1 Then
            ' The end message is spoken only when a voice is selected. Without a voice, the spoken
            ' sentence goes into the message box instead, so the user always gets it once.
            If cboVoices.SelectedItem <> "None" Then
                speak("End of session. All selected tickle methods have been completed")
                MsgBox("Session is being reset", MsgBoxStyle.Information, "End of session")
            Else
                MsgBox("End of session. All selected tickle methods have been completed. " & vbCrLf & vbCrLf & "Session is being reset", MsgBoxStyle.Information, "End of session")
            End If
            ' Restarting the whole application is how the session state is cleared here; no field
            ' is reset one by one.
            Application.Restart()
        Else
            btnGo.Enabled = True
            btnReset.Enabled = True
            btnStartSession.Enabled = True
            ' Focus goes to the start-session button when it is showing, otherwise to Go, so
            ' pressing Enter starts the next step.
            If btnStartSession.Visible = True Then
                btnStartSession.Focus()
            Else
                btnGo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks one entry from listOfTortures by showing getRandomSelectorNumber() + 1 random picks in
    ''' a row, with a wait after each. The last pick shown is the one kept. If the selector number
    ''' is 4, five entries flash and the fifth stays on the label.
    ''' </summary>
    Private Sub selectTorture()
        Dim randomNumber As Integer
        For number As Integer = 0 To getRandomSelectorNumber()
            ' Count is passed as the upper bound, and the result is used straight away as a list
            ' index into listOfTortures.
            randomNumber = getRandom(0, listOfTortures.Count)
            lblSelectedTorture.Text = listOfTortures(randomNumber)
            wait(5)
        Next
        ' When removeItem is set, the kept entry is dropped by its index so it cannot come up
        ' again, which is what lets checkGo reach an empty list. Otherwise the list is only
        ' rebuilt through updateListOfTortures and every entry stays eligible.
        If removeItem = True Then
            removeTorture(randomNumber)
        Else
            updateListOfTortures()
        End If

        ' Go and Reset stay disabled until checkGo runs at the end of chooseMinutes, so a second
        ' draw cannot start mid-round.
        btnGo.Enabled = False
        btnReset.Enabled = False
    End Sub

    ''' <summary>
    ''' Removes by index and then calls updateListOfTortures, so whatever that method refreshes sees
    ''' the shortened list.
    ''' </summary>
    Private Sub removeTorture(Item As Integer)
        listOfTortures.RemoveAt(Item)
        updateListOfTortures()
    End Sub

    ''' <summary>
    ''' Each of the 21 CheckedChanged handlers does nothing but call readTortures, so listOfTortures
    ''' is read again whenever any box changes. This includes the programmatic unchecking in
    ''' btnEditSave_Click, whenever it actually changes a box's state.
    ''' </summary>
    Private Sub chkTorture0_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture0.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture1_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture1.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture2_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture2.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture3_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture3.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture4_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture4.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture5_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture5.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture6_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture6.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture7_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture7.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture8_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture8.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture9_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture9.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture10_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture10.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture11_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture11.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture12_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture12.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture13_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture13.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture14_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture14.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture15_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture15.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture16_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture16.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture17_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture17.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture18_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture18.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture19_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture19.CheckedChanged
        readTortures()
    End Sub

    Private Sub chkTorture20_CheckedChanged(sender As Object, e As EventArgs) Handles chkTorture20.CheckedChanged
        readTortures()
    End Sub

    ''' <summary>
    ''' Lets through only backspace and the digits 0 to 9. While the field is empty the lower
    ''' bound is 1, so the first digit cannot be 0. Typing 0 into an empty field is
    ''' blocked, but 1 then 0 gives "10".
    ''' </summary>
    Private Sub lblMinutesMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblMinutesMin.KeyPress
        If lblMinutesMin.Text.Length > 0 Then
            If (Asc(e.KeyChar) <> Keys.Back AndAlso (Asc(e.KeyChar) < Keys.D0 _
                   Or Asc(e.KeyChar) > Keys.D9)) Then
                e.Handled = True
            End If
        Else
            If (Asc(e.KeyChar) <> Keys.Back AndAlso (Asc(e.KeyChar) < Keys.D1 _
                   Or Asc(e.KeyChar) > Keys.D9)) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same filter as the minimum field. It compares character codes with Keys values
    ''' because Keys.Back and Keys.D0 to Keys.D9 have the same codes as the backspace character and
    ''' the characters '0' to '9'.
    ''' </summary>
    Private Sub lblMinutesMax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblMinutesMax.KeyPress
        If lblMinutesMax.Text.Length > 0 Then
            If (Asc(e.KeyChar) <> Keys.Back AndAlso (Asc(e.KeyChar) < Keys.D0 _
                   Or Asc(e.KeyChar) > Keys.D9)) Then
                e.Handled = True
            End If
        Else
            If (Asc(e.KeyChar) <> Keys.Back AndAlso (Asc(e.KeyChar) < Keys.D1 _
                   Or Asc(e.KeyChar) > Keys.D9)) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rolls the session length in the same flashing style as selectTorture, then announces it and
    ''' runs the round. Both minute labels must hold integer text, because Convert.ToInt32 throws on
    ''' an empty or non-numeric string.
    ''' </summary>
    Private Sub chooseMinutes()
        Dim randomNumber As Integer
        For Item As Integer = 0 To getRandomSelectorNumber()
            ' The maximum is passed plus one, the same way selectTorture passes Count. With min 2
            ' and max 5 the call is getRandom(2, 6).
            randomNumber = getRandom(Convert.ToInt32(lblMinutesMin.Text), Convert.ToInt32(lblMinutesMax.Text) + 1)

            ' With the safeword option on, the safeword text is appended in double quotes
            ' (Chr(34)). "minute" stays singular only for exactly 1.
            If chkSafeWord.Checked = True Then
                If randomNumber = 1 Then
                    lblNumber.Text = randomNumber & " minute or say " & Chr(34) & lblSafeword.Text & Chr(34)
                Else
                    lblNumber.Text = randomNumber & " minutes or say " & Chr(34) & lblSafeword.Text & Chr(34)
                End If

            ElseIf randomNumber = 1 Then
                lblNumber.Text = randomNumber & " minute"
            Else
                lblNumber.Text = randomNumber & " minutes"
            End If
            wait(5)
        Next

        ' Only the last roll is stored in lblSelectedMinutes, and the full text on lblNumber,
        ' safeword part included, is what gets spoken.
        lblSelectedMinutes.Text = randomNumber
        speak(lblNumber.Text)
        ' The pause of getDelay() comes before the modal window opens, and checkGo runs only after
        ' that window closes, so the next round cannot start while one is still showing.
        wait(getDelay())
        frmSelectedTortureWindow.ShowDialog()
        checkGo()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        ' Resetting is confirmed first because it restarts the application and loses all current
        ' choices.
        Dim userResponse As MsgBoxResult = MsgBox("This will clear selected options!" & vbCrLf & vbCrLf & "Are you use you want to do this?",
                                  MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation)

        If userResponse = MsgBoxResult.Yes Then
            Application.Restart()
            speak("Session has been reset")
        End If

    End Sub

    ''' <summary>
    ''' Click fires after the checkbox has already toggled, so Checked holds the new state. Turning
    ''' the option on opens the safeword keyboard form without blocking this form, and the safeword
    ''' is expected to come back through lblSafeword's text.
    ''' </summary>
    Private Sub chkSafeword_Click(sender As Object, e As EventArgs) Handles chkSafeWord.Click
        If chkSafeWord.Checked = True Then
            frmSafewordKeyboard.Show()
        Else
            ' Setting the text to empty also raises TextChanged, but that handler ignores empty
            ' text, so clearing the safeword is not announced.
            lblSafeword.Text = ""
            lblSafeword.Visible = False
            lblSafewordTitle.Visible = False
            chkSafeWord.Text = "Use a safeword?"
        End If
    End Sub

    Private Sub lblSafeword_TextChanged(sender As Object, e As EventArgs) Handles lblSafeword.TextChanged
        ' Text that is empty or exactly "SW" does not show the label or announce anything. Any
        ' other value reveals the safeword, blanks the checkbox caption and speaks the word.
        If lblSafeword.Text <> "" And lblSafeword.Text <> "SW" Then
            lblSafeword.Visible = True
            lblSafewordTitle.Visible = True
            chkSafeWord.Text = ""
            speakThreaded("The safeword is " & lblSafeword.Text)
        End If
    End Sub

    Private Sub lblMinutesMin_Click(sender As Object, e As EventArgs) Handles lblMinutesMin.Click
        ' Both minute labels open their number pad as a modal dialog, so the main form waits until
        ' a value has been entered.
        frmNumberPadMinMin.ShowDialog()
    End Sub

    Private Sub lblMinutesMax_Click(sender As Object, e As EventArgs) Handles lblMinutesMax.Click
        frmNumberPadMinMax.ShowDialog()
    End Sub

    ''' <summary>
    ''' The button's caption is the mode flag: "Edit types" means the boxes are in selecting mode
    ''' and "Save types" means editing mode. Any other caption makes a click do nothing, so the
    ''' literals here and at the end of each branch must match exactly.
    ''' </summary>
    Private Sub btnEditSave_Click(sender As Object, e As EventArgs) Handles btnEditSave.Click
        If btnEditSave.Text = "Edit types" Then
            ' The warning appears only when something is checked, because entering edit mode
            ' unchecks every box. Answering anything but Yes leaves the form unchanged.
            If checkIfCheckboxesChecked() = True Then
                Dim userResponse As MsgBoxResult = MsgBox("Editing types will clear the current selection." & vbCrLf & vbCrLf & "Are you use you want to continue", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation)
                If userResponse <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
            End If
            ' Reset-types and select-all are disabled while editing, because they work on the
            ' checkboxes that are locked during editing.
            btnResetTypes.Enabled = False
            chkSelectAll.Enabled = False

            ' Each textbox is filled from the caption of the checkbox with the same number, so the
            ' user edits the current names in place.
            txtTorture0.Text = chkTorture0.Text
            txtTorture1.Text = chkTorture1.Text
            txtTorture2.Text = chkTorture2.Text
            txtTorture3.Text = chkTorture3.Text
            txtTorture4.Text = chkTorture4.Text
            txtTorture5.Text = chkTorture5.Text
            txtTorture6.Text = chkTorture6.Text
            txtTorture7.Text = chkTorture7.Text
            txtTorture8.Text = chkTorture8.Text
            txtTorture9.Text = chkTorture9.Text
            txtTorture10.Text = chkTorture10.Text
            txtTorture11.Text = chkTorture11.Text
            txtTorture12.Text = chkTorture12.Text
            txtTorture13.Text = chkTorture13.Text
            txtTorture14.Text = chkTorture14.Text
            txtTorture15.Text = chkTorture15.Text
            txtTorture16.Text = chkTorture16.Text
            txtTorture17.Text = chkTorture17.Text
            txtTorture18.Text = chkTorture18.Text
            txtTorture19.Text = chkTorture19.Text
            txtTorture20.Text = chkTorture20.Text

            txtTorture0.Visible = True
            txtTorture1.Visible = True
            txtTorture2.Visible = True
            txtTorture3.Visible = True
            txtTorture4.Visible = True
            txtTorture5.Visible = True
            txtTorture6.Visible = True
            txtTorture7.Visible = True
            txtTorture8.Visible = True
            txtTorture9.Visible = True
            txtTorture10.Visible = True
            txtTorture11.Visible = True
            txtTorture12.Visible = True
            txtTorture13.Visible = True
            txtTorture14.Visible = True
            txtTorture15.Visible = True
            txtTorture16.Visible = True
            txtTorture17.Visible = True
            txtTorture18.Visible = True
            txtTorture19.Visible = True
            txtTorture20.Visible = True

            ' Unchecking every box here raises each changed box's CheckedChanged handler and with
            ' it readTortures, so the session list is cleared before editing starts.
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

            chkTorture0.Enabled = False
            chkTorture1.Enabled = False
            chkTorture2.Enabled = False
            chkTorture3.Enabled = False
            chkTorture4.Enabled = False
            chkTorture5.Enabled = False
            chkTorture6.Enabled = False
            chkTorture7.Enabled = False
            chkTorture8.Enabled = False
            chkTorture9.Enabled = False
            chkTorture10.Enabled = False
            chkTorture11.Enabled = False
            chkTorture12.Enabled = False
            chkTorture13.Enabled = False
            chkTorture14.Enabled = False
            chkTorture15.Enabled = False
            chkTorture16.Enabled = False
            chkTorture17.Enabled = False
            chkTorture18.Enabled = False
            chkTorture19.Enabled = False
            chkTorture20.Enabled = False

            ' The captions have not changed yet at this point, so the boxes keep the visibility
            ' they already had.
            ShowOrHideTortureBoxes()

            btnEditSave.Text = "Save types"

            tTip1.SetToolTip(btnEditSave, "Click to save the list of types above for future sessions")

            tTip1.SetToolTip(grpTortures, "Edit the tickle methods and click 'Save types' at the bottom")

        ElseIf btnEditSave.Text = "Save types" Then
            ' Saving reverses each step of edit mode: the captions are copied back from the
            ' textboxes, the boxes are unchecked and re-enabled, and the textboxes are hidden.
            btnResetTypes.Enabled = True
            chkSelectAll.Enabled = True

            chkTorture0.Text = txtTorture0.Text
            chkTorture1.Text = txtTorture1.Text
            chkTorture2.Text = txtTorture2.Text
            chkTorture3.Text = txtTorture3.Text
            chkTorture4.Text = txtTorture4.Text
            chkTorture5.Text = txtTorture5.Text
            chkTorture6.Text = txtTorture6.Text
            chkTorture7.Text = txtTorture7.Text
            chkTorture8.Text = txtTorture8.Text
            chkTorture9.Text = txtTorture9.Text
            chkTorture10.Text = txtTorture10.Text
            chkTorture11.Text = txtTorture11.Text
            chkTorture12.Text = txtTorture12.Text
            chkTorture13.Text = txtTorture13.Text
            chkTorture14.Text = txtTorture14.Text
            chkTorture15.Text = txtTorture15.Text
            chkTorture16.Text = txtTorture16.Text
            chkTorture17.Text = txtTorture17.Text
            chkTorture18.Text = txtTorture18.Text
            chkTorture19.Text = txtTorture19.Text
            chkTorture20.Text = txtTorture20.Text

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

            chkTorture0.Enabled = True
            chkTorture1.Enabled = True
            chkTorture2.Enabled = True
            chkTorture3.Enabled = True
            chkTorture4.Enabled = True
            chkTorture5.Enabled = True
            chkTorture6.Enabled = True
            chkTorture7.Enabled = True
            chkTorture8.Enabled = True
            chkTorture9.Enabled = True
            chkTorture10.Enabled = True
            chkTorture11.Enabled = True
            chkTorture12.Enabled = True
            chkTorture13.Enabled = True
            chkTorture14.Enabled = True
            chkTorture15.Enabled = True
            chkTorture16.Enabled = True
            chkTorture17.Enabled = True
            chkTorture18.Enabled = True
            chkTorture19.Enabled = True
            chkTorture20.Enabled = True

            txtTorture0.Visible = False
            txtTorture1.Visible = False
            txtTorture2.Visible = False
            txtTorture3.Visible = False
            txtTorture4.Visible = False
            txtTorture5.Visible = False
            txtTorture6.Visible = False
            txtTorture7.Visible = False
            txtTorture8.Visible = False
            txtTorture9.Visible = False
            txtTorture10.Visible = False
            txtTorture11.Visible = False
            txtTorture12.Visible = False
            txtTorture13.Visible = False
            txtTorture14.Visible = False
            txtTorture15.Visible = False
            txtTorture16.Visible = False
            txtTorture17.Visible = False
            txtTorture18.Visible = False
            txtTorture19.Visible = False
            txtTorture20.Visible = False

            ' sortTypes runs before the show/hide pass and the save, so the visibility and the
            ' stored values both use the sorted captions.
            sortTypes()
            ShowOrHideTortureBoxes()
            saveTorturesToRegistry()

            btnEditSave.Text = "Edit types"
            tTip1.SetToolTip(btnEditSave, "Click to edit the list of types above")
            tTip1.SetToolTip(grpTortures, "Choose the tickle methods to be included in this session")
        End If

    End Sub

    ''' <summary>
    ''' A checkbox is shown only when its caption is non-empty, so blank slots in the 21-box grid
    ''' are hidden. The hidden boxes are the ones checkboxesChecked leaves out of its visible count.
    ''' </summary>
    Private Sub ShowOrHideTortureBoxes()
        If chkTorture0.Text = "" Then
            chkTorture0.Visible = False
        Else
            chkTorture0.Visible = True
        End If
        If chkTorture1.Text = "" Then
            chkTorture1.Visible = False
        Else
            chkTorture1.Visible = True
        End If
        If chkTorture2.Text = "" Then
            chkTorture2.Visible = False
        Else
            chkTorture2.Visible = True
        End If
        If chkTorture2.Text = "" Then
            chkTorture2.Visible = False
        Else
            chkTorture2.Visible = True
        End If
        If chkTorture3.Text = "" Then
            chkTorture3.Visible = False
        Else
            chkTorture3.Visible = True
        End If
        If chkTorture4.Text = "" Then
            chkTorture4.Visible = False
        Else
            chkTorture4.Visible = True
        End If
        If chkTorture5.Text = "" Then
            chkTorture5.Visible = False
        Else
            chkTorture5.Visible = True
        End If
        If chkTorture6.Text = "" Then
            chkTorture6.Visible = False
        Else
            chkTorture6.Visible = True
        End If
        If chkTorture7.Text = "" Then
            chkTorture7.Visible = False
        Else
            chkTorture7.Visible = True
        End If
        If chkTorture8.Text = "" Then
            chkTorture8.Visible = False
        Else
            chkTorture8.Visible = True
        End If
        If chkTorture9.Text = "" Then
            chkTorture9.Visible = False
        Else
            chkTorture9.Visible = True
        End If
        If chkTorture10.Text = "" Then
            chkTorture10.Visible = False
        Else
            chkTorture10.Visible = True
        End If
        If chkTorture11.Text = "" Then
            chkTorture11.Visible = False
        Else
            chkTorture11.Visible = True
        End If
        If chkTorture12.Text = "" Then
            chkTorture12.Visible = False
        Else
            chkTorture12.Visible = True
        End If
        If chkTorture13.Text = "" Then
            chkTorture13.Visible = False
        Else
            chkTorture13.Visible = True
        End If
        If chkTorture14.Text = "" Then
            chkTorture14.Visible = False
        Else
            chkTorture14.Visible = True
        End If
        If chkTorture15.Text = "" Then
            chkTorture15.Visible = False
        Else
            chkTorture15.Visible = True
        End If
        If chkTorture16.Text = "" Then
            chkTorture16.Visible = False
        Else
            chkTorture16.Visible = True
        End If
        If chkTorture17.Text = "" Then
            chkTorture17.Visible = False
        Else
            chkTorture17.Visible = True
        End If
        If chkTorture18.Text = "" Then
            chkTorture18.Visible = False
        Else
            chkTorture18.Visible = True
        End If
        If chkTorture19.Text = "" Then
            chkTorture19.Visible = False
        Else
            chkTorture19.Visible = True
        End If
        If chkTorture20.Text = "" Then
            chkTorture20.Visible = False
        Else
            chkTorture20.Visible = True
        End If
    End Sub

End Class
