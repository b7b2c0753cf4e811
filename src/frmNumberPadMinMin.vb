''' <summary>
''' A two-digit number pad that sets the minimum minutes on frmFootTickleSelector. The digit buttons
''' and the filtered keyboard both feed txtNumber. TextChanged keeps Save and the zero button
''' disabled while the box is empty, which blocks a leading zero from the pad. Save, reached by the
''' button or the Enter key, checks the entry against the selector's maximum label before writing
''' the minimum label and closing.
''' </summary>
Public Class frmNumberPadMinMin
    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn1.Click
        ' The buttons cap the entry at two characters, so "4" then "7" gives "47" and a third
        ' press does nothing.
        If txtNumber.TextLength < 2 Then
            txtNumber.Text = txtNumber.Text & "1"
        End If
    End Sub
    Private Sub btn2_Click(sender As Object, e As EventArgs) Handles btn2.Click
        If txtNumber.TextLength < 2 Then
            txtNumber.Text = txtNumber.Text & "2"
        End If

    End Sub
    Private Sub btn3_Click(sender As Object, e As EventArgs) Handles btn3.Click
        If txtNumber.TextLength < 2 Then
            txtNumber.Text = txtNumber.Text & "3"
        End If

    End Sub
    Private Sub btn4_Click(sender As Object, e As EventArgs) Handles btn4.Click
        If txtNumber.TextLength < 2 Then
            txtNumber.Text = txtNumber.Text & "4"
        End If

    End Sub
    Private Sub btn5_Click(sender As Object, e As EventArgs) Handles btn5.Click
        If txtNumber.TextLength < 2 Then
            txtNumber.Text = txtNumber.Text & "5"
        End If

    End Sub
    Private Sub btn6_Click(sender As Object, e As EventArgs) Handles btn6.Click
        If txtNumber.TextLength < 2 Then
            txtNumber.Text = txtNumber.Text & "6"
        End If

    End Sub
    Private Sub btn7_Click(sender As Object, e As EventArgs) Handles btn7.Click
        If txtNumber.TextLength < 2 Then
            txtNumber.Text = txtNumber.Text & "7"
        End If

    End Sub
    Private Sub btn8_Click(sender As Object, e As EventArgs) Handles btn8.Click
        If txtNumber.TextLength < 2 Then
            txtNumber.Text = txtNumber.Text & "8"
        End If

    End Sub
    Private Sub btn9_Click(sender As Object, e As EventArgs) Handles btn9.Click
        If txtNumber.TextLength < 2 Then
            txtNumber.Text = txtNumber.Text & "9"
        End If

    End Sub
    Private Sub btn0_Click(sender As Object, e As EventArgs) Handles btn0.Click
        ' btn0 stays disabled until a first digit exists, so this only ever adds a trailing zero,
        ' as in "3" then "0" giving "30".
        If txtNumber.TextLength < 2 Then
            txtNumber.Text = txtNumber.Text & "0"
        End If

    End Sub
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Clearing raises TextChanged, which disables Save and the zero button again.
        txtNumber.Text = ""
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Integer.Parse would throw on empty text, so it is refused here.
        If txtNumber.TextLength > 0 Then

            ' Both labels must hold parsable integers. With the maximum at "30" and an entry of
            ' "45", the user is offered 30 instead.
            If Integer.Parse(frmFootTickleSelector.lblMinutesMax.Text) < Integer.Parse(txtNumber.Text) Then
                Dim msg = "The minimum minutes cannot be set to " & txtNumber.Text & " because the maximum minutes is set to " & frmFootTickleSelector.lblMinutesMax.Text & "." & vbNewLine & vbNewLine
                msg = msg & "Set the minimum minutes to " & frmFootTickleSelector.lblMinutesMax.Text & "?"

                If MsgBox(msg, vbYesNo + vbQuestion, "Invalid number for minimum minutes") = vbYes Then
                    ' Accepting sets the minimum equal to the maximum.
                    frmFootTickleSelector.lblMinutesMin.Text = frmFootTickleSelector.lblMinutesMax.Text
                    Me.Close()
                Else
                    ' Declining leaves the form open with an empty box for a new entry.
                    txtNumber.Text = ""
                End If
            Else
                ' An entry at or below the maximum is written as typed, for example "07" if that
                ' was keyed.
                frmFootTickleSelector.lblMinutesMin.Text = txtNumber.Text
                Me.Close()
            End If
        Else
            MsgBox("You must enter a number for minutes", vbCritical, "Enter number of minutes")
        End If
    End Sub
    Private Sub frmNumberPadMinMin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtNumber.Text = ""
        ' Focus goes to the box so keyboard input and Enter reach its handlers at once.
        txtNumber.Select()
        btnSave.Enabled = False
        btn0.Enabled = False
        ' The title reads the same maximum label that Save checks against.
        lblTitle.Text = "Enter a number between 1 and " & frmFootTickleSelector.lblMinutesMax.Text
    End Sub
    Private Sub txtNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumber.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes through the same Save logic as the button.
            btnSave.PerformClick()
        End If
    End Sub
    Private Sub txtNumber_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumber.KeyPress
        'Stops the user from enterin invalid characters
        If txtNumber.TextLength = 0 Then
            ' A zero typed into an empty box is refused, while Backspace always passes.
            If Asc(e.KeyChar) <> Keys.Back Then
                If Asc(e.KeyChar) = Keys.D0 Then
                    e.Handled = True
                End If
            End If
        End If

        ' Keys.D0 to Keys.D9 share codes 48 to 57 with the characters "0" to "9", and Keys.Back
        ' shares code 8 with backspace, so character codes can be compared with them directly.
        If Asc(e.KeyChar) <> Keys.Back Then
            ' Only the digits "0" to "9" are accepted from the keyboard.
            If Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9 Then
                e.Handled = True
            End If
        End If

    End Sub
    Private Sub txtNumber_TextChanged(sender As Object, e As EventArgs) Handles txtNumber.TextChanged
        If txtNumber.TextLength > 0 Then
            btnSave.Enabled = True
            btn0.Enabled = True
        Else
            btnSave.Enabled = False
            btn0.Enabled = False
        End If

    End Sub
End Class
