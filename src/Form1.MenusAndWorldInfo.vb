Imports System
Imports Newtonsoft.Json
Imports Ionic.Zip
Imports System.IO
Imports System.Collections.Generic
Imports System.Security.Permissions
Imports System.Net
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.ServiceModel
Imports System.Timers
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub EnterGlobalModeToolStripMenuItem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterGlobalModeToolStripMenuItem.CheckedChanged

        Try

            ' Nothing is done unless the bot is logged in and the current instance reports
            ' caretaker capability, so the toggle is inert for bots without caretaker rights in
            ' this world.
            If bol_loginAW = True Then
                If greeterAW.Attributes.WorldCaretakerCapability = True Then


                    ' A checked item means the bot re-enters the world it is already in, this time
                    ' as a global entry. An unchecked item runs the mirror path: HUD cleanup, a
                    ' normal re-entry and a restored position.
                    If EnterGlobalModeToolStripMenuItem.Checked = True Then

                        LastMessageAW = ""

                        ' The world name is read before re-entering so that the same world is
                        ' entered again. The user lists, whisper list and counters are then reset
                        ' so that entries from the earlier session are not carried into the new
                        ' one.
                        Dim world_name As String = greeterAW.Attributes.WorldName
                        Dim result As AW.Result

                        'Leave world we have entered in normal mode

                        users_aw.Clear()
                        cboAW.Items.Clear()
                        cboAW.Text = ""

                        cboWhisper.Items.Clear()
                        cboWhisper.Text = ""
                        int_whisper = 0

                        int_citsAW = 0
                        int_botsAW = 0
                        lblUsers.Text = "No users near the bot"
                        ' The attributes window is refreshed only when it is open.
                        If frmAttributes.Visible = True Then frmAttributes.GetAttributes()


                        'Enter in global mode world we have left

                        enter_global = True
                        ' Both the form flag and the instance's EnterGlobal attribute are set
                        ' before Enter, so the next Enter call is made as a global entry.
                        greeterAW.Attributes.EnterGlobal = True

                        result = greeterAW.Enter(world_name)

                        ' Only the listed result codes show a connection error and stop the
                        ' handler. For example, 27 reports that no world of that name is running.
                        ' Any other failing code falls through to the capability check below.
                        If result <> AW.Result.Success Then
                            Select Case result

                                Case 444

                                    Connection_error("SDK API has not been initialized")
                                    Exit Sub

                                Case 445

                                    Connection_error("No instance")
                                    Exit Sub

                                Case 439

                                    Connection_error("Connection to the server is down")
                                    Exit Sub

                                Case 27

                                    Connection_error("No world with a matching name has been started on the server")
                                    Exit Sub

                                Case 466

                                    Connection_error("Disconnected from world due to ejection")
                                    Exit Sub

                                Case 467

                                    Connection_error("Citizenship of the owner does not have bot rights in the world")
                                    Exit Sub

                                Case 67

                                    Connection_error("No user with a matching session number has entered the world")
                                    Exit Sub

                            End Select

                        End If


                        'Check if bot is in global mode

                        If greeterAW.GetBool(AW.Attributes.WorldCaretakerCapability) = False Then
                            ' Enter can succeed without granting global mode, so the caretaker
                            ' attribute is read back to decide. The warning box is suppressed
                            ' while bol_UniDisconnect is set.
                            If bol_UniDisconnect = False Then
                                MsgBox("Unable to enter in global mode!!" & vbNewLine & "Entering the world in normal mode", MsgBoxStyle.Critical)
                            End If
                        End If

                        ' This read-back, not the menu state, sets bol_InGlobal, the duty label
                        ' and the EnableGlobal/DisableGlobal switch. The menu can therefore stay
                        ' checked while the bot actually runs in normal mode.
                        If greeterAW.GetBool(AW.Attributes.WorldCaretakerCapability) = True Then
                            bol_InGlobal = True
                            lblOnDuty.Text = "[" + bot_name + "] is on Global mode in " + world_name
                            EnableGlobal()

                        Else
                            bol_InGlobal = False
                            lblOnDuty.Text = Nothing
                            DisableGlobal()

                        End If




                        ' When the invisible option is on, no StateChange is sent, so the bot
                        ' enters without announcing a position. Otherwise the position attributes
                        ' currently set on the instance are sent.
                        If bol_GlobalInvisible = False Then

                            result = greeterAW.StateChange()
                            If result <> AW.Result.Success Then
                                Select Case result

                                    Case 444

                                        Connection_error("SDK API has not been initialized")
                                        Exit Sub

                                    Case 445

                                        Connection_error("No instance")
                                        Exit Sub

                                    Case 439

                                        Connection_error("Connection to the server is down")
                                        Exit Sub

                                    ' Result 401 writes a red warning stamped with TimeVRT into
                                    ' the chat box and stops. The menu lock, rights check and
                                    ' channel reconnect below are then skipped for this toggle.
                                    Case 401

                                        Dim time_dt As DateTime = TimeVRT()

                                        txtAW.SelectionStart = Len(txtAW.Text)
                                        txtAW.SelectionColor = Color.Red
                                        txtAW.SelectionHangingIndent = 240
                                        txtAW.SelectedText = vbNewLine + vbTab + "************************************* WARNING *************************************" + vbNewLine + vbTab + time_dt + " - Would exceed the maximum number of operations per second" + vbNewLine + vbNewLine
                                        Exit Sub

                                End Select

                            End If


                        End If

                        ' The invisible option is locked while in global mode and unlocked again
                        ' on leaving, so bol_GlobalInvisible can only change between global
                        ' sessions.
                        InvisibleToolStripMenuItem.Enabled = False

                        ' After the mode switch, rights are rechecked and the global chat settings
                        ' are reread. bol_changed is set before ConnectChannels, the same order
                        ' used in Form1_Shown.
                        CheckCTRights()

                        frmGlobalChat.ReadSettings()

                        frmGlobalChat.CheckChannels()

                        frmGlobalChat.bol_changed = True
                        frmGlobalChat.ConnectChannels()

                    Else

                        LastMessageAW = ""

                        ' This branch reads the name through GetString rather than
                        ' Attributes.WorldName. Both give the name of the world currently entered.
                        Dim world_name As String = greeterAW.GetString(AW.Attributes.WorldName)
                        Dim result As AW.Result

                        'Leave world we have entered in global mode

                        users_aw.Clear()
                        cboAW.Items.Clear()
                        cboAW.Text = ""

                        cboWhisper.Items.Clear()
                        cboWhisper.Text = ""
                        int_whisper = 0

                        int_citsAW = 0
                        int_botsAW = 0
                        lblUsers.Text = "No users near the bot"
                        If frmAttributes.Visible = True Then frmAttributes.GetAttributes()

                        'Remove the HUD overlay

                        If HUDEnable = True And bol_InGlobal = True Then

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

                            ' This blocks the UI thread for three seconds before the world is
                            ' re-entered.
                            System.Threading.Thread.Sleep(3000)

                        End If


                        'Enter world we have left in normal mode

                        enter_global = False
                        greeterAW.Attributes.EnterGlobal = False

                        result = greeterAW.Enter(world_name)

                        If result <> AW.Result.Success Then
                            Select Case result

                                Case 444

                                    Connection_error("SDK API has not been initialized")
                                    Exit Sub

                                Case 445

                                    Connection_error("No instance")
                                    Exit Sub

                                Case 439

                                    Connection_error("Connection to the server is down")
                                    Exit Sub

                                Case 27

                                    Connection_error("No world with a matching name has been started on the server")
                                    Exit Sub

                                Case 466

                                    Connection_error("Disconnected from world due to ejection")
                                    Exit Sub

                                Case 467

                                    Connection_error("Citizenship of the owner does not have bot rights in the world")
                                    Exit Sub

                                Case 67

                                    Connection_error("No user with a matching session number has entered the world")
                                    Exit Sub

                            End Select

                        End If


                        ' This branch always ends with bol_InGlobal False, whatever the server
                        ' returned for the entry.
                        bol_InGlobal = False
                        lblOnDuty.Text = Nothing
                        DisableGlobal()

                        ' The stored position, yaw and avatar are copied back before StateChange,
                        ' so the bot reappears at its saved spot in normal mode.
                        greeterAW.Attributes.MyX = int_x
                        greeterAW.Attributes.MyY = int_y
                        greeterAW.Attributes.MyZ = int_z
                        greeterAW.Attributes.MyYaw = int_yaw
                        greeterAW.Attributes.MyType = int_avatar

                        result = greeterAW.StateChange()
                        If result <> AW.Result.Success Then
                            Select Case result

                                Case 444

                                    Connection_error("SDK API has not been initialized")
                                    Exit Sub

                                Case 445

                                    Connection_error("No instance")
                                    Exit Sub

                                Case 439

                                    Connection_error("Connection to the server is down")
                                    Exit Sub

                                Case 401

                                    Dim time_dt As DateTime = TimeVRT()

                                    txtAW.SelectionStart = Len(txtAW.Text)
                                    txtAW.SelectionColor = Color.Red
                                    txtAW.SelectionHangingIndent = 240
                                    txtAW.SelectedText = vbNewLine + vbTab + "************************************* WARNING *************************************" + vbNewLine + vbTab + time_dt + " - Would exceed the maximum number of operations per second" + vbNewLine + vbNewLine
                                    Exit Sub

                            End Select

                        End If


                        ' This unlocks the invisible option again, matching the lock applied on
                        ' entering global mode.
                        InvisibleToolStripMenuItem.Enabled = True

                        CheckCTRights()

                        frmGlobalChat.ReadSettings()

                        frmGlobalChat.CheckChannels()

                        frmGlobalChat.bol_changed = True
                        frmGlobalChat.ConnectChannels()

                    End If


                End If


            Else
                bol_loginAW = False
            End If

        Catch ex As Exception
            ' If Checked was True, setting it to False raises CheckedChanged again, so this
            ' handler reruns down its leaving branch.
            EnterGlobalModeToolStripMenuItem.Checked = False
            lblOnDuty.Text = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' bol_GlobalInvisible is read only when global mode is entered, where it decides whether
    ''' StateChange is sent.
    ''' </summary>
    Private Sub InvisibleToolStripMenuItem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvisibleToolStripMenuItem.CheckedChanged

        If InvisibleToolStripMenuItem.Checked = True Then
            bol_GlobalInvisible = True
        Else
            bol_GlobalInvisible = False
        End If

    End Sub

    Private Sub btnFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFont.Click

        frmFont.Show()


    End Sub

    Private Sub AddWorldToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddWorldToolStripMenuItem.Click

    End Sub
    ''' <summary>
    ''' Channel setup runs once the form is first shown, in the same ReadSettings, CheckChannels,
    ''' bol_changed, ConnectChannels order used after each mode switch.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        frmGlobalChat.ReadSettings()

        frmGlobalChat.CheckChannels()

        frmGlobalChat.bol_changed = True
        frmGlobalChat.ConnectChannels()


    End Sub

    Private Sub EjectLogToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EjectLogToolStripMenuItem.Click


        ' The eject log is expected in the Logs folder under the startup path and is loaded as
        ' plain text.
        If File.Exists(Application.StartupPath + "\Logs\" + "Eject_Log.txt") Then

            frmLogViewer.rtbLogs.LoadFile(Application.StartupPath + "\Logs\" + "Eject_Log.txt", RichTextBoxStreamType.PlainText)
            frmLogViewer.Show()

        Else

            MsgBox("No eject log was found", MsgBoxStyle.OkOnly, "Log missing")

        End If


    End Sub
    ''' <summary>
    ''' Each tick flips both menu items between Tomato and Transparent and sets the length of the
    ''' next phase. The highlighted state lasts 400 ms and the plain state lasts 1500 ms.
    ''' </summary>
    Private Sub TimerBlink_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerBlink.Tick

        If HelpToolStripMenuItem.BackColor = Color.Tomato Then
            HelpToolStripMenuItem.BackColor = Color.Transparent
            UpdateTheUserstxtFileToolStripMenuItem.BackColor = Color.Transparent
            TimerBlink.Interval = 1500
        Else
            HelpToolStripMenuItem.BackColor = Color.Tomato
            UpdateTheUserstxtFileToolStripMenuItem.BackColor = Color.Tomato
            TimerBlink.Interval = 400
        End If


    End Sub

    Private Sub UpdateTheUserstxtFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateTheUserstxtFileToolStripMenuItem.Click

        Dim settings As New QuickNDirtyXML.Settings
        ' The wait form is created up front but is shown only if the user confirms the update.
        Dim frmWt As New frmWait()

        If MsgBox("Do you want to update the Users.txt file now?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Update?") = MsgBoxResult.Yes Then

            Dim wc As New WebClient()

            frmWt.Label1.Text = "Please wait while a new Users.txt file is downloading"
            frmWt.Show()

            ' DoEvents lets the wait form paint before the blocking network calls start.
            Application.DoEvents()

            ' The ContentLength of this request's response is used only as the size stored in
            ' UsersDBSize; the file itself is fetched separately by WebClient. A WebException on
            ' either call closes the wait form, reports in red and leaves the existing Users.txt
            ' untouched.
            Dim req As WebRequest = WebRequest.Create("https://files.example/aw/bots/Users.zip")
            req.Method = "GET"

            Dim size As Integer
            Try
                size = CInt(req.GetResponse().ContentLength)

                wc.DownloadFile("https://files.example/aw/bots/Users.zip", "Users.zip")
                ' This setting is written only after the download has succeeded.
                settings.PutSetting("Settings/NameDBTrue", 0)
            Catch ex As WebException
                frmWt.Close()
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionHangingIndent = 240
                txtAW.SelectionColor = Color.Red
                txtAW.SelectedText = vbNewLine + vbTab + "Unable to connect to the update server" + vbNewLine + vbNewLine
                Exit Sub
            End Try

            ' File.Move throws when its target exists, so any earlier backup is deleted first. The
            ' fresh backup is then deleted again right after the move, so the old list does not
            ' survive a successful update.
            If File.Exists(Application.StartupPath + "\Users.txt-old") Then
                File.Delete(Application.StartupPath + "\Users.txt-old")
            End If

            If File.Exists(Application.StartupPath + "\Users.txt") Then
                File.Move(Application.StartupPath + "\Users.txt", "Users.txt-old")
            End If

            If File.Exists(Application.StartupPath + "\Users.txt-old") Then
                File.Delete(Application.StartupPath + "\Users.txt-old")
            End If
            settings.PutSetting("Settings/UsersDBSize", size)

            ' The download and Extract both use the working directory, while Read and the cleanup
            ' use StartupPath. These steps line up only when the two folders are the same.
            Using zip As ZipFile = ZipFile.Read(Application.StartupPath + "\Users.zip")

                Dim e1 As ZipEntry
                ' A trailing separator is added to the root so that the prefix test cannot accept
                ' a sibling folder. Without it, C:\Bot2\x would pass against a root of C:\Bot.
                Dim extractRoot As String = Path.GetFullPath(Directory.GetCurrentDirectory())
                If Not extractRoot.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                    extractRoot &= Path.DirectorySeparatorChar
                End If

                For Each e1 In zip

                    Dim targetPath As String = Path.GetFullPath(Path.Combine(extractRoot, e1.FileName))
                    If Not targetPath.StartsWith(extractRoot, StringComparison.OrdinalIgnoreCase) Then
                        Continue For
                    End If

                    e1.Extract()

                Next

            End Using


            If File.Exists(Application.StartupPath + "\Users.zip") Then
                File.Delete(Application.StartupPath + "\Users.zip")
            End If

            ' The in-memory name table is reloaded from the newly extracted file. The blinking is
            ' then stopped and the update item hidden until something shows it again.
            LoadUsersDBArr()

            TimerBlink.Enabled = False
            HelpToolStripMenuItem.BackColor = Color.Transparent
            UpdateTheUserstxtFileToolStripMenuItem.Visible = False

            txtAW.SelectionStart = Len(txtAW.Text)
            txtAW.SelectionHangingIndent = 240
            txtAW.SelectionColor = Color.Red
            txtAW.SelectedText = vbNewLine + "A new version of the " + Chr(34) + "citizen number / citizen name" + Chr(34) + " database has been downloaded!" + vbNewLine + vbNewLine

            frmWt.Hide()

        Else

            ' Declining only stops the blinking; the update item stays visible so the update can
            ' be run later.
            TimerBlink.Enabled = False
            HelpToolStripMenuItem.BackColor = Color.Transparent
            UpdateTheUserstxtFileToolStripMenuItem.BackColor = Color.Transparent

            Exit Sub

        End If

    End Sub

    Private Sub ViewTheUsersListToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewTheUsersListToolStripMenuItem.Click

        If File.Exists(Application.StartupPath + "\Users.txt") Then

            frmLogViewer.rtbLogs.LoadFile(Application.StartupPath + "\Users.txt", RichTextBoxStreamType.PlainText)
            frmLogViewer.Show()

        Else

            MsgBox("No Users.txt file was found", MsgBoxStyle.OkOnly, "File missing")

        End If

    End Sub

    ''' <summary>
    ''' str_CompleteName is cleared first, so it holds a name only if a world list reply seen in
    ''' this round matches str_RequestCompleteName. WorldList is called repeatedly while
    ''' WorldListMore stays True, and any exception ends the request silently.
    ''' </summary>
    Public Sub GetCompleteName()

        Try

            str_CompleteName = Nothing

            Do
                greeterAW.WorldList()
            Loop While (greeterAW.Attributes.WorldListMore)


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' This handles one world list entry at a time and keeps worlds as string arrays of {name,
    ''' status, rating, users}. Entries with status "3" are removed or never added, live ones are
    ''' updated in place, and the label is recomputed after every entry.
    ''' </summary>
    Public Sub AW_EventWorldInfo(ByVal sender As AW.IInstance)


        Dim world, str_rating, str_users, str_stat As String
        Dim found As Boolean = False

        world = sender.Attributes.WorldListName

        str_stat = sender.Attributes.WorldListStatus

        str_rating = sender.Attributes.WorldListRating

        str_users = sender.Attributes.WorldListUsers

        ' Only the incoming name is lowered, so str_RequestCompleteName must already be lower case
        ' to match. str_CompleteName then gets the name with its server casing.
        If world.ToLower = str_RequestCompleteName Then

            str_CompleteName = world

        End If


        ' Names are matched exactly. Exit For follows the Remove directly, so the loop never
        ' advances over the changed list. After a removal found stays False, but the add below
        ' also skips status "3".
        For Each w1 As Object In worlds

            If (w1(0) = world) Then

                If (str_stat) = "3" Then
                    worlds.Remove(w1)

                Else

                    w1(1) = str_stat
                    w1(2) = str_rating
                    w1(3) = str_users

                    found = True

                End If

                Exit For

            End If

        Next


        ' A world seen for the first time is appended unless its status is "3".
        If Not found Then

            If (str_stat) <> "3" Then
                worlds.Add(New String() {world, str_stat, str_rating, str_users})
            End If

            System.Windows.Forms.Application.DoEvents()


        End If


        ' User counts are stored as text and summed through implicit conversion. For example,
        ' worlds holding "5" and "12" give "17 clients in 2 worlds".
        Dim int_total As Integer = 0

        For Each w1 As Object In worlds

            int_total = int_total + w1(3)

        Next

        lblWorlds.Text = int_total & " clients in " & worlds.Count & " worlds"
        System.Windows.Forms.Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Each tick starts a fresh world list round through GetCompleteName.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        GetCompleteName()

    End Sub

    ''' <summary>
    ''' This turns the bot in place. It sleeps 1000 \ rate ms per step and adds 450 \ rate to the
    ''' yaw. With a refresh rate of 10, that is a 100 ms wait and 45 per step. The rate must be
    ''' nonzero for the integer divisions.
    ''' </summary>
    Private Sub Move()

        Dim rate As Integer = greeterAW.Attributes.WorldAvatarRefreshRate
        Dim yaw As Integer = 0

        ' The loop runs while Wait returns zero. Result 401 is ignored so the turning continues;
        ' any other failing result ends the loop.
        While Not CBool(AW.Utility.Wait(1000 \ rate))
            greeterAW.Attributes.MyYaw = yaw
            Dim result As AW.Result = greeterAW.StateChange()
            If (result <> AW.Result.Success) Then
                If (result = 401) Then

                Else
                    Exit While
                End If
            End If
            yaw = (yaw + (450 \ rate))
            Application.DoEvents()

        End While
    End Sub


    Private Sub JumpPointsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JumpPointsToolStripMenuItem.Click

        frmJumpPoints.Show()

    End Sub
    ''' <summary>
    ''' This prefills the eject report with the current VRT hour and minute as two digits (7 becomes
    ''' "07"), the date with its time part removed, and the current world name. time_time holds that
    ''' world name.
    ''' </summary>
    Private Sub btnReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReport.Click

        Dim time_time As String
        Dim time_hour, time_min As Integer
        Dim time_date As DateTime

        time_date = TimeVRT()

        time_hour = time_date.Hour
        time_min = time_date.Minute

        time_date = time_date.Date

        time_time = greeterAW.GetString(AW.Attributes.WorldName)


        frmEjectReport.cboEjectHour.Text = Format(time_hour, "00")
        frmEjectReport.cboEjectMin.Text = Format(time_min, "00")

        'Report on the current world we are at

        frmEjectReport.cboEjectWorld.Text = time_time

        frmEjectReport.dtEjectDate.Value = time_date

        frmEjectReport.btnCopyAW.Visible = True

        frmEjectReport.Show()

        ' The report button stays disabled after the form opens; nothing in this handler enables
        ' it again.
        btnReport.Enabled = False


    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click

        frmReader.Show()

    End Sub
    ''' <summary>
    ''' Each tick resets the interval to 15 seconds and starts a new duty-check worker. The worker's
    ''' result handler re-enables this timer.
    ''' </summary>
    Private Sub TimerOnDuty_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerOnDuty.Tick

        TimerOnDuty.Interval = 15000

        'Every 15 seconds we will check if there is a Peacekeeper on duty

        TestWorkerPKOnDuty = New BackgroundWorker
        TestWorkerPKOnDuty.RunWorkerAsync()

        ' InfoCheck gates the information download to once per 15 minutes. A tick at 10:00 sets it
        ' to 10:15, so ticks before then skip the download.
        If InfoCheck < Now() Then
            InfoCheck = Now().AddMinutes(15)
            WorkerCoreInfo = New BackgroundWorker
            WorkerCoreInfo.RunWorkerAsync()
        End If


    End Sub

    ''' <summary>
    ''' This runs on the worker thread. Any failure is shown through lbl_DutyCheck with its bold
    ''' flag set; otherwise the downloaded text, possibly empty, is passed on unchanged.
    ''' </summary>
    Private Sub TestWorkerPKOnDuty_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles TestWorkerPKOnDuty.DoWork

        Dim wc As New WebClient
        Dim store As String

        Try

            ' NoCacheNoStore bypasses any cached copy, so each check reads the current status.
            wc.CachePolicy = New System.Net.Cache.RequestCachePolicy(System.Net.Cache.RequestCacheLevel.NoCacheNoStore)
            store = wc.DownloadString("http://status.example/sign-in.txt")

        Catch ex As Exception

            TimerOnDuty.Enabled = True
            lbl_DutyCheck("Can't check status", True)

            Exit Sub

        End Try

        lbl_DutyCheck(store, False)

    End Sub

    ''' <summary>
    ''' This delegate matches lbl_DutyCheck so that the call can be re-posted to the UI thread
    ''' through Invoke.
    ''' </summary>
    Delegate Sub DutyCheck(ByVal mesg As String, ByVal bold As Boolean)

    ''' <summary>
    ''' Calls from a worker thread are marshalled to the UI thread first. A bold value of True marks
    ''' the error message and shows it in regular text. With False, empty text means nobody is on
    ''' duty, while a name is shown in bold after "On duty:". Every path re-enables TimerOnDuty.
    ''' </summary>
    Public Sub lbl_DutyCheck(ByVal mesg As String, ByVal bold As Boolean)

        If lblOnDuty.InvokeRequired = True Then

            Invoke(New DutyCheck(AddressOf lbl_DutyCheck), mesg, bold)

        Else

            Dim fntReg As New Font(lblOnDuty.Font, FontStyle.Regular)
            Dim fntBold As New Font(lblOnDuty.Font, FontStyle.Bold)

            If bold = True Then

                lblOnDuty.Font = fntReg
                lblOnDuty.Text = mesg

                TimerOnDuty.Enabled = True

            Else

                If mesg = "" Then

                    lblOnDuty.Font = fntReg
                    lblOnDuty.Text = "No Peacekeeper on duty"
                    TimerOnDuty.Enabled = True

                Else
                    lblOnDuty.Font = fntBold
                    lblOnDuty.Text = "On duty: " + mesg
                    TimerOnDuty.Enabled = True
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' The current time is added as a query value, so each request address differs. Any failure is
    ''' swallowed, which leaves an earlier info.txt in place.
    ''' </summary>
    Private Sub WorkerCoreInfo_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles WorkerCoreInfo.DoWork

        Dim wc As New WebClient

        Try

            wc.CachePolicy = New System.Net.Cache.RequestCachePolicy(System.Net.Cache.RequestCacheLevel.NoCacheNoStore)
            wc.DownloadFile("http://status.example/BotAlertsNotes02010.txt?t=" & Date.Now.ToLocalTime, "info.txt")

        Catch ex As System.Exception

        End Try

    End Sub

    ''' <summary>
    ''' This runs when the download worker finishes, on the thread that started it. Any error,
    ''' including a missing info.txt, is swallowed.
    ''' </summary>
    Private Sub WorkerCoreInfo_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles WorkerCoreInfo.RunWorkerCompleted

        Try

            Dim FileSize As Long
            Dim FileDetails As New System.IO.FileInfo(Application.StartupPath + "\info.txt")
            Dim sr As StreamReader

            FileSize = FileDetails.Length

            ' The notes are shown only when the file is larger than 5 bytes and its size differs
            ' from the last one shown. Downloading the same 800-byte file twice therefore opens
            ' the window once.
            If FileSize > 5 AndAlso old_info <> FileSize Then

                Dim frmTxt As New frmChanges

                frmTxt.Text = "Current Information / Alerts"

                Dim fntChanges As Font = frmTxt.txtChanges.Font
                frmTxt.txtChanges.Font = New Font(fntChanges.Name, 10, FontStyle.Regular)
                sr = System.IO.File.OpenText(Application.StartupPath + "\info.txt")

                Dim story As String = DecryptWeb(sr.ReadToEnd)
                sr.Close()

                frmTxt.txtChanges.Text = story

                frmTxt.Show()

                Dim settings As New QuickNDirtyXML.Settings
                ' The shown size is saved under Settings/Info and kept in old_info, which
                ' suppresses repeat displays of a file with the same size.
                settings.PutSetting("Settings/Info", FileSize)
                old_info = FileSize

            End If

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' This takes Base64 text and decrypts it with Rijndael in CBC mode with zero padding. The key
    ''' and IV are ASCII bytes of fixed 32-character strings.
    ''' </summary>
    Private Function DecryptWeb(ByVal encText As String) As String

        Try
            Dim cipherText As String = encText
            Dim RijndaelCipher As New System.Security.Cryptography.RijndaelManaged
            RijndaelCipher.Padding = System.Security.Cryptography.PaddingMode.Zeros
            RijndaelCipher.Mode = System.Security.Cryptography.CipherMode.CBC
            RijndaelCipher.KeySize = 256
            ' A 256-bit block size makes this Rijndael rather than AES, since AES fixes the block
            ' at 128 bits. Data encrypted with AES will not decrypt here.
            RijndaelCipher.BlockSize = 256


            ' Each 32-character ASCII string gives 32 bytes, matching the 256-bit key and block
            ' sizes set above.
            Dim KeyIV() As Byte = System.Text.Encoding.ASCII.GetBytes("YOUR-32-CHARACTER-INIT-VECTOR-IV")
            Dim EncryptionKey() As Byte = System.Text.Encoding.ASCII.GetBytes("YOUR-32-CHARACTER-DECRYPTION-KEY")


            Dim Decryptor As System.Security.Cryptography.ICryptoTransform = RijndaelCipher.CreateDecryptor(EncryptionKey, KeyIV)


            Dim Temp_Array As Byte() = Convert.FromBase64String(cipherText)
            ' New Byte(n) has n + 1 elements, so the buffer is one byte longer than the
            ' ciphertext. Bytes left unwritten and zero padding stay 0 and come out of GetString
            ' as NUL characters at the end of the text.
            Dim PlainText As Byte() = New Byte(Temp_Array.Length) {}
            Dim Temp_Mem_Stream As New System.IO.MemoryStream(Temp_Array)

            Dim Crypto_Stream As New System.Security.Cryptography.CryptoStream(Temp_Mem_Stream, Decryptor, System.Security.Cryptography.CryptoStreamMode.Read)

            ' The whole plaintext is read with a single Read call into the buffer.
            Crypto_Stream.Read(PlainText, 0, PlainText.Length)

            DecryptWeb = System.Text.Encoding.ASCII.GetString(PlainText)

        Catch Ex As Exception
            ' On any failure, such as malformed Base64, a message box is shown and the function
            ' returns Nothing, which the callers place in the text box.
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "Error!")

        End Try

    End Function

    ''' <summary>
    ''' This shows the last downloaded info.txt on demand, with no size check. Any failure, such as
    ''' a missing file, is swallowed without a message.
    ''' </summary>
    Private Sub CurrentInformationAlertsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurrentInformationAlertsToolStripMenuItem.Click

        Dim sr As StreamReader

        Try

            Dim frmTxt As New frmChanges

            frmTxt.Text = "Current Information / Alerts"

            Dim fntChanges As Font = frmTxt.txtChanges.Font
            frmTxt.txtChanges.Font = New Font(fntChanges.Name, 10, FontStyle.Regular)
            sr = System.IO.File.OpenText(Application.StartupPath + "\info.txt")

            Dim story As String = DecryptWeb(sr.ReadToEnd)
            sr.Close()

            frmTxt.txtChanges.Text = story

            frmTxt.Show()

        Catch ex As Exception


        End Try
    End Sub

    Private Sub greeterAW_EventChat(ByVal sender As AW.IInstance) Handles greeterAW.EventChat


    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ' The three logs open in frmLogViewer, whose own menu items of the same names load them.
    Private Sub CurrentLogToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurrentLogToolStripMenuItem.Click
        frmLogViewer.Show()
        frmLogViewer.CurrentLogToolStripMenuItem.PerformClick()
    End Sub

    Private Sub OldLogsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OldLogsToolStripMenuItem.Click
        frmLogViewer.Show()
        frmLogViewer.OlderLogsToolStripMenuItem.PerformClick()
    End Sub

    Private Sub UserInformationLogToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserInformationLogToolStripMenuItem.Click
        frmLogViewer.Show()
        frmLogViewer.UserInformationLogToolStripMenuItem.PerformClick()
    End Sub

    ' frmSeed seeds in the world named by its txtWorld; "at bot location" also gets the bot's
    ' position in the "12.34N 5W 0a" form WhereAmI keeps.
    Private Sub SeedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeedToolStripMenuItem.Click
        ' WhereAmI must run first so that curr_z, curr_x and curr_y hold the bot's current
        ' position. They are joined in z, x, y order.
        WhereAmI()
        frmSeed.txtWorld.Text = greeterAW.Attributes.WorldName
        frmSeed.txtCoords.Text = curr_z & " " & curr_x & " " & curr_y
        frmSeed.Show()
    End Sub

    ''' <summary>
    ''' Only the world is filled in; the coordinate box keeps whatever frmSeed already holds.
    ''' </summary>
    Private Sub SeedAObjectAtLocationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeedAObjectAtLocationToolStripMenuItem.Click
        frmSeed.txtWorld.Text = greeterAW.Attributes.WorldName
        frmSeed.Show()
    End Sub

    ' The chat menu opens only over a selection, in the frozen view while it is shown.
    Private Sub TranslateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TranslateToolStripMenuItem.Click
        If txtFreezeAW.Visible Then
            TranslateAW(txtFreezeAW.SelectedText)
        Else
            TranslateAW(txtAW.SelectedText)
        End If
    End Sub

    Private Sub WorldRightsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WorldRightsToolStripMenuItem.Click
        frmWorldRights.Show()
    End Sub

    Private Sub btnEject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEject.Click
        frmEject.Show()
    End Sub

    Private Sub btnTeleport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTeleport.Click
        frmTeleportUser.Show()
    End Sub

End Class
