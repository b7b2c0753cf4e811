''' <summary>
''' Shows a number pad that collects a one- or two-digit maximum-minutes value and writes it into
''' lblMinutesMax on frmFootTickleSelector. Digit buttons and typed keys both feed txtNumber.
''' TextChanged keeps Save and 0 disabled while the box is empty, so no value can start with zero.
''' Save reads lblMinutesMin from the same selector form and offers to raise a too-small entry to
''' that minimum before closing.
''' </summary>
Public Class frmNumberPadMinMax

    ''' <summary>
    ''' Each digit handler appends its digit only while fewer than two characters are present, so
    ''' pad entry tops out at 99; e.g. clicking 4 then 7 gives "47", and a third click does nothing.
    ''' </summary>
    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn1.Click
        If Me.txtNumber.TextLength < 2 Then
            Me.txtNumber.Text = Me.txtNumber.Text & "1"
        End If
    End Sub

    Private Sub btn2_Click(sender As Object, e As EventArgs) Handles btn2.Click
        If Me.txtNumber.TextLength < 2 Then
            Me.txtNumber.Text = Me.txtNumber.Text & "2"
        End If
    End Sub

    Private Sub btn3_Click(sender As Object, e As EventArgs) Handles btn3.Click
        If Me.txtNumber.TextLength < 2 Then
            Me.txtNumber.Text = Me.txtNumber.Text & "3"
        End If
    End Sub

    Private Sub btn4_Click(sender As Object, e As EventArgs) Handles btn4.Click
        If Me.txtNumber.TextLength < 2 Then
            Me.txtNumber.Text = Me.txtNumber.Text & "4"
        End If
    End Sub

    Private Sub btn5_Click(sender As Object, e As EventArgs) Handles btn5.Click
        If Me.txtNumber.TextLength < 2 Then
            Me.txtNumber.Text = Me.txtNumber.Text & "5"
        End If
    End Sub

    Private Sub btn6_Click(sender As Object, e As EventArgs) Handles btn6.Click
        If Me.txtNumber.TextLength < 2 Then
            Me.txtNumber.Text = Me.txtNumber.Text & "6"
        End If
    End Sub

    Private Sub btn7_Click(sender As Object, e As EventArgs) Handles btn7.Click
        If Me.txtNumber.TextLength < 2 Then
            Me.txtNumber.Text = Me.txtNumber.Text & "7"
        End If
    End Sub

    Private Sub btn8_Click(sender As Object, e As EventArgs) Handles btn8.Click
        If Me.txtNumber.TextLength < 2 Then
            Me.txtNumber.Text = Me.txtNumber.Text & "8"
        End If
    End Sub

    Private Sub btn9_Click(sender As Object, e As EventArgs) Handles btn9.Click
        If Me.txtNumber.TextLength < 2 Then
            Me.txtNumber.Text = Me.txtNumber.Text & "9"
        End If
    End Sub

    ''' <summary>
    ''' Zero obeys the same two-character cap, but btn0 is disabled while the box is empty, so it
    ''' can only be a second digit, e.g. "30".
    ''' </summary>
    Private Sub btn0_Click(sender As Object, e As EventArgs) Handles btn0.Click
        If Me.txtNumber.TextLength < 2 Then
            Me.txtNumber.Text = Me.txtNumber.Text & "0"
        End If
    End Sub

    ''' <summary>
    ''' Emptying the box fires TextChanged, which disables Save and 0 again.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Me.txtNumber.Text = ""
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        'check text is not blank
        If Me.txtNumber.TextLength > 0 Then
            'check max number is not smaller than min number
            If Integer.Parse(frmFootTickleSelector.lblMinutesMin.Text) > Integer.Parse(txtNumber.Text) Then
                'check if user wants to set max to min
                Select Case MsgBox("The maximum minutes cannot be set to " & txtNumber.Text & " because the minimum minutes is set to " & frmFootTickleSelector.lblMinutesMin.Text & "." _
                & vbNewLine & vbNewLine & "Set the maximum minutes to " & frmFootTickleSelector.lblMinutesMin.Text & "?",
                vbYesNo + vbQuestion, "Invalid number for maximum minutes")
                    ' Yes copies the minimum into the maximum; e.g. a minimum of 20 with an entry
                    ' of 15 sets the maximum to 20.
                    Case vbYes
                        frmFootTickleSelector.lblMinutesMax.Text = frmFootTickleSelector.lblMinutesMin.Text
                        Me.Close()
                    ' Any other answer empties the box, and through TextChanged Save stays
                    ' disabled until a new digit is entered.
                    Case Else
                        'reset text box
                        txtNumber.Text = ""
                End Select

            Else
                'max set ok so update max value on main form and close child form
                frmFootTickleSelector.lblMinutesMax.Text = txtNumber.Text
                ' The form closes only on a valid entry or an accepted correction; a blank entry
                ' keeps it open.
                Me.Close()
            End If

        Else
            'if text blank send a msg to user
            MsgBox("You must enter a number for minutes", MsgBoxStyle.Critical, "Enter number of minutes")
        End If
    End Sub

    Private Sub frmNumberPadMinMax_Load(sender As Object, e As EventArgs) Handles Me.Load
        'prepare number text field
        txtNumber.Text = ""
        ' Focus goes to the box so typed digits and Enter reach its key handlers.
        txtNumber.Select()
        'disable btns save and  0
        btnSave.Enabled = False
        ' With the box empty, zero is blocked here for the pad and in KeyPress for the keyboard.
        btn0.Enabled = False
        ' The lower bound shown is the current minimum read from the selector form.
        lblTitle.Text = "Enter a number between " & frmFootTickleSelector.lblMinutesMin.Text & " and 99"
    End Sub

    ''' <summary>
    ''' Enter runs the same checks as clicking Save, including the blank-entry message.
    ''' </summary>
    Private Sub txtNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumber.KeyDown
        'allow user to press enter instead of clicking save btn
        If e.KeyCode = Keys.Enter Then btnSave.PerformClick()
    End Sub

    ''' <summary>
    ''' Key codes serve as character codes because Keys.D0 to Keys.D9 equal the codes of '0' to '9'
    ''' (48 to 57) and Keys.Back equals backspace (8).
    ''' </summary>
    Private Sub txtNumber_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumber.KeyPress
        'ensures only numbers allowed
        If txtNumber.TextLength = 0 Then
            ' Prevent typing 0 first
            If Not Asc(e.KeyChar) = Keys.Back Then
                ' A leading '0' is rejected here, because the range check below would otherwise
                ' let it through.
                If Asc(e.KeyChar) = Keys.D0 Then
                    ' if 0 then ban
                    e.Handled = True
                End If
            End If
        End If
        'This is the typical process of allowing only Numbers
        If Not Asc(e.KeyChar) = Keys.Back Then
            ' Any character outside '0' to '9' other than backspace is discarded, e.g. '-' or '.'.
            If Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Save and 0 are enabled exactly while text is present, whether it came from the pad or the
    ''' keyboard.
    ''' </summary>
    Private Sub txtNumber_TextChanged(sender As Object, e As EventArgs) Handles txtNumber.TextChanged
        'enable buttons 0 and save
        If Me.txtNumber.TextLength > 0 Then
            btnSave.Enabled = True
            btn0.Enabled = True
        Else
            btnSave.Enabled = False
            btn0.Enabled = False
        End If
    End Sub
End Class
