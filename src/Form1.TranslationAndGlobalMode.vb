Imports AW
Imports System
Imports System.Net
Imports System.IO
Imports Ionic.Zip
Imports AutoUpdate

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '--- global mode global


#Region "Translate"
    ''' <summary>
    ''' Detects the language of the given text, translates the text into ISO_language, and appends a
    ''' red line reading "Translated from &lt;language name&gt;: &lt;translation&gt;" to both txtAW
    ''' and txtFreezeAW. Any exception from the service calls is caught and discarded, so on failure
    ''' neither box changes.
    ''' </summary>
    Private Sub TranslateAW(ByVal text As String)
        Try

            ' Create the translation service client
            Dim client As New TranslatorService.LanguageServiceClient("BasicHttpBinding_LanguageService")

            ' Define strings to put in
            Dim appId As String = "YOUR_TRANSLATOR_APP_ID" ' Appid should go here
            Dim inputText As String = text
            Dim translatedText As String

            ' First detect the language of the inputText  
            Dim language As String = client.Detect(appId, inputText)

            ' Get the names for these languages
            ' Since GetLanguageNames returns an array of strings, it is important
            'to make the languageCodes parameter an array of strings
            Dim languageCodes As String() = New String(0) {}
            ' The service takes an array of codes, so the one detected code goes into a
            ' one-element array. The names come back in ISO_language.
            languageCodes(0) = language
            Dim languageNames As String() = client.GetLanguageNames(appId, ISO_language, languageCodes)
            Dim sourceLanguageName As String = Nothing
            ' With one code sent, the loop leaves sourceLanguageName holding the last name
            ' returned. An empty result leaves it Nothing.
            For i As Integer = 0 To languageNames.Length - 1
                sourceLanguageName = languageNames(i)
            Next

            ' Now translate from the source language to the current language
            Dim targetLanguage As String = ISO_language
            ' The caption "Translated from" is itself translated from English into the target
            ' language, so the whole appended line reads in the user's language.
            Dim source_language_text_msg As String = client.Translate(appId, "Translated from", "en", targetLanguage, "text/plain", "general")
            translatedText = client.Translate(appId, inputText, language, targetLanguage, "text/plain", "general")

            Dim translation As String = source_language_text_msg + " " + sourceLanguageName + ":  " + translatedText

            ' The caret goes to the end and the indent and colour are set first, because these
            ' selection properties apply to the text inserted by the SelectedText assignment that
            ' follows.
            txtAW.SelectionStart = Len(txtAW.Text)
            txtAW.SelectionHangingIndent = 120
            txtAW.SelectionColor = Color.Red
            txtAW.SelectedText = source_language_text_msg + " " + sourceLanguageName + ":  " + translatedText + vbNewLine

            txtFreezeAW.SelectionStart = Len(txtFreezeAW.Text)
            txtFreezeAW.SelectionHangingIndent = 120
            txtFreezeAW.SelectionColor = Color.Red
            ' The frozen copy gets an extra leading newline, so its entry starts on a fresh line
            ' even if that box did not end with one.
            txtFreezeAW.SelectedText = vbNewLine + source_language_text_msg + " " + sourceLanguageName + ":  " + translatedText + vbNewLine

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TranslateToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles TranslateToolStripMenuItem1.Click
        frmTranslate.Show()
    End Sub

#End Region

#Region "GBR"
    ''' <summary>
    ''' Extracts the red byte from a packed colour value, where red is the low byte, green the next
    ''' byte and blue the third. For &amp;HFF8040 this returns &amp;H40 (64).
    ''' </summary>
    Function GetRValue(nColor As Long) As Long
        GetRValue = nColor And &HFF
    End Function
    ''' <summary>
    ''' Integer division by &amp;H100 shifts green into the low byte. For &amp;HFF8040 the result is
    ''' &amp;H80 (128).
    ''' </summary>
    Function GetGValue(nColor As Long) As Long
        GetGValue = (nColor \ &H100) And &HFF
    End Function
    ''' <summary>
    ''' Division by &amp;H10000 shifts blue down to the low byte. For &amp;HFF8040 the result is
    ''' &amp;HFF (255).
    ''' </summary>
    Function GetBValue(nColor As Long) As Long
        GetBValue = (nColor \ &H10000) And &HFF
    End Function
#End Region

    Private Sub WorldUniverseAttributesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WorldUniverseAttributesToolStripMenuItem.Click
        frmAttributes.Show()

    End Sub

    ''' <summary>
    ''' Switches the bot between global and normal mode by re-entering the owner's world. It acts
    ''' only while logged in and only when the bot has caretaker capability. Checking and unchecking
    ''' both clear the user lists, counters and whisper targets, then re-enter with enter_global and
    ''' UserAllowDisownersTakeback set to match. Both then call StateChange and refresh caretaker
    ''' rights and the global chat channels.
    ''' </summary>
    Private Sub GlobalModeToolStripMenuItem_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles GlobalModeToolStripMenuItem.CheckedChanged
        Try
            ' When not logged in, the flag is set False and nothing else happens. The menu item
            ' keeps whatever checked state the user gave it.
            If bol_loginAW Then
                If greeterAW.Attributes.WorldCaretakerCapability = True Then

                    Dim owner As String

                    Dim er As Result

                    If GlobalModeToolStripMenuItem.Checked Then

                        ' The user list, combos and counters are emptied before Enter, so they
                        ' start empty for the re-entered world. lblUsers shows the empty state
                        ' until users are added again.
                        LastMessageAW = ""

                        owner = greeterAW.GetString(Attributes.WorldOwner)

                        users_aw.Clear()
                        cboAW.Items.Clear()
                        cboAW.Text = ""
                        cboWhisper.Items.Clear()
                        cboWhisper.Text = ""
                        int_whisper = 0
                        int_citsAW = 0
                        int_botsAW = 0
                        lblUsers.Text = "No users near the bot"

                        ' Refreshes the attributes window only when it is open, so the values it
                        ' shows follow the new entry.
                        If frmAttributes.Visible Then
                            frmAttributes.GetAttributes()
                        End If

                        ' enter_global records the requested mode. It is set True here and False
                        ' on the leaving path, each time before Enter is called.
                        enter_global = True

                        greeterAW.SetBool(Attributes.UserAllowDisownersTakeback, True)

                        er = greeterAW.Enter(owner)

                        ' Only the listed results stop the switch with a connection error. Any
                        ' other non-success result falls through, and the code carries on past
                        ' this block.
                        If er <> Result.Success Then

                            If er = Result.NotInitialized Then
                                Connection_error("SDK API has not been initialized")
                                Exit Sub

                            ElseIf er = Result.NoInstance Then
                                Connection_error("No instance")
                                Exit Sub

                            ElseIf er = Result.NoConnection Then
                                Connection_error("Connection to the server is down")
                                Exit Sub

                            ElseIf er = Result.NoSuchWorld Then
                                Connection_error("No world with a matching name has been started on the server")
                                Exit Sub

                            ElseIf er = Result.Ejected Then
                                Connection_error("Disconnected from world due to ejection")
                                Exit Sub

                            ElseIf er = Result.NotWelcome Then
                                Connection_error("Citizenship of the owner does not have bot rights in the world")
                                Exit Sub

                            ElseIf er = Result.NoSuchSession Then
                                Connection_error("No user with a matching session number has entered the world")
                                Exit Sub

                            End If

                        End If

                        ' The outcome is read back from UserAllowGlobal. If global mode was
                        ' refused, the user is told the world was entered in normal mode, unless
                        ' bol_UniDisconnect is set, which suppresses the message.
                        If greeterAW.GetBool(Attributes.UserAllowGlobal) = False Then
                            If bol_UniDisconnect = False Then
                                MsgBox("Unable to enter in global mode!!" + vbNewLine + _
                                                      "Entering the world in normal mode", vbCritical)
                            End If
                        End If

                        ' bol_InGlobal and the extra controls follow what UserAllowGlobal reports,
                        ' not what the menu asked for. A refused request therefore ends in normal
                        ' mode while the menu item stays checked.
                        If greeterAW.GetBool(Attributes.UserAllowGlobal) Then
                            bol_InGlobal = True
                            lblOnDuty.Text = "[" + bot_name + "]" + " is on Global mode in " + owner
                            Call EnableGlobal()
                        Else
                            bol_InGlobal = False
                            lblOnDuty.Text = Nothing
                            Call DisableGlobal()
                        End If

                        er = greeterAW.StateChange()
                        ' Result is tested as a number, so any nonzero value enters this block.
                        ' Only the listed values stop here, and NotYet writes a rate-limit warning
                        ' stamped with TimeVRT instead of raising a connection error.
                        If er Then

                            If er = Result.NotInitialized Then
                                Connection_error("SDK API has not been initialized")
                                Exit Sub

                            ElseIf er = Result.NoInstance Then
                                Connection_error("No instance")
                                Exit Sub

                            ElseIf er = Result.NoConnection Then
                                Connection_error("Connection to the server is down")
                                Exit Sub

                            ElseIf er = Result.NotYet Then
                                Dim DateVRT As Date = TimeVRT()
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & DateVRT & " - Would exceed the maximum number of operations per second" & vbNewLine & vbNewLine
                                Exit Sub
                            End If

                        End If

                        ' These calls run only when neither Enter nor StateChange stopped the
                        ' method. The global chat window rereads its settings and, with
                        ' bol_changed set, reconnects its channels for the new mode.
                        Call CheckCTRights()

                        frmGlobalChat.ReadSettings()
                        frmGlobalChat.CheckChannels()
                        frmGlobalChat.bol_changed = True
                        frmGlobalChat.ConnectChannels()

                    Else

                        LastMessageAW = ""
                        owner = greeterAW.GetString(AW.Attributes.WorldOwner)
                        users_aw.Clear()
                        cboAW.Items.Clear()
                        cboAW.Text = ""
                        cboWhisper.Items.Clear()
                        cboWhisper.Text = ""
                        int_whisper = 0
                        int_citsAW = 0
                        int_botsAW = 0
                        lblUsers.Text = "No users near the bot"

                        If frmAttributes.Visible Then
                            frmAttributes.GetAttributes()
                        End If

                        ' When leaving global mode, the HUD elements are removed only if HUD is
                        ' enabled and the bot was in global mode. & concatenates, so each ID is
                        ' HUD_ID's text followed by 601 to 610, 655 or 656.
                        If HUDEnable And bol_InGlobal Then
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
                        End If


                        ' The leaving path repeats the entry steps with enter_global and takeback
                        ' both False. If it gets past Enter, it ends with bol_InGlobal False and
                        ' the global controls hidden, whatever UserAllowGlobal says.
                        enter_global = False
                        greeterAW.SetBool(Attributes.UserAllowDisownersTakeback, False)
                        er = greeterAW.Enter(owner)

                        If er <> Result.Success Then

                            If er = Result.NotInitialized Then
                                Connection_error("SDK API has not been initialized")
                                Exit Sub

                            ElseIf er = Result.NoInstance Then
                                Connection_error("No instance")
                                Exit Sub

                            ElseIf er = Result.NoConnection Then
                                Connection_error("Connection to the server is down")
                                Exit Sub

                            ElseIf er = Result.NoSuchWorld Then
                                Connection_error("No world with a matching name has been started on the server")
                                Exit Sub

                            ElseIf er = Result.Ejected Then
                                Connection_error("Disconnected from world due to ejection")
                                Exit Sub

                            ElseIf er = Result.NotWelcome Then
                                Connection_error("Citizenship of the owner does not have bot rights in the world")
                                Exit Sub

                            ElseIf er = Result.NoSuchSession Then
                                Connection_error("No user with a matching session number has entered the world")
                                Exit Sub

                            End If

                        End If

                        bol_InGlobal = False
                        lblOnDuty.Text = Nothing
                        Call DisableGlobal()

                        er = greeterAW.StateChange()
                        If er Then

                            If er = Result.NotInitialized Then
                                Connection_error("SDK API has not been initialized")
                                Exit Sub

                            ElseIf er = Result.NoInstance Then
                                Connection_error("No instance")
                                Exit Sub

                            ElseIf er = Result.NoConnection Then
                                Connection_error("Connection to the server is down")
                                Exit Sub

                            ElseIf er = Result.NotYet Then
                                Dim DateVRT As Date = TimeVRT()
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & DateVRT & " - Would exceed the maximum number of operations per second" & vbNewLine & vbNewLine
                                Exit Sub
                            End If

                        End If

                        Call CheckCTRights()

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
            ' Any exception unchecks the item and clears the duty label. If the item was checked,
            ' unchecking raises CheckedChanged again, which runs the leaving path.
            GlobalModeToolStripMenuItem.Checked = False
            lblOnDuty.Text = Nothing
        End Try
    End Sub

    Private Sub EjectManagementToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EjectManagementToolStripMenuItem.Click
        frmEjectManagement.Show()
    End Sub

    Private Sub GlobalChatToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GlobalChatToolStripMenuItem.Click
        frmGlobalChat.Show()
    End Sub

    ''' <summary>
    ''' Shows the global-mode formatting controls and shrinks both chat boxes by 25 pixels to make
    ''' room for them. bol_Global guards this, so a second call does nothing; without the guard, the
    ''' boxes would shrink by another 25 each time.
    ''' </summary>
    Public Sub EnableGlobal()
        If bol_Global = False Then
            Dim dif As Integer
            Dim ht As Integer = txtAW.Height
            txtAW.Height = ht - 25
            dif = txtFreezeAW.Height
            txtFreezeAW.Height = dif - 25
            btnGlobalColor.Visible = True
            chkGlobalConsole.Visible = True
            chkGlobalBold.Visible = True
            chkGlobalItalic.Visible = True
            chkGlobalName.Visible = True
            chkGlobalTab.Visible = True

            bol_Global = True

            ' With bol_GlobalInvisible set, the console option is forced on and the talk channel
            ' is fixed to "Local Chat", with its combo disabled.
            If bol_GlobalInvisible Then
                chkGlobalConsole.Checked = True
                cboTalkChannel.SelectedText = "Local Chat"
                cboTalkChannel.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reverses EnableGlobal, only when bol_Global is set: both boxes grow back by 25 and the
    ''' controls are hidden. A box at 275 pixels after enabling returns to 300.
    ''' </summary>
    Public Sub DisableGlobal()
        If bol_Global Then
            Dim dif As Integer
            Dim ht As Integer = txtAW.Height
            txtAW.Height = ht + 25
            dif = txtFreezeAW.Height
            txtFreezeAW.Height = dif + 25
            btnGlobalColor.Visible = False
            chkGlobalConsole.Visible = False
            chkGlobalBold.Visible = False
            chkGlobalItalic.Visible = False
            chkGlobalName.Visible = False
            chkGlobalTab.Visible = False
            bol_Global = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the attributes window's colour dialog, preset to ConsoleMessColor. Only OK updates both
    ''' the button's background and ConsoleMessColor; cancelling leaves them as they were.
    ''' </summary>
    Private Sub btnGlobalColor_Click(sender As System.Object, e As System.EventArgs) Handles btnGlobalColor.Click
        Dim settings As New QuickNDirtyXML.Settings

        frmAttributes.ColorDialog1.Color = ConsoleMessColor

        If frmAttributes.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnGlobalColor.BackColor = frmAttributes.ColorDialog1.Color
            ConsoleMessColor = frmAttributes.ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Any change to the talk channel text returns focus to the say box.
    ''' </summary>
    Private Sub cboTalkChannel_TextChanged(sender As System.Object, e As System.EventArgs) Handles cboTalkChannel.TextChanged
        txtSay.Focus()
    End Sub

    ''' <summary>
    ''' This overload passes the log name and message to the HUD window's WriteLog.
    ''' </summary>
    Public Sub WriteLog(ByVal log As String, ByVal mesg As String)
        frmHUD.WriteLog(log, mesg)
    End Sub

    ''' <summary>
    ''' Appends a trimmed message to a monthly log file under Logs, named by year and two-digit
    ''' month, so month 3 gives a name ending "-03.txt". Nothing is written unless bolLogAW is set.
    ''' With tid True, the line gets a timestamp: from TimeVRT with a " VRT" mark when bolLogAWVRT
    ''' is set, or else the local time. Any error, such as a missing Logs folder, is caught and the
    ''' message is dropped.
    ''' </summary>
    Public Sub WriteLog(ByVal mesg As String, Optional ByVal tid As Boolean = False)
        Dim tr As System.IO.StreamWriter
        Dim name_file As String
        mesg = Trim(mesg)
        Try

            name_file = Application.StartupPath & "\Logs\" & Now.Year & "-" & Format(Now.Month, "00") & ".txt"

            If bolLogAW Then
                tr = New System.IO.StreamWriter(name_file, True)
                If bolLogAWVRT Then
                    If tid Then
                        tr.WriteLine(TimeVRT() & " VRT - " & mesg)
                    Else
                        tr.WriteLine(mesg)
                    End If
                Else
                    If tid Then
                        tr.WriteLine(Now & " - " & mesg)
                    Else
                        tr.WriteLine(mesg)
                    End If
                End If

                tr.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With no user chosen in cboAW, the Whois window opens empty. Otherwise the selected name is
    ''' looked up in users_aw by index 0, and index 2 of the matching entry goes into the Whois
    ''' domain box with whois_search set.
    ''' </summary>
    Private Sub WhoIsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WhoIsToolStripMenuItem.Click

        If cboAW.Text = "" Then
            Whois.Show()
            Exit Sub
        End If

        Dim domain As String = Nothing
        Dim user As String

        user = cboAW.SelectedItem

        For Each usr() As String In users_aw
            If usr(0) = user Then
                usr(0) = user
                domain = usr(2)
                Exit For
            End If
        Next

        ' For strings, comparing with Nothing treats Nothing as "". This test therefore fails both
        ' when no entry matched and when the matched entry's index 2 is empty, and the window then
        ' opens without a preset search.
        If domain <> Nothing Then
            Whois.txtDomain.Text = domain
            Whois.whois_search = True
        End If

        Whois.Show()

    End Sub

    ''' <summary>
    ''' Checks for a new citizen database, then for program updates. The remote Users.zip size is
    ''' compared with the size stored in settings, and any difference marks the file as new. It is
    ''' downloaded and unpacked only if bolNameDBDownload allows it; otherwise the menu offers it
    ''' and blinks. After that, AutoUpdate.UpdateFiles runs, and a true result closes the program.
    ''' </summary>
    Private Sub SearchForUpdatesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SearchForUpdatesToolStripMenuItem.Click

        Dim url_update As String = "https://updates.example/aw/bots/botupdates/"
        Dim updated_names As Boolean = False

        Dim myFrmWait As New frmWait

        If bolNameDBUpdate = True Then

            'mirar si hay nueva base de datos de nombres
            '*****************************************

            'verificar si hay Users.txt nuevo
            Dim SettingsN As New QuickNDirtyXML.Settings

            ' Defaults to 0 when no size has been stored, so on the first run any nonzero length
            ' counts as a new file.
            Dim current_usersdb_size As Integer = SettingsN.GetSetting("Settings/UsersDBSize", 0)
            Dim wcNames As New WebClient


            Dim ebRequest As WebRequest = WebRequest.Create("https://updates.example/aw/bots/Users.zip")
            ebRequest.Method = "GET"
            Dim ebResponse As WebResponse = Nothing
            ' If the server cannot be reached, a red message is written and the method returns, so
            ' the program update check below is skipped too.
            Try
                ebResponse = ebRequest.GetResponse
            Catch ex As WebException
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionHangingIndent = 240
                txtAW.SelectionColor = Color.Red
                txtAW.SelectedText = vbNewLine + vbTab + "Unable to connect to the update server" + vbNewLine + vbNewLine
                Exit Sub
            End Try
            ' Only the response headers are used, and the length is the only change test, so a new
            ' file with the same byte count is not detected. An unknown length is reported as -1,
            ' which also differs from a stored size.
            Dim contentLength As Integer = CType(ebResponse.ContentLength, Integer)
            ebResponse.Close()


            If contentLength <> current_usersdb_size Then
                updated_names = True
                If bolNameDBDownload Then

                    myFrmWait.Label1.Text = "Please wait while a new Users.txt file is downloading"
                    myFrmWait.Show()

                    ' NameDBTrue is stored as 0 when the file is downloaded here, and as -1 when
                    ' it is only offered.
                    SettingsN.PutSetting("Settings/NameDBTrue", 0)

                    'se actualizó el archivo y se tiene permiso de descargarlo
                    wcNames.DownloadFile("https://updates.example/aw/bots/Users.zip", Application.StartupPath + "\Users.zip")

                    ' File.Move fails if the target exists, so any leftover Users.txt-old is
                    ' deleted before the current Users.txt is moved aside to that name.
                    If File.Exists(Application.StartupPath + "\Users.txt-old") Then
                        File.Delete(Application.StartupPath + "\Users.txt-old")
                    End If

                    If File.Exists(Application.StartupPath + "\Users.txt") Then
                        File.Move(Application.StartupPath + "\Users.txt", Application.StartupPath + "\Users.txt-old")
                    End If

                    ' Each entry is resolved to a full path and extracted only when that path lies
                    ' inside the startup folder. The separator added to extractDir stops a sibling
                    ' folder whose name merely starts with the same text from passing the prefix
                    ' test. Entries that resolve elsewhere are skipped silently.
                    Using zip As ZipFile = ZipFile.Read(Application.StartupPath + "\Users.zip")
                        Dim extractDir As String = Path.GetFullPath(Application.StartupPath)
                        If Not extractDir.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                            extractDir = extractDir & Path.DirectorySeparatorChar
                        End If
                        Dim entry As ZipEntry
                        For Each entry In zip
                            Dim entryTarget As String = Path.GetFullPath(Path.Combine(extractDir, entry.FileName))
                            If entryTarget.StartsWith(extractDir, StringComparison.OrdinalIgnoreCase) Then
                                entry.Extract(extractDir)
                            End If
                        Next
                    End Using

                    ' The new size is stored only after extraction finishes. If an exception
                    ' occurs earlier, the old size stays, so the next check sees a difference and
                    ' tries again.
                    SettingsN.PutSetting("Settings/UsersDBSize", contentLength)

                    ' After extraction, the backup and the downloaded zip are removed, and
                    ' LoadUsersDBArr is then called to reload the data.
                    If File.Exists(Application.StartupPath + "\Users.txt-old") Then
                        File.Delete(Application.StartupPath + "\Users.txt-old")
                    End If

                    If File.Exists(Application.StartupPath + "\Users.zip") Then
                        File.Delete(Application.StartupPath + "\Users.zip")
                    End If

                    LoadUsersDBArr()

                    ' Stops the blinking and hides the update menu entry that the offer branch
                    ' turns on.
                    TimerBlink.Enabled = False
                    HelpToolStripMenuItem.BackColor = Color.Transparent
                    UpdateTheUserstxtFileToolStripMenuItem.Visible = False

                    txtAW.SelectionStart = Len(txtAW.Text)
                    txtAW.SelectionHangingIndent = 240
                    txtAW.SelectionColor = Color.Red
                    txtAW.SelectedText = vbNewLine + "A new version of the " + ControlChars.Quote + "citizen number / citizen name" + ControlChars.Quote + _
                        " database has been downloaded!" + vbNewLine + vbNewLine

                    myFrmWait.Hide()

                Else
                    ' When downloading is not allowed, the new file is only announced: the menu
                    ' entry appears and TimerBlink starts.
                    UpdateTheUserstxtFileToolStripMenuItem.Visible = True
                    TimerBlink.Enabled = True
                    SettingsN.PutSetting("Settings/NameDBTrue", -1)
                End If
            End If

        End If

        ' A true result from UpdateFiles disposes the form and ends the whole process with End, so
        ' nothing after this runs.
        If AutoUpdate.AutoUpdate.UpdateFiles(url_update) Then
            MyBase.Dispose()
            Application.Exit()
            End
        End If

        ' "No updates found" appears only when the database size matched. A pending or downloaded
        ' database suppresses the message, even if no program update was found.
        If updated_names = False Then
            txtAW.SelectionStart = Len(txtAW.Text)
            txtAW.SelectionHangingIndent = 240
            txtAW.SelectionColor = Color.Red
            txtAW.SelectedText = vbNewLine + vbTab + "No updates found" + vbNewLine + vbNewLine
        End If

    End Sub

    Private Sub MessagesHUDToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MessagesHUDToolStripMenuItem.Click
        frmHUD.Show()
    End Sub

    ''' <summary>
    ''' The whisper target combo and text box are usable only while cboWhisper has at least one
    ''' item.
    ''' </summary>
    Public Sub WhisperCount()

        If (cboWhisper.Items.Count) > 0 Then
            cboWhisper.Enabled = True
            txtWhisper.Enabled = True
        Else
            cboWhisper.Enabled = False
            txtWhisper.Enabled = False
        End If

    End Sub

    Private Sub UniverseWorldsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UniverseWorldsToolStripMenuItem.Click
        frmWorlds.Show()
    End Sub

    ''' <summary>
    ''' Keeps bolAutoTranslate equal to the item's checked state. The two handlers below do the same
    ''' for their own flags.
    ''' </summary>
    Private Sub AutotranslateToolStripMenuItem_CheckedChanged(sender As Object, e As System.EventArgs) Handles AutotranslateToolStripMenuItem.CheckedChanged
        If AutotranslateToolStripMenuItem.Checked Then
            bolAutoTranslate = True
        Else
            bolAutoTranslate = False
        End If
    End Sub

    Private Sub SendOwnerTheTranslatedChatToolStripMenuItem_CheckedChanged(sender As Object, e As System.EventArgs) Handles SendOwnerTheTranslatedChatToolStripMenuItem.CheckedChanged
        If SendOwnerTheTranslatedChatToolStripMenuItem.Checked Then
            bolAutoTranslateSendOwner = True
        Else
            bolAutoTranslateSendOwner = False
        End If
    End Sub

    Private Sub SendTheTranslatedChatToAllToolStripMenuItem_CheckedChanged(sender As Object, e As System.EventArgs) Handles SendTheTranslatedChatToAllToolStripMenuItem.CheckedChanged
        If SendTheTranslatedChatToAllToolStripMenuItem.Checked Then
            bolAutoTranslateSendAll = True
        Else
            bolAutoTranslateSendAll = False
        End If
    End Sub


    Private Sub HUDToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HUDToolStripMenuItem.Click
        frmMessages.Show()
    End Sub

    Private Sub EjectManagementUniverseToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles EjectManagementUniverseToolStripMenuItem.Click
        frmEjectManagementUNI.Show()
    End Sub

    Private Sub WorldUniverseAttributesToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles WorldUniverseAttributesToolStripMenuItem1.Click
        frmAttributes.Show()
    End Sub


End Class
