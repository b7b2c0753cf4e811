Imports System.Linq
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit
Imports App = FootTickleSelector.My.MyProject

Public Class RegistrationTests
    ''' <summary>
    ''' The same key the main window reads the registered name and email from.
    ''' </summary>
    Private Const Key = "HKEY_CURRENT_USER\Software\TelroRelUK\Ticklr"

    ''' <summary>
    ''' Resets name, email and registration code before showing the shared window, so each test
    ''' starts unregistered with the given details.
    ''' </summary>
    Private Shared Function OpenWindow(Optional name As String = "", Optional email As String = "") As frmRegisterApplication
        Registry.SetValue(Key, "Name", name)
        Registry.SetValue(Key, "Email", email)
        Registry.SetValue(Key, "Registration", "")
        Dim window = App.Forms.frmRegisterApplication
        window.Show()
        Return window
    End Function

    <Fact>
    Public Sub StartRecordsFirstInstallAndFillsSavedDetails()
        ' Deleting the tree removes OriginalInstall, so the load must write it. The check covers
        ' only its shape, year/month/day followed by hour:minute:second in digits.
        Registry.CurrentUser.DeleteSubKeyTree("Software\TelroRelUK", False)
        Registry.SetValue(Key, "Registration", "ABCD")
        Ui.Run(Sub(ui)
                   Dim window = OpenWindow("Ann", "ann@example.org")
                   Assert.Matches("^\d{4}/\d\d/\d\d \d\d:\d\d:\d\d$", CStr(Registry.GetValue(Key, "OriginalInstall", Nothing)))
                   Assert.Equal("Ann", window.txtName.Text)
                   Assert.Equal("ann@example.org", window.txtEmail.Text)
                   ' A saved name and a full email enable the button as soon as the window loads.
                   Assert.True(window.btnGetSerialNumber.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub GetSerialNumberNeedsNameAndFullEmail()
        Ui.Run(Sub(ui)
                   Dim window = OpenWindow()
                   ' Each entry fails one rule: an email without @, an email without a dot after
                   ' the @, and an empty name.
                   For Each entry In {({"Ann", "annexample.org"}), ({"Ann", "ann@example"}), ({"", "ann@example.org"})}
                       window.txtName.Text = entry(0)
                       window.txtEmail.Text = entry(1)
                       Assert.False(window.btnGetSerialNumber.Enabled, String.Join(" ", entry))
                   Next
                   window.txtName.Text = "Ann"
                   window.txtEmail.Text = "ann@example.org"
                   Assert.True(window.btnGetSerialNumber.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub GetSerialNumberShowsSerialAndTheNextSteps()
        Ui.Run(Sub(ui)
                   Dim window = OpenWindow()
                   window.txtName.Text = "Bob"
                   window.txtEmail.Text = "bob@example.org"
                   Assert.False(window.btnRegister.Visible)
                   window.btnGetSerialNumber.PerformClick()
                   ' A serial has eight groups of four uppercase hex digits joined by seven
                   ' hyphens, 8 × 4 + 7 = 39 characters.
                   Assert.Matches("^([0-9A-F]{4}-){7}[0-9A-F]{4}$", window.txtSerial.Text)
                   ' Getting a serial also saves the entered name and email.
                   Assert.Equal("Bob", Registry.GetValue(Key, "Name", Nothing))
                   Assert.Equal("bob@example.org", Registry.GetValue(Key, "Email", Nothing))
                   ' Getting a serial also reveals step 6, the code box and Register, and the
                   ' window grows to 660 pixels high.
                   Assert.True(window.lblStep6.Visible And window.txtRegistrationCode.Visible And window.btnRegister.Visible)
                   Assert.Equal(660, window.Height)
               End Sub)
    End Sub

    <Fact>
    Public Sub CopyToClipboardShowsAndCopiesTheRequest()
        Ui.Run(Sub(ui)
                   Dim window = OpenWindow("Cat", "cat@example.org")
                   window.btnGetSerialNumber.PerformClick()
                   ' The request shown in the single message box must also end the clipboard text.
                   window.btnCopySerialToClipboard.PerformClick()
                   Dim request = "Name: Cat" & vbNewLine & "Email: cat@example.org" & vbNewLine & "Serial: " & window.txtSerial.Text
                   Assert.Contains(request, ui.Messages.Single())
                   Assert.EndsWith(request, Clipboard.GetText())
               End Sub)
    End Sub

    <Fact>
    Public Sub RegisterRefusesAWrongCode()
        Ui.Run(Sub(ui)
                   Dim window = OpenWindow("Dan", "dan@example.org")
                   window.btnGetSerialNumber.PerformClick()
                   ' Register stays disabled until the code reaches 39 characters, the length of a
                   ' serial. 38 is one short.
                   window.txtRegistrationCode.Text = New String("A"c, 38)
                   Assert.False(window.btnRegister.Enabled)
                   window.txtRegistrationCode.Text = New String("A"c, 39)
                   ' A wrong code gives exactly one message, saves nothing and leaves the window
                   ' open.
                   window.btnRegister.PerformClick()
                   Assert.StartsWith("Incorrect registration code", ui.Messages.Single())
                   Assert.Equal("", Registry.GetValue(Key, "Registration", Nothing))
                   Assert.True(window.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub LinkCarriesTheRegistrationPage()
        Ui.Run(Sub(ui)
                   ' The label carries exactly one link. Its data is the registration page, and
                   ' the link's span of the label text, once trimmed, must show that same address.
                   Dim link = OpenWindow().lnkURL.Links.Cast(Of LinkLabel.Link).Single()
                   Assert.Equal("https://www.TelroRel.uk/ticklr/registration", link.LinkData)
                   Assert.Equal(link.LinkData, App.Forms.frmRegisterApplication.lnkURL.Text.Substring(link.Start, link.Length).Trim())
               End Sub)
    End Sub
End Class
