Imports System.IO
Public Class frmLogViewer
    ''' <summary>
    ''' Character offset where the next search starts. A hit moves it just past the match. Editing
    ''' the search box or loading a log sets it back to 0.
    ''' </summary>
    Dim start As Integer = 0
    ''' <summary>
    ''' Result of the last RichTextBox.Find, or -1 after a miss. While it is negative, FindMyText
    ''' refuses to search until the search text changes or a log is loaded.
    ''' </summary>
    Dim indexOfSearchText As Integer = 0
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim fnd As Integer = -1
        If txtSearch.Text.Length > 0 Then
            ' Searches for the trimmed text from the current offset to the end of the loaded log.
            fnd = FindMyText(txtSearch.Text.Trim, start, rtbLogs.Text.Length)
        End If
        If fnd >= 0 Then


            Dim len As Integer = txtSearch.Text.Length
            ' The whole line holding the match is highlighted, not just the matched word.
            Dim l As Integer = rtbLogs.GetLineFromCharIndex(fnd)

            Dim s As Integer = rtbLogs.GetFirstCharIndexFromLine(l)

            ' For the last line there is no next line, so this returns -1 and the end of the text
            ' is used instead.
            Dim e2 = rtbLogs.GetFirstCharIndexFromLine(l + 1)
            If e2 = -1 Then e2 = rtbLogs.TextLength
            rtbLogs.Select(s, e2 - s)
            rtbLogs.SelectionBackColor = Color.Yellow
            rtbLogs.ScrollToCaret()
            ' With a hit at offset 40 for "error", the next search starts at 45, so repeated
            ' clicks step through the matches.
            start = fnd + len
        End If

    End Sub

    Function findit(ByRef TheText As Object) As Integer

        Return InStr(rtbLogs.Text, TheText)   'If it is not found it returns 0
    End Function
    Public Function FindMyText(ByVal txtToSearch As String, ByVal searchStart As Integer, ByVal searchEnd As Integer) As Integer

        ' Unselect the previously searched string
        If searchStart > 0 AndAlso searchEnd > 0 AndAlso indexOfSearchText >= 0 Then
            ' Once a search has moved past offset 0, this undoes the yellow back colour applied to
            ' the previous line before a new line is highlighted.
            rtbLogs.Undo()
        End If

        Dim returnValue As Integer = -1

        ' A negative indexOfSearchText means the last search missed. The method then returns -1
        ' without searching again.
        If (searchStart >= 0 AndAlso indexOfSearchText >= 0) Then
            ' Validate input parameters.
            If (searchEnd > searchStart OrElse searchEnd = -1) Then
                ' Return the index to the specified search text.
                indexOfSearchText = rtbLogs.Find(txtToSearch, searchStart, searchEnd, RichTextBoxFinds.None)
                ' Find returns -1 on a miss. That value is stored, but the return value stays -1.
                If (indexOfSearchText <> -1) Then
                    returnValue = indexOfSearchText
                End If
            End If
        End If

        Return returnValue

    End Function


    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        start = 0
        indexOfSearchText = 0
        ' Only repaints the box. Resetting the two fields makes the next search start from the
        ' top.
        rtbLogs.Update()
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown

        ' Enter does the same search as the Search button. Suppressing the key press keeps the
        ' text box from handling Enter itself.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Dim fnd As Integer = -1
            If txtSearch.Text.Length > 0 Then
                fnd = FindMyText(txtSearch.Text.Trim, start, rtbLogs.Text.Length)
            End If
            If fnd >= 0 Then
                Dim len As Integer = txtSearch.Text.Length
                Dim l As Integer = rtbLogs.GetLineFromCharIndex(fnd)

                Dim s As Integer = rtbLogs.GetFirstCharIndexFromLine(l)

                ' GetFirstCharIndexFromLine gives -1 past the last line, so the line end falls
                ' back to TextLength.
                Dim e2 = rtbLogs.GetFirstCharIndexFromLine(l + 1)
                If e2 = -1 Then e2 = rtbLogs.TextLength
                rtbLogs.Select(s, e2 - s)
                rtbLogs.SelectionBackColor = Color.Yellow
                rtbLogs.ScrollToCaret()
                start = fnd + len
            End If

        End If
    End Sub


    Private Sub CurrentLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CurrentLogToolStripMenuItem.Click
        ' The current log is named by year and two-digit month, so month 3 is formatted as "03".
        If File.Exists(Application.StartupPath() & "\Logs\" & Now.Year & "-" & Format(Now.Month, "00") & ".txt") Then
            ' Loading a new log replaces the text, so the search state is reset to start from the
            ' top.
            rtbLogs.LoadFile(Application.StartupPath() & "\Logs\" & Now.Year & "-" & Format(Now.Month, "00") & ".txt", RichTextBoxStreamType.PlainText)
            start = 0
            indexOfSearchText = 0
        Else
            MsgBox("No Current log was found", MsgBoxStyle.OkOnly, "Log missing")
        End If
    End Sub

    Private Sub OlderLogsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OlderLogsToolStripMenuItem.Click
        OpenFileDialog1.Title = "Open old log"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        ' The dialog opens in the same Logs folder as the dated monthly logs.
        OpenFileDialog1.InitialDirectory = Application.StartupPath() & "\Logs"
        OpenFileDialog1.Filter = "Text File (*.txt) |*.txt"
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            rtbLogs.LoadFile(OpenFileDialog1.FileName, RichTextBoxStreamType.PlainText)
            start = 0
            indexOfSearchText = 0
        End If
    End Sub

    Private Sub UserInformationLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserInformationLogToolStripMenuItem.Click
        If File.Exists(Application.StartupPath() & "\Logs\UserInfo.rtf") Then
            ' No stream type is given, so the file is read as rich text, unlike the plain-text
            ' logs.
            rtbLogs.LoadFile(Application.StartupPath() & "\Logs\UserInfo.rtf")
            start = 0
            indexOfSearchText = 0
        Else
            MsgBox("No current log was found", MsgBoxStyle.OkOnly, "Log missing")

        End If
    End Sub

    Private Sub rtbLogs_MouseDown(sender As Object, e As MouseEventArgs) Handles rtbLogs.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The Copy menu appears only on a right-click while some text is selected.
            If Me.rtbLogs.SelectionLength > 0 Then
                ContextMenuStrip1.Show(MousePosition)
            End If
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        rtbLogs.Copy()
    End Sub

    Private Sub frmLogViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.EARTH

        ' The Users file menu item is shown only if the file exists when the form loads.
        If File.Exists(Application.StartupPath() & "\Users.txt") Then UsersFileToolStripMenuItem.Visible = True
    End Sub

    Private Sub EjectLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EjectLogToolStripMenuItem.Click
        If File.Exists(Application.StartupPath() & "\Logs\Eject_Log.txt") Then
            rtbLogs.LoadFile(Application.StartupPath() & "\Logs\Eject_Log.txt", RichTextBoxStreamType.PlainText)
            start = 0
            indexOfSearchText = 0
        Else
            MsgBox("No eject log was found", MsgBoxStyle.OkOnly, "Log missing")
        End If
    End Sub

    Private Sub UsersFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersFileToolStripMenuItem.Click
        ' The file is read as plain text. This handler does not reset start or indexOfSearchText.
        rtbLogs.LoadFile(Application.StartupPath() & "\Users.txt", RichTextBoxStreamType.PlainText)
    End Sub
End Class
