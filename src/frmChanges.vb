''' <summary>
''' Shows a text in txtChanges; the caller sets the text, its font and the window title.
''' </summary>
Public Class frmChanges

    Private Sub frmChanges_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        ' The caller fills the box before Show; without this the whole text would come up selected.
        txtChanges.SelectionStart = 0
        txtChanges.SelectionLength = 0
    End Sub

End Class
