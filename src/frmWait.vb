''' <summary>
''' A small "please wait" window shown during downloads; the caller sets Label1's text.
''' </summary>
Public Class frmWait

    Private Sub frmWait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
    End Sub

End Class
