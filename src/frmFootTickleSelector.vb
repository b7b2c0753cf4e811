' Windows form that draws tickle methods at random from the checked boxes in a panel and runs a
' countdown session. On load it reads the name, email and voice choice from the current user's
' registry, seeds default method lists on first run, then rebuilds listOfTortures from the checked
' boxes. readTortures feeds updateListOfTortures, which sorts the list, fills the text box, sets
' the count title and decides whether Go is enabled. Pressing Go starts or resumes the countdown
' timer once, then selects a method, speaks it and picks the minutes. Closing this form ends the
' whole application.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmFootTickleSelector
    Inherits System.Windows.Forms.Form

    Dim listOfTortures As New List(Of String)
    Dim lastRandomNumber As Integer
    Dim minutes As Integer
    Dim originalSeconds As Integer = 0
    ''' <summary>
    ''' Compared with min when Go is pressed: equal values are treated as a fresh start and spoken
    ''' as such, anything else as a resume.
    ''' </summary>
    Public originalMinutes As Integer = 0
    Dim secToString As String
    Dim minToString As String
    Dim sec As Integer
    Public min As Integer
    Public sessionTimerEnded As Boolean = False
    Dim timeOptionsSelected As Boolean = False
    ''' <summary>
    ''' While True, Go still selects a method but does not start or resume the countdown timer.
    ''' </summary>
    Dim removeItem As Boolean
    ''' <summary>
    ''' Set once Go starts the timer, so later Go clicks skip the start or resume speech.
    ''' </summary>
    Dim timerStarted As Boolean = False
    Dim startSession As Boolean = False
    Dim textToSpeak As String = ""
    Dim backgroundWorkerAvailable As Boolean = True
    Dim timerPauseHidden As Boolean = False
    Dim timerResumeHidden As Boolean = False

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Declared without As, so the fixed value comes back typed as Object.
    ''' </summary>
    Public Function getDelay()
        Return 100
    End Function
    Public Function getRandomSelectorNumber()
        Return 20
    End Function
    Public Function getRandom(Min As Integer, Max As Integer) As Integer
        ' Static, so the generator is built on the first call and reused, and later calls continue
        ' one sequence; Next excludes Max, so getRandom(1, 5) yields 1 to 4.
        Static Generator As System.Random = New System.Random()
        Return Generator.Next(Min, Max)
    End Function
    Public Function getUniqueRandom(ByVal Min As Integer, ByVal Max As Integer) As Integer
        Dim Generator As Random = New Random()
        Return Generator.Next(Min, Max)
    End Function
    ''' <summary>
    ''' Runs miliseconds + 1 passes, each sleeping about a millisecond and calling DoEvents so the
    ''' form keeps repainting and handling input during the pause; wait(0) still sleeps once.
    ''' </summary>
    Private Sub wait(ByVal miliseconds As Integer)
        For i As Integer = 0 To miliseconds
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
        Next
    End Sub

    Private Sub FootTickleSelector_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' GetValue gives Nothing when the key or value is missing; a Nothing string equals "" in
        ' VB, so a missing voice setting becomes "None" below.
        Dim WASINSTALLED As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "RunOnce", Nothing)
        Dim userName As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Name", Nothing)
        Dim userEmail As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Email", Nothing)
        Dim userVoice As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DalvaDex\Ticklr", "Audio", Nothing)

        lblRegisteredName.Text = userName
        lblRegisteredEmail.Text = userEmail
        If userVoice = "" Then
            userVoice = "None"
        End If
        getVoices()
        cboVoices.SelectedItem = userVoice

        ' Any RunOnce value other than the text True, including a missing one, runs both
        ' default-seeding calls before the registry is read below.
        If WASINSTALLED <> "True" Then
            saveDefaultTorturesToRegistry()
            loadDefaultTorturesToActiveSessionRegistry()
        End If

        readTorturesFromRegistry()

        ShowOrHideTortureBoxes()

        saveTorturesToRegistry()

        readTortures()

        lblNumber.Text = ""
        ' With nothing checked there is no method to show, so the selected-method label is
        ' blanked.
        If listOfTortures.Count < 1 Then
            lblSelectedTorture.Text = ""
        End If

        grpLimits.Enabled = False
        grpSafeword.Enabled = False
        grpTortures.Enabled = False
        btnMethodSession.Focus()

        ' Each BringToFront puts that control above the earlier ones, so the startup guide
        ' controls end up covering the form with the logo on top.
        lblBlanking1.BringToFront()
        lblBlanking2.BringToFront()
        lblStartupGuide.BringToFront()
        btnMethodSession.BringToFront()
        btnTimedSession.BringToFront()
        lblStartupGuideMethod.BringToFront()
        lblStartupGuideTimed.BringToFront()
        imgDalvaDexLogo.BringToFront()

    End Sub

    Private Sub frmFootTickleSelector_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Ends the message loop and closes every open form, not only this one. A close that
        ' Application.Exit itself makes (Application.Restart makes one too) is not sent back to it.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
    End Sub

    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click

        ' The guide labels are hidden and sent back so they stop covering the controls once a
        ' session is under way.
        If lblStartupGuide.Visible = True Then
            lblStartupGuide.Visible = False
            lblStartupGuide.SendToBack()
        End If

        If lblTicklerGetReady.Visible = True Then
            lblTicklerGetReady.Visible = False
            lblTicklerGetReady.SendToBack()
        End If

        If timerStarted = False And removeItem = False Then

            ' With originalMinutes 10 and min 10 the start message says 10 minutes; once min has
            ' moved to 7 the resume message with the remaining time is spoken instead.
            If originalMinutes = min Then
                If originalMinutes = 1 Then
                    speak("Session timer started. " & originalMinutes & "minute.")
                Else
                    speak("Session timer started. " & originalMinutes & "minutes.")
                End If
            Else
                speak("Session timer resumed. " & getRemainingMinutesForSpeech() & " remaining")
            End If
            countdownTimer.Start()
            timerStarted = True
            lblTimerPause.Visible = True
            lblTimerResume.Visible = False

        End If

        ' Go and Reset are disabled before the selection, speech and minute choice run.
        btnGo.Enabled = False
        btnReset.Enabled = False

        lblNumber.Text = ""

        selectTorture()

        ' Spoken after selectTorture, so the label already holds the newly chosen method.
        speak(lblSelectedTorture.Text)

        chooseMinutes()


    End Sub

    Private Sub readTortures()

        ' The list is cleared before refilling so repeated calls do not duplicate entries; boxes
        ' are read in the panel's Controls order and only checked ones add their Text.
        Dim cleanList As List(Of CheckBox) = panTortures.Controls.OfType(Of CheckBox)().ToList
        listOfTortures.Clear()

        For x As Integer = 0 To cleanList.Count - 1
            If cleanList(x).Checked Then
                listOfTortures.Add(cleanList(x).Text)
            End If
        Next
        updateListOfTortures()
        checkAllVisibleMethodsChecked()
    End Sub

    Private Sub updateListOfTortures()
        Dim sortedList As String = ""
        ' Sorted in place with the default string comparer; every item is followed by a newline,
        ' so the text box ends with a blank line.
        listOfTortures.Sort()
        For Each listItem In listOfTortures
            sortedList &= listItem.ToString & Environment.NewLine
        Next

        txtSelectedTortures.Text = sortedList

        updateNumberOfMethodsTitle(listOfTortures.Count)

        ' An empty list always disables Go and Reset; otherwise checkGo makes the decision.
        If listOfTortures.Count > 0 Then
            checkGo()
        Else
            btnGo.Enabled = False
            btnReset.Enabled = False
        End If
    End Sub

    Private Sub updateNumberOfMethodsTitle(ByVal numberOfItems As Integer)
        ' Both branches give the same titles before a session starts; once it has started, a timed
        ' session says available and the other says remaining, e.g. 1 item gives 1 tickle method
        ' available.
        If timeOptionsSelected = True Then
            If numberOfItems = 0 And startSession = False Then
                lblSelectedTortures.Text = "Please select tickle methods"
            ElseIf numberOfItems = 1 And startSession = False Then
                lblSelectedTortures.Text = numberOfItems.ToString & " tickle method selected"
            ElseIf startSession = False Then
                lblSelectedTortures.Text = numberOfItems.ToString & " tickle methods selected"
            ElseIf numberOfItems = 0 And startSession = True Then
                lblSelectedTortures.Text = numberOfItems.ToString & " tickle methods available "
            ElseIf numberOfItems = 1 And startSession = True Then
                lblSelectedTortures.Text = numberOfItems.ToString & " tickle method available"
            ElseIf startSession = True Then
                lblSelectedTortures.Text = numberOfItems.ToString & " tickle methods available"
            End If
        Else
            If numberOfItems = 0 And startSession = False Then
                lblSelectedTortures.Text = "Please select tickle methods"
            ElseIf numberOfItems = 1 And startSession = False Then
                lblSelectedTortures.Text = numberOfItems.ToString & " tickle method selected"
            ElseIf startSession = False Then
                lblSelectedTortures.Text = numberOfItems.ToString & " tickle methods selected"
            ElseIf numberOfItems = 0 And startSession = True Then
                lblSelectedTortures.Text = numberOfItems.ToString & " tickle methods remaining"
            ElseIf numberOfItems = 1 And startSession = True Then
                lblSelectedTortures.Text = numberOfItems.ToString & " tickle method remaining"
            ElseIf startSession = True Then
                lblSelectedTortures.Text = numberOfItems.ToString & " tickle methods remaining"
            End If
        End If
    End Sub

    Private Sub checkAllVisibleMethodsChecked()
        ' checkboxesChecked may be called up to three times; a result other than All, None or Some
        ' leaves chkSelectAll unchanged.
        If checkboxesChecked() = "All" Then
            chkSelectAll.Checked = True
            chkSelectAll.Text = "Deselect all"
        End If

        If checkboxesChecked() = "None" Or checkboxesChecked() = "Some" Then
            chkSelectAll.Checked = False
            chkSelectAll.Text = "Select all"
        End If

    End Sub

End Class
