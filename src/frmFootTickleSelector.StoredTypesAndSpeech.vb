' Keeps the form's 21 tickle-type check boxes, chkTorture0 to chkTorture20, in step with string
' values under the application's HKEY_CURRENT_USER registry key, and keeps a separate
' DefaultValues subkey of 14 built-in types that a reset copies back. Registry values Torture0 to
' Torture20 map one to one onto the check box captions: readTorturesFromRegistry fills the
' captions, saveTorturesToRegistry writes them back, and sortTypes packs and alphabetises them in
' place. btnStartSession_Click checks the minute labels and that at least one box is ticked, then
' locks the setup groups, sets startSession and calls updateListOfTortures. Speech goes through
' speak, which blocks the UI thread, or through speakThreaded, which hands the voice index and
' text to BackgroundWorker1, guarded by the shared backgroundWorkerAvailable flag. Both rely on
' getVoices having filled cboVoices in GetVoices order with "None" last, so that SelectedIndex
' doubles as the voice token index.
Partial Public Class frmFootTickleSelector
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each value is read by name, Torture0 to Torture20, and the number in the name must match the
    ''' check box suffix; saveTorturesToRegistry and loadDefaultTorturesToActiveSessionRegistry
    ''' assume the same one-to-one pairing.
    ''' </summary>
    Private Sub readTorturesFromRegistry()
        '####################################################################
        'This sub reads the saved tortures values from the registry and loads
        'them into the check boxes
        '####################################################################
        Dim savedValue0 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture0", Nothing))
        ' A value or key that doesn't exist reads back as Nothing, because that is the default
        ' passed in, and CStr keeps it as Nothing instead of raising an error; the box then gets
        ' no caption, just as if an empty string had been stored.
        Dim savedValue1 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture1", Nothing))
        Dim savedValue2 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture2", Nothing))
        Dim savedValue3 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture3", Nothing))
        Dim savedValue4 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture4", Nothing))
        Dim savedValue5 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture5", Nothing))
        Dim savedValue6 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture6", Nothing))
        Dim savedValue7 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture7", Nothing))
        Dim savedValue8 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture8", Nothing))
        Dim savedValue9 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture9", Nothing))
        Dim savedValue10 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture10", Nothing))
        Dim savedValue11 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture11", Nothing))
        Dim savedValue12 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture12", Nothing))
        Dim savedValue13 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture13", Nothing))
        Dim savedValue14 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture14", Nothing))
        Dim savedValue15 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture15", Nothing))
        Dim savedValue16 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture16", Nothing))
        Dim savedValue17 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture17", Nothing))
        Dim savedValue18 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture18", Nothing))
        Dim savedValue19 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture19", Nothing))
        Dim savedValue20 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture20", Nothing))
        'Load values into the check boxes
        chkTorture0.Text = savedValue0
        ' Only the captions are restored here; the Checked state of the boxes is neither read from
        ' nor written to the registry anywhere in this file.
        chkTorture1.Text = savedValue1
        chkTorture2.Text = savedValue2
        chkTorture3.Text = savedValue3
        chkTorture4.Text = savedValue4
        chkTorture5.Text = savedValue5
        chkTorture6.Text = savedValue6
        chkTorture7.Text = savedValue7
        chkTorture8.Text = savedValue8
        chkTorture9.Text = savedValue9
        chkTorture10.Text = savedValue10
        chkTorture11.Text = savedValue11
        chkTorture12.Text = savedValue12
        chkTorture13.Text = savedValue13
        chkTorture14.Text = savedValue14
        chkTorture15.Text = savedValue15
        chkTorture16.Text = savedValue16
        chkTorture17.Text = savedValue17
        chkTorture18.Text = savedValue18
        chkTorture19.Text = savedValue19
        chkTorture20.Text = savedValue20
    End Sub

    ''' <summary>
    ''' Writes every caption back under the same Torture0 to Torture20 names, overwriting the whole
    ''' active list. An empty box is stored as an empty string, so readTorturesFromRegistry and
    ''' sortTypes later treat it as a free slot. Registry.SetValue creates the key first if it does
    ''' not exist yet.
    ''' </summary>
    Private Sub saveTorturesToRegistry()
        'This sub save the values from the check boxes to the registry to persist the changes between runs
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture0", chkTorture0.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture1", chkTorture1.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture2", chkTorture2.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture3", chkTorture3.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture4", chkTorture4.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture5", chkTorture5.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture6", chkTorture6.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture7", chkTorture7.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture8", chkTorture8.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture9", chkTorture9.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture10", chkTorture10.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture11", chkTorture11.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture12", chkTorture12.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture13", chkTorture13.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture14", chkTorture14.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture15", chkTorture15.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture16", chkTorture16.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture17", chkTorture17.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture18", chkTorture18.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture19", chkTorture19.Text)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture20", chkTorture20.Text)
    End Sub

    ''' <summary>
    ''' Two keys are involved: the RunOnce flag goes in the main key, while the 14 default names
    ''' Torture0 to Torture13 go in the DefaultValues subkey, which
    ''' loadDefaultTorturesToActiveSessionRegistry reads back. Nothing is written here for Torture14
    ''' to Torture20, either in DefaultValues or in the active list.
    ''' </summary>
    Private Sub saveDefaultTorturesToRegistry()
        'This sub creates a copy of the tickle types as default. This
        'should only be done on first run, or reset when the user clicks
        'the "reset" button
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "RunOnce", "True")
        ' The defaults are written already in alphabetical order, so after a reset sortTypes
        ' leaves each name in the slot it is given here.
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture0", "Biting")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture1", "Brush")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture2", "Drawing with pen")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture3", "Electric toothbrush")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture4", "Feather")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture5", "Fingers with oil")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture6", "Fingers without oil")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture7", "Footsies")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture8", "Hairbrush")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture9", "Licking")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture10", "Paintbrush")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture11", "Pencil")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture12", "Pinwheel")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture13", "Toothbrush")
    End Sub

    ''' <summary>
    ''' Copies Torture0 to Torture13 from DefaultValues into the main key and blanks Torture14 to
    ''' Torture20, so every active slot is rewritten and any custom types the user added are lost.
    ''' It doesn't touch the check boxes themselves; btnResetTypes_Click follows it with
    ''' Application.Restart instead of refreshing the boxes directly.
    ''' </summary>
    Private Sub loadDefaultTorturesToActiveSessionRegistry()
        'This sub takes the default torture types and puts them back
        'in the active session registry
        Dim savedDefaultValue0 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture0", Nothing))
        ' Every default read here must exist, so saveDefaultTorturesToRegistry has to have run
        ' first. A missing default reads back as Nothing, and Registry.SetValue throws
        ' ArgumentNullException for a Nothing value, which can leave the active list only partly
        ' rewritten.
        Dim savedDefaultValue1 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture1", Nothing))
        Dim savedDefaultValue2 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture2", Nothing))
        Dim savedDefaultValue3 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture3", Nothing))
        Dim savedDefaultValue4 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture4", Nothing))
        Dim savedDefaultValue5 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture5", Nothing))
        Dim savedDefaultValue6 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture6", Nothing))
        Dim savedDefaultValue7 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture7", Nothing))
        Dim savedDefaultValue8 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture8", Nothing))
        Dim savedDefaultValue9 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture9", Nothing))
        Dim savedDefaultValue10 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture10", Nothing))
        Dim savedDefaultValue11 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture11", Nothing))
        Dim savedDefaultValue12 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture12", Nothing))
        Dim savedDefaultValue13 As String = CStr(My.Computer.Registry.GetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr\DefaultValues", "Torture13", Nothing))
        'Write the default values into the active session
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture0", savedDefaultValue0)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture1", savedDefaultValue1)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture2", savedDefaultValue2)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture3", savedDefaultValue3)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture4", savedDefaultValue4)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture5", savedDefaultValue5)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture6", savedDefaultValue6)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture7", savedDefaultValue7)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture8", savedDefaultValue8)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture9", savedDefaultValue9)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture10", savedDefaultValue10)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture11", savedDefaultValue11)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture12", savedDefaultValue12)
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture13", savedDefaultValue13)
        'to create a new (blank) list add blank entries
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture14", "")
        ' These slots are written as empty strings rather than deleted, so
        ' readTorturesFromRegistry still finds a value for every box and sortTypes skips them as
        ' blanks.
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture15", "")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture16", "")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture17", "")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture18", "")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture19", "")
        My.Computer.Registry.SetValue(
            "HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Torture20", "")
    End Sub

    Private Sub btnResetTypes_Click(sender As System.Object, e As System.EventArgs) Handles btnResetTypes.Click
        'This sub is the event handler for the click of the reset button
        Dim response As MsgBoxResult = MsgBox(
            "This will reset tickle types to the default options and reset the session." +
            vbNewLine + vbNewLine + "Are you use you want to do this?",
            MsgBoxStyle.YesNo + MsgBoxStyle.Question,
            vbNullString)
        ' A No answer leaves both the registry and the running session untouched.
        If response = MsgBoxResult.Yes Then
            ' The order matters here. The registry is rewritten first. Then speak announces the
            ' reset synchronously, returning only after the sentence is spoken. Only after that
            ' does Application.Restart close and relaunch the program, so the announcement isn't
            ' cut off. With "None" selected nothing is spoken and the restart follows at once.
            loadDefaultTorturesToActiveSessionRegistry()
            speak("Session has been reset")
            Application.Restart()
        End If
    End Sub

    ''' <summary>
    ''' Collects every non-empty caption from the check boxes that sit directly in panTortures,
    ''' sorts them, then rewrites chkTorture0 onward in that order, so the names are packed at the
    ''' top with blanks after them. Only the captions move and each box keeps its own Checked state,
    ''' so a box ticked before the sort would end up ticked under a different name.
    ''' </summary>
    Private Sub sortTypes()
        'This sub sorts out the types alphabetically each time the session starts
        'Declare lists
        Dim listCheckboxes As List(Of System.Windows.Forms.CheckBox) = panTortures.Controls.OfType(Of CheckBox)().ToList()
        Dim listCheckboxesText As List(Of String) = New List(Of String)
        ' listCheckboxesTextSorted holds the 21 check boxes in fixed index order, 0 to 20, and is
        ' the destination that the sorted texts are written into by position.
        Dim listCheckboxesTextSorted As List(Of System.Windows.Forms.CheckBox) = New List(Of System.Windows.Forms.CheckBox)
        listCheckboxesTextSorted.Add(chkTorture0)
        listCheckboxesTextSorted.Add(chkTorture1)
        listCheckboxesTextSorted.Add(chkTorture2)
        listCheckboxesTextSorted.Add(chkTorture3)
        listCheckboxesTextSorted.Add(chkTorture4)
        listCheckboxesTextSorted.Add(chkTorture5)
        listCheckboxesTextSorted.Add(chkTorture6)
        listCheckboxesTextSorted.Add(chkTorture7)
        listCheckboxesTextSorted.Add(chkTorture8)
        listCheckboxesTextSorted.Add(chkTorture9)
        listCheckboxesTextSorted.Add(chkTorture10)
        listCheckboxesTextSorted.Add(chkTorture11)
        listCheckboxesTextSorted.Add(chkTorture12)
        listCheckboxesTextSorted.Add(chkTorture13)
        listCheckboxesTextSorted.Add(chkTorture14)
        listCheckboxesTextSorted.Add(chkTorture15)
        listCheckboxesTextSorted.Add(chkTorture16)
        listCheckboxesTextSorted.Add(chkTorture17)
        listCheckboxesTextSorted.Add(chkTorture18)
        listCheckboxesTextSorted.Add(chkTorture19)
        listCheckboxesTextSorted.Add(chkTorture20)
        'Remove any blank entres from our list
        For iCheck = 0 To listCheckboxes.Count - 1
            ' Empty captions are left out here, so unused slots drop out of the list being sorted
            ' and can only end up at the bottom.
            If listCheckboxes(iCheck).Text <> "" Then
                listCheckboxesText.Add(listCheckboxes(iCheck).Text)
            End If
        Next
        'Sort our list alphabetically
        listCheckboxesText.Sort()
        'Set all checkboxes to empty string
        For iCheckReset = 0 To listCheckboxesTextSorted.Count - 1
            ' Every box is cleared first, so boxes past the end of the sorted list end up blank
            ' instead of keeping an old caption; with 14 names, chkTorture14 to chkTorture20 stay
            ' empty.
            listCheckboxesTextSorted.Item(iCheckReset).Text = ""
        Next
        'Repopulate list
        For iCheckText = 0 To listCheckboxesText.Count - 1
            ' Worked example: captions "Pencil", "" and "Biting" give the sorted list ["Biting",
            ' "Pencil"], so chkTorture0 becomes "Biting", chkTorture1 becomes "Pencil" and the
            ' rest stay blank. Sort uses the default string comparer, so the order follows the
            ' current culture's rules.
            listCheckboxesTextSorted.Item(iCheckText).Text = listCheckboxesText.Item(iCheckText)
        Next
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order, and the first one that fails shows a single message box and
    ''' ends the handler without changing the form. The order is: both minute labels filled, both
    ''' greater than 0, minimum not above maximum, and at least one tickle box ticked. The min/max
    ''' test rejects only a minimum strictly greater than the maximum, so 3 and 3 pass while 5 and 3
    ''' are refused. Only when every check passes does the setup UI lock and the session begin.
    ''' </summary>
    Private Sub btnStartSession_Click(sender As System.Object, e As System.EventArgs) Handles btnStartSession.Click
        'An event handler for the click of the go button to
        'actually start the session. Includes input validation
        'on minutes and makes sure at least one tickle type has
        'been selected
        If lblMinutesMin.Text <> "" And lblMinutesMax.Text <> "" Then
            'Check both textfields contain something
            If CInt(lblMinutesMin.Text) > 0 And CInt(lblMinutesMax.Text) > 0 Then
                'Check both > 0
                If CInt(lblMinutesMin.Text) > CInt(lblMinutesMax.Text) Then
                    'Check Min < Max
                    MsgBox(
                        "The minimum minutes cannot be greater than the maximum minutes" +
                        vbNewLine + vbNewLine + "Please adjust this and try again",
                        MsgBoxStyle.Critical,
                        "Number of minutes needs adjusting")
                Else
                    'Everything okay with minutes
                    If chkTorture0.Checked = True Or
                        chkTorture1.Checked = True Or
                        chkTorture2.Checked = True Or
                        chkTorture3.Checked = True Or
                        chkTorture4.Checked = True Or
                        chkTorture5.Checked = True Or
                        chkTorture6.Checked = True Or
                        chkTorture7.Checked = True Or
                        chkTorture8.Checked = True Or
                        chkTorture9.Checked = True Or
                        chkTorture10.Checked = True Or
                        chkTorture11.Checked = True Or
                        chkTorture12.Checked = True Or
                        chkTorture13.Checked = True Or
                        chkTorture14.Checked = True Or
                        chkTorture15.Checked = True Or
                        chkTorture16.Checked = True Or
                        chkTorture17.Checked = True Or
                        chkTorture18.Checked = True Or
                        chkTorture19.Checked = True Or
                        chkTorture20.Checked = True Then
                        'Make each group box invisible/disabled.
                        grpTortures.Enabled = False
                        ' Disabling a group box also disables every control inside it, so nothing
                        ' in grpTortures, grpLimits, grpSafeword or grpRegistered can be changed
                        ' once the session has started.
                        grpLimits.Enabled = False
                        grpSafeword.Enabled = False
                        grpRegistered.Enabled = False
                        'Make "Start Session" button invisible
                        btnStartSession.Visible = False
                        'and make the Go button visible
                        btnGo.Visible = True
                        'Send the tutorial items to back
                        lblStartupGuideArrowMethod.SendToBack()
                        imgStartupGuideMethod.SendToBack()
                        lblStartupGuideArrowLimits.SendToBack()
                        imgStartupGuideLimits.SendToBack()
                        lblStartupGuideArrowSafeword.SendToBack()
                        imgStartupGuideSafeword.SendToBack()
                        lblStartupGuideArrowStart.SendToBack()
                        imgStartupGuideStart.SendToBack()
                        'and make them invisible
                        lblStartupGuideArrowMethod.Visible = False
                        imgStartupGuideMethod.Visible = False
                        lblStartupGuideArrowLimits.Visible = False
                        imgStartupGuideLimits.Visible = False
                        lblStartupGuideArrowSafeword.Visible = False
                        imgStartupGuideSafeword.Visible = False
                        lblStartupGuideArrowStart.Visible = False
                        imgStartupGuideStart.Visible = False
                        ' The guide label is reworded rather than hidden, so lblStartupGuide stays
                        ' on screen with the handover instruction while lblTicklerGetReady is
                        ' brought in front of the other controls.
                        lblStartupGuide.Text = "Ticklee: Please hand over to the tickler"
                        'Display the Tickler get ready label and put it to the front
                        lblTicklerGetReady.BringToFront()
                        ' Within this file, startSession is set and updateListOfTortures is called
                        ' only on this path, after all of the validation above has passed.
                        lblTicklerGetReady.Visible = True
                        'Start session so text to speech is turned off
                        startSession = True
                        'Add the tortures to the lists
                        updateListOfTortures()
                    Else
                        'No tickles have been selected - show error message
                        MsgBox(
                            "You must select at least one tickle method",
                            MsgBoxStyle.Critical,
                            "No tickle methods selected")
                    End If
                End If
            Else
                'One or both fields contained 0 - show error message
                MsgBox(
                    "The minimum and maximum minutes must be greater than 0",
                    MsgBoxStyle.Critical,
                    "Error with minimum or maximum minutes")
            End If
        Else
            'One or both fields were empty - show error message
            MsgBox(
                "The minimum and maximum minutes must be filled in",
                MsgBoxStyle.Critical,
                "Error with minimum or maximum minutes")
        End If
    End Sub
    'This sub provides the back-end speech delivery method based on the selected voice
    Public Sub speak(stringToSpeak As String)
        ' SelectedItem is compared as text. "None" is the entry that getVoices appends after the
        ' real voices, and choosing it turns speech off completely.
        If cboVoices.SelectedItem <> "None" Then
            Me.Cursor = Cursors.WaitCursor
            Dim speaker As New SpeechLib.SpVoice
            ' SelectedIndex can be used directly as the token index because getVoices lists the
            ' descriptions in the order GetVoices returns them, with "None" after all of them. For
            ' example, with three voices, indices 0 to 2 are voices and 3 is "None". This assumes
            ' the set of voices hasn't changed since getVoices ran.
            speaker.Voice = speaker.GetVoices("", "").Item(cboVoices.SelectedIndex)
            speaker.Speak(stringToSpeak)
            Me.Cursor = Cursors.Arrow
        End If
    End Sub
    'This sub is a threaded/background worker version of the speak sub
    Public Sub speakThreaded(stringToSpeak As String)
        If cboVoices.SelectedItem <> "None" Then
            ' workerArguments(1) declares two elements, 0 and 1: the voice index and the text.
            Dim workerArguments(1) As String
            ' cboVoices is read here, on the UI thread, so the worker receives plain string values
            ' instead of touching the combo box itself.
            workerArguments(0) = cboVoices.SelectedIndex.ToString
            workerArguments(1) = stringToSpeak
            If backgroundWorkerAvailable = True Then
                ' The flag is cleared before RunWorkerAsync so that a second call arriving during
                ' this run skips the worker; BackgroundWorker throws InvalidOperationException if
                ' RunWorkerAsync is called while it is still busy.
                backgroundWorkerAvailable = False
                BackgroundWorker1.RunWorkerAsync(workerArguments)
            End If
        End If
    End Sub

    Private Sub btnAudioPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnAudioPreview.Click
        'Event handler for the audio preview button
        btnAudioPreview.Enabled = False
        ' The spoken sentence ends with the description shown in cboVoices. If the worker is
        ' already busy, speakThreaded drops this request and nothing is heard.
        speakThreaded("The selected voice is " & cboVoices.SelectedItem)
    End Sub

    ''' <summary>
    ''' Fills cboVoices with one description per voice token returned by GetVoices, in the same
    ''' order, then appends "None"; speak and speakThreaded depend on this order when they map
    ''' SelectedIndex back to a voice. Binding through DataSource replaces any items the combo box
    ''' held before.
    ''' </summary>
    Private Sub getVoices()
        'Load our default voices in..
        Dim speaker As New SpeechLib.SpVoice
        Dim voices As SpeechLib.ISpeechObjectTokens
        voices = speaker.GetVoices("", "")
        Dim voice As SpeechLib.ISpeechObjectToken
        'get array list set
        Dim voiceDescriptions As New ArrayList
        'Loop over each speech object in the collection
        For i = 0 To voices.Count - 1
            'Set var to represent each computer voice - voices.item(i)
            voice = voices.Item(i)
            'load computer voices into combo box - get their description
            voiceDescriptions.Add(voice.GetDescription)
        Next i
        ' "None" must stay last, because inserting it earlier would shift every real voice by one
        ' and make SelectedIndex pick the wrong token.
        voiceDescriptions.Add("None")
        cboVoices.DataSource = voiceDescriptions
    End Sub

    ''' <summary>
    ''' Runs on every selection change, whether the user or code makes it. The preview button is
    ''' enabled only for a real voice, and the chosen description text, not its index, is stored as
    ''' the Audio value.
    ''' </summary>
    Private Sub cboVoices_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboVoices.SelectedIndexChanged
        If cboVoices.SelectedItem = "None" Then
            btnAudioPreview.Enabled = False
        Else
            btnAudioPreview.Enabled = True
        End If
        ' The items come from getVoices as strings, so the selection is written as a registry
        ' string value.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Audio", cboVoices.SelectedItem)
    End Sub

    Private Sub txtSelectedTortures_GotFocus(sender As Object, e As System.EventArgs) Handles txtSelectedTortures.GotFocus
        ' Whenever txtSelectedTortures receives focus, the focus is handed straight to
        ' lblCopyright, so the text box doesn't keep keyboard focus while its text is on show.
        lblCopyright.Focus()
    End Sub

End Class
