''' <summary>
''' Keeps a list of alert rules as pipe-delimited lines in Alerts.txt beside the executable and lets
''' the user add, edit and delete them in the dgAlerts grid. On load, three alert checkboxes are
''' filled from XML settings and LoadData fills the grid from the file. Adding or deleting first
''' rewrites the file from the grid with SaveData, then SortList reorders the file's lines. Only
''' adding clears and reloads the grid afterwards. On close, the settings and grid are saved,
''' Form1's alert list is rebuilt and frmSettings re-reads its settings.
''' </summary>
Public Class frmAlerts

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        Try
            If cboCategory.SelectedItem = Nothing Or txtData.Text = "" Then
                MsgBox("You need to enter both Category and Data!")
                Exit Sub
            End If
            If txtData.Text.Contains("|") Or txtNotes.Text.Contains("|") Then
                MsgBox("Data and Notes cannot contain the | character!")
                Exit Sub
            End If
            Dim file As System.IO.StreamWriter
            ' The file only needs to exist here, because SaveData on the next line overwrites it
            ' with the grid's rows before the new rule is appended.
            If Not System.IO.File.Exists(Application.StartupPath & "\Alerts.txt") Then
                System.IO.File.CreateText(Application.StartupPath & "\Alerts.txt").Close()
            End If
            ' Saving first keeps any edits made directly in the grid, since the grid is cleared
            ' and rebuilt from the file further down.
            SaveData()
            Dim ChkMatch As Boolean = chkExactMatch.Checked
            file = New System.IO.StreamWriter(Application.StartupPath & "\Alerts.txt", True)
            ' Each rule is one line, category|data|match|notes|, ending in a pipe, with match
            ' written as True or False. A pipe in data or notes would shift the fields that
            ' LoadData reads back, so it is refused above.
            file.WriteLine(cboCategory.SelectedItem & "|" & Trim(txtData.Text) & "|" & ChkMatch & "|" & Trim(txtNotes.Text) & "|")
            file.Close()
            cboCategory.Refresh()
            txtData.Text = ""
            txtNotes.Text = ""
            ' LoadData adds rows without clearing, so without this the old rows would appear
            ' twice.
            dgAlerts.Rows.Clear()

            ' The lines are sorted as whole strings, so rules group by category first and then by
            ' data.
            SortList()
            LoadData()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            If Not System.IO.File.Exists(Application.StartupPath & "\Alerts.txt") Then
                Exit Sub
            End If

            Dim objReader As New System.IO.StreamReader(Application.StartupPath & "\Alerts.txt", True)
            Dim strLine
            Dim ln As System.Collections.ArrayList = New System.Collections.ArrayList()
            Do
                strLine = objReader.ReadLine()
                If strLine IsNot Nothing Then
                    ' Because every line ends with a pipe, splitting gives one extra empty item:
                    ' "Chat Text|hi|True|note|" yields five items, and only the first four go to
                    ' the grid.
                    ln.Add(strLine.Split("|"))
                End If
            Loop While (strLine IsNot Nothing)
            objReader.Close()

            For Each New_alert In ln
                ' An empty match field is shown as False.
                If New_alert(2) = Nothing Then
                    New_alert(2) = False
                End If
                Me.dgAlerts.Rows.Add(CType(New_alert(0), String), CType(New_alert(1), String), CType(New_alert(2), String), CType(New_alert(3), String))
            Next
            ' This runs after the rows are added, because it locks and greys cells row by row.
            Check()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmAlerts_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim xml As New QuickNDirtyXML.Settings
        ' Checkbox states are stored as integers: CInt(True) is -1 and CInt(False) is 0.
        xml.PutSetting("Settings/Alert", CInt(chkAlerts.Checked))
        xml.PutSetting("Settings/AlertSound", CInt(chkAlertSound.Checked))
        xml.PutSetting("Settings/AlertBalloon", CInt(chkAlertBalloon.Checked))
        ' The grid is saved before Form1's alert list is cleared and rebuilt, so the rebuild
        ' happens after the file matches the grid.
        SaveData()
        Form1.AlertsArr.Clear()
        Form1.LoadAlertsArr()
        frmSettings.ReadSettings()
    End Sub

    Private Sub frmAlerts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim file As New QuickNDirtyXML.Settings
        ' A missing setting defaults to 0, which gives unchecked; any nonzero stored value, such
        ' as -1, gives checked.
        chkAlerts.Checked = CInt(file.GetSetting("Settings/Alert", 0))
        chkAlertSound.Checked = CInt(file.GetSetting("Settings/AlertSound", 0))
        chkAlertBalloon.Checked = CInt(file.GetSetting("Settings/AlertBalloon", 0))
        LoadData()
    End Sub

    Private Sub SaveData()
        Try
            ' Without the append flag the file is replaced. Each cell is written followed by a
            ' pipe, which matches the line format that btnAdd appends.
            Dim tw As System.IO.StreamWriter = New System.IO.StreamWriter(Application.StartupPath + "\Alerts.txt")
            For Each row As DataGridViewRow In dgAlerts.Rows
                If row.IsNewRow Then Continue For
                For Each cell As DataGridViewCell In row.Cells
                    tw.Write(cell.Value & "|")
                Next
                tw.WriteLine()
            Next
            tw.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SortList()
        ' The file must already exist or opening it throws. Both callers run SaveData first, which
        ' creates it.
        Dim objReader As New System.IO.StreamReader(Application.StartupPath + "\Alerts.txt", True)
        Dim strLine
        Dim ln As System.Collections.ArrayList = New System.Collections.ArrayList()
        Do
            strLine = objReader.ReadLine()
            If strLine IsNot Nothing Then
                ln.Add(strLine)
            End If
        Loop While (strLine IsNot Nothing)
        objReader.Close()

        ln.Sort()

        ' FileMode.Create truncates the file, so the sorted lines replace the old contents.
        Dim objWriter As New System.IO.FileStream(Application.StartupPath + "\Alerts.txt", System.IO.FileMode.Create, System.IO.FileAccess.Write)

        Dim sw As New System.IO.StreamWriter(objWriter)

        For Each line As String In ln
            sw.WriteLine(line.ToString())
        Next
        sw.Close()
        ln.Clear()
    End Sub

    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete.Click
        Try
            If Not dgAlerts.CurrentRow.IsNewRow Then
                dgAlerts.Rows.Remove(dgAlerts.CurrentRow)
            End If
            SaveData()
            ' The grid is not reloaded here, so its row order stays as it was until the form is
            ' opened again.
            SortList()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dgAlerts_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgAlerts.MouseClick
        If e.Button = MouseButtons.Right Then
            Dim hti As DataGridView.HitTestInfo = dgAlerts.HitTest(e.X, e.Y)

            If hti.Type = DataGridViewHitTestType.Cell Then
                ' Making the right-clicked cell current before showing the menu lets Delete act on
                ' the row under the pointer.
                dgAlerts.CurrentCell = dgAlerts(hti.ColumnIndex, hti.RowIndex)
                ContextMenuStrip1.Show(System.Windows.Forms.Control.MousePosition)
            End If
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlerts.CheckedChanged
        ' The sound option can only be changed while alerts are enabled.
        If chkAlerts.Checked = True Then
            chkAlertSound.Enabled = True
        Else
            chkAlertSound.Enabled = False
        End If
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        ' Only Chat Text rules use exact matching. For other categories the box is hidden and
        ' cleared, so their rules are written with False.
        If cboCategory.SelectedItem = "Chat Text" Then
            chkExactMatch.Visible = True
            chkExactMatch.Checked = True
        Else
            chkExactMatch.Visible = False
            chkExactMatch.Checked = False
        End If
    End Sub

    Private Sub Check()
        For Each row As DataGridViewRow In Me.dgAlerts.Rows
            ' For non-Chat Text rows the match cell is locked, set to False and greyed. The
            ' category cell is locked on every row, so only data, notes and the Chat Text match
            ' flag stay editable.
            If row.Cells(0).Value <> "Chat Text" Then
                row.Cells(2).ReadOnly = True
                row.Cells(2).Value = False
                row.Cells(2).Style.BackColor = Color.LightGray
            End If
            row.Cells(0).ReadOnly = True
        Next
    End Sub

    Private Sub chkAlertBalloon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlertBalloon.CheckedChanged
        ' Unchecking hides Form1's tray icon. Checking the box does not show the icon again here.
        If chkAlertBalloon.Checked <> True Then
            Form1.NotifyIcon1.Visible = False
        End If
    End Sub
End Class
