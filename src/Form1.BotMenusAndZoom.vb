' Runs the bot's session and chat display from the main form: sending the bot back to a stored
' earlier position, starting and stopping the bot from the menu, freezing and zooming the chat
' log, and small helpers for tooltips, the clock and two embedded browsers. Teleport_Back reads a
' saved world and coordinates from ArrTelBack. It re-enters that world through greeterAW when it
' differs from the current one, then applies the position with StateChange and refreshes the
' dependent forms. The Kill handler resets the same user lists and HUD elements that the teleport
' clears, then disposes greeterAW and sets it to Nothing. The chat box txtAW and its frozen copy
' txtFreezeAW share one zoom value, which the zoom buttons keep in step and txtZoom displays.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Math
Imports AW
Imports System.Threading
Imports System.Security
Imports System.Runtime.InteropServices
Imports System.Xml.XPath
Imports System.Drawing.Drawing2D
Imports System.Resources
Imports Newtonsoft.Json
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the bot to the world and position stored in row 0 of ArrTelBack: world name in
    ''' column 0, then Z, X, Y and yaw in columns 1 to 4. Nothing happens when column 0 is Nothing.
    ''' A different stored world leads to a full re-entry; the same world only moves the bot. Every
    ''' exception inside the Try is discarded, so a failure ends the method without a message.
    ''' </summary>
    Public Sub Teleport_Back()

        If ArrTelBack(0, 0) IsNot Nothing Then

            ' The five values are copied into locals before TeleportBack() runs, so everything
            ' below works from the row as it stood before that call.
            Dim strBackWorld As String = CStr(ArrTelBack(0, 0))
            Dim strBackZ As String = CStr(ArrTelBack(0, 1))
            Dim strBackX As String = CStr(ArrTelBack(0, 2))
            Dim strBackY As String = CStr(ArrTelBack(0, 3))
            Dim strBackYaw As String = CStr(ArrTelBack(0, 4))

            TeleportBack()

            Try

                Dim r As AW.Result

                ' Both names are compared in lower case, so "Alpha" and "alpha" count as the same
                ' world and take the move-only branch at the Else below.
                If greeterAW.Attributes.WorldName.ToLower <> strBackWorld.ToLower Then

                    If HUDEnable Then
                        ' Each HUD element id is built by appending digits to HUD_ID as text and
                        ' converting back: with HUD_ID = 7, "7" & "601" gives 7601. A HUD_ID long
                        ' enough to push the result past Integer range makes CInt throw; the outer
                        ' Catch swallows it and the method ends.
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(601)))
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(602)))
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(603)))
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(604)))
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(605)))
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(606)))
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(607)))
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(608)))
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(609)))
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(610)))
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(655)))
                        greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(656)))

                        ' Blocks the calling thread for one second after the destroy calls, before
                        ' the lists are cleared and the world is entered.
                        Thread.Sleep(1000)
                    End If

                    ' The nearby-user list, its combo box and the citizen and bot counters are
                    ' reset so that no one from the old world stays listed once the new world is
                    ' entered.
                    users_aw.Clear()
                    cboAW.Items.Clear()

                    int_citsAW = 0
                    int_botsAW = 0

                    lblUsers.Text = "No users near the bot"

                    cboAW.Text = ""

                    ' Whisper targets belong to the old world too, so the combo, its text and
                    ' int_whisper are cleared before WhisperCount runs.
                    cboWhisper.Items.Clear()
                    cboWhisper.Text = ""
                    int_whisper = 0

                    WhisperCount()

                    ' enter_global only decides the value written to SDK bool 328 before Enter;
                    ' the result handling that follows is the same in both branches.
                    If enter_global = True Then

                        greeterAW.SetBool(328, True)
                        r = greeterAW.Enter(strBackWorld)

                        ' Connection-level failures (uninitialized API, no instance, server down,
                        ' no such session) go to Connection_error and stop. World-level refusals
                        ' write a red warning to txtAW, then call Teleport_Back again, which
                        ' re-reads ArrTelBack and starts over. Any other non-Ok result is not
                        ' matched and the method carries on.
                        If r <> AW.Result.Ok Then

                            If r = Result.ApiUninitialized Then

                                Connection_error("SDK API has not been initialized")
                                Exit Sub

                            ElseIf r = Result.NullInstance Then

                                Connection_error("No instance")
                                Exit Sub

                            ElseIf r = Result.ServerDown Then

                                Connection_error("Connection to the server is down")
                                Exit Sub

                            ElseIf r = Result.UnknownWorld Then
                                Dim DateVar As Date = TimeVRT()
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionHangingIndent = 240
                                ' Moving SelectionStart to the end before setting colour and
                                ' indent makes only the appended warning red, with a 240-pixel
                                ' hanging indent, leaving earlier text untouched.
                                txtAW.SelectedText = ControlChars.NewLine & vbTab & "************************************* WARNING *************************************" & ControlChars.NewLine & vbTab & DateVar & " - No world with the name " & str_world & " has been started on the server" & ControlChars.NewLine & ControlChars.NewLine
                                Teleport_Back()
                                Exit Sub

                            ElseIf r = Result.BotExpelledFromWorld Then
                                Dim DateVar As Date = TimeVRT()
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectedText = ControlChars.NewLine & vbTab & "************************************* WARNING *************************************" & ControlChars.NewLine & vbTab & DateVar & " - Disconnected from world " & str_world & " due to ejection" & ControlChars.NewLine & ControlChars.NewLine
                                Teleport_Back()
                                Exit Sub

                            ElseIf r = Result.BotRightsMissing Then
                                Dim DateVar As Date = TimeVRT()
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectedText = ControlChars.NewLine & vbTab & "************************************* WARNING *************************************" & ControlChars.NewLine & vbTab & DateVar & " - Citizenship of the owner does not have bot rights in the world " & str_world & ControlChars.NewLine & ControlChars.NewLine
                                Teleport_Back()
                                Exit Sub

                            ElseIf r = Result.NoSuchSession Then

                                Connection_error("No user with a matching session number has entered the world")
                                Exit Sub

                            End If

                        End If

                        If greeterAW.GetBool(Attributes.IsGlobal) = False Then

                            If bol_UniDisconnect = True Then


                            End If

                        End If

                        ' The IsGlobal attribute reported after Enter, not enter_global, decides
                        ' the UI state. Global mode disables the Conference menu and fills the
                        ' on-duty label; non-global mode re-enables the menu and clears the label.
                        If greeterAW.GetBool(Attributes.IsGlobal) = True Then

                            bol_InGlobal = True

                            ConferenceToolStripMenuItem.Enabled = False

                            lblOnDuty.Text = "[" & bot_name & "] is on Global mode in " & strBackWorld

                            EnableGlobal()

                        Else

                            bol_InGlobal = False

                            ConferenceToolStripMenuItem.Enabled = True

                            lblOnDuty.Text = Nothing

                            DisableGlobal()

                        End If

                        ' When the world rights window is open, its menu item is clicked and the
                        ' rights reloaded, so the window reflects the world just entered.
                        If frmWorldRights.Visible = True Then
                            WorldRightsToolStripMenuItem.PerformClick()
                            frmWorldRights.ReloadWorldRights()
                        End If
                        ' CheckCTRights runs here after entry and again after the position change
                        ' below.
                        CheckCTRights()

                        If HUDEnable Then

                            ' The HUD is redrawn only in global mode and only when the stored
                            ' world equals hud_world; this comparison is case-sensitive.
                            ' HUDPictures picks the picture HUD, which takes ten flags, or the
                            ' text HUD, which takes eleven.
                            If bol_InGlobal = True And strBackWorld = hud_world Then
                                If HUDPictures Then
                                    UpdateHUDPic(True, True, True, True, True, True, True, True, True, True)
                                Else
                                    UpdateHUD(True, True, True, True, True, True, True, True, True, True, True)
                                End If
                            End If

                            ' bol_DelayHUD is cleared whenever HUDEnable is set, whether or not
                            ' the HUD was redrawn above.
                            bol_DelayHUD = False

                        End If

                    Else

                        greeterAW.SetBool(328, False)

                        r = greeterAW.Enter(strBackWorld)

                        ' Same result handling as the global branch above.
                        If r <> AW.Result.Ok Then

                            If r = Result.ApiUninitialized Then

                                Connection_error("SDK API has not been initialized")
                                Exit Sub

                            ElseIf r = Result.NullInstance Then

                                Connection_error("No instance")
                                Exit Sub

                            ElseIf r = Result.ServerDown Then

                                Connection_error("Connection to the server is down")
                                Exit Sub

                            ElseIf r = Result.UnknownWorld Then
                                Dim DateVar As Date = TimeVRT()
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectedText = ControlChars.NewLine & vbTab & "************************************* WARNING *************************************" & ControlChars.NewLine & vbTab & DateVar & " - No world with the name " & str_world & " has been started on the server" & ControlChars.NewLine & ControlChars.NewLine
                                Teleport_Back()
                                Exit Sub

                            ElseIf r = Result.BotExpelledFromWorld Then
                                Dim DateVar As Date = TimeVRT()
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectedText = ControlChars.NewLine & vbTab & "************************************* WARNING *************************************" & ControlChars.NewLine & vbTab & DateVar & " - Disconnected from world " & str_world & " due to ejection" & ControlChars.NewLine & ControlChars.NewLine
                                Teleport_Back()
                                Exit Sub

                            ElseIf r = Result.BotRightsMissing Then
                                Dim DateVar As Date = TimeVRT()
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectedText = ControlChars.NewLine & vbTab & "************************************* WARNING *************************************" & ControlChars.NewLine & vbTab & DateVar & " - Citizenship of the owner does not have bot rights in the world " & str_world & ControlChars.NewLine & ControlChars.NewLine
                                Teleport_Back()
                                Exit Sub

                            ElseIf r = Result.NoSuchSession Then

                                Connection_error("No user with a matching session number has entered the world")
                                Exit Sub

                            End If

                        End If

                    End If

                    ' The position is applied only after entry succeeded. CInt throws on a
                    ' non-numeric stored value, and the outer Catch then ends the method before
                    ' StateChange.
                    greeterAW.Attributes.MyZ = CInt(strBackZ)
                    greeterAW.Attributes.MyX = CInt(strBackX)
                    greeterAW.Attributes.MyY = CInt(strBackY)
                    greeterAW.Attributes.MyYaw = CInt(strBackYaw)

                    ' StateChange sends the new coordinates. On StateChangeExceed only a warning
                    ' is logged and the method stops, so CheckCTRights and the global chat refresh
                    ' below are skipped.
                    r = greeterAW.StateChange()

                    If r <> AW.Result.Ok Then
                        If r = Result.ApiUninitialized Then

                            Connection_error("SDK API has not been initialized")
                            Exit Sub

                        ElseIf r = Result.NullInstance Then

                            Connection_error("No instance")
                            Exit Sub

                        ElseIf r = Result.ServerDown Then

                            Connection_error("Connection to the server is down")
                            Exit Sub

                        ElseIf r = Result.StateChangeExceed Then
                            Dim DateVar As Date = TimeVRT()
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectedText = ControlChars.NewLine & vbTab & "************************************* WARNING *************************************" & ControlChars.NewLine & vbTab & DateVar & " - Would exceed the maximum number of operations per second" & ControlChars.NewLine & ControlChars.NewLine
                            Exit Sub

                        End If

                    End If
                    CheckCTRights()

                    ' After a world change the global chat form reads its settings and checks
                    ' channels, and bol_changed is raised just before ConnectChannels runs.
                    frmGlobalChat.ReadSettings()
                    frmGlobalChat.CheckChannels()

                    frmGlobalChat.bol_changed = True
                    frmGlobalChat.ConnectChannels()

                    ' The attributes window is refreshed only when it is visible.
                    If frmAttributes.Visible = True Then
                        frmAttributes.GetAttributes()
                    End If

                Else

                    ' On the same-world path there is no HUD teardown, list reset or re-entry.
                    ' Only the stored position is applied and CheckCTRights runs, with the same
                    ' failure handling as the branch above.
                    greeterAW.Attributes.MyZ = CInt(strBackZ)
                    greeterAW.Attributes.MyX = CInt(strBackX)
                    greeterAW.Attributes.MyY = CInt(strBackY)
                    greeterAW.Attributes.MyYaw = CInt(strBackYaw)

                    r = greeterAW.StateChange()

                    If r <> AW.Result.Ok Then
                        If r = Result.ApiUninitialized Then

                            Connection_error("SDK API has not been initialized")
                            Exit Sub

                        ElseIf r = Result.NullInstance Then

                            Connection_error("No instance")
                            Exit Sub

                        ElseIf r = Result.ServerDown Then

                            Connection_error("Connection to the server is down")
                            Exit Sub

                        ElseIf r = Result.StateChangeExceed Then
                            Dim DateVar As Date = TimeVRT()
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectedText = ControlChars.NewLine & vbTab & "************************************* WARNING *************************************" & ControlChars.NewLine & vbTab & DateVar & " - Would exceed the maximum number of operations per second" & ControlChars.NewLine & ControlChars.NewLine
                            Exit Sub

                        End If

                    End If
                    CheckCTRights()

                End If


            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Login is delegated to LoginForm1.Enter_AW; any exception it raises is dropped here without a
    ''' message.
    ''' </summary>
    Private Sub StartBotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartBotToolStripMenuItem.Click

        Try
            LoginForm1.Enter_AW()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Stops the bot. It logs a departure banner, clears user and whisper state, removes the HUD
    ''' and switches the Start, Kill and Restart menu items. It then disables the session menus and
    ''' disposes greeterAW. Only AW.InstanceAttributeException reaches the message box; other
    ''' exceptions from unguarded steps leave the handler.
    ''' </summary>
    Private Sub KillBotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KillBotToolStripMenuItem.Click

        Try

            ' bol_UniDisconnect is lowered first, before any other shutdown step runs.
            bol_UniDisconnect = False

            Dim DateVar As Date = TimeVRT()
            txtAW.SelectionStart = Len(txtAW.Text)
            txtAW.SelectionColor = Color.Red
            ' tmpUNI supplies the name in the banner, and the time comes from TimeVRT and is
            ' labelled VRT.
            txtAW.SelectedText = vbTab & "******************************************************************" & ControlChars.NewLine & vbTab & "[" & bot_name & "] has left " & tmpUNI & " at " & DateVar & " VRT" & ControlChars.NewLine & vbTab & "******************************************************************" & ControlChars.NewLine
            users_aw.Clear()
            cboAW.Items.Clear()
            cboWhisper.Items.Clear()

            int_citsAW = 0
            int_botsAW = 0

            lblUsers.Text = "No users near the bot"

            Try

                ' Uses the same twelve HUD ids as Teleport_Back, inside its own Try. A failing
                ' destroy, for instance with greeterAW already Nothing, therefore does not stop
                ' the flag and menu reset below.
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(601)))
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(602)))
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(603)))
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(604)))
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(605)))
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(606)))
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(607)))
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(608)))
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(609)))
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(610)))
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(655)))
                greeterAW.HudDestroy(Nothing, CInt(CStr(HUD_ID) & CStr(656)))

            Catch ex As Exception
            End Try

            ' Clears the HUD halt flag and the last AW message so that a later session starts with
            ' neither.
            bol_HaltHUD = False

            LastMessageAW = ""

            ' After this, Start is the only one of the three bot items left enabled.
            StartBotToolStripMenuItem.Enabled = True
            KillBotToolStripMenuItem.Enabled = False
            RestartBotToolStripMenuItem.Enabled = False

            DisableControls()

            lblOnDuty.Text = Nothing

            Try
                ' Dispose and clearing the reference share one guard, so if Dispose throws,
                ' greeterAW is not set to Nothing. bolCallbackLogin is cleared in either case.
                greeterAW.Dispose()
                greeterAW = Nothing
            Catch ex As Exception

            End Try
            bolCallbackLogin = False

        Catch ex As AW.InstanceAttributeException
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Turns on the six menu items that act on a live session; DisableControls switches off exactly
    ''' the same six.
    ''' </summary>
    Private Sub EnableControls()

        CitizenQueriesToolStripMenuItem.Enabled = True
        ObjectQueriesToolStripMenuItem.Enabled = True
        SeedAObjectToolStripMenuItem.Enabled = True
        WorldRightsToolStripMenuItem.Enabled = True
        WorldUniverseAttributesToolStripMenuItem.Enabled = True
        ConferenceToolStripMenuItem.Enabled = True

    End Sub

    Public Sub DisableControls()

        CitizenQueriesToolStripMenuItem.Enabled = False
        ObjectQueriesToolStripMenuItem.Enabled = False
        SeedAObjectToolStripMenuItem.Enabled = False
        WorldRightsToolStripMenuItem.Enabled = False
        WorldUniverseAttributesToolStripMenuItem.Enabled = False
        ConferenceToolStripMenuItem.Enabled = False

    End Sub

    ''' <summary>
    ''' Opens the form modeless, so the main window stays usable while it is shown.
    ''' </summary>
    Private Sub CitizenQueriesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CitizenQueriesToolStripMenuItem.Click

        frmQueryCits.Show()

    End Sub

    Private Sub ConferenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConferenceToolStripMenuItem.Click

        frmConference.Show()

    End Sub

    Private Sub ObjectQueriesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ObjectQueriesToolStripMenuItem.Click

        frmQuery.Show()

    End Sub

    ''' <summary>
    ''' Toggles a frozen snapshot of the chat log. When checked, txtFreezeAW is filled with txtAW's
    ''' current RTF at the saved zoom and shown, so lines added to txtAW afterwards do not appear in
    ''' it.
    ''' </summary>
    Private Sub chkFreeze_CheckedChanged(sender As Object, e As EventArgs) Handles chkFreeze.CheckedChanged

        Dim fntFontAW As Font = New Font(txtFreezeAW.Font, FontStyle.Bold)

        ' An empty zoom box is taken as 1; other non-numeric text makes CSng throw when the box is
        ' checked.
        If txtZoom.Text = "" Then
            txtZoom.Text = "1"
        End If

        If chkFreeze.Checked = True Then

            txtFreezeAW.ZoomFactor = CSng(txtZoom.Text)

            ' SelectedRtf inserts at txtFreezeAW's current selection. The box is emptied on every
            ' uncheck, so each freeze starts from an empty box and holds one copy.
            txtFreezeAW.SelectedRtf = txtAW.Rtf

            ' The notice goes after the copied text in bold red, using the bold font built at the
            ' top from txtFreezeAW's own font.
            txtFreezeAW.SelectionStart = Len(txtFreezeAW.Text)
            txtFreezeAW.SelectionColor = Color.Red
            txtFreezeAW.SelectionFont = fntFontAW
            txtFreezeAW.SelectedText = ControlChars.NewLine & "///// Please note that no new text will show while it's on freeze /////" & ControlChars.NewLine
            txtFreezeAW.Show()
            txtFreezeAW.ScrollToCaret()
            txtFreezeAW.Focus()

        Else

            ' Unchecking puts the caret at the end of txtAW, hides and empties the snapshot and
            ' resets its zoom to 1. txtAW keeps its zoom, and the next freeze takes its value from
            ' txtZoom again.
            txtAW.SelectionStart = Len(txtAW.Text)
            txtFreezeAW.Hide()
            txtFreezeAW.Clear()
            txtFreezeAW.ZoomFactor = 1
            txtAW.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Right-click opens the context menu only when text is selected, so Copy is offered only with
    ''' a selection.
    ''' </summary>
    Private Sub txtAW_MouseDown(sender As Object, e As MouseEventArgs) Handles txtAW.MouseDown

        If (e.Button = MouseButtons.Right) Then
            If txtAW.SelectionLength > 0 Then
                ContextMenuStrip1.Show(Control.MousePosition)

            End If
        End If

    End Sub

    Private Sub txtAW_MouseClick(sender As Object, e As MouseEventArgs) Handles txtAW.MouseClick

        If chkFreeze.Checked = True Then

        End If

    End Sub

    ''' <summary>
    ''' Each click adds 0.1 to txtAW's zoom and applies it to both boxes, for example 1.0 becomes
    ''' 1.1. txtZoom shows the value read back from txtAW rather than xZoom, so it displays what the
    ''' control holds.
    ''' </summary>
    Private Sub btnInc_Click(sender As Object, e As EventArgs) Handles btnInc.Click

        Dim xZoom As Single = txtAW.ZoomFactor

        xZoom = xZoom + 0.1

        txtAW.ZoomFactor = xZoom
        txtFreezeAW.ZoomFactor = xZoom
        txtZoom.Text = CStr(txtAW.ZoomFactor)

    End Sub

    ''' <summary>
    ''' Mirror of btnInc_Click: 1.0 becomes 0.9 in both boxes, and txtZoom is updated from txtAW.
    ''' </summary>
    Private Sub btnDec_Click(sender As Object, e As EventArgs) Handles btnDec.Click

        Dim xZoom As Single = txtAW.ZoomFactor

        xZoom = xZoom - 0.1

        txtAW.ZoomFactor = xZoom
        txtFreezeAW.ZoomFactor = xZoom
        txtZoom.Text = CStr(txtAW.ZoomFactor)

    End Sub

    ''' <summary>
    ''' Restores the default zoom of 1 on both boxes and in txtZoom.
    ''' </summary>
    Private Sub btnRes_Click(sender As Object, e As EventArgs) Handles btnRes.Click

        txtAW.ZoomFactor = 1
        txtFreezeAW.ZoomFactor = 1
        txtZoom.Text = CStr(txtAW.ZoomFactor)

    End Sub

    ''' <summary>
    ''' Format "0.0" rounds the zoom to one decimal, so 1.1000001 shows as 1.1. The Static ToolTip
    ''' is created on the first hover and reused afterwards, with its text reset each time to the
    ''' current zoom.
    ''' </summary>
    Private Sub btnInc_MouseHover(sender As Object, e As EventArgs) Handles btnInc.MouseHover

        Dim xZoom As Single = CSng(Format(txtAW.ZoomFactor, "0.0"))

        Static tt As New ToolTip

        'Set up the delays
        tt.AutoPopDelay = 5000
        ' The delays are in milliseconds: the balloon waits 1.5 seconds before showing and stays
        ' up for 5 seconds.
        tt.InitialDelay = 1500
        tt.ReshowDelay = 100

        'Force the ToolTip text to be displayed whether or not the form is active
        tt.ShowAlways = True

        'IsBalloon property must be set to true
        tt.IsBalloon = True

        'Set up the ToolTip icon
        tt.ToolTipIcon = ToolTipIcon.Info

        'Set up the ToolTip title
        tt.ToolTipTitle = "Increase the chat text size"

        'Set up the ToolTip content
        tt.SetToolTip(btnInc, "Current zoom is: " & xZoom & vbNewLine & "(1 = Default)")

    End Sub

    ''' <summary>
    ''' Same pattern as btnInc_MouseHover, with its own Static ToolTip and title.
    ''' </summary>
    Private Sub btnDec_MouseHover(sender As Object, e As EventArgs) Handles btnDec.MouseHover

        Dim xZoom As Single = CSng(Format(txtAW.ZoomFactor, "0.0"))

        Static tt As New ToolTip

        'Set up the delays
        tt.AutoPopDelay = 5000
        tt.InitialDelay = 1500
        tt.ReshowDelay = 100

        'Force the ToolTip text to be displayed whether or not the form is active
        tt.ShowAlways = True

        'IsBalloon property must be set to true
        tt.IsBalloon = True

        'Set up the ToolTip icon
        tt.ToolTipIcon = ToolTipIcon.Info

        'Set up the ToolTip title
        tt.ToolTipTitle = "Decrease the chat text size"

        'Set up the ToolTip content
        tt.SetToolTip(btnDec, "Current zoom is: " & xZoom & vbNewLine & "(1 = Default)")

    End Sub

    ''' <summary>
    ''' Same pattern again, for the reset button.
    ''' </summary>
    Private Sub btnRes_MouseHover(sender As Object, e As EventArgs) Handles btnRes.MouseHover

        Dim xZoom As Single = CSng(Format(txtAW.ZoomFactor, "0.0"))

        Static tt As New ToolTip

        'Set up the delays
        tt.AutoPopDelay = 5000
        tt.InitialDelay = 1500
        tt.ReshowDelay = 100

        'Force the ToolTip text to be displayed whether or not the form is active
        tt.ShowAlways = True

        'IsBalloon property must be set to true
        tt.IsBalloon = True

        'Set up the ToolTip icon
        tt.ToolTipIcon = ToolTipIcon.Info

        'Set up the ToolTip title
        tt.ToolTipTitle = "Reset the chat text size"

        'Set up the ToolTip content
        tt.SetToolTip(btnRes, "Current zoom is: " & xZoom & vbNewLine & "(1 = Default)")

    End Sub

    ''' <summary>
    ''' Passes Readme.rtf from the application's startup folder to Process.Start; any exception,
    ''' such as a missing file, is not caught here.
    ''' </summary>
    Private Sub ShowTheReadmeFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowTheReadmeFileToolStripMenuItem.Click

        System.Diagnostics.Process.Start(Application.StartupPath & "\Readme.rtf")

    End Sub

    ''' <summary>
    ''' Copies from the snapshot while it is visible, otherwise from the live chat.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click

        If txtFreezeAW.Visible Then txtFreezeAW.Copy() Else txtAW.Copy()

    End Sub

    ''' <summary>
    ''' Same rule as txtAW_MouseDown, applied to the frozen copy.
    ''' </summary>
    Private Sub txtFreezeAW_MouseDown(sender As Object, e As MouseEventArgs) Handles txtFreezeAW.MouseDown

        If (e.Button = MouseButtons.Right) Then
            If txtFreezeAW.SelectionLength > 0 Then

                ContextMenuStrip1.Show(Control.MousePosition)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Any change to txtAW's text, such as a new chat line, closes an open context menu.
    ''' </summary>
    Private Sub txtAW_TextChanged(sender As Object, e As EventArgs) Handles txtAW.TextChanged

        ContextMenuStrip1.Hide()

    End Sub

    ''' <summary>
    ''' On each tick the status bar is refreshed with local time and with the VRT time from TimeVRT.
    ''' </summary>
    Private Sub TimerClock_Tick(sender As Object, e As EventArgs) Handles TimerClock.Tick

        Dim DateVar As Date = TimeVRT()

        ToolStripStatusLabel1.Text = System.DateTime.Now & "  Local Time"
        ToolStripStatusLabel2.Text = CStr(DateVar) & "  VRT"

    End Sub

    Private Sub Navigate(address As String)
        If String.IsNullOrEmpty(address) OrElse address.Equals("about:blank") Then Return
        If Not address.StartsWith("http://") And Not address.StartsWith("https://") Then
            address = "http://" & address
        End If
        Try
            WebBrowser1.Navigate(New Uri(address))
        Catch e As System.UriFormatException
            Return
        End Try

    End Sub

    ''' <summary>
    ''' Same rules as Navigate, applied to WebBrowser2.
    ''' </summary>
    Private Sub NavigateOnDuty(address As String)
        If String.IsNullOrEmpty(address) OrElse address.Equals("about:blank") Then Return
        If Not address.StartsWith("http://") And Not address.StartsWith("https://") Then
            address = "http://" & address
        End If
        Try
            WebBrowser2.Navigate(New Uri(address))
        Catch e As System.UriFormatException
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes WebBrowser1 after every completed navigation.
    ''' </summary>
    Private Sub webBrowser1_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        WebBrowser1.Refresh()

    End Sub

    ''' <summary>
    ''' Same as above, for WebBrowser2.
    ''' </summary>
    Private Sub webBrowser2_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser2.Navigated
        WebBrowser2.Refresh()

    End Sub

End Class
