' Partial form logic for a query window that lists objects held in the shared aw_objects list,
' filters them live from four text boxes, and copies grid values to the clipboard. Typing in a
' filter box saves the trimmed filter texts, resets the match counter and restarts Timer1, so
' Timer1_Tick rebuilds the grid once typing pauses. Rows are coloured by a status code and
' optionally sorted through SortList when chkSort is ticked. A stop button sets queryStop and
' detaches the greeterAW event handlers before re-enabling controls. A BackgroundWorker opens a
' new query-all form on the UI thread and disposes Form1.queryBot when it finishes.
Partial Friend Class frmQuery
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the bot's position in thousandths, divides it by 1000 and rounds it to two decimals. Z
    ''' becomes the north/south text and X the east/west text. For example, MyZ = -12340 and MyX =
    ''' 5000 give "12.34S 5W", because Format yields "5.00" and CDbl then drops the trailing zeros.
    ''' </summary>
    Public Sub WhereAmI()
        Dim ewValue As Double
        Dim nsValue As Double = Form1.greeterAW.Attributes.MyZ / 1000
        ewValue = Form1.greeterAW.Attributes.MyX / 1000
        Dim altRaw As Double = Form1.greeterAW.Attributes.MyY / 1000
        ' The Format to string and CDbl round trip rounds to two decimals; CStr later prints the
        ' shortest form of the result.
        nsValue = CDbl(Format(nsValue, "0.00"))
        ewValue = CDbl(Format(ewValue, "0.00"))
        Dim altValue As Double = CDbl(Format(altRaw, "0.00"))
        Dim ewText, altText, nsText As String
        ' A negative value is flipped to positive and tagged S, while zero and positive values are
        ' tagged N.
        If nsValue < 0 Then
            nsText = CStr(nsValue)
            nsText = CStr(CDbl(nsText) * -1) & "S"
        Else
            nsText = CStr(nsValue) & "N"
        End If
        ' A negative X is tagged E and anything else is tagged W, so the sign convention runs
        ' opposite to the north/south axis.
        If ewValue < 0 Then
            ewText = CStr(ewValue)
            ewText = CStr(CDbl(ewText) * -1) & "E"
        Else
            ewText = CStr(ewValue) & "W"
        End If
        altText = CStr(altValue) & "a"
        Dim worldName As String
        ' Cultures that use a comma decimal separator would print "12,34S", so commas are
        ' normalised to dots.
        nsText = ReplaceCharacters(nsText, ",", ".")
        ewText = ReplaceCharacters(ewText, ",", ".")
        altText = ReplaceCharacters(altText, ",", ".")
        worldName = Form1.greeterAW.Attributes.WorldName
        ' Looks for an entry whose first element, lowercased, equals the attribute text and shows
        ' that entry's own casing. If nothing matches, the attribute text is shown unchanged.
        For Each world As Object In Form1.worlds
            If world(0).ToString.ToLower = worldName Then
                worldName = CStr(world(0))
                Exit For
            End If
        Next
        txtWorld.Text = worldName
        txtCoords.Text = nsText & " " & ewText
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles btnStop.Click

        ' Sets the shared flag that other query code checks, before the handlers are detached.
        queryStop = True

        ' RemoveHandler on delegates that were never added is tolerated, and any exception is
        ' swallowed so the controls are still re-enabled below.
        Try
            RemoveHandler Form1.greeterAW.EventObjectAdd, _EventObjectAdd
            RemoveHandler Form1.greeterAW.EventObjectDelete, _EventObjectDelete
            RemoveHandler Form1.greeterAW.EventCellObject, _EventCellObject
            RemoveHandler Form1.greeterAW.EventCellBegin, _EventCellBegin
            RemoveHandler Form1.greeterAW.EventCellBegin, _EventCellBegin5x5
            RemoveHandler Form1.greeterAW.EventCellObject, _EventCellObjectAll
        Catch ex As Exception

        End Try

        lblStatus2.Text = Nothing
        EnableControls()
    End Sub
    Private Sub dg_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles dg.MouseClick

        ' With at most one row selected, a right-click first moves the current cell to the clicked
        ' cell, so the copy items act on that row. A click outside any cell shows no menu. With
        ' several rows selected, the selection is kept and the menu opens at once.
        If e.Button = Windows.Forms.MouseButtons.Right Then

            If dg.SelectedRows.Count <= 1 Then

                Dim hti = Me.dg.HitTest(e.X, e.Y)

                If hti.Type = DataGridViewHitTestType.Cell Then
                    Me.dg.CurrentCell = Me.dg(hti.ColumnIndex, hti.RowIndex)
                    ContextMenuStrip1.Show(MousePosition)
                End If
            Else
                ContextMenuStrip1.Show(MousePosition)
            End If
        End If
    End Sub
    Private Sub CopyCoordsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyCoordsToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            ' Horizontal Selection only
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies column 0 of the current row. Trim strips the trailing space that Timer1_Tick
            ' appends to most cell values.
            Clipboard.SetDataObject((Trim(dg.CurrentRow.Cells.Item(0).Value)))
        End If
    End Sub

    Private Sub CopyModelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyModelToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            ' Horizontal Selection only
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies column 1, which holds the value the model filter searches.
            Clipboard.SetDataObject((Trim(dg.CurrentRow.Cells.Item(1).Value)))
        End If
    End Sub

    Private Sub CopyDescriptionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyDescriptionToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            ' Horizontal Selection only
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies column 2, which holds the value the description filter searches.
            Clipboard.SetDataObject((Trim(dg.CurrentRow.Cells.Item(2).Value)))
        End If
    End Sub

    Private Sub CopyActionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyActionToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            ' Horizontal Selection only
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies column 3, which holds the value the action filter searches.
            Clipboard.SetDataObject((Trim(dg.CurrentRow.Cells.Item(3).Value)))
        End If
    End Sub

    Private Sub CopyOwnerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyOwnerToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            ' Horizontal Selection only
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies column 4, which the owner filter compares numerically.
            Clipboard.SetDataObject((Trim(dg.CurrentRow.Cells.Item(4).Value)))
        End If
    End Sub

    Private Sub CopyBuildTimeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyBuildTimeToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            ' Horizontal Selection only
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies column 5 of the current row, trimmed.
            Clipboard.SetDataObject((Trim(dg.CurrentRow.Cells.Item(5).Value)))
        End If
    End Sub

    Private Sub CopyObjectIDToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyObjectIDToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            ' Horizontal Selection only
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies column 6 of the current row, trimmed.
            Clipboard.SetDataObject((Trim(dg.CurrentRow.Cells.Item(6).Value)))
        End If
    End Sub
    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then

            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies the whole selection, tab-separated, without header text. Unlike the
            ' single-column items, it is not trimmed.
            Clipboard.SetDataObject((dg.GetClipboardContent))
        End If
    End Sub
    Private Sub dg_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg.ColumnHeaderMouseClick

        ' Stores the clicked column index and the grid's current sort order in shared fields.
        sort_column = e.ColumnIndex
        sort_order = dg.SortOrder
    End Sub

    Private Sub Search_Records()

    End Sub
    Private Sub txtModel_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtModel.TextChanged

        ' Stopping and restarting the timer on every keystroke debounces the search, so
        ' Timer1_Tick fires only after the interval passes with no further typing.
        Timer1.Stop()
        search_model = Trim(txtModel.Text)
        search_desc = Trim(txtDescription.Text)
        search_action = Trim(txtAction.Text)
        search_owner = Trim(txtOwner.Text)
        object_countSearch = 0
        Timer1.Start()

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from aw_objects on each tick. DoEvents lets the cleared grid and the
    ''' "Searching" label paint before the loop runs.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        dg.Rows.Clear()
        lblStop.Visible = False
        lblStatus.Visible = True
        lblStatus.Text = "Searching.....Please wait!"
        Application.DoEvents()

        ' VB treats an empty string as equal to Nothing, so this branch runs when all four boxes
        ' are empty and lists every object unfiltered.
        If txtModel.Text = Nothing And txtDescription.Text = Nothing And txtAction.Text = Nothing And txtOwner.Text = Nothing Then

            For Each sublist As String() In aw_objects
                Dim lng As String = sublist(0)
                Dim lat As String = sublist(1)
                Dim heading As String = sublist(2)
                Dim tilt As String = sublist(3)
                Dim owner As String = sublist(4)
                Dim buildtime As String = sublist(5)
                Dim objectid As String = sublist(6)
                Dim mytime As String = sublist(10)
                dg.Rows.Add(lng, lat & " ", heading & " ", tilt & " ", owner, buildtime & " ", objectid & " ")
                ' Field 10 holds a status code from "1" to "6" that picks the row colour. Any
                ' other value leaves the default style. The row just added is always the last one,
                ' at Count - 1.
                If mytime = "2" Then
                    Dim i As Integer = dg.Rows.Count - 1
                    dg.Rows(i).DefaultCellStyle.BackColor = Color.SpringGreen
                ElseIf mytime = "3" Then
                    Dim i As Integer = dg.Rows.Count - 1
                    dg.Rows(i).DefaultCellStyle.BackColor = Color.Pink
                ElseIf mytime = "4" Then
                    Dim i As Integer = dg.Rows.Count - 1
                    dg.Rows(i).DefaultCellStyle.BackColor = Color.LightSkyBlue
                ElseIf mytime = "1" Then
                    Dim i As Integer = dg.Rows.Count - 1
                    dg.Rows(i).DefaultCellStyle.BackColor = Color.Red
                ElseIf mytime = "5" Then
                    Dim i As Integer = dg.Rows.Count - 1
                    dg.Rows(i).DefaultCellStyle.BackColor = Color.Turquoise
                ElseIf mytime = "6" Then
                    Dim i As Integer = dg.Rows.Count - 1
                    dg.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                End If

            Next

            lblStatus.Text = "Query complete: " & object_count & " objects at sector (" & query_x & "," & query_z & ")"
            ' Stopping the timer makes each debounced search run only once.
            Timer1.Stop()
            If chkSort.Checked = True Then SortList()
            Exit Sub
        Else

            For Each sublist As String() In aw_objects
                Dim lng As String = sublist(0)
                Dim lat As String = sublist(1)
                Dim heading As String = sublist(2)
                Dim tilt As String = sublist(3)
                Dim owner As String = sublist(4)
                Dim buildtime As String = sublist(5)
                Dim objectid As String = sublist(6)
                Dim mytime As String = sublist(10)

                ' Empty or whitespace-only filters pass. Model, description and action are
                ' case-insensitive substring tests on columns 1 to 3. Owner is a numeric equality
                ' test through Val, so "123" matches owner 123 but not 1234.
                If (Trim(txtModel.Text.ToLower) = "" Or CBool(Trim(lat.ToLower.Contains(Trim(txtModel.Text.ToLower))))) AndAlso _
                    (Trim(txtDescription.Text.ToLower) = "" Or CBool(Trim(heading.ToLower.Contains(Trim(txtDescription.Text.ToLower))))) AndAlso _
                    (Trim(txtAction.Text.ToLower) = "" Or CBool(Trim(tilt.ToLower.Contains(Trim(txtAction.Text.ToLower))))) AndAlso _
                    (Trim(txtOwner.Text.ToLower) = "" Or owner = Val(Trim(txtOwner.Text.ToLower))) Then

                    object_countSearch += 1
                    dg.Rows.Add(lng, lat & " ", heading & " ", tilt & " ", owner, buildtime & " ", objectid & " ")


                    If mytime = "2" Then
                        Dim i As Integer = dg.Rows.Count - 1
                        dg.Rows(i).DefaultCellStyle.BackColor = Color.SpringGreen
                    ElseIf mytime = "3" Then
                        Dim i As Integer = dg.Rows.Count - 1
                        dg.Rows(i).DefaultCellStyle.BackColor = Color.Pink
                    ElseIf mytime = "4" Then
                        Dim i As Integer = dg.Rows.Count - 1
                        dg.Rows(i).DefaultCellStyle.BackColor = Color.LightSkyBlue
                    ElseIf mytime = "1" Then
                        Dim i As Integer = dg.Rows.Count - 1
                        dg.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    ElseIf mytime = "5" Then
                        Dim i As Integer = dg.Rows.Count - 1
                        dg.Rows(i).DefaultCellStyle.BackColor = Color.Turquoise
                    ElseIf mytime = "6" Then
                        Dim i As Integer = dg.Rows.Count - 1
                        dg.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                    End If
                End If
            Next
            ' The zero-row case reports only the total, while the other cases use
            ' object_countSearch with singular or plural wording.
            If dg.Rows.Count = 0 Then
                lblStatus.Text = "Query complete: No objects found among " & object_count & " total objects at sector (" & query_x & "," & query_z & ")"
            ElseIf dg.Rows.Count = 1 Then
                lblStatus.Text = "Query complete: " & object_countSearch & " object found among " & object_count & " total objects at sector (" & query_x & "," & query_z & ")"
            Else
                lblStatus.Text = "Query complete: " & object_countSearch & " objects found among " & object_count & " total objects at sector (" & query_x & "," & query_z & ")"
            End If

            Timer1.Stop()
            If chkSort.Checked = True Then SortList()

        End If
    End Sub

    Private Sub txtDescription_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDescription.TextChanged

        Timer1.Stop()
        search_model = Trim(txtModel.Text)
        search_desc = Trim(txtDescription.Text)
        search_action = Trim(txtAction.Text)
        search_owner = Trim(txtOwner.Text)
        object_countSearch = 0
        Timer1.Start()

    End Sub

    Private Sub txtAction_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAction.TextChanged

        Timer1.Stop()
        search_model = Trim(txtModel.Text)
        search_desc = Trim(txtDescription.Text)
        search_action = Trim(txtAction.Text)
        search_owner = Trim(txtOwner.Text)
        object_countSearch = 0
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' DoWork runs on a worker thread, so the form creation is marshalled to the UI thread with
    ''' Invoke. Invoke blocks the worker until CreateNewFormQueryAll returns, and any exception is
    ''' swallowed.
    ''' </summary>
    Private Sub TestWorkerQueryAll_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles TestWorkerQueryAll.DoWork
        Try
            Dim d As New delCreateNewFormQueryAll(AddressOf CreateNewFormQueryAll)
            Me.Invoke(d)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs after DoWork ends and tears down Form1.queryBot. The Try absorbs failures such as
    ''' queryBot already being Nothing, so the worker is still disposed.
    ''' </summary>
    Private Sub TestWorkerQueryAll_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles TestWorkerQueryAll.RunWorkerCompleted

        Try
            Form1.queryBot.Dispose()
            Form1.queryBot = Nothing
        Catch ex As Exception

        End Try

        TestWorkerQueryAll.Dispose()
    End Sub

End Class
