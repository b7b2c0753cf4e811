Imports System.Text
Imports System.Security.Cryptography
''' <summary>
''' Guides the user through registering: a machine serial is made from name, email and install data,
''' and a registration code typed back in is checked against a key derived from those same values.
''' </summary>
Public Class frmRegisterApplication
    ''' <summary>
    ''' Restores the saved name, email and code, records the first-install time once, and sizes the
    ''' form by whether a serial is shown. Missing registry values come back as Nothing, which VB
    ''' compares equal to "", so an absent value takes the blank branch.
    ''' </summary>
    Private Sub frmRegisterApplication_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim strName As String
        Dim strEmail As String
        Dim strRegistrationCode As String


        strName = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Name", Nothing)
        strEmail = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Email", Nothing)
        strRegistrationCode = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Registration", Nothing)

        ' OriginalInstall is written only when absent, so it stays fixed and keeps the serial from
        ' getSerialID stable across later runs.
        If CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "OriginalInstall", Nothing)) = "" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "OriginalInstall", DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss"))
        End If


        ' Name and email are restored only as a pair; if either is missing, both boxes are
        ' cleared.
        If strName <> "" And strEmail <> "" Then
            txtName.Text = strName
            txtEmail.Text = strEmail
        Else
            txtName.Text = ""
            txtEmail.Text = ""
        End If

        If strRegistrationCode <> "" Then
            txtRegistrationCode.Text = strRegistrationCode
        Else
            txtRegistrationCode.Text = ""
        End If

        ' The result is not used here; the call runs the same check as btnRegister against the
        ' restored values.
        validateKey(strRegistrationCode)

        ' 460 is the collapsed height with only the first step visible; 660 also shows the later
        ' steps, matching txtSerial_TextChanged.
        If txtSerial.Text = "" Then
            Me.Size = New Size(677, 460)
        Else
            Me.Size = New Size(677, 660)
        End If
        lnkURL.Links.Add(16, 44, "https://www.TelroRel.uk/ticklr/registration")


    End Sub
#Region "Buttons"
    Private Sub btnCopyToClipboard_Click(sender As Object, e As EventArgs) Handles btnCopySerialToClipboard.Click
        Dim strData As String
        ' The request text pairs the serial with the name and email, since validateKey derives the
        ' expected code from all three.
        strData = "Please send me a registration key for Ticklr" & vbNewLine & vbNewLine & "Name: " & txtName.Text & vbNewLine & "Email: " & txtEmail.Text & vbNewLine & "Serial: " & txtSerial.Text
        MsgBox("The following information has been copied to the clipboard" & vbNewLine & vbNewLine & "-------------------------------------------------------------------------------" & vbNewLine & strData & vbNewLine & "-------------------------------------------------------------------------------" & vbNewLine & vbNewLine & "Please paste this into the registration form on the TelroRel UK website at https://www.telrorel.uk/ticklr/registration.", vbInformation, "Details copied to clipboard")
        My.Computer.Clipboard.SetText(strData)
    End Sub

    Private Sub btnGetSerialNumber_Click(sender As Object, e As EventArgs) Handles btnGetSerialNumber.Click
        ' getSerialID is hashed here and hashed again inside formatKey, giving a 39-character
        ' grouped serial.
        txtSerial.Text = formatKey(GetMD5(getSerialID))
        ' Name and email are saved now so they are restored alongside the serial on the next load.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Name", txtName.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Email", txtEmail.Text)

    End Sub

    Private Sub btnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click
        ' The code is checked against the current name, email and serial boxes; details are saved
        ' only on a match, so a failed attempt leaves the registry untouched.
        If validateKey(txtRegistrationCode.Text) Then
            MsgBox("Application is Registered. Thank you for your purchase", vbInformation, "Application Registered")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Name", txtName.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Email", txtEmail.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "Registration", txtRegistrationCode.Text)
            frmFootTickleSelector.Show()
            Me.Hide()
        Else
            MsgBox("Incorrect registration code, please check and try again", vbCritical, "Incorrect Registration Code")

        End If

    End Sub

    Private Sub btnCopyEmail_Click(sender As Object, e As EventArgs)
        Dim strData As String
        strData = "ticklr@telrorel.uk"
        My.Computer.Clipboard.SetText(strData)
        MsgBox("'" & strData & "' has been copied to the clipboard." & vbNewLine & vbNewLine & "Please paste this into your email", vbInformation, "Email address copied to clipboard")


    End Sub

#End Region

#Region "Text Fields"
    ''' <summary>
    ''' Empty serial hides every later step and the registration controls and collapses the form;
    ''' any serial shows them all and expands it.
    ''' </summary>
    Private Sub txtSerial_TextChanged(sender As Object, e As EventArgs) Handles txtSerial.TextChanged
        If txtSerial.Text = "" Then
            btnCopySerialToClipboard.Visible = False
            lblStep2Details.Visible = False
            lnkURL.Visible = False
            lblStep4Details.Visible = False
            lblStep5Details.Visible = False
            lblStep6Details.Visible = False

            lblStep2.Visible = False
            lblStep3.Visible = False
            lblStep4.Visible = False
            lblStep5.Visible = False
            lblStep6.Visible = False

            lblRegistrationCode.Visible = False
            txtRegistrationCode.Visible = False
            btnRegister.Visible = False
            Me.Size = New Size(677, 460)
        Else
            btnCopySerialToClipboard.Visible = True
            lblStep2Details.Visible = True
            lnkURL.Visible = True
            lblStep4Details.Visible = True
            lblStep5Details.Visible = True
            lblStep6Details.Visible = True

            lblStep2.Visible = True
            lblStep3.Visible = True
            lblStep4.Visible = True
            lblStep5.Visible = True
            lblStep6.Visible = True

            lblRegistrationCode.Visible = True
            txtRegistrationCode.Visible = True
            btnRegister.Visible = True
            Me.Size = New Size(677, 660)
        End If
    End Sub

    Private Sub txtEmail_TextChanged(sender As Object, e As EventArgs) Handles txtEmail.TextChanged
        ' validateName and validateEmail return the strings "True" or "False", which CBool turns
        ' back into Booleans.
        If CBool(validateName(txtName.Text)) And CBool(validateEmail(txtEmail.Text)) Then
            btnGetSerialNumber.Enabled = True
        Else
            btnGetSerialNumber.Enabled = False
        End If
        ' Editing name or email clears the serial, since a code issued for the old details would
        ' no longer match.
        txtSerial.Text = ""
    End Sub

    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        If CBool(validateName(txtName.Text)) And CBool(validateEmail(txtEmail.Text)) Then
            btnGetSerialNumber.Enabled = True
        Else
            btnGetSerialNumber.Enabled = False
        End If
        txtSerial.Text = ""
    End Sub


    Private Sub txtRegistrationCode_TextChanged(sender As Object, e As EventArgs) Handles txtRegistrationCode.TextChanged
        ' 39 is the length of any formatKey result: 8 groups of 4 hex characters plus 7 dashes.
        If txtRegistrationCode.TextLength = 39 Then
            btnRegister.Enabled = True
        Else
            btnRegister.Enabled = False
        End If
    End Sub
#End Region

#Region "underlying functions"
    Public Function validateEmail(emailAddress As String) As String
        Dim str As String = txtName.Text
        Dim strEmail As String = txtEmail.Text
        ' Only checks that an "@" and a "." are both present, so "a@b." passes.
        If strEmail.Contains("@") And strEmail.Contains(".") Then
            validateEmail = True
        Else
            validateEmail = False
        End If
    End Function
    ''' <summary>
    ''' Any non-empty name passes, including one made only of spaces.
    ''' </summary>
    Public Function validateName(name As String) As String
        If name.Length > 0 Then
            validateName = True
        Else
            validateName = False
        End If
    End Function

    Public Function getSerialID()
        ' Concatenates the first-install timestamp with the computer name, so the serial differs
        ' per machine and per install.
        getSerialID = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr", "OriginalInstall", Nothing)) & Environment.MachineName

    End Function

    ''' <summary>
    ''' Returns the MD5 of Source as 32 lowercase hex characters, two per byte. Bytes come from the
    ''' platform's default encoding, so non-ASCII text may hash differently under another code page.
    ''' </summary>
    Public Function GetMD5(Source As String) As String
        Dim sb As New StringBuilder()
        Dim arr() As Byte
        arr = System.Text.Encoding.Default.GetBytes(Source)
        arr = System.Security.Cryptography.MD5.Create().ComputeHash(arr)
        For i As Integer = 0 To arr.Length - 1 Step 1
            sb.Append(arr(i).ToString("x2"))
        Next i
        GetMD5 = sb.ToString()
    End Function

    ''' <summary>
    ''' Hashes the input again rather than formatting it directly, then splits the 32 hex characters
    ''' into groups of 4 joined by dashes and uppercases them, e.g. "D41D-8CD9-…" style, 39
    ''' characters long.
    ''' </summary>
    Public Function formatKey(inputString As String) As String
        Dim md5Result As String
        Dim serialResult As String = ""
        md5Result = GetMD5(inputString)
        For i As Integer = 0 To md5Result.Length - 1 Step 4
            ' The first group gets no leading dash; each later group is prefixed with one.
            If serialResult = "" Then
                serialResult = serialResult & md5Result.Substring(i, 4)
            Else
                serialResult = serialResult & "-" & md5Result.Substring(i, 4)
            End If
        Next i
        formatKey = serialResult.ToUpper
    End Function

    Public Function validateKey(key As String) As String
        Dim strName As String
        Dim strEmail As String
        Dim strSerial As String
        Dim keyConstruct As String
        Dim generatedKey As String

        ' Each field is hashed to 32 hex characters and the three are joined into a 96-character
        ' string, which formatKey hashes once more.
        strName = GetMD5(txtName.Text)
        strEmail = GetMD5(txtEmail.Text)
        strSerial = GetMD5(txtSerial.Text)
        keyConstruct = strName & strEmail & strSerial

        generatedKey = formatKey(keyConstruct)

        ' The comparison is case-sensitive against the registration-code box, so a key typed in
        ' lowercase does not match the uppercase result.
        If generatedKey = txtRegistrationCode.Text Then
            validateKey = True
        Else
            validateKey = False
        End If
    End Function

#End Region

    ''' <summary>
    ''' Starts whatever is stored as the clicked link's data, which is the address added in the Load
    ''' handler.
    ''' </summary>
    Private Sub lnkURL_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkURL.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString())
    End Sub


End Class
