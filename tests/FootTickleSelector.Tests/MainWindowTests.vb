Imports System.Linq
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit
Imports App = FootTickleSelector.My.MyProject

Public Class MainWindowTests
    ''' <summary>
    ''' Shares the registry key with SessionTests, so values that SessionTests helpers save are the
    ''' ones these tests read back and overwrite.
    ''' </summary>
    Private Const Key = SessionTests.Key

    ''' <summary>
    ''' Looks up the 21 method check boxes by name, chkTorture0 to chkTorture20, in slot order, so
    ''' Take(4) in the tests means slots 0 to 3.
    ''' </summary>
    Private Shared Function Slots(main As frmFootTickleSelector) As IEnumerable(Of CheckBox)
        Return Enumerable.Range(0, 21).Select(Function(slot) CType(main.panTortures.Controls("chkTorture" & slot), CheckBox))
    End Function

    <Fact>
    Public Sub FirstLoadWritesTheDefaultsOnce()
        ' The False argument lets the call pass when the tree is absent. Clearing every saved
        ' value makes the next load a first run, and only Audio is written back before it.
        Registry.CurrentUser.DeleteSubKeyTree("Software\DalvaDex", False)
        Registry.SetValue(Key, "Audio", "None")
        Ui.Run(Sub(ui)
                   Dim main = SessionTests.OpenMain()
                   ' The first run marks itself in RunOnce and writes 14 default types into slots
                   ' 0 to 13 (Torture13 is the last), so 14 boxes show and slot 14 stays hidden.
                   Assert.Equal("True", Registry.GetValue(Key, "RunOnce", Nothing))
                   Assert.Equal("Toothbrush", Registry.GetValue(Key & "\DefaultValues", "Torture13", Nothing))
                   Assert.Equal("Biting", main.chkTorture0.Text)
                   Assert.Equal(14, Slots(main).Count(Function(box) box.Visible))
                   Assert.False(main.chkTorture14.Visible)
                   main.Dispose()
                   ' A value written after the first load must survive reopening, which shows the
                   ' defaults were written once and are not written again on later loads.
                   Registry.SetValue(Key, "Torture0", "Pencil")
                   Assert.Equal("Pencil", SessionTests.OpenMain().chkTorture0.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RegisteredToShowsTheSavedNameAndEmail()
        SessionTests.SaveMethods("Alpha")
        ' The registration details live under the registration window's key, and the main window
        ' reads its two labels from there.
        Registry.SetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Name", "Fay")
        Registry.SetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Email", "fay@example.org")
        Ui.Run(Sub(ui)
                   Dim main = SessionTests.OpenMain()
                   Assert.Equal("Fay", main.lblRegisteredName.Text)
                   Assert.Equal("fay@example.org", main.lblRegisteredEmail.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub VoiceIsKeptAndPreviewed()
        SessionTests.SaveMethods("Alpha")
        Ui.Run(Sub(ui)
                   Dim main = SessionTests.OpenMain()
                   ' With no voice chosen, None is selected and preview is disabled. None sits
                   ' last in the list, so index 1 below is an entry ahead of it.
                   Assert.Equal("None", main.cboVoices.SelectedItem)
                   Assert.False(main.btnAudioPreview.Enabled)
                   Assert.Equal("None", main.cboVoices.Items(main.cboVoices.Items.Count - 1))
                   main.cboVoices.SelectedIndex = 1
                   Dim voice = CStr(main.cboVoices.SelectedItem)
                   ' Changing the selection writes Audio at once, with no separate save step.
                   Assert.Equal(voice, Registry.GetValue(Key, "Audio", Nothing))
                   Dim spoken = Ui.Spoken(main, Sub() main.btnAudioPreview.PerformClick())
                   Assert.Equal(voice & ": The selected voice is " & voice, spoken.Trim())
                   main.Dispose()
                   ' Reopening must restore the saved voice. Choosing None again saves None and
                   ' disables preview once more.
                   main = SessionTests.OpenMain()
                   Assert.Equal(voice, main.cboVoices.SelectedItem)
                   main.cboVoices.SelectedItem = "None"
                   Assert.Equal("None", Registry.GetValue(Key, "Audio", Nothing))
                   Assert.False(main.btnAudioPreview.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub TickedMethodsAreListedSortedAndCounted()
        SessionTests.SaveMethods("Pencil", "Brush", "Feather")
        Ui.Run(Sub(ui)
                   Dim main = SessionTests.OpenMain()
                   ' The methods are ticked only after the method session button is clicked.
                   main.btnMethodSession.PerformClick()
                   main.chkTorture0.Checked = True
                   main.chkTorture2.Checked = True
                   ' Slots hold the types in saved order: Pencil, Brush, Feather. Ticking slots 0
                   ' and 2 gives Pencil and Feather, listed sorted as Feather then Pencil, each
                   ' followed by a line break.
                   Assert.Equal("Feather" & Environment.NewLine & "Pencil" & Environment.NewLine, main.txtSelectedTortures.Text)
                   Assert.Equal("2 tickle methods selected", main.lblSelectedTortures.Text)
                   Assert.Equal("Select all", main.chkSelectAll.Text)
                   ' Ticking the third visible box makes all three ticked, which checks Select all
                   ' and relabels it. Unticking any one clears it again.
                   main.chkTorture1.Checked = True
                   Assert.True(main.chkSelectAll.Checked)
                   Assert.Equal("Deselect all", main.chkSelectAll.Text)
                   main.chkTorture1.Checked = False
                   Assert.False(main.chkSelectAll.Checked)
                   ' Each round toggles the select-all box and raises a left MouseClick on it.
                   ' After round one only the three visible slots are ticked and slot 3, which
                   ' holds no type, stays clear. Round two clears everything.
                   For Each click In {1, 2}
                       Ui.Click(main.chkSelectAll)
                       Ui.Raise(main.chkSelectAll, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                       If click = 1 Then
                           Assert.Equal({True, True, True, False}, Slots(main).Take(4).Select(Function(box) box.Checked))
                           Assert.Equal("3 tickle methods selected", main.lblSelectedTortures.Text)
                           Assert.Equal("Deselect all", main.chkSelectAll.Text)
                       End If
                   Next
                   Assert.False(Slots(main).Any(Function(box) box.Checked))
                   Assert.Equal("Please select tickle methods", main.lblSelectedTortures.Text)
                   Assert.Equal("Select all", main.chkSelectAll.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SavedTypesAreSortedWithBlanksLast()
        SessionTests.SaveMethods("Pencil", "Brush", "Feather")
        Ui.Run(Sub(ui)
                   Dim main = SessionTests.OpenMain()
                   main.btnMethodSession.PerformClick()
                   main.chkTorture0.Checked = True
                   ' Two answers for the two confirmation prompts. No must leave the button, label
                   ' and tick unchanged. Yes must then enter editing.
                   ui.Answer(MsgBoxResult.No, MsgBoxResult.Yes)
                   main.btnEditSave.PerformClick()
                   Assert.Equal("Edit types", main.btnEditSave.Text)
                   Assert.True(main.chkTorture0.Checked)
                   main.btnEditSave.PerformClick()
                   Assert.Equal(2, ui.Messages.Count)
                   Assert.All(ui.Messages, Sub(m) Assert.StartsWith("Editing types will clear the current selection.", m))
                   Assert.Equal("Save types", main.btnEditSave.Text)
                   ' Editing clears and disables every box and shows all 21 text boxes, up to
                   ' txtTorture20.
                   Assert.False(main.chkTorture0.Checked Or main.chkTorture0.Enabled)
                   Assert.True(main.txtTorture20.Visible)
                   ' Worked case: Pencil becomes Toothbrush, Brush is blanked and Avocado goes
                   ' into slot 15. Saving sorts the non-blank names to Avocado, Feather,
                   ' Toothbrush, then leaves blanks after them, both on screen and in the
                   ' registry.
                   main.txtTorture0.Text = "Toothbrush"
                   main.txtTorture1.Text = ""
                   main.txtTorture15.Text = "Avocado"
                   main.btnEditSave.PerformClick()
                   Assert.Equal("Edit types", main.btnEditSave.Text)
                   Assert.Equal({"Avocado", "Feather", "Toothbrush", ""}, Slots(main).Take(4).Select(Function(box) box.Text))
                   Assert.Equal({True, True, True, False}, Slots(main).Take(4).Select(Function(box) box.Visible))
                   Assert.False(main.txtTorture0.Visible)
                   Assert.Equal({"Avocado", "Feather", "Toothbrush", "", ""}, Enumerable.Range(0, 5).Select(Function(slot) Registry.GetValue(Key, "Torture" & slot, Nothing)))
                   ' Avocado moved to slot 0, so its old slot 15 is saved empty.
                   Assert.Equal("", Registry.GetValue(Key, "Torture15", Nothing))
               End Sub)
    End Sub

    <Fact>
    Public Sub ResetTypesAsksThenRestoresTheDefaults()
        ' This starts from a fresh first run so that the defaults exist to be restored.
        Registry.CurrentUser.DeleteSubKeyTree("Software\DalvaDex", False)
        Registry.SetValue(Key, "Audio", "None")
        Ui.Run(Sub(ui)
                   Dim main = SessionTests.OpenMain()
                   main.btnMethodSession.PerformClick()
                   ' Values changed behind the window's back show whether reset overwrites them.
                   Registry.SetValue(Key, "Torture0", "Pencil")
                   Registry.SetValue(Key, "Torture14", "Extra")
                   ui.Answer(MsgBoxResult.No, MsgBoxResult.Yes)
                   ' Answering No leaves the registry alone and asks for no restart. Answering Yes
                   ' restarts and writes Biting back into slot 0.
                   Assert.False(Ui.Restarts(Sub() main.btnResetTypes.PerformClick()))
                   Assert.Equal("Pencil", Registry.GetValue(Key, "Torture0", Nothing))
                   Assert.True(Ui.Restarts(Sub() main.btnResetTypes.PerformClick()))
                   Assert.Equal("Biting", Registry.GetValue(Key, "Torture0", Nothing))
                   ' The defaults fill only slots 0 to 13, so reset leaves the extra slot 14
                   ' empty.
                   Assert.Equal("", Registry.GetValue(Key, "Torture14", Nothing))
                   Assert.All(ui.Messages, Sub(m) Assert.StartsWith("This will reset tickle types to the default options and reset the session.", m))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        SessionTests.SaveMethods("Alpha")
        Ui.Run(Sub(ui)
                   ' The registration window is the shared My.Forms instance, shown and then
                   ' hidden so that it stays open but unseen while the main window closes.
                   Dim registration = App.Forms.frmRegisterApplication
                   registration.Show()
                   registration.Hide()
                   Dim main = SessionTests.OpenMain()
                   main.Close()
                   ' Closing the main window must dispose the hidden registration window too.
                   Assert.True(registration.IsDisposed And main.IsDisposed)
                   ' Pumps the window messages the close left pending before the run ends.
                   Application.DoEvents()
               End Sub)
    End Sub
End Class
