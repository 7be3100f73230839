' Sends the bot's outgoing chat and moves it between places, working through the bot instance
' greeterAW and a set of form-level fields. Choosing a name in cboWhisper looks up that user's
' session in users_chat and stores it in int_whisper and str_whisperName; pressing Enter in
' txtWhisper then reads those fields to send a whisper or a console message. Pressing Enter in
' txtSay picks a channel from cboTalkChannel, sends the text, and calls SayText to echo it into
' txtAW and clear the box; a broadcast channel that frmGlobalChat reports as not connected is
' switched on, saved to settings and reconnected first. The home teleport calls TeleportBack to
' snapshot the current spot into ArrTelBack, then loads the home position from settings, enters
' the home world if it differs, and finishes with StateChange. The remaining handlers restart the
' program, run WhereAmI on a timer, and call Teleport_Back.
Imports AW
Imports System.Threading
Imports Color = System.Drawing.Color

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'For Teleport Back

    Private Sub AWTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AWTimer.Tick
        ' Runs on every AWTimer tick with a wait of zero; the handler does nothing else, so the
        ' timer's interval alone sets how often this call is made.
        Utility.Wait(0)
    End Sub

    ''' <summary>
    ''' Turns the name chosen in cboWhisper into a session number by scanning users_chat, whose
    ''' items are read late-bound with item(0) as the name and item(1) as the id. The results go
    ''' into int_whisper and str_whisperName, which txtWhisper_KeyUp reads when Enter is pressed.
    ''' </summary>
    Private Sub cboWhisper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWhisper.SelectedIndexChanged
        'loops through users_chat and gets the whisper ID
        Try
            For Each item As Object In users_chat
                ' If SelectedItem is Nothing, ToString throws and the empty Catch swallows it, so
                ' int_whisper and str_whisperName keep whatever they held before.
                If item(0) = cboWhisper.SelectedItem.ToString Then
                    int_whisper = item(1)
                    str_whisperName = item(0)
                    Exit For
                Else
                    ' Every non-matching item resets int_whisper to 0, so when no item matches the
                    ' loop ends at 0, which txtWhisper_KeyUp treats as no target. str_whisperName
                    ' is not reset here, and with an empty users_chat the loop body never runs, so
                    ' int_whisper keeps its old value.
                    int_whisper = 0
                End If
            Next
            'if the selected entry is removed from listbox, row count goes to 0.
        Catch
        End Try
        ' Focus moves to the whisper box so the user can type straight after picking a name.
        txtWhisper.Focus()
    End Sub

    ''' <summary>
    ''' Acts only on Enter (key value 13) and only when a target and some text exist. In global mode
    ''' the text goes to that one session as a formatted console message; otherwise it goes as a
    ''' plain whisper. Both paths echo the line into txtAW in blue and write it to the log.
    ''' </summary>
    Private Sub txtWhisper_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWhisper.KeyUp
        'check if Enter is pressed. If yes, send whisper
        If e.KeyValue = 13 Then
            ' Zero here means cboWhisper_SelectedIndexChanged found no matching user, so nothing
            ' is sent.
            If int_whisper = 0 Then

                Exit Sub
            ElseIf txtWhisper.Text = "" Then
                Exit Sub
            Else
                ' The italic font is built from txtAW's current font and is applied to the "Bot
                ' whisper:" prefix below.
                Dim ItalicFont As New System.Drawing.Font(txtAW.Font, FontStyle.Italic)
                If bol_InGlobal = True Then
                    Dim bol_name As Boolean
                    bol_name = chkGlobalName.Checked
                    Dim message As String
                    ' With bot_name "Greeter" and text "hi", the name option gives "[Greeter]"
                    ' followed by a tab and "hi"; unchecked, the bare text is sent.
                    If bol_name = True Then
                        message = ("[" & bot_name & "]" & vbTab & txtWhisper.Text)
                    Else
                        message = txtWhisper.Text
                    End If
                    ' All console attributes are filled in before the ConsoleMessage call below;
                    ' this path always uses blue, italic and not bold, whatever the global
                    ' checkboxes say.
                    greeterAW.Attributes.ConsoleBold = False
                    greeterAW.Attributes.ConsoleItalics = True
                    greeterAW.Attributes.ConsoleColor = Color.Blue
                    greeterAW.Attributes.ConsoleMessage = message

                    ' Passing int_whisper sends to that single session, unlike SayText, which
                    ' calls ConsoleMessage with no argument.
                    greeterAW.ConsoleMessage(int_whisper)
                Else
                    greeterAW.Whisper(int_whisper, txtWhisper.Text)
                End If
                'add messages to console
                txtAW.SelectionColor = Color.Blue
                txtAW.SelectionFont = ItalicFont
                ' Moving the caret to the end makes the following SelectedText assignment an
                ' append, so any text the user has selected in txtAW is not replaced.
                txtAW.SelectionStart = Len(txtAW.Text)
                ' SelectionHangingIndent is in pixels, so wrapped lines of this entry start 240
                ' pixels in.
                txtAW.SelectionHangingIndent = 240
                txtAW.SelectedText = "Bot whisper:" & vbTab

                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionStart = Len(txtAW.Text)

                txtAW.SelectionColor = Color.Blue
                ' With str_whisperName "Visitor" and text "hello" this appends "(To Visitor)
                ' hello" and a line break after the tabbed prefix.
                txtAW.SelectedText = "(To " & str_whisperName & ")   " & txtWhisper.Text & vbNewLine

                ' The logged line has the same words as the console line but no tab after the
                ' prefix.
                WriteLog("Bot whisper:(To " & str_whisperName & ")   " & txtWhisper.Text, True)

                ' Clearing the box stops the next Enter from sending the same text again.
                txtWhisper.Text = Nothing
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Sends txtSay's text when Enter is pressed. A "/sys " prefix, accepted only when user equals
    ''' 1, sends the rest of the line on the Universe channel and stops. Otherwise the channel comes
    ''' from cboTalkChannel; each channel branch sends and then calls SayText to echo and clear,
    ''' except Universe, which clears the box without an echo.
    ''' </summary>
    Private Sub txtSay_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSay.KeyUp
        If e.KeyValue = 13 Then
            If txtSay.Text = "" Then
                Exit Sub
            Else
                ' The text is tested for the prefix before trimming, so leading spaces make the
                ' test fail and the line is handled as ordinary chat.
                If Trim(txtSay.Text.StartsWith("/sys ")) And user = 1 Then
                    Dim systemCommand As String
                    ' Remove(0, 5) drops the five characters of "/sys "; for example "/sys hello
                    ' all" becomes "hello all".
                    systemCommand = Trim(txtSay.Text).Remove(0, 5)
                    greeterAW.SayChannel(ChatChannels.Universe, systemCommand)
                    txtSay.Text = Nothing
                    Exit Sub
                Else
                End If
                'get the talk channel   
                Dim talk_chan As Object
                talk_chan = cboTalkChannel.SelectedItem

                ' The broadcast cases compare against the variables ChanName1 to ChanName5, so
                ' they match whatever names are configured; if two names are equal, the first
                ' matching case wins.
                Select Case talk_chan
                        'talk depending on the channel selected in cboTalkchannel
                    Case = "Local Chat"
                        ' In global mode with the console option checked, local text is not said
                        ' on the channel; SayText sends it as a console message instead.
                        If bol_InGlobal = True Then
                            'check for primary options here
                            If chkGlobalConsole.Checked = True Then
                                'already handled by ConsoleMessage
                            Else
                                greeterAW.SayChannel(ChatChannels.Local, txtSay.Text)
                            End If
                        Else
                            greeterAW.SayChannel(ChatChannels.Local, txtSay.Text)
                        End If
                        SayText(Color.Black)
                    Case = "Global Chat"
                        ' The text goes out on the Global channel before the connection check, so
                        ' it is sent even when the channel was not yet connected.
                        greeterAW.SayChannel(ChatChannels.Global, txtSay.Text)
                        'if channel is being broadcast
                        'if channel is enabled then tell frmglobalchat form to broadcast the selected channel
                        'wait, what if the channel is not enaled in the form? we still want to be able to broadcast to that channel from here
                        If ChanConnGlob = False Then
                            'they want to talk in channel, but it is not connected
                            'so we'll ellow them to, but change the selection to it first
                            Dim worldname As String
                            ' When frmGlobalChat reports Global as not connected, its settings are
                            ' reloaded, its checkbox is ticked, the choice is saved under a key
                            ' built from the world name (world "Lobby" gives "Chat_Lobby/Global"),
                            ' and the channels are reconnected. bol_changed is raised only around
                            ' ConnectChannels and lowered again afterwards.
                            worldname = greeterAW.Attributes.WorldName
                            frmGlobalChat.ReadSettings()
                            frmGlobalChat.chkGlobal.Checked = True
                            frmGlobalChat.bol_changed = True
                            Dim Settings As New QuickNDirtyXML.Settings
                            Settings.PutSetting("Chat_" & worldname & "/Global", frmGlobalChat.chkGlobal.Checked)
                            frmGlobalChat.ConnectChannels()
                            frmGlobalChat.bol_changed = False
                            'then add the change to the settings
                            cboTalkChannel.SelectedItem = "Global Chat"
                        End If
                        ' Global chat is echoed in sienna so it can be told apart from local chat,
                        ' which is echoed in black.
                        SayText(Color.Sienna)
                    Case = ChanName1
                        '"Channel Broadcast 1"
                        greeterAW.SayChannel(ChatChannels.Broadcast1, txtSay.Text)
                        ' Same enable, save and reconnect steps as for Global, driven by
                        ' ChanConn1, chkChannel1 and the "/Chan1" key; the echo uses ChanColor1.
                        If ChanConn1 = False Then
                            'they want to talk in channel, but it is not connected
                            'so we'll ellow them to, but change the selection to it first
                            Dim worldname As String
                            worldname = greeterAW.Attributes.WorldName
                            frmGlobalChat.ReadSettings()
                            frmGlobalChat.chkChannel1.Checked = True
                            frmGlobalChat.bol_changed = True
                            Dim Settings As New QuickNDirtyXML.Settings
                            Settings.PutSetting("Chat_" & worldname & "/Chan1", frmGlobalChat.chkChannel1.Checked)
                            frmGlobalChat.ConnectChannels()
                            frmGlobalChat.bol_changed = False
                            'then add the change to the settings
                            cboTalkChannel.SelectedItem = ChanName1
                        End If
                        SayText(Me.ChanColor1)
                    Case = ChanName2
                        '"Channel Broadcast 2"
                        greeterAW.SayChannel(ChatChannels.Broadcast2, txtSay.Text)
                        ' Channel 2 repeats the channel 1 steps with ChanConn2, chkChannel2, key
                        ' "/Chan2" and ChanColor2.
                        If ChanConn2 = False Then
                            'they want to talk in channel, but it is not connected
                            'so we'll ellow them to, but change the selection to it first
                            Dim worldname As String
                            worldname = greeterAW.Attributes.WorldName
                            frmGlobalChat.ReadSettings()
                            frmGlobalChat.chkChannel2.Checked = True
                            frmGlobalChat.bol_changed = True
                            Dim Settings As New QuickNDirtyXML.Settings
                            Settings.PutSetting("Chat_" & worldname & "/Chan2", frmGlobalChat.chkChannel2.Checked)
                            frmGlobalChat.ConnectChannels()
                            frmGlobalChat.bol_changed = False
                            'then add the change to the settings
                            cboTalkChannel.SelectedItem = ChanName2
                        End If
                        SayText(Me.ChanColor2)
                    Case = ChanName3
                        '"Channel Broadcast 3"
                        greeterAW.SayChannel(ChatChannels.Broadcast3, txtSay.Text)
                        ' Channel 3 repeats the same steps with its own flag, checkbox, key
                        ' "/Chan3" and ChanColor3.
                        If ChanConn3 = False Then
                            'they want to talk in channel, but it is not connected
                            'so we'll ellow them to, but change the selection to it first
                            Dim worldname As String
                            worldname = greeterAW.Attributes.WorldName
                            frmGlobalChat.ReadSettings()
                            frmGlobalChat.chkChannel3.Checked = True
                            frmGlobalChat.bol_changed = True
                            Dim Settings As New QuickNDirtyXML.Settings
                            Settings.PutSetting("Chat_" & worldname & "/Chan3", frmGlobalChat.chkChannel3.Checked)
                            frmGlobalChat.ConnectChannels()
                            frmGlobalChat.bol_changed = False
                            'then add the change to the settings
                            cboTalkChannel.SelectedItem = ChanName3
                        End If
                        SayText(Me.ChanColor3)
                    Case = ChanName4
                        '"Channel Broadcast 4"
                        greeterAW.SayChannel(ChatChannels.Broadcast4, txtSay.Text)
                        ' Channel 4 repeats the same steps with its own flag, checkbox, key
                        ' "/Chan4" and ChanColor4.
                        If ChanConn4 = False Then
                            'they want to talk in channel, but it is not connected
                            'so we'll ellow them to, but change the selection to it first
                            Dim worldname As String
                            worldname = greeterAW.Attributes.WorldName
                            frmGlobalChat.ReadSettings()
                            frmGlobalChat.chkChannel4.Checked = True
                            frmGlobalChat.bol_changed = True
                            Dim Settings As New QuickNDirtyXML.Settings
                            Settings.PutSetting("Chat_" & worldname & "/Chan4", frmGlobalChat.chkChannel4.Checked)
                            frmGlobalChat.ConnectChannels()
                            frmGlobalChat.bol_changed = False
                            'then add the change to the settings
                            cboTalkChannel.SelectedItem = ChanName4
                        End If
                        SayText(Me.ChanColor4)
                    Case = ChanName5
                        '"Channel Broadcast 5"
                        greeterAW.SayChannel(ChatChannels.Broadcast5, txtSay.Text)
                        ' Channel 5 repeats the same steps with its own flag, checkbox, key
                        ' "/Chan5" and ChanColor5.
                        If ChanConn5 = False Then
                            'they want to talk in channel, but it is not connected
                            'so we'll ellow them to, but change the selection to it first
                            Dim worldname As String
                            worldname = greeterAW.Attributes.WorldName
                            frmGlobalChat.ReadSettings()
                            frmGlobalChat.chkChannel5.Checked = True
                            frmGlobalChat.bol_changed = True
                            Dim Settings As New QuickNDirtyXML.Settings
                            Settings.PutSetting("Chat_" & worldname & "/Chan5", frmGlobalChat.chkChannel5.Checked)
                            frmGlobalChat.ConnectChannels()
                            frmGlobalChat.bol_changed = False
                            'then add the change to the settings
                            cboTalkChannel.SelectedItem = ChanName5
                        End If
                        SayText(Me.ChanColor5)
                    Case = "Universe"
                        '"Universe Broadcast"
                        greeterAW.SayChannel(ChatChannels.Universe, txtSay.Text)
                        ' Universe is the only branch that skips SayText, so its text is cleared
                        ' here and never echoed into txtAW.
                        txtSay.Text = Nothing
                End Select
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Finishes a say from txtSay in one of two ways and always clears txtSay. In global mode with
    ''' the console option on and Local Chat selected, it builds a console message from the global
    ''' checkboxes and sends it to everyone without echoing locally. Otherwise it appends
    ''' "[bot_name]:" plus a tab and the text to txtAW in the given color, in bold when the
    ''' ConsoleMode attribute is true.
    ''' </summary>
    Private Sub SayText(ByVal color As System.Drawing.Color)
        ' And evaluates all three tests; only the Local Chat selection is routed to the console,
        ' so other channels fall through to the plain echo even in global mode.
        If bol_InGlobal = True And chkGlobalConsole.Checked = True And cboTalkChannel.SelectedItem = "Local Chat" Then
            'make txtSay vblank                       
            Dim message As String
            ' The name option takes priority over the tab option: with both checked and bot_name
            ' "Greeter", "hi" becomes "[Greeter]", a tab and "hi"; with only the tab option it
            ' becomes a tab and "hi".
            If chkGlobalName.Checked = True Then
                message = ("[" & bot_name & "]" & vbTab & txtSay.Text)
            ElseIf chkGlobalTab.Checked = True Then
                message = vbTab & txtSay.Text
            Else
                message = txtSay.Text
            End If

            If chkGlobalBold.Checked = True Then
                greeterAW.Attributes.ConsoleBold = True
            Else
                greeterAW.Attributes.ConsoleBold = False
            End If

            If chkGlobalItalic.Checked = True Then
                greeterAW.Attributes.ConsoleItalics = True
            Else
                greeterAW.Attributes.ConsoleItalics = False
            End If

            ' The color comes from ConsoleMessColor rather than the color argument, so console
            ' output ignores the per-channel color passed in.
            greeterAW.Attributes.ConsoleColor = ConsoleMessColor

            greeterAW.SetString(Attributes.ConsoleMessage, message)

            ' Called with no session argument, unlike the whisper path that passes int_whisper.
            greeterAW.ConsoleMessage()

            txtSay.Text = Nothing


        Else
            ' The ConsoleMode attribute only changes how the echo looks locally: bold text when
            ' true, the box's current font when false.
            If greeterAW.GetBool(Attributes.ConsoleMode) = True Then
                'if ConsoleMode is TRUE show messages in bold


                Dim BoldFont As New System.Drawing.Font(txtAW.Font, FontStyle.Bold)
                txtAW.SelectionFont = BoldFont
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionHangingIndent = 240

                txtAW.SelectionColor = color
                ' With bot_name "Greeter" the prefix reads "[Greeter]:" followed by a tab, and the
                ' said text follows on the same line.
                txtAW.SelectedText = "[" & bot_name & "]:" & vbTab

                ' The caret is moved to the end again and the color set again so the body is
                ' appended after the prefix and takes the same color.
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionColor = color
                txtAW.SelectedText = txtSay.Text & vbNewLine

                txtSay.Text = Nothing
            Else
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionHangingIndent = 240
                txtAW.SelectionColor = color
                txtAW.SelectedText = "[" & bot_name & "]:" & vbTab
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionColor = color
                txtAW.SelectedText = txtSay.Text & vbNewLine
                txtSay.Text = Nothing

            End If
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' WhereAmI runs on every Timer3 tick, so its frequency follows that timer's interval.
        WhereAmI()
    End Sub

    ''' <summary>
    ''' Moves the bot to the home location saved in settings. It snapshots the current spot, writes
    ''' the home position into the bot's attributes, and when the home world differs from the
    ''' current one it removes the HUD, enters that world in global or normal mode, and resets
    ''' per-world user data. StateChange then completes the move, and rights and chat channels are
    ''' refreshed. Any exception ends the method through the empty Catch.
    ''' </summary>
    Private Sub TeleportHomeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TeleportHomeToolStripMenuItem.Click
        Dim Settings As New QuickNDirtyXML.Settings
        Try
            ' The snapshot must be taken before the position attributes are overwritten, or the
            ' saved spot would already be the home position.
            TeleportBack()
            str_world = Settings.GetSetting("Settings/HomeWorld", "")
            int_z = Settings.GetSetting("Settings/HomeZ", "")
            int_x = Settings.GetSetting("Settings/HomeX", "")
            int_y = Settings.GetSetting("Settings/HomeY", "")
            ' Each setting defaults to an empty string; CInt of an empty string throws, so when no
            ' HomeYaw is stored the empty Catch ends the method before anything is moved.
            int_yaw = CInt(Settings.GetSetting("Settings/HomeYaw", ""))
            greeterAW.Attributes.MyZ = int_z
            greeterAW.Attributes.MyX = int_x
            greeterAW.Attributes.MyY = int_y
            greeterAW.Attributes.MyYaw = int_yaw
            ' Comparing the current world name with the home world decides whether an Enter is
            ' needed; within the same world only StateChange runs.
            If greeterAW.GetString(Attributes.WorldName) <> str_world Then
                'destroy HUD on TeleportHomeToolStripMenuItem_Click
                If HUDEnable Then
                    ' Each HUD id is built by string concatenation, so with HUD_ID equal to 7 the
                    ' first call destroys "7601".
                    greeterAW.HudDestroy(0, HUD_ID & 601)
                    greeterAW.HudDestroy(0, HUD_ID & 602)
                    greeterAW.HudDestroy(0, HUD_ID & 603)
                    greeterAW.HudDestroy(0, HUD_ID & 604)
                    greeterAW.HudDestroy(0, HUD_ID & 605)
                    greeterAW.HudDestroy(0, HUD_ID & 606)
                    greeterAW.HudDestroy(0, HUD_ID & 607)
                    greeterAW.HudDestroy(0, HUD_ID & 608)
                    greeterAW.HudDestroy(0, HUD_ID & 609)   'picture
                    greeterAW.HudDestroy(0, HUD_ID & 610)   'picture
                    greeterAW.HudDestroy(0, HUD_ID & 655)
                    greeterAW.HudDestroy(0, HUD_ID & 656)   'picture
                    ' Sleeps for one second on the calling thread after removing the HUD, so the
                    ' form does not respond during that time.
                    Thread.Sleep(1000)
                End If
                ' enter_global decides whether EnterGlobal is set to True before Enter, so the bot
                ' arrives in the new world with global entry requested.
                If enter_global = True Then
                    'entering into the world code and checking the StateChange only
                    'setting the boolean of entering into Global true so the bot will enter the world in global mode, but will not TURN ON Global Mode upon Entry.
                    greeterAW.SetBool(Attributes.EnterGlobal, True)
                    'Enter First
                    Dim res As Result = greeterAW.Enter(str_world)
                    ' Session and connection failures report through Connection_error and stop.
                    ' World down, no access and no bot rights print a red, time-stamped warning
                    ' from TimeVRT and call Teleport_Back. Any other failure code is not handled
                    ' here and the method carries on.
                    If res <> Result.Success Then
                        If res = Result.SDKNotInit Then
                            'check state of connection here, but SDK won't let you know until you test the server connection by checking the server time or does a state change.
                            Connection_error("SDK API has not been initialized")
                            Exit Sub
                        ElseIf res = Result.NoInstance Then
                            Connection_error("No instance")
                            Exit Sub
                        ElseIf res = Result.NoConnection Then
                            Connection_error("Connection to the server is down")
                            Exit Sub
                        ElseIf res = Result.WorldPopUndefined Then 'world is down
                            Dim today As New DateTime
                            today = TimeVRT()
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine _
                            & vbTab & today & " - No world with the name " & str_world & " has been started on the server" & vbNewLine & vbNewLine
                            Teleport_Back()
                            Exit Sub
                        ElseIf res = Result.EnterGlobalNoAccess Then
                            Dim today As New DateTime
                            today = TimeVRT()
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine _
                            & vbTab & today & " - Disconnected from world " & str_world & " due to ejection" & vbNewLine & vbNewLine
                            Teleport_Back()
                            Exit Sub
                        ElseIf res = Result.EnterGlobalNoBotRights Then 'EnterGlobalNoCitRights
                            Dim today As New DateTime
                            today = TimeVRT()
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine _
                            & vbTab & today & " - Citizenship of the owner does not have bot rights in the world " & str_world & vbNewLine & vbNewLine
                            Teleport_Back()
                            Exit Sub
                        ElseIf res = Result.NoSession Then
                            Connection_error("No user with a matching session number has entered the world")
                            Exit Sub
                        End If
                    End If
                    ' After entry the Global attribute, not enter_global, decides the UI state: in
                    ' global mode bol_InGlobal is set, the Conference menu item is disabled and
                    ' lblOnDuty names the bot and world.
                    If greeterAW.GetBool(Attributes.Global) = True Then
                        'universe on
                        bol_InGlobal = True
                        ConferenceToolStripMenuItem.Enabled = False
                        lblOnDuty.Text = ("[" & bot_name & "]" & " is on Global mode" & " in " & str_world)
                        EnableGlobal()
                    Else
                        'universe off
                        bol_InGlobal = False
                        ConferenceToolStripMenuItem.Enabled = True
                        lblOnDuty.Text = Nothing
                        DisableGlobal()
                    End If
                    ' While the world rights window is open, its menu item's click is raised again
                    ' and its rights are reloaded so it reflects the new world.
                    If frmWorldRights.Visible Then
                        Me.WorldRightsToolStripMenuItem.PerformClick()
                        frmWorldRights.ReloadWorldRights()
                    End If
                    CheckCTRights()
                Else
                    ' The non-global path clears EnterGlobal and, after a successful Enter, calls
                    ' DisableGlobal without reading the Global attribute.
                    greeterAW.SetBool(Attributes.EnterGlobal, False)
                    Dim res As Result = greeterAW.Enter(str_world)
                    If res <> Result.Success Then
                        If res = Result.SDKNotInit Then
                            'check state of connection here, but SDK won't let you know until you test the server connection by checking the server time or does a state change.
                            Connection_error("SDK API has not been initialized")
                            Exit Sub
                        ElseIf res = Result.NoInstance Then
                            Connection_error("No instance")
                            Exit Sub
                        ElseIf res = Result.NoConnection Then
                            Connection_error("Connection to the server is down")
                            Exit Sub
                        ElseIf res = Result.WorldPopUndefined Then 'world is down
                            Dim today As New DateTime
                            today = TimeVRT()
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine _
                            & vbTab & today & " - No world with the name " & str_world & " has been started on the server" & vbNewLine & vbNewLine
                            Teleport_Back()
                            Exit Sub
                        ElseIf res = Result.EnterGlobalNoAccess Then
                            Dim today As New DateTime
                            today = TimeVRT()
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine _
                            & vbTab & today & " - Disconnected from world " & str_world & " due to ejection" & vbNewLine & vbNewLine
                            Teleport_Back()
                            Exit Sub
                        ElseIf res = Result.EnterGlobalNoBotRights Then 'EnterGlobalNoCitRights
                            Dim today As New DateTime
                            today = TimeVRT()
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine _
                            & vbTab & today & " - Citizenship of the owner does not have bot rights in the world " & str_world & vbNewLine & vbNewLine
                            Teleport_Back()
                            Exit Sub
                        ElseIf res = Result.NoSession Then
                            Connection_error("No user with a matching session number has entered the world")
                            Exit Sub
                        End If
                    End If
                    DisableGlobal()
                    If frmWorldRights.Visible Then
                        Me.WorldRightsToolStripMenuItem.PerformClick()
                        frmWorldRights.ReloadWorldRights()
                    End If
                    CheckCTRights()
                End If
                ' Users, counts and the whisper target from the previous world no longer apply, so
                ' they are cleared and WhisperCount runs on the empty lists.
                users_aw.Clear()
                cboAW.Items.Clear()
                cboAW.Text = ""
                cboWhisper.Items.Clear()
                int_citsAW = 0
                int_botsAW = 0
                lblUsers.Text = "No users near the bot"
                cboWhisper.Text = ""
                WhisperCount()
                int_whisper = Nothing
                If frmWorldRights.Visible Then
                    WorldRightsToolStripMenuItem.PerformClick()
                    frmWorldRights.ReloadWorldRights()
                End If
                If frmAttributes.Visible Then
                    frmAttributes.GetAttributes()
                End If
            End If
            ' StateChange runs whether or not the world changed; it follows the MyX, MyY, MyZ and
            ' MyYaw writes made above.
            Dim res2 As Result = greeterAW.StateChange()
            If res2 <> Result.Success Then

                If res2 = Result.SDKNotInit Then
                    'check state of connection here, but SDK won't let you know until you test the server connection by checking the server time or does a state change.
                    Connection_error("SDK API has not been initialized")
                    Exit Sub
                ElseIf res2 = Result.NoInstance Then
                    Connection_error("No instance")
                    Exit Sub
                ElseIf res2 = Result.NoConnection Then
                    Connection_error("Connection to the server is down")
                    Exit Sub
                ElseIf res2 = Result.TooFast Then
                    Dim today As New DateTime
                    today = TimeVRT()
                    txtAW.SelectionStart = Len(txtAW.Text)
                    txtAW.SelectionColor = Color.Red
                    txtAW.SelectionHangingIndent = 240
                    txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine _
                    & vbTab & today & " - Would exceed the maximum number of operations per second" & vbNewLine & vbNewLine
                    Exit Sub
                End If
            End If

            ' Once the move succeeds, rights are checked again and the chat channels are reread
            ' and reconnected; bol_changed is left True here, unlike the send handlers, which
            ' lower it after ConnectChannels.
            CheckCTRights()
            'Foreach world while in a global enabled world - the bot will enter global, so perform the code or teleport back 
            'home without entering global - that is where the not enterglobal part comes in handy
            frmGlobalChat.ReadSettings()
            frmGlobalChat.CheckChannels()
            frmGlobalChat.bol_changed = True
            frmGlobalChat.ConnectChannels()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Starts a new copy of the same executable with the same command-line arguments, then disposes
    ''' this form, exits the application and ends the process. If starting the new copy throws, each
    ''' message in the exception chain is shown and this instance keeps running.
    ''' </summary>
    Private Sub RestartBotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartBotToolStripMenuItem.Click


        Try
            Process.Start(Application.ExecutablePath, Command())

            Me.Dispose()
            Application.Exit()

            End
        Catch ex As Exception
            MsgBox(ex.Message)
            Dim inner As Exception
            inner = ex.InnerException
            ' Walks the InnerException chain until it reaches Nothing, showing one message box per
            ' level.
            Do Until inner Is Nothing
                MsgBox(inner.Message)
                inner = inner.InnerException
            Loop
        End Try
    End Sub


    ''' <summary>
    ''' Saves the current world, Z, X, Y and yaw, in that order, into row 0 of ArrTelBack. All five
    ''' values are read before any is written, so a failure while reading leaves the previous
    ''' snapshot whole.
    ''' </summary>
    Public Sub TeleportBack()
        Try
            ' These locals have the same names as the form fields used by the home teleport, so
            ' this method reads and writes only its own copies and leaves those fields unchanged.
            Dim int_z, int_x, int_y, int_yaw As String
            Dim str_world As String
            int_z = greeterAW.GetInt(Attributes.MyZ)
            int_x = greeterAW.GetInt(Attributes.MyX)
            int_y = greeterAW.GetInt(Attributes.MyY)
            int_yaw = greeterAW.GetInt(Attributes.MyYaw)
            str_world = greeterAW.GetString(Attributes.WorldName)
            ' The integer values are stored as text because the locals are declared as String,
            ' with the world name in column 0 and the coordinates in columns 1 to 4.
            ArrTelBack(0, 0) = str_world
            ArrTelBack(0, 1) = int_z
            ArrTelBack(0, 2) = int_x
            ArrTelBack(0, 3) = int_y
            ArrTelBack(0, 4) = int_yaw
            'end for Teleport Back
        Catch
        End Try
    End Sub

    Private Sub TeleportBackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeleportBackToolStripMenuItem.Click
        ' The menu item and the toolbar button below both call Teleport_Back, so they do exactly
        ' the same thing.
        Teleport_Back()
    End Sub


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Teleport_Back()
    End Sub

End Class
