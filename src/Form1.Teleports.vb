' Moves the bot to a saved teleport and saves its current position as home. SearchTeleports reads
' a pipe-separated text file next to the executable and finds the line whose sixth field equals
' the item chosen in cboTeleports. It turns that line's fields into a world name, coordinates and
' a yaw, and stores them in greeterAW.Attributes. If the world differs from the current one, it
' clears the old world's user state, enters the new world, reloads global chat and world rights,
' and may redraw the HUD; otherwise it only calls StateChange. Nonzero SDK results are routed to
' Connection_error or to red warnings in txtAW. Two menu handlers open other forms, and the third
' writes the current world attribute and position to settings.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Teleports"

    ''' <summary>
    ''' Only the first line whose sixth field exactly equals the selection is acted on; Exit Sub
    ''' follows it. If no line matches, the whole file is read and nothing changes. A missing file
    ''' shows a message and returns before any reader is opened.
    ''' </summary>
    Sub SearchTeleports()
        ' Declared outside the Try so the Finally block can close it whichever way the method
        ' leaves.
        Dim teleports As IO.StreamReader = Nothing
        Try
            ' The file path is built from Application.StartupPath, so teleports are looked up
            ' beside the running executable, not in the current directory.
            If Not IO.File.Exists(Application.StartupPath & "\Teleports.txt") Then
                MsgBox("No teleports saved")
                Exit Sub
            Else

                ' The True argument asks StreamReader to detect the encoding from a byte order
                ' mark if one is present.
                teleports = New IO.StreamReader((Application.StartupPath & "\Teleports.txt"), True)

                ' Holds the split field arrays of every line that passed the substring filter so
                ' far, not only the current line.
                Dim array As New ArrayList
                Dim tel As Object
                ' Shared scratch value for all four coordinate conversions; each branch overwrites
                ' it before use.
                Dim local_cit As Double

                ' ReadLine returns Nothing at end of file, which both skips the body and ends the
                ' loop.
                Do
                    tel = teleports.ReadLine
                    Dim CIT As String
                    Dim DIR As String

                    If tel IsNot Nothing Then
                        ' With nothing selected in the combo box, every line is read and skipped.
                        If cboTeleports.SelectedItem = Nothing Then
                            '' No teleports selected
                        Else
                            ' A cheap substring test on the raw line comes first; the exact
                            ' comparison against field 5 happens below. For example, a selection
                            ' of "Home" also passes this test on a line naming "HomeTown".
                            If tel.Contains(cboTeleports.SelectedItem) Then

                                ' Fields are by position: 0 world, 1 north/south value, 2
                                ' west/east value, 3 height, 4 yaw, 5 teleport name. The split
                                ' array is added to the list, and the loop below walks the whole
                                ' list.
                                array.Add(tel.Split("|"))

                                ' Every array gathered so far is rescanned, so arrays from earlier
                                ' lines that passed the substring test but failed the exact test
                                ' are checked again.
                                For Each tel In array
                                    ' Exact comparison against the sixth field decides the match,
                                    ' so a line is used only when its name equals the selection.
                                    If tel(5) = cboTeleports.SelectedItem Then

                                        ' Called before any coordinates or world name are changed.
                                        TeleportBack()

                                        ' Double quotes are stripped from the stored world name,
                                        ' so a field written as "Mars" with quotes becomes Mars.
                                        str_world = tel(0)

                                        str_world = str_world.Replace(Chr(34), "")

                                        ' Looks for an entry in worlds whose first element,
                                        ' lowercased, equals the stored name. On a match,
                                        ' str_world takes that entry's own spelling. The stored
                                        ' name itself is not lowercased, so it matches only when
                                        ' it is already written in lowercase.
                                        For Each world As Object In worlds
                                            Dim CatchWorld As String = world(0).ToString.ToLower
                                            Dim MyWorld As String = str_world
                                            If CatchWorld = MyWorld Then
                                                str_world = world(0)
                                                Exit For
                                            End If
                                        Next

                                        ' North is positive and south negative, and the value is
                                        ' scaled by 1000 into int_z. Val reads the leading number
                                        ' and stops at the first letter. A value reaching Val as
                                        ' 12.5N gives 12.5, which becomes 12500; 3.2S gives 3.2,
                                        ' negated and scaled to -3200.
                                        If tel(1).Contains("N") Then
                                            CIT = ReplaceCharacters(tel(1), "N", "")
                                            CIT = ReplaceCharacters(tel(1), ",", ".")
                                            ' Val uses the invariant dot as its decimal separator,
                                            ' which is why commas are swapped for dots before it
                                            ' runs.
                                            local_cit = Val(CIT)
                                            local_cit = local_cit * 1000
                                            int_z = local_cit
                                        ElseIf tel(1).Contains("S") Then
                                            ' The south branch runs only when no "N" is present in
                                            ' the field. A field with neither letter leaves int_z
                                            ' at its previous value.
                                            CIT = ReplaceCharacters(tel(1), "S", "")
                                            CIT = ReplaceCharacters(tel(1), ",", ".")
                                            local_cit = Val(CIT)
                                            local_cit = local_cit * -1
                                            local_cit = local_cit * 1000
                                            int_z = local_cit
                                        End If

                                        ' West maps to positive int_x and east to negative, scaled
                                        ' by 1000 the same way. For example, 4.1W becomes 4100 and
                                        ' 4.1E becomes -4100. A field with neither letter leaves
                                        ' int_x unchanged.
                                        If tel(2).Contains("W") Then
                                            DIR = ReplaceCharacters(tel(2), "W", "")
                                            DIR = ReplaceCharacters(tel(2), ",", ".")
                                            local_cit = Val(DIR)
                                            local_cit = local_cit * 1000
                                            int_x = local_cit
                                        ElseIf tel(2).Contains("E") Then
                                            DIR = ReplaceCharacters(tel(2), "E", "")
                                            DIR = ReplaceCharacters(tel(2), ",", ".")
                                            local_cit = Val(DIR)
                                            local_cit = local_cit * -1
                                            local_cit = local_cit * 1000
                                            int_x = local_cit
                                        End If

                                        ' Height may carry a trailing "a"; both branches compute
                                        ' the same thing, because Val stops at the letter anyway.
                                        ' A field of 0.5a gives 500 in int_y.
                                        If tel(3).contains("a") Then
                                            DIR = ReplaceCharacters(tel(3), "a", "")
                                            DIR = ReplaceCharacters(tel(3), ",", ".")
                                            local_cit = Val(DIR)
                                            local_cit = local_cit * 1000
                                            int_y = local_cit
                                        Else
                                            ' Without the "a" suffix the field is still read as a
                                            ' number, so a plain 1,5 turns into 1500.
                                            DIR = ReplaceCharacters(tel(3), ",", ".")
                                            local_cit = Val(DIR)
                                            local_cit = local_cit * 1000
                                            int_y = local_cit
                                        End If

                                        ' Yaw is optional. An empty or non-numeric field keeps the
                                        ' previous int_yaw, and a numeric one is multiplied by 10,
                                        ' so 90 becomes 900.
                                        If tel(4) <> Nothing Then
                                            If IsNumeric(tel(4)) Then
                                                int_yaw = tel(4) * 10
                                            End If
                                        End If

                                        'setup coordinates
                                        greeterAW.Attributes.MyZ = int_z
                                        ' These values are only stored locally here. They reach
                                        ' the world through the StateChange call made in either
                                        ' branch below.
                                        greeterAW.Attributes.MyX = int_x
                                        greeterAW.Attributes.MyY = int_y
                                        greeterAW.Attributes.MyYaw = int_yaw

                                        'check if same world, if not .Enter
                                        If greeterAW.Attributes.WorldName <> str_world Then
                                            ' Each id is formed by string concatenation, not
                                            ' addition, so with a HUD_ID of 5 the first one is
                                            ' "5601". The thread then sleeps one second, which
                                            ' freezes the form for that time.
                                            If HUDEnable Then
                                                greeterAW.HudDestroy(0, HUD_ID & 601)
                                                greeterAW.HudDestroy(0, HUD_ID & 602)
                                                greeterAW.HudDestroy(0, HUD_ID & 603)
                                                greeterAW.HudDestroy(0, HUD_ID & 604)
                                                greeterAW.HudDestroy(0, HUD_ID & 605)
                                                greeterAW.HudDestroy(0, HUD_ID & 606)
                                                greeterAW.HudDestroy(0, HUD_ID & 607)
                                                greeterAW.HudDestroy(0, HUD_ID & 608)
                                                greeterAW.HudDestroy(0, HUD_ID & 609)
                                                greeterAW.HudDestroy(0, HUD_ID & 610)
                                                greeterAW.HudDestroy(0, HUD_ID & 655)
                                                greeterAW.HudDestroy(0, HUD_ID & 656)
                                                System.Threading.Thread.Sleep(1000)
                                            End If

                                            ' The user lists, whisper state and counters describe
                                            ' the world being left, so they are emptied before
                                            ' entering the new one.
                                            users_aw.Clear()
                                            cboAW.Items.Clear()
                                            cboAW.Text = ""
                                            cboWhisper.Items.Clear()
                                            cboWhisper.Text = ""
                                            int_whisper = 0
                                            WhisperCount()
                                            int_citsAW = 0
                                            int_botsAW = 0
                                            lblUsers.Text = "No users near the bot"

                                            ' Both branches call Enter with the same result
                                            ' handling. The global branch differs only in setting
                                            ' boolean attribute 328 before entering and in
                                            ' updating global-mode UI and CT rights afterwards.
                                            If enter_global Then
                                                greeterAW.SetBool(CType(328, AW.Attributes), True)
                                                Dim local_num As AW.Result
                                                local_num = greeterAW.Enter(str_world)
                                                ' Any nonzero result enters this chain. The listed
                                                ' codes either call Connection_error or write a red
                                                ' warning and call Teleport_Back, then return. A
                                                ' nonzero code not listed here falls through, and
                                                ' the method continues as though entry succeeded.
                                                If local_num Then
                                                    If local_num = CType(444, AW.Result) Then
                                                        Connection_error("SDK API has not been initialized")
                                                        Exit Sub
                                                    ElseIf local_num = CType(445, AW.Result) Then
                                                        Connection_error("No instance")
                                                        Exit Sub
                                                    ElseIf local_num = CType(439, AW.Result) Then
                                                        Connection_error("Connection to the server is down")
                                                        Exit Sub
                                                    ElseIf local_num = CType(27, AW.Result) Then
                                                        ' Each warning is appended at the end of txtAW by
                                                        ' moving the selection there before setting its
                                                        ' colour and indent, then inserting the text.
                                                        Dim time As DateTime = TimeVRT()
                                                        txtAW.SelectionStart = Len(txtAW.Text)
                                                        txtAW.SelectionColor = System.Drawing.Color.Red
                                                        txtAW.SelectionHangingIndent = 240
                                                        txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & time & " - No world with the name " & str_world & " has been started on the server" & vbNewLine & vbNewLine
                                                        Teleport_Back()
                                                        Exit Sub
                                                    ElseIf local_num = CType(466, AW.Result) Then
                                                        Dim time As DateTime = TimeVRT()
                                                        txtAW.SelectionStart = Len(txtAW.Text)
                                                        txtAW.SelectionColor = System.Drawing.Color.Red
                                                        txtAW.SelectionHangingIndent = 240
                                                        txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & time & " - Disconnected from world " & str_world & " due to ejection" & vbNewLine & vbNewLine
                                                        Teleport_Back()
                                                        Exit Sub
                                                    ElseIf local_num = CType(467, AW.Result) Then
                                                        Dim time As DateTime = TimeVRT()
                                                        txtAW.SelectionStart = Len(txtAW.Text)
                                                        txtAW.SelectionColor = System.Drawing.Color.Red
                                                        txtAW.SelectionHangingIndent = 240
                                                        txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & time & " - Citizenship of the owner does not have bot rights in the world " & str_world & vbNewLine & vbNewLine
                                                        Teleport_Back()
                                                        Exit Sub
                                                    ElseIf local_num = CType(67, AW.Result) Then
                                                        Connection_error("No user with a matching session number has entered the world")
                                                        Exit Sub
                                                    End If
                                                End If

                                                ' The boolean attribute read back after entering
                                                ' decides the mode. When set, global mode is
                                                ' recorded, the Conference menu item is disabled and
                                                ' the duty label names the world. Otherwise global
                                                ' mode is cleared, that menu item is enabled and the
                                                ' label is emptied.
                                                If greeterAW.GetBool(CType(57, AW.Attributes)) Then
                                                    bol_InGlobal = True
                                                    ConferenceToolStripMenuItem.Enabled = False
                                                    lblOnDuty.Text = "[" & bot_name & "] is on Global mode in " & str_world
                                                    EnableGlobal()
                                                Else
                                                    bol_InGlobal = False
                                                    ConferenceToolStripMenuItem.Enabled = True
                                                    lblOnDuty.Text = Nothing

                                                    DisableGlobal()

                                                End If

                                                ' CheckCTRights runs here for the global branch and
                                                ' again after StateChange below, so a global entry
                                                ' calls it twice.
                                                CheckCTRights()
                                            Else
                                                ' Non-global entry uses the same error mapping as
                                                ' above, without touching the global-mode flag, menu
                                                ' or label.
                                                Dim local_num2 As AW.Result
                                                local_num2 = greeterAW.Enter(str_world)
                                                If local_num2 Then
                                                    If local_num2 = CType(444, AW.Result) Then
                                                        Connection_error("SDK API has not been initialized")
                                                        Exit Sub
                                                    ElseIf local_num2 = CType(445, AW.Result) Then
                                                        Connection_error("No instance")
                                                        Exit Sub
                                                    ElseIf local_num2 = CType(439, AW.Result) Then
                                                        Connection_error("Connection to the server is down")
                                                        Exit Sub
                                                    ElseIf local_num2 = CType(27, AW.Result) Then
                                                        Dim time As DateTime = TimeVRT()
                                                        txtAW.SelectionStart = Len(txtAW.Text)
                                                        txtAW.SelectionColor = System.Drawing.Color.Red
                                                        txtAW.SelectionHangingIndent = 240
                                                        txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & time & " - No world with the name " & str_world & " has been started on the server" & vbNewLine & vbNewLine
                                                        Teleport_Back()
                                                        Exit Sub
                                                    ElseIf local_num2 = CType(466, AW.Result) Then
                                                        Dim time As DateTime = TimeVRT()
                                                        txtAW.SelectionStart = Len(txtAW.Text)
                                                        txtAW.SelectionColor = System.Drawing.Color.Red
                                                        txtAW.SelectionHangingIndent = 240
                                                        txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & time & " - Disconnected from world " & str_world & " due to ejection" & vbNewLine & vbNewLine
                                                        Teleport_Back()
                                                        Exit Sub
                                                    ElseIf local_num2 = CType(467, AW.Result) Then
                                                        Dim time As DateTime = TimeVRT()
                                                        txtAW.SelectionStart = Len(txtAW.Text)
                                                        txtAW.SelectionColor = System.Drawing.Color.Red
                                                        txtAW.SelectionHangingIndent = 240
                                                        txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & time & " - Citizenship of the owner does not have bot rights in the world " & str_world & vbNewLine & vbNewLine
                                                        Teleport_Back()
                                                        Exit Sub
                                                    ElseIf local_num2 = CType(67, AW.Result) Then
                                                        Connection_error("No user with a matching session number has entered the world")
                                                        Exit Sub
                                                    End If
                                                End If
                                            End If

                                            ' StateChange follows Enter so that the position
                                            ' stored in Attributes above is applied in the new
                                            ' world. Any nonzero result not listed lets the method
                                            ' carry on.
                                            Dim local_num3 As AW.Result
                                            local_num3 = greeterAW.StateChange
                                            If local_num3 Then
                                                If local_num3 = CType(444, AW.Result) Then
                                                    Connection_error("SDK API has not been initialized")
                                                    Exit Sub
                                                ElseIf local_num3 = CType(445, AW.Result) Then
                                                    Connection_error("No instance")
                                                    Exit Sub
                                                ElseIf local_num3 = CType(439, AW.Result) Then
                                                    Connection_error("Connection to the server is down")
                                                    Exit Sub
                                                ElseIf local_num3 = CType(401, AW.Result) Then
                                                    Dim time As DateTime = TimeVRT()
                                                    txtAW.SelectionStart = Len(txtAW.Text)
                                                    txtAW.SelectionColor = System.Drawing.Color.Red
                                                    txtAW.SelectionHangingIndent = 240
                                                    txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & time & " - Would exceed the maximum number of operations per second" & vbNewLine & vbNewLine
                                                    Exit Sub
                                                End If
                                            End If

                                            ' Reached only after both Enter and StateChange passed
                                            ' their checks.
                                            CheckCTRights()

                                            ' Order matters here: settings are read and channels
                                            ' checked, then bol_changed is set to True before
                                            ' ConnectChannels runs last.
                                            frmGlobalChat.ReadSettings()
                                            frmGlobalChat.CheckChannels()
                                            frmGlobalChat.bol_changed = True
                                            frmGlobalChat.ConnectChannels()

                                            ' World rights are reloaded only when that window is
                                            ' already visible, after clicking its menu item.
                                            If frmWorldRights.Visible Then
                                                WorldRightsToolStripMenuItem.PerformClick()
                                                frmWorldRights.ReloadWorldRights()
                                            End If

                                            ' The HUD is redrawn only in global mode and when the
                                            ' new world equals hud_world. The picture variant is
                                            ' used when HUDPictures is set. The two HUD flags are
                                            ' reset whenever HUDEnable is on, whether or not a
                                            ' redraw happened.
                                            If HUDEnable = True Then
                                                If bol_InGlobal = True And str_world = hud_world Then
                                                    If HUDPictures = False Then
                                                        UpdateHUD(True, True, True, True, True, True, True, True, True, True, True)
                                                    Else
                                                        UpdateHUDPic(True, True, True, True, True, True, True, True, True, True)
                                                    End If
                                                End If
                                                enable_HUD = False
                                                bol_DelayHUD = False
                                            End If

                                        Else
                                            ' Same world: no re-entry and no reset of users or
                                            ' HUD. StateChange alone sends the new position, with
                                            ' the same 401 handling as above.
                                            Dim local_num As AW.Result
                                            local_num = greeterAW.StateChange
                                            If local_num Then
                                                If local_num = CType(444, AW.Result) Then
                                                    Connection_error("SDK API has not been initialized")
                                                    Exit Sub
                                                ElseIf local_num = CType(445, AW.Result) Then
                                                    Connection_error("No instance")
                                                    Exit Sub
                                                ElseIf local_num = CType(439, AW.Result) Then
                                                    Connection_error("Connection to the server is down")
                                                    Exit Sub
                                                ElseIf local_num = CType(401, AW.Result) Then
                                                    Dim time As DateTime = TimeVRT()
                                                    txtAW.SelectionStart = Len(txtAW.Text)
                                                    txtAW.SelectionColor = System.Drawing.Color.Red
                                                    txtAW.SelectionHangingIndent = 240
                                                    txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & time & " - Would exceed the maximum number of operations per second" & vbNewLine & vbNewLine
                                                    Exit Sub
                                                End If
                                            End If
                                        End If
                                        ' Stops after the first exact match. The Finally block
                                        ' still closes the reader.
                                        Exit Sub
                                    End If
                                Next
                            End If

                        End If

                    End If
                Loop Until tel Is Nothing
                ' Reached only when no line matched. The Finally block calls Close on the same
                ' reader again.
                teleports.Close()
            End If


        Catch ex As Exception
            ' The outer message is shown first, then each inner exception's message in turn, until
            ' the chain ends.
            MsgBox(ex.Message)
            Dim currentException As Exception = ex.InnerException
            Do While currentException IsNot Nothing
                MsgBox(currentException.Message)
                currentException = currentException.InnerException
            Loop
        Finally
            ' Runs on every exit path, including the early Exit Sub returns inside the loop.
            If teleports IsNot Nothing Then teleports.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Shows the form without blocking; repeated clicks call Show on the same frmTeleportTo
    ''' reference.
    ''' </summary>
    Private Sub TeleportToToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TeleportToToolStripMenuItem.Click
        frmTeleportTo.Show()
    End Sub

    ''' <summary>
    ''' Shows frmTeleports without blocking the main form.
    ''' </summary>
    Private Sub ManageTeleportsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManageTeleportsToolStripMenuItem.Click
        frmTeleports.Show()
    End Sub

    ''' <summary>
    ''' Saves the current world attribute and position as home under five Settings keys. The values
    ''' are written exactly as Attributes holds them, without the division by 1000 or the sign
    ''' letters used in the teleport file.
    ''' </summary>
    Private Sub MakeThisHomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MakeThisHomeToolStripMenuItem.Click
        Dim myHome As QuickNDirtyXML.Settings = New QuickNDirtyXML.Settings

        Dim x As String
        Dim y As String
        Dim z As String
        Dim yaw As String

        ' Each coordinate is converted to a string by assignment, and that text form is what
        ' PutSetting stores.
        z = greeterAW.Attributes.MyZ
        x = greeterAW.Attributes.MyX
        y = greeterAW.Attributes.MyY
        yaw = greeterAW.Attributes.MyYaw

        ' String attribute 44 is read from greeterAW and saved as Settings/HomeWorld. Whatever
        ' text it returns, including an empty one, is stored unchanged.
        Dim val As String = greeterAW.GetString(CType(44, AW.Attributes))

        ' PutSetting is called once per key, each call on the same new Settings instance, in the
        ' order world, Z, X, Y, yaw.
        myHome.PutSetting("Settings/HomeWorld", val)
        myHome.PutSetting("Settings/HomeZ", z)
        myHome.PutSetting("Settings/HomeX", x)
        myHome.PutSetting("Settings/HomeY", y)
        myHome.PutSetting("Settings/HomeYaw", yaw)

    End Sub

#End Region

End Class
