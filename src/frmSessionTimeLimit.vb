''' <summary>
''' A keypad form for entering a session length in whole minutes, from one to three digits. Digits
''' come from the on-screen buttons or the keyboard. Saving writes the number into
''' frmFootTickleSelector and shows it there as a starting countdown. The form then closes. If the
''' user closes it without saving, the application restarts.
''' </summary>
Public Class frmSessionTimeLimit
    ''' <summary>
    ''' Set only by a successful save, before the form closes, so FormClosing can tell a saved close
    ''' from an abandoned one.
    ''' </summary>
    Private userEnterPressed As Boolean
    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn1.Click
        ' Each digit button appends its digit only while fewer than three characters are present,
        ' which caps the value at 999.
        If txtNumber.TextLength < 3 Then txtNumber.Text = txtNumber.Text & "1"
    End Sub
    Private Sub btn2_Click(sender As Object, e As EventArgs) Handles btn2.Click
        If txtNumber.TextLength < 3 Then txtNumber.Text = txtNumber.Text & "2"
    End Sub
    Private Sub btn3_Click(sender As Object, e As EventArgs) Handles btn3.Click
        If txtNumber.TextLength < 3 Then txtNumber.Text = txtNumber.Text & "3"
    End Sub
    Private Sub btn4_Click(sender As Object, e As EventArgs) Handles btn4.Click
        If txtNumber.TextLength < 3 Then txtNumber.Text = txtNumber.Text & "4"
    End Sub
    Private Sub btn5_Click(sender As Object, e As EventArgs) Handles btn5.Click
        If txtNumber.TextLength < 3 Then txtNumber.Text = txtNumber.Text & "5"
    End Sub
    Private Sub btn6_Click(sender As Object, e As EventArgs) Handles btn6.Click
        If txtNumber.TextLength < 3 Then txtNumber.Text = txtNumber.Text & "6"
    End Sub
    Private Sub btn7_Click(sender As Object, e As EventArgs) Handles btn7.Click
        If txtNumber.TextLength < 3 Then txtNumber.Text = txtNumber.Text & "7"
    End Sub
    Private Sub btn8_Click(sender As Object, e As EventArgs) Handles btn8.Click
        If txtNumber.TextLength < 3 Then txtNumber.Text = txtNumber.Text & "8"
    End Sub
    Private Sub btn9_Click(sender As Object, e As EventArgs) Handles btn9.Click

        ' Only this button reports the cap; the other digit buttons silently ignore presses once
        ' three digits are present.
        If txtNumber.TextLength < 3 Then txtNumber.Text = txtNumber.Text & "9" Else MsgBox("max 999")
    End Sub
    Private Sub btn0_Click(sender As Object, e As EventArgs) Handles btn0.Click
        ' btn0 is disabled while the box is empty, so the keypad cannot start an entry with a
        ' zero.
        If txtNumber.TextLength < 3 Then txtNumber.Text = txtNumber.Text & "0"

    End Sub
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtNumber.Text = ""
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Val(txtNumber.Text) > 0 Then
            ' The text holds one to three digits that are not all zeros (deleting the first digit
            ' can leave "0"), so min and originalMinutes get a value from 1 to 999.
            frmFootTickleSelector.min = txtNumber.Text
            frmFootTickleSelector.originalMinutes = txtNumber.Text
            Dim minString As String
            ' Only values below 10 are padded, so 5 shows as "05:00", 45 as "45:00" and 120 as
            ' "120:00".
            If frmFootTickleSelector.min < 10 Then
                minString = "0" & frmFootTickleSelector.min.ToString
            Else
                minString = frmFootTickleSelector.min.ToString
            End If
            frmFootTickleSelector.lblCountdown.Text = minString & ":00"
            ' Must be set before Me.Close, because that call raises FormClosing with
            ' CloseReason.UserClosing, and an unset flag would restart the application.
            userEnterPressed = True
            Me.Close()
        Else : MsgBox("You must enter a number for minutes", MsgBoxStyle.Critical, "Enter number of minutes")
        End If
    End Sub

    Private Sub frmSessionTimeLimit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The box starts empty and focused, and Save and 0 stay disabled until TextChanged sees a
        ' digit.
        txtNumber.Text = ""
        txtNumber.Select()
        btnSave.Enabled = False
        btn0.Enabled = False
    End Sub
    Private Sub frmSessionTimeLimit_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' A user close with no save restarts the whole application instead of returning to the
        ' caller with no minutes set.
        If e.CloseReason = CloseReason.UserClosing And Not userEnterPressed Then Application.Restart()
    End Sub

    Private Sub txtNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumber.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' btnSave_Click sets userEnterPressed only when it saves: the button is disabled while
            ' the box is empty, and closing then still restarts.
            btnSave.PerformClick()
        End If
    End Sub
    '
    ' The below code stops the user from making bad entries into the textbox 
    Private Sub txtNumber_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumber.KeyPress
        ' With the box empty, a typed 0 is swallowed, matching the disabled btn0, while Backspace
        ' passes through.
        If txtNumber.TextLength = 0 Then
            If Not Asc(e.KeyChar) = Keys.Back Then
                If Asc(e.KeyChar) = Keys.D0 Then e.Handled = True   'typed 0 when nothing else in the box 
            End If
        End If
        ' Backspace is always allowed; any other character outside '0'..'9' is swallowed.
        If Not Asc(e.KeyChar) = Keys.Back Then
            If Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9 Then 'the value entered must be in the range 0 to 9
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub txtNumber_TextChanged(sender As Object, e As EventArgs) Handles txtNumber.TextChanged
        ' Save and 0 become available as soon as the box holds any text, and are disabled again
        ' when it is emptied by Clear or Backspace.
        If txtNumber.TextLength > 0 Then
            btnSave.Enabled = True
            btn0.Enabled = True
        Else
            btnSave.Enabled = False
            btn0.Enabled = False
        End If
    End Sub


End Class
