''' <summary>
''' The desktop notice of EventsHUD (Form1.HudEventsAndTranslation.vb): one line of text, no border, above all windows,
''' closed by Timer1 once the Interval the caller sets has passed. The caller sets only Left, so the
''' designer places it near the top of the screen.
''' </summary>
Public Class frmShowHUD

    Private Sub frmShowHUD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
    End Sub

    ''' <summary>
    ''' Timer1 runs from the start; the caller's Interval restarts it, so the notice stays that long.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Me.Close()
    End Sub

End Class
