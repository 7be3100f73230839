Public Class frmMultiEject

    Private Sub frmMultiEject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        frmEjectReport.FillWorlds(cboEjectWorld2)
        frmEjectReport.FillWorlds(cboEjectWorld3)
        frmEjectReport.FillWorlds(cboEjectWorld4)
        frmEjectReport.FillWorlds(cboEjectWorld5)
    End Sub

    Private Sub frmMultiEject_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' frmEjectReport and frmPreview read these fields after this window is put away, so it
        ' only hides when the user closes it.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Hide()
    End Sub
End Class
