' Stand-in for SpeechLib, the COM type library of the Windows speech engine, which can't be had
' here. It holds only the members that the program calls, and hands the speaking on to espeak-ng:
' the voices are those that "espeak-ng --voices=en" lists, and each spoken text is also written to
' standard output as "<voice description>: <text>".
Imports System.Collections.Generic
Imports System.Diagnostics

Namespace SpeechLib

    Public Enum SpeechVoiceSpeakFlags
        SVSFDefault = 0
    End Enum

    Public Interface ISpeechObjectToken
        Function GetDescription(Optional Locale As Integer = 0) As String
    End Interface

    Public Interface ISpeechObjectTokens
        ReadOnly Property Count As Integer
        Function Item(Index As Integer) As ISpeechObjectToken
    End Interface

    ' One espeak-ng voice: its VoiceName describes it, its File column chooses it for espeak-ng -v.
    Friend Class SpObjectToken
        Implements ISpeechObjectToken

        Friend ReadOnly Name As String
        Friend ReadOnly File As String

        Friend Sub New(name As String, file As String)
            Me.Name = name
            Me.File = file
        End Sub

        Public Function GetDescription(Optional Locale As Integer = 0) As String Implements ISpeechObjectToken.GetDescription
            Return Name
        End Function
    End Class

    Friend Class SpObjectTokens
        Implements ISpeechObjectTokens

        Private ReadOnly tokens As New List(Of ISpeechObjectToken)

        Friend Sub New(espeakVoiceList As String)
            ' Skips the heading line; each row holds Pty, Language, Age/Gender, VoiceName, File.
            Dim lines = espeakVoiceList.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            For i = 1 To lines.Length - 1
                Dim columns = lines(i).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                If columns.Length >= 5 Then tokens.Add(New SpObjectToken(columns(3), columns(4)))
            Next
        End Sub

        Public ReadOnly Property Count As Integer Implements ISpeechObjectTokens.Count
            Get
                Return tokens.Count
            End Get
        End Property

        Public Function Item(Index As Integer) As ISpeechObjectToken Implements ISpeechObjectTokens.Item
            Return tokens(Index)
        End Function
    End Class

    Public Class SpVoice

        Public Property Voice As ISpeechObjectToken

        Public Function GetVoices(Optional RequiredAttributes As String = "", Optional OptionalAttributes As String = "") As ISpeechObjectTokens
            Try
                Return New SpObjectTokens(RunEspeak("--voices=en"))
            Catch ex As ComponentModel.Win32Exception
                ' espeak-ng is not installed: no voices.
                Return New SpObjectTokens("")
            End Try
        End Function

        Public Function Speak(Text As String, Optional Flags As SpeechVoiceSpeakFlags = SpeechVoiceSpeakFlags.SVSFDefault) As Integer
            Dim token = DirectCast(Voice, SpObjectToken)
            Console.WriteLine(token.Name & ": " & Text)
            RunEspeak("-v " & token.File & " """ & Text.Replace("""", "") & """")
            Return 0
        End Function

        ' Runs espeak-ng to its end and gives back what it printed.
        Private Shared Function RunEspeak(arguments As String) As String
            Dim info As New ProcessStartInfo("espeak-ng", arguments) With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            Using espeak = Process.Start(info)
                ' What it reports of the sound device goes no further; both are too short to fill a pipe.
                Dim output = espeak.StandardOutput.ReadToEnd()
                espeak.StandardError.ReadToEnd()
                espeak.WaitForExit()
                Return output
            End Using
        End Function
    End Class

End Namespace
