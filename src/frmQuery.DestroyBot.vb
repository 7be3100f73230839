' Tears down the shared query bot on the main form, then re-enables this form's controls, and
' re-sorts the grid by a stored column and direction.
Imports System.ComponentModel
Partial Friend Class frmQuery
    Inherits System.Windows.Forms.Form

#Region "Variables"

    Private WithEvents TestWorkerQuery As BackgroundWorker
    Private WithEvents TestWorkerQueryAll As BackgroundWorker
    Private WithEvents WorkerBuild As BackgroundWorker
#End Region

#Region "Functions"

    Private Sub DestroyBot()
        Try
            ' Any exception, including when queryBot is already Nothing, is swallowed, so the
            ' status is still cleared and the controls re-enabled.
            Form1.queryBot.Dispose()
            Form1.queryBot = Nothing
        Catch
        End Try
        lblStatus.Text = ""

        EnableControls()
    End Sub

    Private Sub SortList()
        Try
            ' Only a sort_order of 1 sorts ascending; any other value sorts descending, and errors
            ' such as an out-of-range sort_column are ignored.
            If sort_order = 1 Then
                dg.Sort(dg.Columns.Item(sort_column), ComponentModel.ListSortDirection.Ascending)
            Else
                dg.Sort(dg.Columns.Item(sort_column), ComponentModel.ListSortDirection.Descending)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
