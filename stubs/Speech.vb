' Stand-in for SpeechLib, the Windows speech engine (SAPI): there is none here. Each sentence it is
' given is written with its rate as a line on standard output and, where espeak-ng is installed,
' spoken by it (asynchronously when asked so).
Namespace Global.SpeechLib
    Public Enum SpeechVoiceSpeakFlags
        SVSFlagsAsync = 1
    End Enum
    Public Class SpObjectToken
        Public ReadOnly Property Id As String
        Public Sub New(ByVal id As String)
            Me.Id = id
        End Sub
    End Class
    Public Class ISpeechObjectTokens
        Private ReadOnly tokens As SpObjectToken()
        Public Sub New(ByVal tokens As SpObjectToken())
            Me.tokens = tokens
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return tokens.Length
            End Get
        End Property
        Public Function Item(ByVal index As Integer) As SpObjectToken
            Return tokens(index)
        End Function
    End Class
    Public Interface SpVoice
        Property Rate As Integer
        Property Voice As SpObjectToken
        Function GetVoices(Optional ByVal RequiredAttributes As String = "", Optional ByVal OptionalAttributes As String = "") As ISpeechObjectTokens
        Function Speak(ByVal Text As String, ByVal Flags As SpeechVoiceSpeakFlags) As Integer
    End Interface
    Public Class SpVoiceClass
        Implements SpVoice
        ' The engine's one voice: espeak-ng's Mandarin, for the program speaks Chinese.
        Private Shared ReadOnly Voices As SpObjectToken() = {New SpObjectToken("cmn")}
        Private streams As Integer
        Public Property Rate As Integer Implements SpVoice.Rate
        Public Property Voice As SpObjectToken = Voices(0) Implements SpVoice.Voice
        Public Function GetVoices(Optional ByVal RequiredAttributes As String = "", Optional ByVal OptionalAttributes As String = "") As ISpeechObjectTokens Implements SpVoice.GetVoices
            Return New ISpeechObjectTokens(Voices)
        End Function
        Public Function Speak(ByVal Text As String, ByVal Flags As SpeechVoiceSpeakFlags) As Integer Implements SpVoice.Speak
            streams += 1
            Console.WriteLine("speech (rate " & Rate & "): " & Text)
            ' SAPI rates run from -10 (a third of the normal speed) to 10 (three times it);
            ' espeak-ng speaks 175 words a minute by default and takes 80 to 450.
            Dim speed As Integer = Math.Max(80, Math.Min(450, CInt(175 * 3 ^ (Rate / 10))))
            Try
                Dim info As New ProcessStartInfo("espeak-ng", "--stdin -v " & If(Voice Is Nothing, Voices(0), Voice).Id & " -s " & speed) With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardError = True}
                Dim espeak As Process = Process.Start(info)
                ' Its complaints (no sound card on a virtual machine) are dropped.
                espeak.BeginErrorReadLine()
                Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Text)
                espeak.StandardInput.BaseStream.Write(bytes, 0, bytes.Length)
                espeak.StandardInput.Close()
                If (Flags And SpeechVoiceSpeakFlags.SVSFlagsAsync) = 0 Then espeak.WaitForExit()
            Catch ex As Exception
                ' No espeak-ng here: the line above is all.
            End Try
            Return streams
        End Function
    End Class
End Namespace
