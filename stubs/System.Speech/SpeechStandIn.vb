' Stand-in for the speech device (System.Speech), which Mono does not have. It holds only the
' members that the program calls: the recognizer is created and disposed and hears nothing, and
' the synthesizer writes what it would say to standard output.

Namespace System.Speech.Recognition
    Public Class SpeechRecognitionEngine
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace

Namespace System.Speech.Synthesis
    Public Enum VoiceGender
        Female = 2
    End Enum

    Public Class SpeechSynthesizer
        Implements IDisposable

        'Standard output has one voice, so the hint changes nothing.
        Public Sub SelectVoiceByHints(gender As VoiceGender)
        End Sub

        Public Sub Speak(textToSpeak As String)
            Console.WriteLine(textToSpeak)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
