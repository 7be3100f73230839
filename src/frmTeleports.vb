' Keeps a list of teleport locations in Teleports.txt, next to the executable, and shows it in the
' dgAlerts grid. Each line holds world, NS, WE, A, yaw and description fields, split by "|". Grid
' and file stay in step through one cycle: SaveData writes the grid out, SortList reorders the
' file's lines, then the grid is cleared and LoadData refills it. Grid edits, deletions and
' duplicate removal reach the file only when SaveData runs, which happens on add, on import and on
' close. On close the main form also reloads its teleport list from the file.
Imports System.IO
Imports System.Text
Public Class frmTeleports
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Replaces each single character of strUnwanted in turn, e.g. ("12,5", ",", ".") gives "12.5".
    ''' An empty strUnwanted leaves the text unchanged. strText is ByRef, so the caller's argument
    ''' is rewritten as well.
    ''' </summary>
    Public Function ReplaceCharacters(ByRef strText As String, ByRef strUnwanted As String, ByRef strRepl As String) As String
        Dim intPos     As Integer, strTemp  As String
        For intPos = 1 To Len(strUnwanted)
            strText = Replace$(strText, Mid$(strUnwanted, intPos, 1), strRepl)
        Next

        strTemp = strText
        ReplaceCharacters = strTemp
    End Function
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            If txtWorld.Text = "" Or txtNS.Text = "" Or txtWE.Text = "" Or txtA.Text = "" Or txtDesc.Text = "" Or txtYaw.Text = "" Then
                MsgBox("You need to enter values in all fields!")
                Exit Sub
            Else
                If (File.Exists(Application.StartupPath & "\Teleports.txt") = False) Then
                    'create file
                    Dim objWriter As System.IO.StreamWriter = System.IO.File.CreateText(Application.StartupPath & "\Teleports.txt")
                    objWriter.Close()
                End If

                ' Decimal commas become dots, the same conversion LoadData applies, so coordinates
                ' are stored with dots.
                txtNS.Text = ReplaceCharacters(txtNS.Text, ",", ".")
                txtWE.Text = ReplaceCharacters(txtWE.Text, ",", ".")
                txtA.Text = ReplaceCharacters(txtA.Text, ",", ".")

                ' A non-numeric yaw is stored as "0" rather than rejected; IsNumeric follows the
                ' current culture.
                If Not IsNumeric(txtYaw.Text) Then
                    txtYaw.Text = "0"
                End If

                ' The grid's edits and deletions are saved first, so the reload below keeps them.
                SaveData()
                Dim sw As IO.StreamWriter = New IO.StreamWriter(Application.StartupPath & "\Teleports.txt", True)
                ' Builds the line as world (lowercased), NS and WE (uppercased), A (lowercased),
                ' yaw and description, each trimmed. Unlike SaveData, it writes no trailing "|".
                ' The True argument appends to the file.
                sw.WriteLine(Trim(txtWorld.Text.ToLower) & "|" & Trim(txtNS.Text.ToUpper) & "|" & Trim(txtWE.Text.ToUpper) & "|" & Trim(txtA.Text.ToLower) & "|" & Trim(txtYaw.Text) & "|" & Trim(txtDesc.Text))
                sw.Close()
                txtWorld.Text = ""
                txtNS.Text = ""
                txtWE.Text = ""
                txtA.Text = ""
                txtDesc.Text = ""
                txtYaw.Text = ""
                ' The grid is cleared before LoadData because LoadData only appends rows; SortList
                ' runs first so the grid shows the sorted file.
                dgAlerts.Rows.Clear()
                SortList()
                LoadData()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads every line, splits it on "|" and adds one row per line without clearing the grid
    ''' first. Lines written by SaveData end in "|", so their split has an extra empty element,
    ''' which is ignored.
    ''' </summary>
    Sub LoadData()
        Try
            If (File.Exists(Application.StartupPath & "\Teleports.txt") = False) Then
                Exit Sub
            End If

            Dim str As Object
            Dim sr As StreamReader = New StreamReader(Application.StartupPath & "\Teleports.txt", True)
            Dim GetList As Collections.ArrayList = New Collections.ArrayList()

            Do
                str = sr.ReadLine()
                If (Not (str) Is Nothing) Then
                    GetList.Add(str.Split("|"))
                End If
            Loop While (Not (str) Is Nothing)

            sr.Close()

            For Each str In GetList
                str(1) = ReplaceCharacters(str(1), ",", ".")
                str(2) = ReplaceCharacters(str(2), ",", ".")
                str(3) = ReplaceCharacters(str(3), ",", ".")
                ' A non-numeric fifth field is taken as the description. For example,
                ' "w|1|2|3|home|" loads with yaw "0" and description "home".
                If Not IsNumeric(str(4)) Then
                    'seperate tekst from # and give to Desc
                    str(5) = str(4)
                    str(4) = "0"
                End If
                dgAlerts.Rows.Add(str(0), str(1), str(2), str(3), str(4), str(5))
            Next

            lblNoTeleports.Text = "The file contains " & dgAlerts.RowCount & " locations"

        Catch ex As Exception
            ' A short or blank line throws when its missing fields are read. The error is shown,
            ' and rows added before it stay in the grid.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Form1.LoadTeleports reads the file after SaveData has written it, but before SortList
    ''' reorders it.
    ''' </summary>
    Private Sub frmTeleports_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SaveData()
        Form1.cboTeleports.Text = ""
        Form1.LoadTeleports()
        SortList()
    End Sub
    Private Sub frmTeleports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadData()
    End Sub

    ''' <summary>
    ''' Overwrites the file with one line per grid row, writing "|" after every cell, so a six-cell
    ''' row becomes "a|b|c|d|e|f|".
    ''' </summary>
    Sub SaveData()
        Try
            Dim writer As New StreamWriter(Application.StartupPath & "\Teleports.txt")
            For Each row As DataGridViewRow In dgAlerts.Rows
                For Each cell As DataGridViewCell In row.Cells
                    writer.Write(cell.Value & "|")
                Next
                writer.WriteLine()
            Next
            writer.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sorts whole lines as strings with the default comparer. Lines therefore group by world
    ''' first, then by NS text in character order, so "10" sorts before "9". FileMode.Create
    ''' truncates the file before rewriting it.
    ''' </summary>
    Private Sub SortList()
        Dim sr As StreamReader = New StreamReader(Application.StartupPath & "\Teleports.txt", True)
        Dim str As Object
        Dim GetList As Collections.ArrayList = New Collections.ArrayList()
        Do
            str = sr.ReadLine()
            If (Not (str) Is Nothing) Then
                GetList.Add(str)
            End If
        Loop While (Not (str) Is Nothing)
        sr.Close()
        GetList.Sort()
        Dim fs As New FileStream(Application.StartupPath & "\Teleports.txt", FileMode.Create, FileAccess.Write)
        Dim sw As New StreamWriter(fs)
        For Each item As String In GetList
            sw.WriteLine(item.ToString)
        Next
        sw.Close()
        GetList.Clear()
    End Sub

    ''' <summary>
    ''' Unlocks the grid and each column for in-place editing; the edits are written only by the
    ''' next SaveData.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        dgAlerts.ReadOnly = False
        For Each col As DataGridViewColumn In dgAlerts.Columns
            col.ReadOnly = False
        Next
    End Sub

    ''' <summary>
    ''' The new-entry placeholder row is never removed. With no current row, the exception is caught
    ''' and its message shown.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete.Click
        Try
            If dgAlerts.CurrentRow.IsNewRow = False Then
                dgAlerts.Rows.Remove(dgAlerts.CurrentRow)
            End If
            lblNoTeleports.Text = "The file contains " & dgAlerts.RowCount & " locations"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A right-click on a cell first makes that cell current, so the context menu's Delete acts on
    ''' the clicked row.
    ''' </summary>
    Private Sub dgAlerts_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles dgAlerts.MouseClick
        If e.Button = MouseButtons.Right Then
            Dim hti As DataGridView.HitTestInfo = dgAlerts.HitTest(e.X, e.Y)
            If hti.Type = DataGridViewHitTestType.Cell Then
                dgAlerts.CurrentCell = dgAlerts(hti.ColumnIndex, hti.RowIndex)
                ContextMenuStrip1.Show(Control.MousePosition)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Imports a file whose lines are split both on spaces and on colons. For "w 1 2 3 90:home",
    ''' the space tokens give world w and values 1, 2, 3. The fifth token up to its last colon gives
    ''' "90", which goes into the yaw column, and the second colon part, "home", becomes the
    ''' description.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            With OpenFileDialog1
                .Filter = "Text files (*.txt)|*.txt"
                .FileName = "teleport.txt"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim sr As StreamReader = New StreamReader(.OpenFile, Encoding.Default)
                    Dim str As Object
                    Dim GetList As Collections.ArrayList = New Collections.ArrayList()
                    Dim GetList2 As Collections.ArrayList = New Collections.ArrayList()
                    Dim strWorld As String
                    Dim strX As String
                    Dim strY As String
                    Dim strZ As String
                    Dim strW As String
                    Dim intL As Integer
                    Dim strT As String
                    Do
                        str = sr.ReadLine()
                        If (Not (str) Is Nothing) Then
                            GetList.Add(str.Split(":"))
                            GetList2.Add(str.Split(" "))
                            ' Both loops rescan every line collected so far and keep the last one,
                            ' so each row uses the line just read.
                            For Each str In GetList2
                                strWorld = str(0)
                                strX = str(1)
                                strY = str(2)
                                strZ = str(3)
                                ' If the fifth token has no colon, LastIndexOf gives -1 and Remove
                                ' throws. The Catch then skips the save-sort-reload cycle, leaving
                                ' rows already imported only in the grid.
                                intL = str(4).LastIndexOf(":"c)
                                strW = str(4).Remove(intL)
                            Next
                            For Each str In GetList
                                strT = str(1)
                            Next
                            dgAlerts.Rows.Add(strWorld.ToLower, strX.ToUpper, strY.ToUpper, strZ.ToLower, strW.ToLower, strT)
                        End If
                    Loop While (Not (str) Is Nothing)
                    sr.Close()
                End If
            End With
            ' This cycle also runs when the dialog is cancelled, which re-sorts the file.
            SaveData()
            SortList()
            dgAlerts.Rows.Clear()
            LoadData()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes a row when an earlier row matches it in world, NS, WE and A; yaw and description are
    ''' ignored, and the first occurrence is kept. For example, if rows 0 and 2 match, row 2 goes.
    ''' Errors are swallowed silently. Only the grid changes until SaveData runs.
    ''' </summary>
    Private Sub CheckDuplicates()
        Dim i As Integer
        Dim x As Integer
        Dim y As Integer
        Try
            ' Counting down from the last row, so a removal never shifts a row still to be compared.
            For y = (dgAlerts.Rows.Count - 1) To 1 Step -1
                For x = 0 To y - 1
                    If dgAlerts.Rows(y).Cells(0).Value = dgAlerts.Rows(x).Cells(0).Value And
                        dgAlerts.Rows(y).Cells(1).Value = dgAlerts.Rows(x).Cells(1).Value And
                         dgAlerts.Rows(y).Cells(2).Value = dgAlerts.Rows(x).Cells(2).Value And
                        dgAlerts.Rows(y).Cells(3).Value = dgAlerts.Rows(x).Cells(3).Value Then
                        'this record has already been found
                        dgAlerts.Rows.Remove(dgAlerts.Rows(y))
                        Exit For
                    End If
                Next
            Next
            lblNoTeleports.Text = "The file contains " & dgAlerts.RowCount & " locations"
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CheckDuplicates()
    End Sub

    Private Sub dgAlerts_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dgAlerts.KeyUp
        Try
            ' Deletes every selected row, but only when the current row is not the new-entry
            ' placeholder.
            If e.KeyCode = Keys.Delete Then
                If dgAlerts.CurrentRow.IsNewRow = False Then
                    For Each row As DataGridViewRow In dgAlerts.SelectedRows
                        dgAlerts.Rows.Remove(row)
                    Next
                End If
            End If
            lblNoTeleports.Text = "The file contains " & dgAlerts.RowCount & " locations"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
