''' <summary>
''' Shows the records of a pipe-delimited text database, the file named by Form1.UniDB in the
''' application folder, in the grid dg. Searching and importing read that file, split each line on
''' "|" and fill the grid. Deleting rewrites the file from the grid's rows through SaveData and then
''' calls Form1.LoadIP. Separately, loading the form, Button2 and every timer tick start a
''' BackgroundWorker that runs a Form1.greeterAW.WorldList loop on the UI thread and then reapplies
''' the saved sort. The sort column and direction are kept between sessions through
''' QuickNDirtyXML.Settings.
''' </summary>
Public Class frmWorlds

    ''' <summary>
    ''' Gates deletion with the Delete key; both search paths set it to False.
    ''' </summary>
    Public EnableDeleteDB As Boolean
    Public AllData As Boolean
    Private WithEvents WorkerWorlds As ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Holds a DataGridView SortOrder value; SortList treats 1 as ascending and any other value as
    ''' descending.
    ''' </summary>
    Private sort_order As Integer
    Private sort_column As Integer

    Private aw_Worlds As New List(Of String)
    Private BS As New BindingSource
	''' <summary>
	''' Signature used to marshal CreateNewFormQuery onto the UI thread with Invoke.
	''' </summary>
	Private Delegate Sub delCreateNewFormQuery()

	Private Sub frmData_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
		dg.Dispose()
		Me.Dispose()
		Me.Dispose()
	End Sub

	''' <summary>
	''' Stores the sort state that frmWorlds_Load reads back, and stops the timer so no refresh
	''' worker starts after closing.
	''' </summary>
	Private Sub frmData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		Dim st As New QuickNDirtyXML.Settings
		st.PutSetting("WorldList/Column", sort_column)
		st.PutSetting("WorldList/Order", sort_order)

		Timer1.Enabled = False
		aw_Worlds.Clear()
	End Sub

    Private Sub frmWorlds_Load(sender As Object, e As EventArgs) Handles Me.Load
		Me.Icon = My.Resources.EARTH
		Dim st As New QuickNDirtyXML.Settings
		' On first run the defaults are column 0 and order 2, which SortList treats as descending.
		sort_column = st.GetSetting("WorldList/Column", 0)
		sort_order = st.GetSetting("WorldList/Order", 2)

		dg.DataSource = BS

		LoadUNIWorlds()
        Timer1.Enabled = True
	End Sub

    Sub LoadUNIWorlds()
        ' A new worker is made on every call; because the field is WithEvents, assigning it moves
        ' the DoWork and RunWorkerCompleted handlers to the new instance.
        WorkerWorlds = New ComponentModel.BackgroundWorker
        WorkerWorlds.WorkerReportsProgress = True
        WorkerWorlds.WorkerSupportsCancellation = True
        WorkerWorlds.RunWorkerAsync()
    End Sub

    Private Sub WorkerWorlds_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles WorkerWorlds.DoWork
		Dim dCrDBData As New delCreateNewFormQuery(AddressOf CreateNewFormQuery)
        Try
			' Invoke runs the loop on the UI thread and blocks this worker thread until it
			' returns; any exception from Invoke or the loop is swallowed, so completion still
			' triggers SortList.
			Invoke(dCrDBData)
        Catch
        End Try
    End Sub

	Private Sub WorkerWorlds_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles WorkerWorlds.RunWorkerCompleted
		SortList()
	End Sub

	Private Sub CreateNewFormQuery()
        ' Each pass calls WorldList once, in the condition; OrElse stops the loop on any result
        ' other than AW.Result.Success, and WorldListMore is checked only after a success.
        Do
        Loop Until Form1.greeterAW.WorldList <> AW.Result.Success OrElse Not Form1.greeterAW.Attributes.WorldListMore
    End Sub

    Private Sub SortList()
        ' If the column index is out of range or the grid refuses to sort, the catch leaves the
        ' current order as it is.
        Try
            If sort_order = 1 Then
                dg.Sort(dg.Columns(sort_column), System.ComponentModel.ListSortDirection.Ascending)
            Else
                dg.Sort(dg.Columns(sort_column), System.ComponentModel.ListSortDirection.Descending)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub dg_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dg.ColumnHeaderMouseClick
        sort_column = e.ColumnIndex
        ' Example: Ascending is 1, so SortList sorts ascending; Descending (2) and None (0) both
        ' give a descending sort.
        sort_order = dg.SortOrder
    End Sub
    ''' <summary>
    ''' Scans the rows linearly and returns the first row whose trimmed dataName cell equals
    ''' WorldName exactly, or Nothing if no row matches.
    ''' </summary>
    Function FindValue(ByRef dgv As DataGridView, ByVal WorldName As String) As DataGridViewRow
        For Each row As DataGridViewRow In dgv.Rows
            If Trim(row.Cells("dataName").Value) = WorldName Then
                Return row
            End If
        Next
        Return Nothing
    End Function

    Private Sub txtSearch_KeyUp(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyUp
        If e.KeyValue = Keys.Enter Then
            Search()
            ' After a search the grid holds only the matching rows, and SaveData writes the grid
            ' rows to the file, so deletion is switched off here.
            DeleteToolStripMenuItem.Enabled = False
            EnableDeleteDB = False
			Dim i As String
			i = dg.Rows.Count
			lblRecords.Text = "Found " & i & " records"
		End If
	End Sub

    Private Sub Search()
        ' Passing True lets the reader detect the file's encoding from a byte order mark.
        Dim sr As New System.IO.StreamReader(Application.StartupPath & "\" & Form1.UniDB, True)
        Dim line As Object
        Dim arrTextData As New ArrayList
        Do
            line = sr.ReadLine
            If line IsNot Nothing Then
                ' A line written by SaveData, such as "a|b|c|d|", splits into five fields, the
                ' last one empty.
                arrTextData.Add(line.Split("|"))
            End If
        Loop Until line Is Nothing
        sr.Close()
        dg.Rows.Clear()
        Dim cultureInfo As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
        Dim dateTimeStyle As System.Globalization.DateTimeStyles = System.Globalization.DateTimeStyles.None
        Dim dateTemp As DateTime
        Dim date2 As Date
        For Each line In arrTextData
            ' Or evaluates all three tests, so every line needs at least three fields. An empty
            ' search box matches every line. Only the first field is compared case-insensitively.
            If line(0).ToString.ToLower.Contains(txtSearch.Text.ToLower) Or line(1).ToString.Contains(txtSearch.Text) Or line(2).ToString.Contains(txtSearch.Text) Then
                ' The date is parsed as en-US; on failure date2 becomes Nothing, which is
                ' Date.MinValue, and the row is still added.
                If Date.TryParse(line(3), cultureInfo, dateTimeStyle, dateTemp) Then
                    date2 = dateTemp
                Else
                    date2 = Nothing
                End If
                ' A matching line needs a fourth field, and the date is turned into text when it
                ' is placed in the string array.
                dg.Rows.Add(New String() {line(0), line(1), line(2), date2})
            End If
        Next
        arrTextData.Clear()
    End Sub
    Private Sub SaveData()
        Try
            ' Opens without append, so the whole file is replaced by the grid contents.
            Dim sw As New IO.StreamWriter(Application.StartupPath & "\" & Form1.UniDB)
            For Each row As DataGridViewRow In dg.Rows
                For Each cell As DataGridViewCell In row.Cells
                    ' Every cell is followed by "|", which gives the same shape Search splits,
                    ' with an empty trailing field.
                    sw.Write(cell.Value & "|")
                Next
                sw.WriteLine()
            Next
            sw.Close()
            Form1.LoadIP()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub dg_KeyUp(sender As Object, e As KeyEventArgs) Handles dg.KeyUp
        Try
            If EnableDeleteDB = True Then
                If e.KeyCode = Keys.Delete Then
                    If MessageBox.Show("Are you sure you wish to delete the selected record(s)?", "Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' The check reads the current row rather than the row being removed.
                        For Each row As DataGridViewRow In dg.SelectedRows
                            If dg.CurrentRow.IsNewRow = False Then
                                dg.Rows.Remove(row)
                            End If
                        Next
                    End If
                    ' This save sits outside the confirmation, so it runs even when the user
                    ' answers No.
                    SaveData()
                    Dim i As String
                    i = dg.Rows.Count
                    lblRecords.Text = "Database contains " & i & " records"
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub DeleteToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Try


            If MessageBox.Show("Are you sure you wish to delete the selected record(s)?", "Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                For Each row As DataGridViewRow In dg.SelectedRows
                    If dg.CurrentRow.IsNewRow = False Then
                        dg.Rows.Remove(row)
                    End If
                Next
            Else
                ' Answering No returns before SaveData, so the file is left unchanged.
                Return
            End If
            SaveData()

            Dim i As String
            i = dg.Rows.Count
            lblRecords.Text = "Database contains " & i & " records"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dg_MouseClick(sender As Object, e As MouseEventArgs) Handles dg.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            Dim hti As DataGridView.HitTestInfo = dg.HitTest(e.X, e.Y)
            ' Right-clicks on headers or empty space open no menu; this handler does not change
            ' the current row, which the copy items use.
            If hti.Type = DataGridViewHitTestType.Cell Then
                ContextMenuStrip1.Show(System.Windows.Forms.Control.MousePosition)
            End If
        End If

    End Sub

    Private Sub CopyToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies the trimmed first cell of the current row, which can differ from the cell
            ' that was right-clicked.
            Clipboard.SetDataObject(Trim(dg.CurrentRow.Cells(0).Value))
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Search()
        DeleteToolStripMenuItem.Enabled = False
        EnableDeleteDB = False
        Dim i As String
        i = dg.Rows.Count
		lblRecords.Text = "Found " & i & " records"
	End Sub

	Private Sub ImportADBToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportADBToolStripMenuItem.Click
		If MsgBox("This will import a DB from another bot, and remove any duplicate records it will find." & Chr(13) & Chr(10) &
					  "Do you want to continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Import") = MsgBoxResult.Yes Then

			With OpenFileDialog1
				.Filter = "Text files (*.txt)|*.txt"
				.FileName = "db.txt"
				If (.ShowDialog() = DialogResult.OK) Then
					If MessageBox.Show("Are you sure you wish to import this DB?" & Chr(13) & Chr(10) & "(It is recommended to make a backup of the original DB before you proceed)", "Import", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
						Cursor = Cursors.WaitCursor
						' Lets the wait cursor appear before the file work starts; the later
						' DoEvents calls keep the window repainting during the long loops.
						Application.DoEvents()
						Dim _path2file As String = .FileName
						Dim arrTextData As New ArrayList

						For Each row As String In IO.File.ReadAllLines(_path2file)
							arrTextData.Add(row)
							Application.DoEvents()
						Next
						Dim path_orginal As String = Application.StartupPath & "\" & Form1.UniDB
						' Opens in append mode, so the imported lines go after the existing ones.
						Dim sw As New IO.StreamWriter(path_orginal, True)


						For Each line As Object In arrTextData
							sw.WriteLine(line)
							Application.DoEvents()
						Next
						sw.Close()


						Dim lines() As String
						lines = System.IO.File.ReadAllLines(Application.StartupPath & "\" & Form1.UniDB)
						' Distinct keeps the first copy of each exact line, in order; two lines
						' that differ only by case or spacing both stay.
						lines = lines.Distinct().ToArray()
						System.IO.File.WriteAllLines(Application.StartupPath & "\" & Form1.UniDB, lines)


						Try
							If IO.File.Exists(Application.StartupPath & "\" & Form1.UniDB) = False Then
								MsgBox("Database is empty")
								Exit Sub
							End If
							Form1.LoadIP()
							' Form1.arrTextData is shared with Form1; it is rebuilt from the
							' merged file, and the grid is then filled from it.
							Form1.arrTextData.Clear()
							Dim sr As New System.IO.StreamReader(Application.StartupPath & "\" & Form1.UniDB, True)
							Dim line As Object
							Do
								line = sr.ReadLine
								If line IsNot Nothing Then
									Form1.arrTextData.Add(line.Split("|")) '.Nmaeline after spliting by | sign
								End If
							Loop Until line Is Nothing
							sr.Close()

							Try
								dg.Rows.Clear()
								lblRecords.Text = ""
								For Each line In Form1.arrTextData
									' The fourth field is converted with the current culture. A
									' line without a parseable date, or with fewer than four
									' fields, stops the fill at that row, and the catch
									' restores the cursor and shows the error.
									Dim date1 As Date = line(3)
									dg.Rows.Add(New String() {line(0), line(1), line(2), date1})
									Application.DoEvents()
								Next
								' After an import the grid is always sorted by dataName ascending,
								' whatever sort was saved.
								dg.Sort(dataName, System.ComponentModel.ListSortDirection.Ascending)
								Dim i As String
								i = dg.Rows.Count
								lblRecords.Text = "Database contains " & i & " records"
								Cursor = Cursors.Default
							Catch ex As Exception
								Cursor = Cursors.Default
								MsgBox(ex.Message)
							End Try
						Catch ex As Exception
							Cursor = Cursors.Default
						End Try
					End If
				End If
			End With

		End If
	End Sub


    Private Sub dgvDates_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles dg.SortCompare
        Try
            ' Column 1 is compared as integers, so 9 sorts before 10.
            If (e.Column.Index = 1) Then
                Dim v1 As Integer = CInt(e.CellValue1)
                Dim v2 As Integer = CInt(e.CellValue2)
                e.SortResult = v1.CompareTo(v2)
            Else
                ' Other columns compare as culture-aware text, so a date shown as "10/1/2020"
                ' sorts before "2/1/2020".
                e.SortResult = System.String.Compare(CStr(e.CellValue1), CStr(e.CellValue2))
            End If
            ' Reached only when both conversions succeed; otherwise Handled stays False and the
            ' grid falls back to its own comparison.
            e.Handled = True
        Catch
        End Try
    End Sub

    Private Sub CopyIPToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyIPToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            Clipboard.SetDataObject(Trim(dg.CurrentRow.Cells(1).Value))
        End If
    End Sub

    Private Sub CopyCitizenNumberToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyCitizenNumberToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            Clipboard.SetDataObject(Trim(dg.CurrentRow.Cells(2).Value))
        End If
    End Sub

    Private Sub CopyTheEntireRowToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyTheEntireRowToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' GetClipboardContent packages only the selected cells, using the mode set on the line
            ' above, so no header text is copied.
            Clipboard.SetDataObject(dg.GetClipboardContent)
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        LoadUNIWorlds()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Every tick starts a fresh worker and calls the loop again; closing the form turns the
        ' timer off.
        LoadUNIWorlds()
    End Sub
End Class
