''' <summary>
''' Tools > Translate: translates the text in txtText into the language code chosen in cboLanguage,
''' through the same translation service, endpoint and app id as TranslateAW and AutoTranslate.
''' </summary>
Public Class frmTranslate

    Private Sub frmTranslate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        ' Starts on the language chosen in the settings; English when none is chosen.
        If Form1.ISO_language <> "" AndAlso cboLanguage.Items.Contains(Form1.ISO_language) Then
            cboLanguage.SelectedItem = Form1.ISO_language
        Else
            cboLanguage.SelectedItem = "en"
        End If
    End Sub

    ''' <summary>
    ''' Detects the language of the text, then translates it into the chosen one. A service
    ''' failure is shown in txtTranslation.
    ''' </summary>
    Private Sub btnTranslate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTranslate.Click
        If txtText.Text.Trim = "" Or cboLanguage.Text = "" Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim client As New TranslatorService.LanguageServiceClient("BasicHttpBinding_LanguageService")
            Dim appId As String = "YOUR_TRANSLATOR_APP_ID"

            Dim language As String = client.Detect(appId, txtText.Text)
            txtTranslation.Text = client.Translate(appId, txtText.Text, language, cboLanguage.Text, "text/plain", "general")
        Catch ex As Exception
            txtTranslation.Text = "Translation failed: " & ex.Message
        End Try
        Me.Cursor = Cursors.Default
    End Sub

End Class
