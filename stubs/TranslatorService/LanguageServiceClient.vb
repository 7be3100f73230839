' Stand-in for TranslatorService.LanguageServiceClient, the generated client of a translation web
' service that is gone. It translates nothing and calls no service: its answers come from its input.
'   Detect           tells a language from the letters of the text (a small rule of its own, below).
'   GetLanguageNames names codes from a small table (English names, whatever the locale); a code not
'                    in the table is named by the code itself.
'   Translate        returns the text marked with the target code: "[es] some text".
' The main project compiles this file, so the class lands in JABB_Lite.TranslatorService.

Namespace TranslatorService

    Public Class LanguageServiceClient
        Implements IDisposable

        Private Shared ReadOnly LanguageNames As New Dictionary(Of String, String) From {
            {"ar", "Arabic"}, {"de", "German"}, {"el", "Greek"}, {"en", "English"}, {"es", "Spanish"},
            {"fr", "French"}, {"he", "Hebrew"}, {"it", "Italian"}, {"ja", "Japanese"}, {"ko", "Korean"},
            {"nl", "Dutch"}, {"pt", "Portuguese"}, {"ru", "Russian"}, {"zh-CHS", "Chinese Simplified"}}

        ' The endpoint name chose the service's address from the program's configuration; there is
        ' no service, so it is not used.
        Public Sub New(ByVal endpointConfigurationName As String)
        End Sub

        ' The first letter that belongs to a script or accent of the rule decides; text with none
        ' of them is English.
        Public Function Detect(ByVal appId As String, ByVal text As String) As String
            For Each c As Char In text
                Select Case AscW(c)
                    Case &H400 To &H4FF : Return "ru"
                    Case &H370 To &H3FF : Return "el"
                    Case &H590 To &H5FF : Return "he"
                    Case &H600 To &H6FF : Return "ar"
                    Case &H3040 To &H30FF : Return "ja"
                    Case &HAC00 To &HD7AF : Return "ko"
                    Case &H4E00 To &H9FFF : Return "zh-CHS"
                End Select
                Select Case Char.ToLowerInvariant(c)
                    Case "ñ"c, "¿"c, "¡"c : Return "es"
                    Case "ä"c, "ö"c, "ü"c, "ß"c : Return "de"
                    Case "ç"c, "è"c, "ê"c, "à"c : Return "fr"
                    Case "ã"c, "õ"c : Return "pt"
                End Select
            Next
            Return "en"
        End Function

        Public Function GetLanguageNames(ByVal appId As String, ByVal locale As String, ByVal languageCodes As String()) As String()
            Dim names(languageCodes.Length - 1) As String
            For i As Integer = 0 To languageCodes.Length - 1
                If languageCodes(i) IsNot Nothing AndAlso LanguageNames.ContainsKey(languageCodes(i)) Then
                    names(i) = LanguageNames(languageCodes(i))
                Else
                    names(i) = languageCodes(i)
                End If
            Next
            Return names
        End Function

        Public Function Translate(ByVal appId As String, ByVal text As String, ByVal from As String, ByVal [to] As String, ByVal contentType As String, ByVal category As String) As String
            Return "[" & [to] & "] " & text
        End Function

        ' The generated client closed its channel here; this one holds none.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
