''' <summary>
''' A dialog that keeps its size, position and check-box choices in QuickNDirtyXML settings under
''' "ErrorSearch/" keys. It reads them on load and writes them on close and before running a search.
''' Button1 runs the search through frmQuery.AddErrorMessages, but only when TextBox1 holds text. It
''' then closes unless Keep Open is checked. chkSaveSearch controls whether its three dependent
''' boxes can be used.
''' </summary>
Public Class frmErrorSearch

    Private Sub frmErrorSearch_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call SaveSettings()
    End Sub

    Private Sub frmErrorSearch_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.EARTH
        Call ReadSettings()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call SaveSettings()

        ' VB treats Nothing as "" in string comparisons, so an empty box skips the search, and the
        ' settings are still saved.
        If Me.TextBox1.Text <> Nothing Then
            frmQuery.AddErrorMessages()

            If chkKeepOpen.Checked = False Then
                Me.Close()
            End If
        End If
    End Sub

    Private Sub SaveSettings()
        Dim _settings As New QuickNDirtyXML.Settings

        'Window Size
        _settings.PutSetting("ErrorSearch/FormHeight", Me.Height)
        _settings.PutSetting("ErrorSearch/FormWidth", Me.Width)
        ' FormX stores Top and FormY stores Left, and ReadSettings reads them back the same way,
        ' so the two methods must change together.
        _settings.PutSetting("ErrorSearch/FormX", Me.Top)
        _settings.PutSetting("ErrorSearch/FormY", Me.Left)

        'KeepOpen
        _settings.PutSetting("ErrorSearch/KeepOpen", chkKeepOpen.Checked)


        'SaveSearch
        _settings.PutSetting("ErrorSearch/SaveSearch", chkSaveSearch.Checked)

        'Only save the text?
        _settings.PutSetting("ErrorSearch/OnlyText", chkNotShow.Checked)

        'Show the field Action?
        _settings.PutSetting("ErrorSearch/ShowAction", chkShowAction.Checked)

        'Show the names of the owners?
        _settings.PutSetting("ErrorSearch/ShowNames", chkShowNames.Checked)

    End Sub

    Private Sub ReadSettings()
        Dim _settings As New QuickNDirtyXML.Settings

        'Window Size
        Me.Height = _settings.GetSetting("ErrorSearch/FormHeight", 339)
        Me.Width = _settings.GetSetting("ErrorSearch/FormWidth", 705)
        Me.Top = _settings.GetSetting("ErrorSearch/FormX", 100)
        Me.Left = _settings.GetSetting("ErrorSearch/FormY", 100)

        'KeepOpen
        chkKeepOpen.Checked = _settings.GetSetting("ErrorSearch/KeepOpen", 0)

        'SaveSearch
        chkSaveSearch.Checked = _settings.GetSetting("ErrorSearch/SaveSearch", 0)

        'Only save the text?
        chkNotShow.Checked = _settings.GetSetting("ErrorSearch/OnlyText", 0)

        'Show the field Action?
        chkShowAction.Checked = _settings.GetSetting("ErrorSearch/ShowAction", 0)

        'Show the names of the owners?
        chkShowNames.Checked = _settings.GetSetting("ErrorSearch/ShowNames", 0)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub


    Private Sub chkSaveSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveSearch.CheckedChanged
        If Me.chkSaveSearch.Checked = True Then
            Me.chkNotShow.Enabled = True
            Me.chkShowAction.Enabled = True
            Me.chkShowNames.Enabled = True
        Else
            Me.chkNotShow.Enabled = False
            Me.chkShowAction.Enabled = False
            Me.chkShowNames.Enabled = False
        End If
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Opens the "Error Searches" folder under the application's startup folder.
        Process.Start("explorer.exe", Application.StartupPath & "\Error Searches\")
    End Sub
End Class
