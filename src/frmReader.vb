''' <summary>
''' Tools > Reader: reads the text in txtText aloud through the program's speech synthesizer
''' (Form1.Speech, the one that reads arrivals), and stops it.
''' </summary>
Public Class frmReader

    Private Sub frmReader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        If txtText.Text.Trim = "" Then Exit Sub
        Form1.Speech.SpeakAsync(txtText.Text)
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Form1.Speech.SpeakAsyncCancelAll()
    End Sub

End Class
