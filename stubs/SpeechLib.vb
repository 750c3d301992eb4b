' Stand-in for SpeechLib, the SAPI 5 COM interop that read.vb speaks through; Mono has no SAPI and no COM.
' A plain speech engine: Speak blocks until the text is spoken, writing each word to standard output
' at a pace set by Rate; Pause holds it between words and Resume goes on where it stopped.
Namespace SpeechLib

    Public Interface SpVoice
        Function Speak(ByVal Text As String, Optional ByVal Flags As Integer = 0) As Integer
        Sub Pause()
        Sub [Resume]()
        Property Rate As Integer
    End Interface

    Public Class SpVoiceClass
        Implements SpVoice

        Private ReadOnly running As New Threading.ManualResetEvent(True)

        ''' <summary>SAPI's rate, -10 (slowest) to 10 (fastest); 0 is a word every 300 ms.</summary>
        Public Property Rate As Integer Implements SpVoice.Rate

        Public Function Speak(ByVal Text As String, Optional ByVal Flags As Integer = 0) As Integer Implements SpVoice.Speak
            For Each word In Text.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                running.WaitOne()
                Console.WriteLine(word)
                Threading.Thread.Sleep(CInt(300 / Math.Pow(3, Rate / 10)))
            Next
            Return 0
        End Function

        Public Sub Pause() Implements SpVoice.Pause
            running.Reset()
        End Sub

        Public Sub [Resume]() Implements SpVoice.Resume
            running.Set()
        End Sub
    End Class
End Namespace
