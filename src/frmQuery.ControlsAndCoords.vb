' Runs the query form: it searches an area around a coordinate or writes every object into a
' "propdump" text file, with model, description, action and owner filters. Button1_Click resets
' the shared object collections, counters and flags. It then either checks the coordinates through
' Coords or prepares the dump file, and starts a BackgroundWorker to do the work. DisableControls
' locks the inputs while a run is active and EnableControls unlocks them. Settings keep the window
' layout, filters and an unfinished dump's file, world and iterator, so a later click can append
' to that file. The Convert functions format raw coordinates for display.
Imports System.Threading
Imports System.ComponentModel
Imports System.Data
Imports System.IO

Partial Friend Class frmQuery
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Records cell sequence numbers into a 5x5 grid centred on the sector at query_x/query_z. For
    ''' example, with query_x = 10, a cell in sector 12 gives an offset of 2 and fills column 4.
    ''' Cells more than two sectors away in either axis are ignored.
    ''' </summary>
    Public Sub queryBot_EventCellBegin5x5(ByVal sender As AW.Instance)
        If chk5x5.Checked Then
            Dim cell_x As Integer = sender.Attributes.CellX
            Dim cell_z As Integer = sender.Attributes.CellZ
            Dim sector_x As Integer = AW.Utility.SectorFromCell(cell_x) - query_x
            Dim sector_z As Integer = AW.Utility.SectorFromCell(cell_z) - query_z
            ' The -2..2 offsets are shifted by +2 below, so grid indexes run 0..4, with the row
            ' taken from z and the column from x.
            If sector_x >= -2 AndAlso sector_x <= 2 AndAlso sector_z >= -2 AndAlso sector_z <= 2 Then
                sequence(sector_z + 2, sector_x + 2) = sender.Attributes.CellSequence
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns a raw z value into text with a hemisphere letter. For example, -12340 becomes -12.34
    ''' and is shown as "12.34S". Zero and positive values get "N".
    ''' </summary>
    Public Function ConvertZ(ByVal CoordZ As Double) As String
        Dim coord As Double = CoordZ / 1000
        ' Rounds to two decimals by formatting and parsing back in the current culture. The en-US
        ' output below then always uses '.' as the separator.
        coord = CDbl(Format(coord, "0.00"))
        Dim result As String
        If coord < 0 Then
            result = CStr(coord)
            result = (CDbl(result) * -1).ToString(New System.Globalization.CultureInfo("en-US", False)) & "S"
        Else
            result = coord.ToString(New System.Globalization.CultureInfo("en-US", False)) & "N"
        End If
        Return result
    End Function

    ''' <summary>
    ''' Same scheme as ConvertZ, but negative x is east and positive x is west, matching the signs
    ''' Coords assigns when parsing. For example, 5000 gives "5W".
    ''' </summary>
    Public Function ConvertX(ByVal CoordX As Double) As String
        Dim coord As Double = CoordX / 1000
        coord = CDbl(Format(coord, "0.00"))
        Dim result As String
        If coord < 0 Then
            result = CStr(coord)
            result = (CDbl(result) * -1).ToString(New System.Globalization.CultureInfo("en-US", False)) & "E"
        Else
            result = coord.ToString(New System.Globalization.CultureInfo("en-US", False)) & "W"
        End If
        Return result
    End Function

    ''' <summary>
    ''' There is no sign handling here, so a negative value keeps its minus sign before the "a"
    ''' suffix.
    ''' </summary>
    Public Function ConvertY(ByVal CoordY As Double) As String
        Dim coord As Double = CoordY / 1000
        coord = CDbl(Format(coord, "0.00"))
        Return coord.ToString(New System.Globalization.CultureInfo("en-US", False)) & "a"
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim queryIterator As Integer
        ' The error-search button stays disabled even if the save dialog or the resume prompt
        ' exits early below.
        btnErrorSearch.Enabled = False
        DestroyBot()
        Dim settings As QuickNDirtyXML.Settings
        Try
            ' Closes any file left from an earlier run. The exception is swallowed when no stream
            ' was ever opened.
            oFileStream.Close()
        Catch ex As Exception
        End Try
        settings = New QuickNDirtyXML.Settings()
        aw_objects_ID.Clear()
        aw_objects.Clear()
        object_count = 0
        If chkDump.Checked Then
            If Not Directory.Exists(Application.StartupPath & "\Propdumps\") Then
                Directory.CreateDirectory(Application.StartupPath & "\Propdumps\")
            End If
            Dim savePath As String = settings.GetSetting("Query/SavePath", Application.StartupPath & "\Propdumps\")
            ' A non-zero iterator in settings means an earlier dump stopped before finishing. Zero
            ' starts a fresh file.
            queryIterator = settings.GetSetting("Query/Iterator", 0)
            If queryIterator = 0 Then
                Dim saveDialog As New SaveFileDialog()
                saveDialog.InitialDirectory = savePath
                saveDialog.Filter = "Text File|*.txt"
                saveDialog.Title = "Save a Prodump"
                saveDialog.CheckPathExists = True
                saveDialog.DefaultExt = "txt"
                ' The default file name is the lower-cased world, an underscore and today's year,
                ' month and day with zero-padded month and day.
                saveDialog.FileName = txtWorld.Text.ToLower() & "_" & CStr(DateTime.Now.Year) & "-" & Format(DateTime.Now.Month, "00") & "-" & Format(DateTime.Now.Day, "00")
                If saveDialog.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                ' FileMode.Create truncates an existing file of the same name.
                oFileStream = New FileStream(saveDialog.FileName, FileMode.Create)
                savePath = Path.GetDirectoryName(saveDialog.FileName)
                settings.PutSetting("Query/SavePath", savePath)
                Dim fullPath As String = Path.GetFullPath(saveDialog.FileName)
                ' The full path and world are stored so that an interrupted dump can be found and
                ' resumed in the branch below.
                settings.PutSetting("Query/QueryInProgressFile", fullPath)
                settings.PutSetting("Query/QueryInProgressWorld", Trim(txtWorld.Text.ToLower()))
            Else
                Dim world As String = settings.GetSetting("Query/QueryInProgressWorld", "")
                If MsgBox("A query of the world " & world & " (Propdump) was in progress and was interrupted before it was done!" & vbCrLf & "Do you wish to continue the query?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    ' Declining resets the iterator, so the next click starts a fresh dump instead
                    ' of asking again.
                    settings.PutSetting("Query/Iterator", 0)
                    chkDump.Checked = False
                    chkSafeDump.Checked = False
                    Exit Sub
                End If
                Dim progressFile As String = settings.GetSetting("Query/QueryInProgressFile", "")
                lblStatus.Text = "Counting objects in file...."
                Application.DoEvents()
                object_count = GetLineCount(progressFile)
                ' One line is subtracted for the header line, so object_count reflects only the
                ' objects already written.
                object_count = object_count - 1
                ' Append mode keeps the objects already dumped, and new ones go after them.
                oFileStream = New FileStream(progressFile, FileMode.Append)
                chkDump.Checked = True
                chkSafeDump.Checked = True
                bol_resumeQuery = True
                txtWorld.Text = settings.GetSetting("Query/QueryInProgressWorld", "")
            End If
        End If
        Try
            ' Any existing query bot is dropped. The exception is ignored when queryBot is already
            ' Nothing.
            My.Forms.Form1.queryBot.Dispose()
            My.Forms.Form1.queryBot = Nothing
        Catch ex As Exception
        End Try
        dg.Rows.Clear()
        queryStop = False
        queryComplete = False
        query_all_complete = False
        If chkDump.Checked Then
            ' The header is written only to a new file, because a resumed file already starts with
            ' it.
            If queryIterator = 0 Then
                Dim header As Byte() = System.Text.Encoding.ASCII.GetBytes("propdump version 4 ")
                Dim lineEnd As Byte() = System.Text.Encoding.Default.GetBytes(vbCrLf)
                oFileStream.Write(header, 0, header.Length)
                oFileStream.Write(lineEnd, 0, lineEnd.Length)
            End If
            DisableControls()
            Try
                TestWorkerQueryAll.Dispose()
            Catch ex As Exception
            End Try
            lblStatus.Visible = True
            lblStop.Visible = False
            search_model = txtModel.Text
            search_desc = txtDescription.Text
            search_action = txtAction.Text
            search_owner = txtOwner.Text
            lblStatus.Text = "Starting bot...."
            Application.DoEvents()
            ' A fresh worker is created each run. The Exit Sub below keeps the area-query path
            ' from also running.
            TestWorkerQueryAll = New BackgroundWorker()
            TestWorkerQueryAll.WorkerReportsProgress = True
            TestWorkerQueryAll.WorkerSupportsCancellation = True
            TestWorkerQueryAll.RunWorkerAsync()
            bol_QueryAll = True
            Exit Sub
        End If
        aw_objects_ID.Clear()
        aw_objects.Clear()
        DisableControls()
        lblStatus.Visible = True
        lblStop.Visible = False
        search_model = txtModel.Text
        search_desc = txtDescription.Text
        search_action = txtAction.Text
        search_owner = txtOwner.Text
        ' Coords returns "1" or "0" as a string. CBool("0") is False, which equals 0, so this
        ' branch catches a failed parse.
        If CBool(Coords()) = 0 Then
            lblStatus.Text = "Wrong format on the coordinates"
            EnableControls()
            Exit Sub
        End If
        TestWorkerQuery = New BackgroundWorker()
        TestWorkerQuery.WorkerReportsProgress = True
        TestWorkerQuery.WorkerSupportsCancellation = True
        TestWorkerQuery.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Tears down the bot, the worker and the greeter event handlers, then saves the window state
    ''' and inputs that Form1_Load reads back.
    ''' </summary>
    Private Sub frmQuery_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim settings As New QuickNDirtyXML.Settings()
        Try
            My.Forms.Form1.queryBot.Dispose()
            My.Forms.Form1.queryBot = Nothing
        Catch ex As Exception
        End Try
        Try
            TestWorkerQueryAll.Dispose()
        Catch ex As Exception
        End Try
        ' These handlers are attached to the shared greeterAW instance on Form1. They are removed
        ' so that they stop firing into this closed form.
        RemoveHandler My.Forms.Form1.greeterAW.EventObjectAdd, _EventObjectAdd
        RemoveHandler My.Forms.Form1.greeterAW.EventObjectDelete, _EventObjectDelete
        RemoveHandler My.Forms.Form1.greeterAW.EventCellObject, _EventCellObject
        RemoveHandler My.Forms.Form1.greeterAW.EventCellBegin, _EventCellBegin
        RemoveHandler My.Forms.Form1.greeterAW.EventCellBegin, _EventCellBegin5x5
        settings.PutSetting("Query/FormHeight", Me.Height)
        settings.PutSetting("Query/FormWidth", Me.Width)
        ' FormX holds Top and FormY holds Left, and Form1_Load reads them back the same way, so
        ' the position is restored correctly.
        settings.PutSetting("Query/FormX", Me.Top)
        settings.PutSetting("Query/FormY", Me.Left)
        settings.PutSetting("Query/Column", sort_column)
        settings.PutSetting("Query/Order", sort_order)
        ' CInt of a checked box gives -1 and of an unchecked one 0. Form1_Load's default of -1
        ' therefore means checked.
        settings.PutSetting("Query/Sort", CInt(chkSort.Checked))
        settings.PutSetting("Query/Area", CInt(chk3x3.Checked))
        settings.PutSetting("Query/World", Trim(txtWorld.Text))
        settings.PutSetting("Query/Coords", Trim(txtCoords.Text))
        Try
            oFileStream.Close()
        Catch ex As Exception
        End Try
        MyBase.Dispose()
    End Sub

    Private Sub frmQuery_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.EARTH
        Dim settings As New QuickNDirtyXML.Settings()
        ' The first run with no settings gets a 870x660 window at the screen origin, sorted by
        ' column 5 with order 2.
        Me.Height = settings.GetSetting("Query/FormHeight", 660)
        Me.Width = settings.GetSetting("Query/FormWidth", 870)
        Me.Top = settings.GetSetting("Query/FormX", 0)
        Me.Left = settings.GetSetting("Query/FormY", 0)
        sort_column = settings.GetSetting("Query/Column", 5)
        sort_order = settings.GetSetting("Query/Order", 2)
        chkSort.Checked = settings.GetSetting("Query/Sort", -1)
        chk3x3.Checked = settings.GetSetting("Query/Area", -1)
        ' When the 3x3 area is off, 5x5 is selected, so one of the two area sizes is always
        ' chosen.
        If Not chk3x3.Checked Then
            chk5x5.Checked = True
        End If
        txtWorld.Text = settings.GetSetting("Query/World", "")
        txtCoords.Text = settings.GetSetting("Query/Coords", "")
        ' WhereAmI is called only when neither a world nor coordinates were saved.
        If txtWorld.Text = "" And txtCoords.Text = "" Then
            WhereAmI()
        End If
    End Sub

    Private Sub EnableControls()
        txtWorld.Enabled = True
        txtCoords.Enabled = True
        chk5x5.Enabled = True
        chk3x3.Enabled = True
        txtOwner.Enabled = True
        txtAction.Enabled = True
        txtDescription.Enabled = True
        txtModel.Enabled = True
        ' Button1 and btnStop take turns: one is visible while the other is hidden, so a run can
        ' be started or stopped but not both.
        Button1.Visible = True
        Button2.Enabled = True
        btnStop.Visible = False
        chkDump.Enabled = True
        btnLoadDump.Enabled = True
        GroupBox2.Enabled = True
    End Sub

    Private Sub DisableControls()
        txtWorld.Enabled = False
        txtCoords.Enabled = False
        chk5x5.Enabled = False
        chk3x3.Enabled = False
        txtOwner.Enabled = False
        txtAction.Enabled = False
        txtDescription.Enabled = False
        txtModel.Enabled = False
        Button1.Visible = False
        Button2.Enabled = False
        btnStop.Visible = True
        chkDump.Enabled = False
        chkDumpShow.Enabled = False
        btnLoadDump.Enabled = False
        GroupBox2.Enabled = False
    End Sub

    ''' <summary>
    ''' Converts a seconds count into a DateTime from a base two hours before the Unix epoch. A
    ''' timestamp of 7200 therefore gives exactly the epoch.
    ''' </summary>
    Private Function TimeVRT(ByVal TimeStamp As Integer) As DateTime
        Dim dtDateTime As New DateTime(1969, 12, 31, 22, 0, 0)
        Dim intTimeStamp As Integer = CInt(TimeStamp)
        Return dtDateTime.AddSeconds(intTimeStamp)
    End Function

    Private Sub txtOwner_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOwner.TextChanged
        Dim resulting As Double = 0.0
        ' Any text that does not parse as a number in the current culture is cleared, and empty
        ' text also fails the parse.
        If Not Double.TryParse(txtOwner.Text, resulting) Then
            txtOwner.Text = ""
        End If

        ' Stopping and restarting the timer resets its interval, so the tick comes only after
        ' typing has paused.
        Timer1.Stop()
        search_model = Trim(txtModel.Text)
        search_desc = Trim(txtDescription.Text)
        search_action = Trim(txtAction.Text)
        search_owner = Trim(txtOwner.Text)
        object_countSearch = Nothing
        Timer1.Start()
    End Sub

#Region "Coord"


    ''' <summary>
    ''' Parses "&lt;number&gt;N|S &lt;number&gt;W|E" into str_z and str_x. South and east are
    ''' negative. Returns 1 on success and 0 on a bad format. Empty text means 0,0 and counts as
    ''' success. For example, "12.5s 3,2w" gives z = -12.5 and x = 3.2.
    ''' </summary>
    Private Function Coords() As String
        Try

            If txtCoords.Text = vbNullString Then
                str_z = 0
                str_x = 0
                Return 1
            End If


            ' The letters are upper-cased in the text box itself, so the user sees the normalised
            ' text afterwards.
            txtCoords.Text = ReplaceCharacters(txtCoords.Text, "n", "N")
            txtCoords.Text = ReplaceCharacters(txtCoords.Text, "s", "S")
            txtCoords.Text = ReplaceCharacters(txtCoords.Text, "e", "E")
            txtCoords.Text = ReplaceCharacters(txtCoords.Text, "w", "W")
            txtCoords.Text = ReplaceCharacters(txtCoords.Text, "a", "A")
            Dim iDoStuff As ArrayList
            iDoStuff = New ArrayList()
            ' The trailing space guarantees a second token. With "12N" the split gives "12N" and
            ' "", and the empty second token fails the Nothing check instead of throwing.
            Dim path As String = Me.txtCoords.Text & " "

            ' The whole split array is added as one element, so the loop runs once. item(0) and
            ' item(1) are the first two tokens, and any later tokens are ignored.
            iDoStuff.Add(path.Split(New [Char]() {" "c}))

            Dim item As Object


            For Each item In iDoStuff

                ' The first token must carry N or S and no E or W, and the second must carry E or
                ' W and no N or S. Any other layout returns 0.
                If item(0).contains("E") Then
                    Return 0
                End If

                If item(0).contains("W") Then
                    Return 0
                End If

                If item(1) = Nothing Then
                    Return 0
                End If

                If item(1).contains("N") Then
                    Return 0
                End If

                If item(1).contains("S") Then
                    Return 0
                End If

                If Not item(0).contains("N") And Not item(0).contains("S") Then
                    Return 0
                End If

                If Not item(1).contains("E") And Not item(1).contains("W") Then
                    Return 0
                End If


                Dim length As Double

                If item(0).Contains("N") Then
                    ReplaceCharacters(item(0), "N", "")
                    ' Commas become dots because Val only accepts '.' as a decimal separator. Val
                    ' reads the leading number and stops at the letter, so "12.5S" yields 12.5.
                    length = Val(ReplaceCharacters(item(0), ",", "."))
                    str_z = length
                ElseIf item(0).Contains("S") Then
                    ReplaceCharacters(item(0), "S", "")
                    length = Val(ReplaceCharacters(item(0), ",", "."))
                    length = length * -1
                    str_z = length
                End If

                If item(1).Contains("W") Then
                    ReplaceCharacters(item(1), "W", "")
                    length = Val(ReplaceCharacters(item(1), ",", "."))
                    str_x = length
                ElseIf item(1).Contains("E") Then
                    ReplaceCharacters(item(1), "E", "")
                    length = Val(ReplaceCharacters(item(1), ",", "."))
                    length = length * -1
                    str_x = length
                End If

            Next item

            Return 1
        Catch er As Exception
            ' Unexpected input that throws gets a message box here. Button1_Click then also shows
            ' its status text, because the return value is 0.
            MsgBox("Wrong format on the coordinates")
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Each single character of strUnwanted is replaced by strRepl, so "ab" replaces both a and b.
    ''' Replace is case-sensitive here. The result is written back through strText and also
    ''' returned. An empty strUnwanted leaves the text unchanged.
    ''' </summary>
    Public Function ReplaceCharacters(ByRef strText As String, ByRef strUnwanted As String, ByRef strRepl As String) As String
        Dim i As Integer
        For i = 1 To Len(strUnwanted)
            strText = Replace(strText, Mid(strUnwanted, i, 1), strRepl)
        Next
        ReplaceCharacters = strText
        Return ReplaceCharacters
    End Function

#End Region


    ''' <summary>
    ''' Double-clicking any of these text boxes selects its whole text for quick replacement.
    ''' </summary>
    Private Sub txtCoords_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCoords.DoubleClick
        txtCoords.SelectionStart = 0
        txtCoords.SelectionLength = txtCoords.Text.Length
    End Sub

    Private Sub txtModel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtModel.DoubleClick
        txtModel.SelectionStart = 0
        txtModel.SelectionLength = txtModel.Text.Length
    End Sub

    Private Sub txtDescription_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.DoubleClick
        txtDescription.SelectionStart = 0
        txtDescription.SelectionLength = txtDescription.Text.Length
    End Sub

    Private Sub txtAction_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAction.DoubleClick
        txtAction.SelectionStart = 0
        txtAction.SelectionLength = txtAction.Text.Length
    End Sub

    Private Sub txtOwner_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOwner.DoubleClick
        txtOwner.SelectionStart = 0
        txtOwner.SelectionLength = txtOwner.Text.Length
    End Sub

    Private Sub txtWorld_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWorld.DoubleClick
        txtWorld.SelectionStart = 0
        txtWorld.SelectionLength = txtWorld.Text.Length
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' This is the same call Form1_Load makes when no world and no coordinates were saved.
        WhereAmI()
    End Sub
End Class
