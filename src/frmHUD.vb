' Prepares the HUD form on load: sets its icon from resources, then reads HUD settings before
' loading presets.
Partial Class frmHUD
    Inherits System.Windows.Forms.Form

    Private Sub frmHUD_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        Dim vrsStr As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
        ReadSettingsHUD()
        LoadPresets()
    End Sub
End Class
