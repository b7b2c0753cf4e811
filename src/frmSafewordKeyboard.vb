''' <summary>
''' On-screen keyboard that builds a safeword and hands it to lblSafeword on frmFootTickleSelector.
''' Closing it any way other than save or Enter unticks chkSafeWord there. Letters are only
''' appended, so the word grows at the end and the caret is kept there after every key.
''' </summary>
Public Class frmSafewordKeyboard
    'Records pressing of enter (or save) so the safeword is kept when the form closes (by default the safeword checkbox is unticked when the form is closed)
    Dim userEnterPressed As Boolean

    ''' <summary>
    ''' After Clear the box is empty, so the next letter key is a capital again.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        'Clear the safeword textbox
        txtSafeword.Text = ""
        moveCursorToEndOfLine()
    End Sub

    ''' <summary>
    ''' Deletes only the last character, wherever the caret is, spaces included: "Abc " becomes "Abc".
    ''' </summary>
    Private Sub btnBackspace_Click(sender As Object, e As EventArgs) Handles btnBackspace.Click
        'Check the safeword texbox has enough characters to perform a backspace, else (safe) do nothing
        If txtSafeword.Text.Length <> 0 Then
            'Acticate the back space: delete the last charachter (even if they dropped the cursor somewhere else)
            txtSafeword.Text = txtSafeword.Text.Remove(txtSafeword.Text.Length - 1)
            'Return focus to end of text
            moveCursorToEndOfLine()
        End If
    End Sub

    ''' <summary>
    ''' userEnterPressed must be set before Close(), because FormClosing runs inside that call. Set
    ''' it later and a save would also untick the checkbox. An empty box is saved as an empty label.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        'Save the safeword to the main form (if pressed, return to the main form with safeword)
        frmFootTickleSelector.lblSafeword.Text = txtSafeword.Text
        'Record this action to prevent checkbox change behaviour on closing
        userEnterPressed = True
        'Quit the form
        Close()
    End Sub

    ''' <summary>
    ''' Each letter key uses this same rule: capital only when the box is empty, lower case
    ''' otherwise. Pressing Q, W, E gives "Qwe". The test is on length, so a leading space typed on
    ''' the physical keyboard makes the next key lower case. Text typed on the physical keyboard is
    ''' not case-forced. MaxLength 100 limits physical typing only, not these appends.
    ''' </summary>
    Private Sub btnQ_Click(sender As Object, e As EventArgs) Handles btnQ.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "Q"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "q"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnW_Click(sender As Object, e As EventArgs) Handles btnW.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "W"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "w"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnE_Click(sender As Object, e As EventArgs) Handles btnE.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "E"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "e"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnR_Click(sender As Object, e As EventArgs) Handles btnR.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "R"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "r"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnT_Click(sender As Object, e As EventArgs) Handles btnT.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "T"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "t"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnY_Click(sender As Object, e As EventArgs) Handles btnY.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "Y"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "y"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnU_Click(sender As Object, e As EventArgs) Handles btnU.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "U"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "u"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnI_Click(sender As Object, e As EventArgs) Handles btnI.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "I"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "i"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnO_Click(sender As Object, e As EventArgs) Handles btnO.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "O"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "o"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnP_Click(sender As Object, e As EventArgs) Handles btnP.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "P"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "p"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnA_Click(sender As Object, e As EventArgs) Handles btnA.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "A"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "a"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnS_Click(sender As Object, e As EventArgs) Handles btnS.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "S"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "s"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnD_Click(sender As Object, e As EventArgs) Handles btnD.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "D"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "d"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnF_Click(sender As Object, e As EventArgs) Handles btnF.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "F"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "f"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnG_Click(sender As Object, e As EventArgs) Handles btnG.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "G"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "g"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnH_Click(sender As Object, e As EventArgs) Handles btnH.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "H"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "h"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnJ_Click(sender As Object, e As EventArgs) Handles btnJ.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "J"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "j"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnK_Click(sender As Object, e As EventArgs) Handles btnK.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "K"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "k"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnL_Click(sender As Object, e As EventArgs) Handles btnL.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "L"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "l"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnZ_Click(sender As Object, e As EventArgs) Handles btnZ.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "Z"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "z"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnX_Click(sender As Object, e As EventArgs) Handles btnX.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "X"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "x"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnC_Click(sender As Object, e As EventArgs) Handles btnC.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "C"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "c"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnV_Click(sender As Object, e As EventArgs) Handles btnV.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "V"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "v"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnB_Click(sender As Object, e As EventArgs) Handles btnB.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "B"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "b"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnN_Click(sender As Object, e As EventArgs) Handles btnN.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "N"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "n"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub

    Private Sub btnM_Click(sender As Object, e As EventArgs) Handles btnM.Click
        If txtSafeword.Text.Length = 0 Then
            'First character?, use capitals if yes
            txtSafeword.Text += "M"
        Else
            'Additional, use lower case if yes
            txtSafeword.Text += "m"
        End If

        'Return focus to end of text
        moveCursorToEndOfLine()
    End Sub


    ''' <summary>
    ''' Focuses the box on opening so the physical keyboard works without a click first.
    ''' </summary>
    Private Sub frmSafewordKeyboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Make sure user can type (focus on box on load).
        txtSafeword.Select()
    End Sub

    ''' <summary>
    ''' Calling Close() from btnSave_Click also raises this with CloseReason.UserClosing, so the
    ''' reason alone cannot tell save from the close box. userEnterPressed is the only thing that
    ''' separates them. Other close reasons, such as Windows shutting down, leave the checkbox
    ''' alone.
    ''' </summary>
    Private Sub frmSafewordKeyboard_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'So, upon closing the form when enter is not pressed, and instead the cross is, disconnect the checkbox, as it is nolonger relevant
        If (e.CloseReason = CloseReason.UserClosing And userEnterPressed = False) Then
            ' Unticks the main form's safeword option, since no word was confirmed. Any text typed
            ' here is dropped, and lblSafeword keeps whatever it held before.
            frmFootTickleSelector.chkSafeWord.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking a key moves focus onto that button. Focus() puts it back so Enter keeps reaching
    ''' txtSafeword_KeyDown. Setting Text puts the caret at the start, so SelectionStart = Length
    ''' moves it after the last character.
    ''' </summary>
    Private Sub moveCursorToEndOfLine()
        'Return focus to end of text
        txtSafeword.Focus()
        ' For "Qwe" the caret goes to position 3, just after the "e".
        txtSafeword.SelectionStart = txtSafeword.Text.Length
    End Sub

    Private Sub txtSafeword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSafeword.KeyDown
        'If keyboard enter is pressed while in text box, safe and close
        If e.KeyCode = Keys.Enter Then
            'Disconnect checkbox change when form is closed
            userEnterPressed = True
            ' PerformClick runs btnSave_Click, which copies the text, sets the flag and closes the
            ' form. Enter therefore behaves exactly like the save key.
            btnSave.PerformClick()
        End If
    End Sub

    Private Sub txtSafeword_TextChanged(sender As Object, e As EventArgs) Handles txtSafeword.TextChanged

    End Sub
End Class
