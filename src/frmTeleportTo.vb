' Teleport dialog that moves the bot in the SDK session held by Form1, either to new coordinates
' in the current world or into another world. The OK handler parses the coordinate box into
' Form1's shared int_z, int_x, int_y and int_yaw fields, then compares the typed world with the
' current one. If they differ, it clears Form1's user and whisper lists, calls Enter and applies
' the position with StateChange. If they match, it only applies the position. Afterwards it
' refreshes related windows and Form1 labels. ReplaceCharacters is the string helper the parser
' uses to normalise letters and decimal commas.
Imports System.Windows.Forms

Public Class frmTeleportTo
    ''' <summary>
    ''' Trimmed, lower-cased world name from the last OK click; used for the world comparison, the
    ''' Enter call, the HUD world check and the warning texts.
    ''' </summary>
    Dim world As String
#Region "Replacing characters Function"
    ''' <summary>
    ''' Replaces every occurrence of each single character of strUnwanted with strRepl, one
    ''' character at a time; e.g. ("1,5N", "N", "") gives "1,5". An empty strUnwanted skips the loop
    ''' and returns the text unchanged. Because strText is ByRef, a variable passed in is rewritten
    ''' as well as returned.
    ''' </summary>
    Public Function ReplaceCharacters(ByRef strText As String, ByRef strUnwanted As String, ByRef strRepl As String) As String
        For lngCounter As Integer = 1 To Len(strUnwanted)
            strText = Replace(strText, Mid(strUnwanted, lngCounter, 1), strRepl)
        Next
        ReplaceCharacters = strText
    End Function
#End Region
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            ' q receives each SDK result code, so the same variable is reused for Enter and
            ' StateChange checks.
            Dim q As AW.Result
            Dim p As Integer
            Dim str As String
            ' The ArrayList only ever holds one element, the split token array, so the For Each
            ' below runs once; an Exit Sub inside it leaves the whole handler and skips a.Clear.
            Dim a As System.Collections.ArrayList
            Dim tmp As String

            ' In VB a string compared with Nothing treats Nothing as "", so an empty box takes the
            ' Else branch and resets the coordinates.
            If txtCoords.Text <> Nothing Then
                ' The Contains checks below look for upper-case letters only, so lower-case
                ' compass and altitude letters are upper-cased first; the box itself then shows
                ' the normalised text.
                txtCoords.Text = ReplaceCharacters(txtCoords.Text, "n", "N")
                txtCoords.Text = ReplaceCharacters(txtCoords.Text, "s", "S")
                txtCoords.Text = ReplaceCharacters(txtCoords.Text, "e", "E")
                txtCoords.Text = ReplaceCharacters(txtCoords.Text, "w", "W")
                txtCoords.Text = ReplaceCharacters(txtCoords.Text, "a", "A")

                a = New Collections.ArrayList
                ' The appended space guarantees at least two tokens, so value(1) can be read even
                ' for one-word input. For example, "12N 34W" becomes "12N", "34W" and "".
                str = txtCoords.Text & " "
                a.Add(str.Split(" "c))
                For Each value In a
                    ' An empty second token means only one coordinate was typed, or two spaces sit
                    ' together (e.g. "12N  34W"); both end the handler without a message.
                    If value(1) = Nothing Then
                        Exit Sub
                    End If

                    ' A second token carrying N or S means latitude is repeated or the order is
                    ' swapped, and the handler stops silently.
                    If value(1).contains("N") Then
                        Exit Sub
                    ElseIf value(1).contains("S") Then
                        Exit Sub
                    End If

                    ' The letter may sit anywhere in the token. For "12,5n": after upper-casing it
                    ' is "12,5N", stripping N gives "12,5", the comma becomes "." to give "12.5",
                    ' Val returns 12.5, and int_z becomes 12500. North is checked first, so a
                    ' token containing both letters counts as north.
                    If value(0).Contains("N") Then
                        tmp = value(0)
                        tmp = ReplaceCharacters(tmp, "N", "")
                        value(0) = tmp
                        tmp = value(0)
                        tmp = ReplaceCharacters(tmp, ",", ".")
                        value(0) = tmp
                        Dim x As Double  'z
                        ' Val reads only a period as the decimal point and stops at the first
                        ' character it cannot read, so unparsable text yields 0 rather than an
                        ' error.
                        x = Val(tmp)
                        x = x * 1000
                        Form1.int_z = x
                    ElseIf value(0).Contains("S") Then
                        tmp = value(0)
                        tmp = ReplaceCharacters(tmp, "S", "")
                        value(0) = tmp
                        tmp = value(0)
                        tmp = ReplaceCharacters(tmp, ",", ".")
                        value(0) = tmp
                        Dim x As Double  'z
                        x = Val(tmp)
                        ' South is stored negative, e.g. "3S" gives -3000.
                        x = (x * -1) * 1000
                        Form1.int_z = x
                    Else
                        MsgBox("Wrong format on the coordinates")
                        Exit Sub
                    End If

                    ' The second token feeds int_x, with west positive and east negative; e.g.
                    ' "3,2E" gives -3200. A token with neither letter shows the format message and
                    ' stops.
                    If value(1).Contains("W") Then
                        tmp = value(1)
                        tmp = ReplaceCharacters(tmp, "W", "")
                        value(1) = tmp
                        tmp = value(1)
                        tmp = ReplaceCharacters(tmp, ",", ".")
                        value(1) = tmp
                        Dim y As Double  'x
                        y = Val(tmp)
                        y = y * 1000
                        Form1.int_x = y
                    ElseIf value(1).Contains("E") Then
                        tmp = value(1)
                        tmp = ReplaceCharacters(tmp, "E", "")
                        value(1) = tmp
                        tmp = value(1)
                        tmp = ReplaceCharacters(tmp, ",", ".")
                        value(1) = tmp
                        Dim y As Double  'x
                        y = Val(tmp)
                        y = (y * -1) * 1000
                        Form1.int_x = y
                    Else
                        MsgBox("Wrong format on the coordinates")
                        Exit Sub
                    End If

                    ' The third token is the altitude, with or without the A letter; e.g. "0.5A"
                    ' or "0.5" gives int_y = 500. If no altitude is typed, int_y keeps its
                    ' previous value.
                    If value(2) <> Nothing Then
                        If value(2).contains("A") Then
                            tmp = value(2)
                            tmp = ReplaceCharacters(tmp, "A", "")
                            value(2) = tmp
                            tmp = value(2)
                            tmp = ReplaceCharacters(tmp, ",", ".")
                            value(2) = tmp
                            Dim y As Double  'y
                            y = Val(tmp)
                            y = y * 1000
                            Form1.int_y = y
                        Else
                            tmp = value(2)
                            tmp = ReplaceCharacters(tmp, ",", ".")
                            value(2) = tmp
                            Dim y As Double  'y
                            y = Val(tmp)
                            y = y * 1000
                            Form1.int_y = y
                        End If
                    End If

                    ' UBound guards the index. A numeric fourth token is multiplied by 10, e.g.
                    ' "90" gives int_yaw = 900. A non-numeric one leaves int_yaw unchanged. A
                    ' missing one (e.g. "12N 34W 5A" splits into four tokens with an empty last)
                    ' sets it to 0.
                    If UBound(value) >= 3 AndAlso value(3) <> Nothing Then
                        If IsNumeric(value(3)) Then
                            Form1.int_yaw = (value(3) * 10)
                        End If
                    Else
                        Form1.int_yaw = "0"
                    End If
                Next
                a.Clear()
            Else
                ' Only the three position fields are reset for an empty box; int_yaw is not
                ' touched on this path.
                Form1.int_z = "0"   'z
                Form1.int_x = "0"   'x
                Form1.int_y = "0"   'y
            End If

            world = txtWorld.Text.Trim.ToLower

            'Trying to teleport away
            Call Form1.TeleportBack()

            ' A different world needs Enter followed by StateChange. The Else branch for the same
            ' world only moves the bot with StateChange.
            If Form1.greeterAW.Attributes.WorldName <> world Then 'teleporting between two different worlds
                If Form1.HUDEnable = True Then
                    ' Each HUD element ID is built by string concatenation, e.g. HUD_ID 7 gives
                    ' "7601" through "7610", then "7655" and "7656".
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 601)
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 602)
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 603)
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 604)
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 605)
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 606)
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 607)
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 608)
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 609)
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 610)
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 655)
                    Form1.greeterAW.HudDestroy(0, CStr(Form1.HUD_ID) & 656)
                End If
                'removing all the names/whispers from the list
                Form1.users_aw.Clear()
                ' The user and whisper lists and their counters are emptied so that no names from
                ' the previous world remain after the move.
                Form1.cboAW.Items.Clear()
                Form1.cboAW.Text = ""
                Form1.cboWhisper.Items.Clear()
                Form1.cboWhisper.Text = ""
                Form1.WhisperCount()
                Form1.int_whisper = 0
                Form1.int_citsAW = 0
                Form1.int_botsAW = 0

                If Form1.enter_global = True Then
                    ' EnterGlobal is set before Enter so that the entry request uses global mode.
                    Form1.greeterAW.Attributes.EnterGlobal = True
                    q = Form1.greeterAW.Enter(world)
                    ' Connection-level failures go to Form1.Connection_error. World-specific
                    ' failures write a warning and call Teleport_Back. Any result code not listed
                    ' here falls through, and the handler carries on.
                    If q <> AW.Result.SUCCESS Then
                        If q = AW.Result.SDK_API_NOT_INITIALIZED Then
                            Form1.Connection_error("SDK API has not been initialized")
                            Exit Sub
                        ElseIf q = AW.Result.NULL_INSTANCE Then
                            Form1.Connection_error("No instance")
                            Exit Sub
                        ElseIf q = AW.Result.CONNECTION_INACTIVE Then
                            Form1.Connection_error("Connection to the server is down")
                            Exit Sub
                        ElseIf q = AW.Result.ECNE_COULD_NOT_LOCATE_NAMED_ENTITY Then
                            Dim timevrt As DateTime
                            timevrt = Form1.TimeVRT     'time
                            ' Moving the caret to the end makes the SelectedText assignment append
                            ' the warning, with the red colour and hanging indent applied only to
                            ' the appended text.
                            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                            Form1.txtAW.SelectionColor = Color.Red
                            Form1.txtAW.SelectionHangingIndent = 240
                            Form1.txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & timevrt & " - No world with the name " & world & " has been started on the server" & vbNewLine & vbNewLine
                            Call Form1.Teleport_Back()
                            Exit Sub
                        ElseIf q = AW.Result.EJECTED_FROM_WORLD Then
                            Dim timevrt As DateTime
                            timevrt = Form1.TimeVRT     'time
                            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                            Form1.txtAW.SelectionColor = Color.Red
                            Form1.txtAW.SelectionHangingIndent = 240
                            Form1.txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & timevrt & " - Disconnected from world " & world & " due to ejection" & vbNewLine & vbNewLine
                            Call Form1.Teleport_Back()
                            Exit Sub
                        ElseIf q = AW.Result.OWNER_NOT_IN_PALACE_RELAY Then
                            Dim timevrt As DateTime
                            timevrt = Form1.TimeVRT     'time
                            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                            Form1.txtAW.SelectionColor = Color.Red
                            Form1.txtAW.SelectionHangingIndent = 240
                            Form1.txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & timevrt & " - Citizenship of the owner does not have bot rights in the world " & world & vbNewLine & vbNewLine
                            Call Form1.Teleport_Back()
                            Exit Sub
                        ElseIf q = AW.Result.NO_MATCH Then
                            Form1.Connection_error("No user with a matching session number has entered the world")
                            Exit Sub
                        End If
                    End If

                    ' Global mode is switched on only when the entered world reports caretaker
                    ' capability; otherwise the global features and the on-duty label are cleared.
                    If Form1.greeterAW.Attributes.WorldCaretakerCapability = True Then
                        Form1.bol_InGlobal = True
                        Form1.ConferenceToolStripMenuItem.Enabled = False
                        Form1.lblOnDuty.Text = "[" & Form1.bot_name & "] is on Global mode in " & world
                        Form1.EnableGlobal()
                    Else
                        Form1.bol_InGlobal = False
                        Form1.lblOnDuty.Text = Nothing
                        Form1.DisableGlobal()
                    End If

                    ' The parsed coordinates reach the server only through these attributes and
                    ' the following StateChange call, so they must be assigned first.
                    Form1.greeterAW.Attributes.MyZ = Form1.int_z
                    Form1.greeterAW.Attributes.MyX = Form1.int_x
                    Form1.greeterAW.Attributes.MyY = Form1.int_y
                    Form1.greeterAW.Attributes.MyYaw = Form1.int_yaw
                    q = Form1.greeterAW.StateChange
                    If q <> AW.Result.SUCCESS Then
                        If q = AW.Result.SDK_API_NOT_INITIALIZED Then
                            Form1.Connection_error("SDK API has not been initialized")
                            Exit Sub
                        ElseIf q = AW.Result.NULL_INSTANCE Then
                            Form1.Connection_error("No instance")
                            Exit Sub
                        ElseIf q = AW.Result.CONNECTION_INACTIVE Then
                            Form1.Connection_error("Connection to the server is down")
                            Exit Sub
                        ElseIf q = AW.Result.ACTION_EXCEEDS_OPERATIONS_PER_SECOND_LIMIT Then
                            Dim timevrt As DateTime
                            timevrt = Form1.TimeVRT     'time
                            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                            Form1.txtAW.SelectionColor = Color.Red
                            Form1.txtAW.SelectionHangingIndent = 240
                            Form1.txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & timevrt & " - Would exceed the maximum number of operations per second" & vbNewLine & vbNewLine
                            Exit Sub
                        End If
                    End If
                    ' CheckCTRights runs only after a successful StateChange; every failure path
                    ' above exits before it.
                    Call Form1.CheckCTRights()

                    ' Global chat settings and channels are re-read and reconnected for the new
                    ' world.
                    frmGlobalChat.ReadSettings()
                    frmGlobalChat.CheckChannels()
                    frmGlobalChat.ConnectChannels()
                    ' An open world-rights window is refreshed by clicking its menu item and
                    ' reloading the rights.
                    If frmWorldRights.Visible = True Then
                        Form1.WorldRightsToolStripMenuItem.PerformClick()
                        frmWorldRights.ReloadWorldRights()
                    End If

                    If frmAttributes.Visible Then
                        frmAttributes.GetAttributes()
                    End If

                    If Form1.HUDEnable = True Then
                        ' The HUD destroyed earlier is rebuilt only in global mode and only when
                        ' the new world equals hud_world. The picture variant is called with ten
                        ' flags and the text variant with eleven.
                        If Form1.bol_InGlobal = True And (world = Form1.hud_world) Then
                            If Form1.HUDPictures = False Then
                                Call Form1.UpdateHUD(True, True, True, True, True, True, True, True, True, True, True)
                            Else
                                Call Form1.UpdateHUDPic(True, True, True, True, True, True, True, True, True, True)
                            End If
                        End If
                        ' Both HUD flags are cleared whenever HUDEnable is on, whether or not the
                        ' HUD was rebuilt.
                        Form1.enable_HUD = False
                        Form1.bol_DelayHUD = False
                    End If
                Else
                    ' The non-global entry mirrors the global path, but it always calls
                    ' DisableGlobal, leaves lblOnDuty unchanged and does not rebuild the HUD.
                    Form1.greeterAW.Attributes.EnterGlobal = False
                    q = Form1.greeterAW.Enter(world)
                    If q <> AW.Result.SUCCESS Then
                        If q = AW.Result.SDK_API_NOT_INITIALIZED Then
                            Form1.Connection_error("SDK API has not been initialized")
                            Exit Sub
                        ElseIf q = AW.Result.NULL_INSTANCE Then
                            Form1.Connection_error("No instance")
                            Exit Sub
                        ElseIf q = AW.Result.CONNECTION_INACTIVE Then
                            Form1.Connection_error("Connection to the server is down")
                            Exit Sub
                        ElseIf q = AW.Result.ECNE_COULD_NOT_LOCATE_NAMED_ENTITY Then
                            Dim timevrt As DateTime
                            timevrt = Form1.TimeVRT     'time
                            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                            Form1.txtAW.SelectionColor = Color.Red
                            Form1.txtAW.SelectionHangingIndent = 240
                            Form1.txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & timevrt & " - No world with the name " & world & " has been started on the server" & vbNewLine & vbNewLine
                            Call Form1.Teleport_Back()
                            Exit Sub
                        ElseIf q = AW.Result.EJECTED_FROM_WORLD Then
                            Dim timevrt As DateTime
                            timevrt = Form1.TimeVRT     'time
                            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                            Form1.txtAW.SelectionColor = Color.Red
                            Form1.txtAW.SelectionHangingIndent = 240
                            Form1.txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & timevrt & " - Disconnected from world " & world & " due to ejection" & vbNewLine & vbNewLine
                            Call Form1.Teleport_Back()
                            Exit Sub
                        ElseIf q = AW.Result.OWNER_NOT_IN_PALACE_RELAY Then
                            Dim timevrt As DateTime
                            timevrt = Form1.TimeVRT     'time
                            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                            Form1.txtAW.SelectionColor = Color.Red
                            Form1.txtAW.SelectionHangingIndent = 240
                            Form1.txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & timevrt & " - Citizenship of the owner does not have bot rights in the world " & world & vbNewLine & vbNewLine
                            Call Form1.Teleport_Back()
                            Exit Sub
                        ElseIf q = AW.Result.NO_MATCH Then
                            Form1.Connection_error("No user with a matching session number has entered the world")
                            Exit Sub
                        End If
                    End If

                    Call Form1.DisableGlobal()
                    Form1.greeterAW.Attributes.MyZ = Form1.int_z
                    Form1.greeterAW.Attributes.MyX = Form1.int_x
                    Form1.greeterAW.Attributes.MyY = Form1.int_y
                    Form1.greeterAW.Attributes.MyYaw = Form1.int_yaw
                    q = Form1.greeterAW.StateChange
                    If q <> AW.Result.SUCCESS Then
                        If q = AW.Result.SDK_API_NOT_INITIALIZED Then
                            Form1.Connection_error("SDK API has not been initialized")
                            Exit Sub
                        ElseIf q = AW.Result.NULL_INSTANCE Then
                            Form1.Connection_error("No instance")
                            Exit Sub
                        ElseIf q = AW.Result.CONNECTION_INACTIVE Then
                            Form1.Connection_error("Connection to the server is down")
                            Exit Sub
                        ElseIf q = AW.Result.ACTION_EXCEEDS_OPERATIONS_PER_SECOND_LIMIT Then
                            Dim timevrt As DateTime
                            timevrt = Form1.TimeVRT     'time
                            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                            Form1.txtAW.SelectionColor = Color.Red
                            Form1.txtAW.SelectionHangingIndent = 240
                            Form1.txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & timevrt & " - Would exceed the maximum number of operations per second" & vbNewLine & vbNewLine
                            Exit Sub
                        End If
                    End If
                    Call Form1.CheckCTRights()

                    frmGlobalChat.ReadSettings()
                    frmGlobalChat.CheckChannels()
                    frmGlobalChat.ConnectChannels()
                    If frmWorldRights.Visible = True Then
                        Form1.WorldRightsToolStripMenuItem.PerformClick()
                        frmWorldRights.ReloadWorldRights()
                    End If

                    If frmAttributes.Visible Then
                        frmAttributes.GetAttributes()
                    End If
                End If
            Else
                ' In the same world the lists and HUD are kept and only the position is sent.
                Form1.greeterAW.Attributes.MyZ = Form1.int_z
                Form1.greeterAW.Attributes.MyX = Form1.int_x
                Form1.greeterAW.Attributes.MyY = Form1.int_y
                Form1.greeterAW.Attributes.MyYaw = Form1.int_yaw
                q = Form1.greeterAW.StateChange
                If q <> AW.Result.SUCCESS Then
                    If q = AW.Result.SDK_API_NOT_INITIALIZED Then
                        Form1.Connection_error("SDK API has not been initialized")
                        Exit Sub
                    ElseIf q = AW.Result.NULL_INSTANCE Then
                        Form1.Connection_error("No instance")
                        Exit Sub
                    ElseIf q = AW.Result.CONNECTION_INACTIVE Then
                        Form1.Connection_error("Connection to the server is down")
                        Exit Sub
                    ElseIf q = AW.Result.ACTION_EXCEEDS_OPERATIONS_PER_SECOND_LIMIT Then
                        Dim timevrt As DateTime
                        timevrt = Form1.TimeVRT     'time
                        Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                        Form1.txtAW.SelectionColor = Color.Red
                        Form1.txtAW.SelectionHangingIndent = 240
                        Form1.txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & timevrt & " - Would exceed the maximum number of operations per second" & vbNewLine & vbNewLine
                        Exit Sub
                    End If
                End If
                Call Form1.CheckCTRights()
            End If

            ' The label is pluralised from the combo box count: 0 gives "No users near the bot", 1
            ' gives "1 user near the bot" and 5 gives "5 users near the bot".
            p = Form1.cboAW.Items.Count
            If p = 0 Then
                Form1.lblUsers.Text = "No users near the bot"
            ElseIf p = 1 Then
                Form1.lblUsers.Text = CStr(p) & " user near the bot"
            Else
                Form1.lblUsers.Text = CStr(p) & " users near the bot"
            End If

            ' WhereAmI is called only after the move has succeeded on every path that reaches this
            ' line.
            Form1.WhereAmI()

            ' The dialog closes only when this point is reached. Every early Exit Sub leaves it
            ' open without a message, and any exception caught below leaves it open and shows it.
            Me.Close()

        Catch ex As Exception
            ' Any exception from parsing, the late-bound token access or the SDK calls ends up
            ' here with its message.
            MsgBox("Teleport failed: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without parsing or moving; Form1's coordinate fields keep their values.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prefills the world box with the current world so that an unchanged name takes the same-world
    ''' path.
    ''' </summary>
    Private Sub frmTeleportTo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        Dim w As String = Nothing
        Try
            ' If reading the world name throws, the error is swallowed, w stays Nothing and the
            ' box is shown empty.
            w = Form1.greeterAW.Attributes.WorldName
        Catch
        End Try
        txtWorld.Text = w
    End Sub
End Class
