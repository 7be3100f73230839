' Reports the outcome of an object-delete request through message boxes, with a separate message
' when the error is a missing permission. On success it may also remove the object's row from the
' grid. The form also has a menu handler that sends a new WebBrowser to a teleport page.
Imports System.ServiceModel
Imports Newtonsoft.Json

Partial Class frmQuery
    Inherits System.Windows.Forms.Form

    Public Sub _CallbackObjectResult(sender As AW.Instance, _
      ByVal [error] As AW.Result)
        ' Any result other than Success counts as a failed delete, and the grid row stays in
        ' place.
        If Not [error] = AW.Result.Success Then
            If [error] = AW.Result.ErrorNoPerm Then
                MsgBox("Unable to delete the object!" & vbCrLf & "You do not have the right to delete objects of another citizen.", MsgBoxStyle.Exclamation, "Unable to delete")

            Else
                MsgBox("Unable to delete the object!" & vbCrLf & "Return message: " & [error].ToString, MsgBoxStyle.Exclamation, "Unable to delete")

            End If

        Else
            ' The row is removed only when queryStop is True, and it is taken from dg.CurrentRow,
            ' so that row must still be the one for the deleted object.
            If queryStop = True Then
                dg.Rows.Remove(dg.CurrentRow)
            End If
            MsgBox("Object deleted", MsgBoxStyle.Information)
        End If

    End Sub


    Private Sub TakeMeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

        Dim wb As New System.Windows.Forms.WebBrowser

        wb.Navigate("http://objects.activeworlds.com/cgi-bin/teleport.cgi?aw")

    End Sub

    Private Sub frmQuery_MenuComplete(sender As System.Object, e As System.EventArgs) Handles Me.MenuComplete

    End Sub



    Private Delegate Sub delCreateNewFormBuild()
    Private Delegate Sub delCreateNewFormQuery()
    Private Delegate Sub delCreateNewFormQueryAll()

End Class
