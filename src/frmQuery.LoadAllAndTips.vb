' Fills the grid dg from the in-memory list aw_objects and colors each row by a status code.
' Clickable labels toggle a type filter: a first click filters, and a second click on the same
' label reloads everything. The search_* flags are shared state, and every click leaves at most
' one of them True. Hover handlers switch the cursor and attach balloon tooltips. A timer restarts
' a background query worker at most once a minute while bol_UniDisconnect is set, a context-menu
' item resolves a citizen number to a name, and the build button confirms twice before starting a
' worker that runs form creation on the UI thread.
Partial Class frmQuery
    Inherits System.Windows.Forms.Form

    'World Search Event Handlers

    Private Sub LoadAll()

        Me.Cursor = Cursors.Hand

        ' Clearing first means LoadAll always rebuilds the full, unfiltered list, which is how the
        ' label handlers undo a filter.
        dg.Rows.Clear()
        lblStop.Visible = False
        lblStatus.Visible = True
        ' object_countSearch is reset here but not incremented in this method; the status line
        ' below reports object_count instead.
        object_countSearch = 0

        lblStatus.Text = "Loading.....Please wait!"
        ' DoEvents lets the status label repaint before the loop below holds the UI thread.
        Application.DoEvents()

        ' Each entry is a positional string array: 0 type, 1 entry id, 2 x, 3 y, 4 param, 5
        ' nickname, 6 activated, 10 color code. An entry needs at least 11 elements, or indexing
        ' element 10 throws.
        Dim tempAWobject As String()
        For Each tempAWobject In aw_objects
            Dim otype, oentry_id, ox, oy, oparam, onickname, upattr As String
            Dim oactivated As String
            otype = tempAWobject(0)
            oentry_id = tempAWobject(1)
            ox = tempAWobject(2)
            oy = tempAWobject(3)
            oparam = tempAWobject(4)
            onickname = tempAWobject(5)
            oactivated = tempAWobject(6)
            upattr = tempAWobject(10)
            ' A space is appended to five of the values, while column 4 (oparam) is added bare;
            ' that column is the cell the citizen lookup later trims and parses.
            dg.Rows.Add(otype, oentry_id & " ", ox & " ", oy & " ", oparam, onickname & " ", oactivated & " ")

            ' Color codes map as "1" red, "2" spring green, "3" pink, "4" light sky blue, "5"
            ' turquoise and "6" yellow. Any other value keeps the default row style. Each branch
            ' treats Count - 1 as the row just added.
            If upattr = "2" Then
                Dim rownumber As Integer = dg.Rows.Count - 1
                dg.Rows(rownumber).DefaultCellStyle.BackColor = Color.SpringGreen
            ElseIf upattr = "3" Then
                Dim rownumber As Integer = dg.Rows.Count - 1
                dg.Rows(rownumber).DefaultCellStyle.BackColor = Color.Pink
            ElseIf upattr = "4" Then
                Dim rownumber As Integer = dg.Rows.Count - 1
                dg.Rows(rownumber).DefaultCellStyle.BackColor = Color.LightSkyBlue
            ElseIf upattr = "1" Then
                Dim rownumber As Integer = dg.Rows.Count - 1
                dg.Rows(rownumber).DefaultCellStyle.BackColor = Color.Red
            ElseIf upattr = "5" Then
                Dim rownumber As Integer = dg.Rows.Count - 1
                dg.Rows(rownumber).DefaultCellStyle.BackColor = Color.Turquoise
            ElseIf upattr = "6" Then
                Dim rownumber As Integer = dg.Rows.Count - 1
                dg.Rows(rownumber).DefaultCellStyle.BackColor = Color.Yellow
            End If
        Next
        ' object_count, query_x and query_z are read here as they stand, so they must already hold
        ' the last query's values.
        lblStatus.Text = "Query complete: " & object_count & " objects at sector (" & query_x & "," & query_z & ")"
        ' Sorting runs after the grid is fully filled, so colors applied above stay attached to
        ' their rows.
        If chkSort.Checked = True Then
            SortList()
        End If
    End Sub

    Private Sub Label12_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The hand cursor appears only when there are objects to filter, so an empty list gives no
    ''' hint that the label is clickable.
    ''' </summary>
    Private Sub Label11_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.MouseHover
        If aw_objects.Count = 0 Then
            Exit Sub
        Else : Me.Cursor = Cursors.Hand
        End If
    End Sub

    ''' <summary>
    ''' The label acts as a toggle for type "3". With search_PE False it filters and sets search_PE;
    ''' clicking it again reloads everything and clears all flags.
    ''' </summary>
    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        If aw_objects.Count = 0 Then
            Exit Sub
        Else
            ' Example: click Label10 (mover filter active), then Label11. search_PE is still
            ' False, so the grid switches straight to type "3" without passing through LoadAll.
            If search_PE = False Then
                FilterByType("3")
                search_PE = True
                search_zone = False
                search_mover = False
                search_camera = False
                search_cloth = False
                search_unknown = False
            Else
                ' LoadAll runs before the flags are cleared; the flags only steer the next click,
                ' not the reload.
                LoadAll()
                search_zone = False
                search_PE = False
                search_mover = False
                search_camera = False
                search_cloth = False
                search_unknown = False
            End If
        End If

    End Sub

    Private Sub Label10_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.MouseHover
        If aw_objects.Count = 0 Then
            Exit Sub
        Else : Me.Cursor = Cursors.Hand
        End If
    End Sub

    ''' <summary>
    ''' Same toggle pattern as Label11, for type "4" with search_mover.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        If aw_objects.Count = 0 Then
            Exit Sub
        Else
            If search_mover = False Then
                FilterByType("4")
                search_PE = False
                search_zone = False
                search_mover = True
                search_camera = False
                search_cloth = False
                search_unknown = False
            Else
                LoadAll()
                search_zone = False
                search_PE = False
                search_mover = False
                search_camera = False
                search_cloth = False
                search_unknown = False
            End If
        End If
    End Sub

    Private Sub Label1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.MouseHover
        If aw_objects.Count = 0 Then
            Exit Sub
        Else : Me.Cursor = Cursors.Hand
        End If
    End Sub

    ''' <summary>
    ''' Same toggle pattern, for type "5" with search_camera.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        If aw_objects.Count = 0 Then
            Exit Sub
        Else
            If search_camera = False Then
                FilterByType("5")
                search_PE = False
                search_zone = False
                search_mover = False
                search_camera = True
                search_cloth = False
                search_unknown = False
            Else
                LoadAll()
                search_zone = False
                search_PE = False
                search_mover = False
                search_camera = False
                search_cloth = False
                search_unknown = False
            End If
        End If
    End Sub

    Private Sub Label13_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.MouseHover
        If aw_objects.Count = 0 Then
            Exit Sub
        Else : Me.Cursor = Cursors.Hand
        End If
    End Sub

    ''' <summary>
    ''' Same toggle pattern, for type "6" with search_cloth.
    ''' </summary>
    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        If aw_objects.Count = 0 Then
            Exit Sub
        Else
            If search_cloth = False Then
                FilterByType("6")
                search_PE = False
                search_zone = False
                search_mover = False
                search_camera = False
                search_cloth = True
                search_unknown = False
            Else
                LoadAll()
                search_zone = False
                search_PE = False
                search_mover = False
                search_camera = False
                search_cloth = False
                search_unknown = False
            End If
        End If
    End Sub

    Private Sub Label14_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.MouseHover
        If aw_objects.Count = 0 Then
            Exit Sub
        Else : Me.Cursor = Cursors.Hand
        End If
    End Sub

    ''' <summary>
    ''' Same toggle pattern, for type "1" with search_unknown. search_zone is cleared in every
    ''' branch here but never set True.
    ''' </summary>
    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
        If aw_objects.Count = 0 Then
            Exit Sub
        Else
            If search_unknown = False Then
                FilterByType("1")
                search_PE = False
                search_zone = False
                search_mover = False
                search_camera = False
                search_cloth = False
                search_unknown = True
            Else
                LoadAll()
                search_zone = False
                search_PE = False
                search_mover = False
                search_camera = False
                search_cloth = False
                search_unknown = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' The cursor is restored on leave even when the hover handler left it unchanged because the
    ''' list was empty.
    ''' </summary>
    Private Sub Label11_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label13_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label14_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    'Tooltips mouse will "stay" a while
    Private Sub btnLoadDump_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadDump.MouseHover
        ' One ToolTip is kept for the form and reused on every hover; AutoPopDelay 10000 keeps it
        ' open 10 seconds and InitialDelay 500 waits half a second.
        Static btnLoadDumpToolTip As New ToolTip
        'load button
        btnLoadDumpToolTip.AutoPopDelay = 10000
        btnLoadDumpToolTip.InitialDelay = 500
        btnLoadDumpToolTip.ReshowDelay = 50
        btnLoadDumpToolTip.ShowAlways = True
        btnLoadDumpToolTip.IsBalloon = True
        btnLoadDumpToolTip.ToolTipIcon = ToolTipIcon.Info
        btnLoadDumpToolTip.ToolTipTitle = "Load Prodump"
        btnLoadDumpToolTip.SetToolTip(btnLoadDump, "Loads an already created prodump file into the window for viewing and searching")
    End Sub

    ''' <summary>
    ''' Static keeps one ToolTip for the form across calls. Each hover reassigns the same property
    ''' values before SetToolTip registers the text.
    ''' </summary>
    Private Sub chkDump_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDump.MouseHover
        Static chkDumpToolTip As New ToolTip
        'startdump
        chkDumpToolTip.AutoPopDelay = 10000
        chkDumpToolTip.InitialDelay = 500
        chkDumpToolTip.ReshowDelay = 50
        chkDumpToolTip.ShowAlways = True
        chkDumpToolTip.IsBalloon = True
        chkDumpToolTip.ToolTipIcon = ToolTipIcon.Info
        chkDumpToolTip.ToolTipTitle = "Create Prodump"
        chkDumpToolTip.SetToolTip(chkDump, "Creates a propdump (backup) file of an entire world" & vbCrLf & "For larger worlds this task may take some time")
    End Sub

    Private Sub chkSafeDump_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSafeDump.MouseHover
        Static chkSafeDumpToolTip As New ToolTip
        'startdump
        chkSafeDumpToolTip.AutoPopDelay = 10000
        chkSafeDumpToolTip.InitialDelay = 500
        chkSafeDumpToolTip.ReshowDelay = 50
        chkSafeDumpToolTip.ShowAlways = True
        chkSafeDumpToolTip.IsBalloon = True
        chkSafeDumpToolTip.ToolTipIcon = ToolTipIcon.Info
        chkSafeDumpToolTip.ToolTipTitle = "Able to resume"
        ' vbCrLf breaks the balloon text into lines, and doubled quotes put literal quote marks
        ' into the message.
        chkSafeDumpToolTip.SetToolTip(chkSafeDump, "Check this if you want the query to be able to resume." & vbCrLf & "Useful if you are doing a propdump of a huge world " & _
                                      "and need to take a ""break""" & vbCrLf & vbCrLf & "Please note that this option is not foolproof if the bot is shut down abnormally (powerloss or something)" & vbCrLf & "Some objects in the last cell " & _
                                      "might already be added and when you ""resume"" it query that cell again" & vbCrLf & "so there may be some duplicate objects")
    End Sub

    ''' <summary>
    ''' Timeout acts as the earliest time the next restart may happen. Example: with Timeout at
    ''' 10:00, a tick at 10:00:05 sets it to 10:01:05 and starts a worker, and ticks before 10:01:05
    ''' do nothing.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Any exception in a tick is swallowed, so the timer keeps firing on later ticks.
        Try
            If bol_UniDisconnect = True Then
                If DateTime.Compare(Timeout, Now) <= 0 Then
                    Timeout = Now.AddMinutes(1)
                    ' A new BackgroundWorker replaces the reference on each restart; progress
                    ' reporting and cancellation are enabled before RunWorkerAsync starts it.
                    TestWorkerQueryAll = New System.ComponentModel.BackgroundWorker
                    TestWorkerQueryAll.WorkerReportsProgress = True
                    TestWorkerQueryAll.WorkerSupportsCancellation = True
                    TestWorkerQueryAll.RunWorkerAsync()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the number in column 4 of the current row to a citizen name. The attribute query is
    ''' tried first, and the name is reported both in Form1.txtAW and in a message box.
    ''' </summary>
    Private Sub LookupCitizenNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookupCitizenNameToolStripMenuItem.Click
        Dim found As Boolean
        Dim citizenName As String = Nothing

        If dg.SelectedCells.Count > 0 Then
            ' After Trim, an empty cell equals Nothing in a VB string comparison, so a blank cell
            ' exits without a query.
            Dim tempNumber As String = Trim(dg.CurrentRow.Cells(4).Value)
            If tempNumber = Nothing Then
                Exit Sub
            Else
                Dim rc As AW.Result = Form1.greeterAW.CitizenAttributesByNumber(CInt(tempNumber))
                ' A zero result is success, and the name is then read from greeterAW.Attributes
                ' below. Result 32 falls back to the cached Form1.UsersArr, and any other result
                ' is logged with its name and numeric value.
                If rc <> 0 Then
                    If rc = 32 Then
                        ' Each cached user is indexed as 0 for the number and 1 for the name. The
                        ' compare is against the trimmed cell text, and the first match wins.
                        For Each tempUser As Object In Form1.UsersArr
                            If tempUser(0) = tempNumber Then
                                citizenName = tempUser(1)
                                found = True
                                Exit For
                            End If
                        Next
                        If Not found Then
                            ' Moving SelectionStart to the end and then assigning SelectedText
                            ' appends colored text to the rich text box instead of replacing its
                            ' content.
                            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                            Form1.txtAW.SelectionColor = Color.Red
                            Form1.txtAW.SelectedText = vbTab
                            Form1.txtAW.SelectedText = "Error: Not authorized to perform the operation!" & vbCrLf
                            Exit Sub
                        End If
                    Else
                        Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                        Form1.txtAW.SelectionColor = Color.Red
                        Form1.txtAW.SelectedText = vbTab
                        Form1.txtAW.SelectedText = "Error: " & rc.ToString & " (" & CInt(rc) & ")" & vbCrLf
                        Exit Sub
                    End If
                End If

                ' found is still False here only when the query succeeded, so the name comes from
                ' the attributes it just loaded.
                If Not found Then
                    citizenName = Form1.greeterAW.Attributes.CitizenName
                End If

                ' An empty name is logged as "No such user!", but the message box below still runs
                ' in both branches.
                If citizenName = Nothing Then
                    Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                    Form1.txtAW.SelectionHangingIndent = 120
                    Form1.txtAW.SelectionColor = Color.Red
                    Form1.txtAW.SelectedText = vbTab
                    Form1.txtAW.SelectedText = "No such user!" & vbCrLf
                Else
                    Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                    Form1.txtAW.SelectionHangingIndent = 120
                    Form1.txtAW.SelectionColor = Color.Red
                    Form1.txtAW.SelectedText = vbTab
                    Form1.txtAW.SelectedText = "Number " & tempNumber & " is citizen  " & citizenName & vbCrLf
                End If
                MsgBox("Number " & tempNumber & " is citizen  " & citizenName, MsgBoxStyle.Information)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Detaches this form's object and cell handlers from greeterAW. EventCellBegin has two
    ''' handlers, and both are removed; any exception is ignored.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            RemoveHandler Form1.greeterAW.EventObjectAdd, _EventObjectAdd
            RemoveHandler Form1.greeterAW.EventObjectDelete, _EventObjectDelete
            RemoveHandler Form1.greeterAW.EventCellObject, _EventCellObject
            RemoveHandler Form1.greeterAW.EventCellBegin, _EventCellBegin
            RemoveHandler Form1.greeterAW.EventCellBegin, _EventCellBegin5x5
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBuild_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuild.MouseHover
        Static btnBuildToolTip As New ToolTip
        btnBuildToolTip.AutoPopDelay = 10000
        btnBuildToolTip.InitialDelay = 500
        btnBuildToolTip.ReshowDelay = 50
        btnBuildToolTip.ShowAlways = True
        btnBuildToolTip.IsBalloon = True
        btnBuildToolTip.ToolTipIcon = ToolTipIcon.Info
        btnBuildToolTip.ToolTipTitle = "Build"
        btnBuildToolTip.SetToolTip(btnBuild, "Delete all objects in the world and build from a propdump")
    End Sub

    ''' <summary>
    ''' Answering No to either prompt exits before any worker is created, so nothing is deleted
    ''' unless both prompts are confirmed.
    ''' </summary>
    Private Sub btnBuild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuild.Click
        If MsgBox("Is " & txtWorld.Text & " the world you want to rebuild?" & vbCrLf & "If not click ""No"" and change the world name.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Correct world?") = MsgBoxResult.No Then
            Exit Sub
        End If

        If MsgBox("This will delete all objects in the world " & txtWorld.Text & " and rebuild it from the chosen propdump." & vbCrLf & "Do you want to continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Build?") = MsgBoxResult.No Then
            Exit Sub
        End If
        ' A new BackgroundWorker is created for each build, with progress reporting and
        ' cancellation enabled.
        WorkerBuild = New System.ComponentModel.BackgroundWorker
        WorkerBuild.WorkerReportsProgress = True
        WorkerBuild.WorkerSupportsCancellation = True
        WorkerBuild.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' DoWork runs off the UI thread, so Me.Invoke marshals CreateNewFormBuild to the UI thread and
    ''' blocks this worker until it returns. Exceptions from that call are swallowed here.
    ''' </summary>
    Private Sub WorkerBuild_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles WorkerBuild.DoWork
        Try
            Dim del As New delCreateNewFormBuild(AddressOf CreateNewFormBuild)
            Me.Invoke(del)
        Catch ex As Exception
        End Try
    End Sub

End Class
