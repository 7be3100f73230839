' Stand-in for System.Speech.Synthesis (the Windows speech synthesizer), which Mono does not have.
' There is no sound device here: each text it is asked to speak is written, with the voice, to
' standard output as one line "[speech <voice>] <text>".
' Form1.HudEventsAndTranslation.vb also imports System.Speech.Synthesis.TtsEngine and uses nothing from it; an Imports
' that resolves to nothing is only a warning (BC40056), so that namespace is not made here.
Imports System.Collections.ObjectModel
Imports System.Globalization

Namespace System.Speech.Synthesis

    Public Class VoiceInfo
        Private ReadOnly _name As String

        Friend Sub New(ByVal name As String)
            _name = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property
    End Class

    Public Class InstalledVoice
        Private ReadOnly _voiceInfo As VoiceInfo

        Friend Sub New(ByVal voiceInfo As VoiceInfo)
            _voiceInfo = voiceInfo
        End Sub

        Public ReadOnly Property VoiceInfo As VoiceInfo
            Get
                Return _voiceInfo
            End Get
        End Property
    End Class

    Public Class SpeechSynthesizer

        ' The one voice this stand-in has.
        Private Const OnlyVoice As String = "Console Voice"

        Private _voice As String = OnlyVoice
        Private _volume As Integer = 100
        Private _rate As Integer = 0

        ' 0 to 100, as the real synthesizer.
        Public Property Volume As Integer
            Get
                Return _volume
            End Get
            Set(ByVal value As Integer)
                If value < 0 Or value > 100 Then Throw New ArgumentOutOfRangeException("value")
                _volume = value
            End Set
        End Property

        ' -10 to 10, as the real synthesizer.
        Public Property Rate As Integer
            Get
                Return _rate
            End Get
            Set(ByVal value As Integer)
                If value < -10 Or value > 10 Then Throw New ArgumentOutOfRangeException("value")
                _rate = value
            End Set
        End Property

        Public Function GetInstalledVoices() As ReadOnlyCollection(Of InstalledVoice)
            Return New ReadOnlyCollection(Of InstalledVoice)(New List(Of InstalledVoice) From {New InstalledVoice(New VoiceInfo(OnlyVoice))})
        End Function

        Public Function GetInstalledVoices(ByVal culture As CultureInfo) As ReadOnlyCollection(Of InstalledVoice)
            Return GetInstalledVoices()
        End Function

        ' Like the real one, a name that is not an installed voice is refused.
        Public Sub SelectVoice(ByVal name As String)
            If name <> OnlyVoice Then Throw New ArgumentException("Cannot set voice. No matching voice is installed or the voice was disabled.", "name")
            _voice = name
        End Sub

        Public Sub SpeakAsync(ByVal textToSpeak As String)
            Console.Out.WriteLine("[speech " & _voice & "] " & textToSpeak)
            Console.Out.Flush()
        End Sub

        ' Nothing is queued, so there is nothing to cancel.
        Public Sub SpeakAsyncCancelAll()
        End Sub
    End Class

End Namespace
