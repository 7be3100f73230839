' Shows records from a pipe-delimited text database, found in the application startup folder under
' the name Form1.UniDB, in the grid dg. Each record has four fields: a name, a dotted value, a
' number and a date. On load the form lists either every row of Form1.arrTextData or only the rows
' that match Form1.HaveWeMetName or the first two dotted parts of Form1.HaveWeMetIP. Searching
' rereads the file from disk. Deleting rewrites the file from the grid and then calls
' Form1.LoadIP, and closing the form sorts the file's lines. Importing appends another file, drops
' duplicate lines and rebuilds Form1.arrTextData and the grid.
Imports System.IO
Imports System.Globalization
Public Class frmData
    ''' <summary>
    ''' True only while the grid holds the full database. dg_KeyUp checks it before deleting,
    ''' because SaveData writes back only the rows in the grid, so saving a filtered grid would drop
    ''' every hidden record from the file.
    ''' </summary>
    Public EnableDeleteDB As Boolean
    ''' <summary>
    ''' Chooses between the full listing and the name/dotted-value match in frmData_Load. It is read
    ''' nowhere else, so it must be set before the form loads.
    ''' </summary>
    Public AllData As Boolean

    Private Sub frmData_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        dg.Dispose()
        Dispose()
        MyBase.Dispose()
    End Sub
    Private Sub frmData_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Every close rewrites the database file with its lines in sorted order.
        SortList()
    End Sub
    Private Sub frmData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        Me.TopMost = True
        ' The import menu is shown only when Form1.user equals one fixed value and is hidden for
        ' everyone else.
        If Form1.user = "911" Then ImportADBToolStripMenuItem.Visible = True Else ImportADBToolStripMenuItem.Visible = False
        If AllData Then
            Try
                ' Dates are parsed as en-US text, but CStr formats a parsed date with the current
                ' culture. A date that fails to parse keeps its original text.
                Dim provider As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
                Dim style As System.Globalization.DateTimeStyles = System.Globalization.DateTimeStyles.None
                Dim dt As DateTime
                Dim parsedTime As DateTime
                For Each item In Form1.arrTextData
                    Dim dateText As String = CStr(item(3))
                    ' Both statements after Then belong to the If, so dateText changes only when
                    ' the parse succeeds.
                    If DateTime.TryParse(item(3), provider, style, parsedTime) Then dt = parsedTime : dateText = CStr(dt)
                    dg.Rows.Add(New String() {item(0), item(1), item(2), dateText})
                Next
                EnableDeleteDB = True
                DeleteToolStripMenuItem.Enabled = True
                ' Sorting by the name column goes through dgvDates_SortCompare, which compares
                ' this column as plain strings.
                dg.Sort(dataName, System.ComponentModel.ListSortDirection.Ascending)
                Dim count As String = dg.Rows.Count
                lblRecords.Text = "Database contains " & count & " records"
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Else
            Try
                Dim provider As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
                Dim style As System.Globalization.DateTimeStyles = System.Globalization.DateTimeStyles.None
                Dim dt As DateTime
                Dim parsedTime As DateTime
                For Each item In Form1.arrTextData
                    ' In Visual Basic, comparing a string to Nothing is also true for an empty
                    ' string. A record whose dotted field is blank can therefore match only by
                    ' name.
                    If item(1) = Nothing Then
                        If item(0) = Form1.HaveWeMetName Then
                            If DateTime.TryParse(item(3), provider, style, parsedTime) Then dt = parsedTime
                            dg.Rows.Add(New String() {item(0), item(1), item(2), dt})
                        End If
                    Else
                        Dim ItemParts = item(1).split(".")
                        ' An IP with no dot has no first two parts, so it can match by name only.
                        Dim FirstThreeOnItem = If(ItemParts.Length > 1, ItemParts(0) & "." & ItemParts(1) & ".", Nothing)
                        ' When the first part of HaveWeMetIP is empty, there is nothing to compare
                        ' by prefix, so the match falls back to the name alone.
                        If Form1.HaveWeMetIP(0) = Nothing Then
                            If item(0) = Form1.HaveWeMetName Then
                                If DateTime.TryParse(item(3), provider, style, parsedTime) Then dt = parsedTime
                                dg.Rows.Add(New String() {item(0), item(1), item(2), dt})
                            End If
                        Else
                            Dim FirstThreeOnHaveWeMetIP As String = Form1.HaveWeMetIP(0) & "." & Form1.HaveWeMetIP(1) & "."
                            If item(0) = Form1.HaveWeMetName Or FirstThreeOnItem = FirstThreeOnHaveWeMetIP Then
                                If DateTime.TryParse(item(3), provider, style, parsedTime) Then dt = parsedTime
                                dg.Rows.Add(New String() {item(0), item(1), item(2), dt})
                            End If
                        End If
                    End If
                Next
                ' A filtered view turns deletion off so that SaveData can never write a partial
                ' list back to the file.
                EnableDeleteDB = False
                DeleteToolStripMenuItem.Enabled = False
                Dim count As String = dg.Rows.Count
                lblRecords.Text = "Found " & count & " records"
            Catch ex As Exception
            End Try
        End If

    End Sub
    Private Sub txtSearch_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        ' Pressing Enter does the same as Button1_Click.
        If e.KeyValue = Keys.Enter Then
            Search()
            DeleteToolStripMenuItem.Enabled = False
            EnableDeleteDB = False
            Dim count As String = dg.Rows.Count
            lblRecords.Text = "Found " & count & " records"
        End If
    End Sub

    ''' <summary>
    ''' Reads the file from disk instead of using Form1.arrTextData, so results reflect the file as
    ''' it is now. The name is matched case-insensitively, while the dotted and number fields are
    ''' matched case-sensitively. An empty search box matches every line, because Contains("") is
    ''' true.
    ''' </summary>
    Private Sub Search()
        Dim reader = New IO.StreamReader(Application.StartupPath & "\" & Form1.UniDB, True)
        Dim str
        Dim arrTextData As New ArrayList()
        Do
            str = reader.ReadLine
            ' SaveData ends each line with "|", so Split yields an extra empty element. That
            ' element is ignored because only the first four are read.
            If Not str Is Nothing Then arrTextData.Add(str.Split("|"))
        Loop Until str Is Nothing
        reader.Close()
        dg.Rows.Clear()
        Dim provider As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
        Dim style As System.Globalization.DateTimeStyles = System.Globalization.DateTimeStyles.None
        Dim dt As DateTime
        Dim parsedTime As DateTime
        For Each line In arrTextData
            ' The Or operators evaluate all three Contains calls for every line, whichever of them
            ' matches.
            If line(0).ToString.ToLower.Contains(txtSearch.Text.ToLower) Or line(1).ToString.Contains(txtSearch.Text) Or line(2).ToString.Contains(txtSearch.Text) Then
                If DateTime.TryParse(line(3), provider, style, parsedTime) Then dt = parsedTime
                dg.Rows.Add(New String() {line(0), line(1), line(2), dt})
            End If
        Next
        arrTextData.Clear()
    End Sub
    ''' <summary>
    ''' Overwrites the whole file from the current grid rows. Each cell is followed by "|", so a row
    ''' a, b, c, d becomes "a|b|c|d|". The date is written as it is displayed, not as it was
    ''' originally stored.
    ''' </summary>
    Private Sub SaveData()
        Try
            Dim bwWriter As IO.StreamWriter = New System.IO.StreamWriter(Application.StartupPath & "\" & Form1.UniDB)

            For Each R As DataGridViewRow In dg.Rows
                For Each C As DataGridViewCell In R.Cells
                    bwWriter.Write(C.Value & "|")
                Next
                bwWriter.WriteLine()
            Next
            bwWriter.Close()

            ' Called after the file is closed so that Form1 reloads from the saved content.
            Form1.LoadIP()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sorts whole lines with the ArrayList's default string comparison. Because the name field
    ''' leads each line, the result is ordered mainly by name.
    ''' </summary>
    Private Sub SortList()
        Dim reader = New IO.StreamReader(Application.StartupPath & "\" & Form1.UniDB, True)
        Dim str
        Dim arrTextData As New ArrayList()
        Do
            str = reader.ReadLine
            If Not str Is Nothing Then arrTextData.Add(str)
        Loop Until str Is Nothing
        reader.Close()
        arrTextData.Sort()

        ' FileMode.Create truncates the file, so it must stay after the reader has been closed and
        ' every line is held in memory.
        Dim fsUsers As New FileStream(Application.StartupPath & "\" & Form1.UniDB, FileMode.Create, FileAccess.Write)

        Dim swUsers As New StreamWriter(fsUsers)
        For Each Entry As String In arrTextData
            swUsers.WriteLine(Entry.ToString)
        Next
        swUsers.Close()
        arrTextData.Clear()
    End Sub
    Private Sub dg_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg.KeyUp
        Try
            If EnableDeleteDB = True Then
                If e.KeyCode = Keys.Delete Then
                    ' Only the removal of rows depends on the answer. SaveData below runs either
                    ' way, so answering No still rewrites the file from the unchanged grid.
                    If MessageBox.Show("Are you sure you wish to delete the selected record(s)?", "Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        For Each Row As DataGridViewRow In dg.SelectedRows
                            If Row.IsNewRow = False Then
                                dg.Rows.Remove(Row)
                            End If
                        Next
                    End If
                    SaveData()
                    Dim count As String = dg.Rows.Count
                    lblRecords.Text = "Database contains " & count & " records"
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The menu item is enabled only in the full view. Unlike the Delete key, answering No here
    ''' exits before anything is saved.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Try
            If MessageBox.Show("Are you sure you wish to delete the selected record(s)?", "Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                For Each Row As DataGridViewRow In dg.SelectedRows
                    If Row.IsNewRow = False Then dg.Rows.Remove(Row)
                Next
            Else
                Exit Sub
            End If
            SaveData()
            Dim count As String = dg.Rows.Count
            lblRecords.Text = "Database contains " & count & " records"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub dg_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dg.MouseClick
        ' The context menu opens only on a right-click over a data cell, not over headers or empty
        ' grid space.
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso dg.HitTest(e.X, e.Y).Type = DataGridViewHitTestType.Cell Then
            ContextMenuStrip1.Show(Control.MousePosition)
        End If
    End Sub
    Private Sub CopyToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies the trimmed name field of the current row. Setting ClipboardCopyMode has no
            ' effect on a plain string passed to SetDataObject.
            Clipboard.SetDataObject(Trim(CType(dg.CurrentRow.Cells(0).Value, String)))
        End If
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Search()
        DeleteToolStripMenuItem.Enabled = False
        EnableDeleteDB = False
        Dim count As String = dg.Rows.Count
        lblRecords.Text = "Found " & count & " records"
    End Sub

    Private Sub ImportADBToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportADBToolStripMenuItem.Click
        ' Any answer other than Yes cancels the import before a file is chosen.
        If MsgBox("This will import a DB from another bot, and remove any duplicate records it will find." & vbNewLine & "Do you want to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Import") <> MsgBoxResult.Yes Then Exit Sub
        With OpenFileDialog1
            .Filter = "Text files (*.txt)|*.txt"
            .FileName = "db.txt"
            If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            If MessageBox.Show("Are you sure you wish to import this DB?" & vbNewLine & "(It is recommended to make a backup of the original DB before you proceed)", "Import", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                ' DoEvents lets the form repaint and show the wait cursor while the long loops run
                ' on the UI thread.
                Application.DoEvents()
                Dim importDB = .FileName
                Dim arr = New ArrayList
                For Each i As String In System.IO.File.ReadAllLines(importDB)
                    arr.Add(i)
                    Application.DoEvents()
                Next
                Dim PathForUsernameDB As String = Application.StartupPath & "\" & Form1.UniDB
                ' The True argument opens the database in append mode, so the imported lines
                ' follow the existing ones.
                Dim stream As StreamWriter = New StreamWriter(PathForUsernameDB, True)
                For Each line In arr
                    stream.WriteLine(line)
                    Application.DoEvents()
                Next
                stream.Close()

                Dim arrText As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\" & Form1.UniDB)

                'Use the new distinct list
                arrText = arrText.Distinct.ToArray()
                System.IO.File.WriteAllLines(Application.StartupPath & "\" & Form1.UniDB, arrText)

                Try
                    If Not IO.File.Exists(Application.StartupPath & "\" & Form1.UniDB) Then MsgBox("Database is empty") : Exit Sub
                    Form1.LoadIP()
                    ' Form1.arrTextData is rebuilt from the deduplicated file, so the main form
                    ' and this grid hold the same records.
                    Form1.arrTextData.Clear()
                    Dim readerUnique As New StreamReader(Application.StartupPath & "\" & Form1.UniDB, True)
                    Dim strUnique
                    Do
                        strUnique = readerUnique.ReadLine
                        If Not strUnique Is Nothing Then Form1.arrTextData.Add(strUnique.Split("|"))
                    Loop Until strUnique Is Nothing
                    readerUnique.Close()
                    Try
                        dg.Rows.Clear()
                        lblRecords.Text = ""
                        For Each line In Form1.arrTextData
                            ' A date that does not convert with the current culture is shown as
                            ' its original text.
                            Dim dtNow As Date
                            Dim dateText As String = CStr(line(3))
                            If Date.TryParse(dateText, dtNow) Then dateText = CStr(dtNow)
                            dg.Rows.Add(New String() {line(0), line(1), line(2), dateText})
                            Application.DoEvents()
                        Next
                        dg.Sort(dataName, System.ComponentModel.ListSortDirection.Ascending)
                        Dim count As String = dg.Rows.Count
                        lblRecords.Text = "Database contains " & count & " records"
                        ' The cursor is reset on the success path and in both Catch blocks, so an
                        ' exception while reloading does not leave the wait cursor showing.
                        Me.Cursor = Cursors.Default
                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                    End Try

                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                End Try

            End If


        End With
    End Sub

    ''' <summary>
    ''' Column 3 is compared as dates and column 2 as integers, so "9" sorts before "10" where a
    ''' string comparison would put "10" first. All other columns are compared as strings. If a
    ''' conversion throws, Handled stays False and the grid uses its default comparison for that
    ''' pair.
    ''' </summary>
    Private Sub dgvDates_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles dg.SortCompare
        Try
            If e.Column.Index = 3 Then
                e.SortResult = Date.Compare(e.CellValue1, e.CellValue2)
            ElseIf e.Column.Index = 2 Then
                Dim cell1value As Integer = e.CellValue1
                Dim cell2value As Integer = e.CellValue2
                e.SortResult = cell1value.CompareTo(cell2value)
            Else
                e.SortResult = String.Compare(e.CellValue1, e.CellValue2)
            End If

            ' Without Handled = True the grid would ignore SortResult and compare the cells
            ' itself.
            e.Handled = True
        Catch
        End Try

    End Sub

    Private Sub CopyIPToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyIPToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies the trimmed dotted field of the current row, not the field of the clicked
            ' cell.
            Clipboard.SetDataObject(Trim(CType(dg.CurrentRow.Cells(1).Value, String)))
        End If
    End Sub

    Private Sub CopyCitizenNumberToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyCitizenNumberToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' Copies the trimmed number field of the current row.
            Clipboard.SetDataObject(Trim(CType(dg.CurrentRow.Cells(2).Value, String)))
        End If
    End Sub

    Private Sub CopyTheEntireRowToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyTheEntireRowToolStripMenuItem.Click
        If dg.SelectedCells.Count > 0 Then
            ' Here ClipboardCopyMode does matter: GetClipboardContent follows it, so the selected
            ' cells are copied without header text.
            dg.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            Clipboard.SetDataObject(dg.GetClipboardContent)
        End If
    End Sub

End Class
