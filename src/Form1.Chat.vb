' Handles incoming chat events from an AW instance for Form1. Each message is first checked for
' teleport commands, bot version queries and jump commands, which act and usually return early.
' Anything else is written to the txtAW rich text box with a font and colour chosen by chat type
' and channel, then logged and, depending on settings, spoken, played as a sound and translated.
' Senders are remembered in users_chat and the cboWhisper list, a chat type of -1 removes them,
' and the text is then scanned against AlertsArr to raise highlighted alerts, balloon tips and HUD
' events. ChatRelay is separate and sends a console message through greeterAW using the global
' bold, italic and colour settings.
#Region " Imports "

Imports System.ServiceModel
Imports System.Data
Imports System.Runtime.InteropServices
Imports System.ServiceModel.Description
Imports System.Threading
Imports System.Net.Dns
Imports Newtonsoft.Json
Imports System.Text
Imports AW
Imports Ionic.Zip

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Variables and Declarations "

#End Region

#Region " AW Subs "

    ''' <summary>
    ''' Any return inside the command handlers below also skips the sender bookkeeping and the alert
    ''' scan at the end. Only messages that reach the display code, or the chat type -1 branch, are
    ''' tracked and alert-checked.
    ''' </summary>
    Sub AW_EventChat(ByVal cit As IInstance)
        Try

            ' Trimming first lets the prefix checks below match even when the text has leading or
            ' trailing spaces, and the trimmed text is also what gets displayed and logged.
            Dim str As String = Trim(cit.Attributes.ChatMessage)
            ' Both fonts are derived from the box's current font so styled lines keep its family
            ' and size; a new pair is created on every event.
            Dim italicfont As New Font(txtAW.Font, FontStyle.Italic)
            Dim boldfont As New Font(txtAW.Font, FontStyle.Bold)
            ' The chat type: 2 is handled as a whisper, 1 gets bold styling, and -1 removes the
            ' sender from the chat lists instead of displaying anything.
            Dim chatType As Integer = cit.Attributes.ChatType
            ' Converted to Integer so it can be compared with the plain channel numbers 1, 2, 16,
            ' 32, 64, 128 and 256 used below.
            Dim chatChannel As Integer = CType(cit.Attributes.ChatChannel, Integer)
            Dim citizen As Integer = cit.GetInt(Attributes.CID)
            Dim username As String = cit.GetString(Attributes.DisplayName)

            ' intCVC is passed to the jump handlers, and for jump creation a value of 0 is one of
            ' the conditions that can block it.
            Dim intCVC As Integer = cit.Attributes.AvatarCitizen
            Dim CPL As Integer = cit.Attributes.AvatarPrivilege

            ' Every chat type except -1 goes through the command checks and display; -1 only
            ' removes the sender from the tracked lists, though the alert scan after this block
            ' still runs.
            If chatType <> -1 Then
                Dim add As Boolean = False

                ' The <bringme and <goto commands are honoured only when the sender's privilege
                ' value equals user; from anyone else they fall through and are shown as ordinary
                ' chat.
                If CPL = user Then

                    ' <bringme NAME moves the named user to the sender's position. The first loop
                    ' finds the sender's own users_aw entry by citizen number to read its
                    ' position, and the second finds the target by name. The name starts at
                    ' character 10 because "<bringme " is nine characters long.
                    If str.ToLower.StartsWith("<bringme") Then
                        Dim okey As String = Trim(Mid(str, 10))
                        Dim tx, ty, tz, tyaw As Double

                        For Each LOP As Object In users_aw
                            If LOP(1) = citizen Then
                                ' Element 5 holds three space-separated parts, read in the order
                                ' Z, X, Y. Commas become periods because Val only accepts a period
                                ' as decimal separator, and an S in the first part or an E in the
                                ' second negates the value. Example: "1,5S" becomes "1.5S", then
                                ' "-1.5S"; Val stops at the S and gives -1.5, and multiplying
                                ' gives -1500.
                                Dim LS() As String = Split(LOP(5), " ")
                                Dim strZ As String = ReplaceCharacters(LS(0), ",", ".")
                                If strZ.Contains("S") Then
                                    strZ = "-" & strZ
                                End If
                                tz = Val(strZ)
                                tz *= 1000
                                Dim strX As String = ReplaceCharacters(LS(1), ",", ".")
                                If strX.Contains("E") Then
                                    strX = "-" & strX
                                End If
                                tx = Val(strX)
                                tx *= 1000
                                ty = Val(ReplaceCharacters(LS(2), ",", "."))
                                ty *= 1000
                                Exit For
                            End If
                        Next
                        ' If the sender was not found above, tx, ty and tz stay 0. If no entry
                        ' matches the name, nothing is teleported and the message falls through to
                        ' the checks below and is displayed.
                        For Each LOP As Object In users_aw
                            If LOP(0).ToString.ToLower = okey.ToLower Then
                                ' The target is teleported by its own element 1, while the
                                ' coordinates and the empty world name are placed on the
                                ' attributes just before the call.
                                Dim vx As String = LOP(1)
                                cit.Attributes.TeleportX = tx
                                cit.Attributes.TeleportZ = tz
                                cit.Attributes.TeleportY = ty
                                cit.Attributes.TeleportYaw = tyaw
                                cit.Attributes.TeleportWorld = ""
                                cit.Teleport(vx)
                                Exit Sub
                            End If
                        Next
                    End If

                    ' <goto NAME is the reverse: it reads the named user's position with the same
                    ' parsing as above and teleports the sender there. Mid from 7 skips "<goto "
                    ' (six characters). An unknown name falls through to normal display.
                    If str.ToLower.StartsWith("<goto") Then
                        Dim okey As String = Trim(Mid(str, 7))
                        Dim tx, ty, tz As Double

                        For Each LOP As Object In users_aw
                            If LOP(0).ToString.ToLower = okey.ToLower Then
                                Dim LS() As String = Split(LOP(5), " ")
                                Dim strZ As String = ReplaceCharacters(LS(0), ",", ".")
                                If strZ.Contains("S") Then
                                    strZ = "-" & strZ
                                End If
                                tz = Val(strZ)
                                tz *= 1000
                                Dim strX As String = ReplaceCharacters(LS(1), ",", ".")
                                If strX.Contains("E") Then
                                    strX = "-" & strX
                                End If
                                tx = Val(strX)
                                tx *= 1000
                                ty = Val(ReplaceCharacters(LS(2), ",", "."))
                                ty *= 1000
                                cit.Attributes.TeleportX = tx
                                cit.Attributes.TeleportZ = tz
                                cit.Attributes.TeleportY = ty
                                cit.Attributes.TeleportWorld = ""
                                cit.Teleport(citizen)
                                Exit Sub
                            End If
                        Next
                    End If
                End If

                ' A message starting with the bracketed bot name and containing version anywhere
                ' gets a fixed refusal that is only written to the box and the log, not sent. For
                ' a whisper, both lines are styled italic blue; otherwise the sender's line keeps
                ' the current style.
                If str.ToLower.StartsWith("[" & bot_name.ToLower & "]") And str.ToLower.Contains("version") Then

                    If chatType = 2 Then
                        txtAW.SelectionFont = italicfont
                        txtAW.SelectionColor = Color.Blue
                        txtAW.SelectedText = username & ":" & Chr(9)
                        txtAW.SelectedText = "*whisper*  " & str & vbCrLf
                        WriteLog(username & ":" & Chr(9) & "*whisper*  " & str, True)
                        txtAW.SelectionFont = italicfont
                        txtAW.SelectionColor = Color.Blue
                        txtAW.SelectedText = "Bot whisper:(To " & username & ")" & Chr(9) & "That's none of your business!" & vbCrLf
                        WriteLog("Bot whisper:" & Chr(9) & "(To " & username & ")   " & Chr(9) & "That's none of your business!", True)
                    Else
                        txtAW.SelectedText = username & ":" & Chr(9)
                        txtAW.SelectedText = str & vbCrLf
                        WriteLog(username & ":" & Chr(9) & str, True)
                        txtAW.SelectionFont = italicfont
                        txtAW.SelectionColor = Color.Blue
                        txtAW.SelectedText = "Bot whisper:(To " & username & ")" & Chr(9) & "That's none of your business!" & vbCrLf
                        WriteLog("Bot whisper:" & Chr(9) & "(To " & username & ")   " & Chr(9) & str, True)
                    End If
                    Exit Sub
                End If

                ' Without brackets, the same refusal is actually whispered back to the sender
                ' through cit.Whisper and then echoed locally under the bracketed bot name. Both
                ' tests use lowercase, so any capitalisation of the bot name or of version
                ' matches.
                If str.ToLower.StartsWith(bot_name.ToLower) And str.ToLower.Contains("version") Then
                    If chatType = 2 Then
                        txtAW.SelectionFont = italicfont
                        txtAW.SelectionColor = Color.Blue
                        txtAW.SelectedText = username & ":" & Chr(9)
                        txtAW.SelectedText = "*whisper*  " & str & vbCrLf
                        WriteLog(username & ":" & Chr(9) & "*whisper*  " & str, True)
                        cit.Whisper(citizen, "That's none of your business!")
                        txtAW.SelectionFont = italicfont
                        txtAW.SelectionColor = Color.Blue
                        txtAW.SelectedText = "[" & bot_name & "]:" & Chr(9) & "That's none of your business!" & vbCrLf
                        WriteLog("[" & bot_name & "]:" & Chr(9) & "That's none of your business!", True)
                    Else
                        txtAW.SelectedText = username & ":" & Chr(9)
                        txtAW.SelectedText = str & vbCrLf
                        WriteLog(username & ":" & Chr(9) & str, True)
                        cit.Whisper(citizen, "That's none of your business!")
                        txtAW.SelectionFont = italicfont
                        txtAW.SelectionColor = Color.Blue
                        txtAW.SelectedText = "[" & bot_name & "]:" & Chr(9) & "That's none of your business!" & vbCrLf
                        WriteLog(username & ":" & Chr(9) & "*whisper*  " & str, True)
                    End If
                    Exit Sub
                End If

                ' And binds tighter than Or, so jump commands are handled when Jump_Enabled and
                ' bol_InGlobal are both true, or whenever Jump_Regular is true. The prefix is
                ' compared with the lowercased text, so it only matches if Jump_Prefix itself has
                ' no capitals.
                If Jump_Enabled And bol_InGlobal Or Jump_Regular Then
                    If str.ToLower.StartsWith(Jump_Prefix) Then

                        ' A limit of 2 keeps everything after the first space as one argument, so
                        ' "a b c" gives "a" and "b c". A message with no space yields one element,
                        ' and reading element 1 then throws.
                        Dim jumpdestination() As String = Split(str, " ", 2)
                        'jump checks
                        Try
                            ' A failing info lookup, such as one with a missing argument, ends
                            ' handling silently. A failure in the random jump below is ignored
                            ' instead, and the remaining checks still run.
                            If str.ToLower.StartsWith(Jump_Prefix & Jump_Info) Then
                                JumpInfo(intCVC, jumpdestination(1), citizen)
                                Exit Sub
                            End If
                        Catch ex As Exception
                            Exit Sub
                        End Try
                        Try
                            If str.ToLower.StartsWith(Jump_Prefix & Jump_Random) Then
                                JumpRandom(citizen)
                                Exit Sub
                            End If
                        Catch ex As Exception
                        End Try
                        Try
                            ' Creation is skipped when intCVC is 0 and the display name starts
                            ' with "[", but the message is consumed either way.
                            If jumpdestination(0) = Jump_Prefix & Jump_Create Then
                                If intCVC <> 0 Or Not username.StartsWith("[") Then
                                    Dim jumpdest As String = jumpdestination(1)
                                    JumpCreate(intCVC, jumpdest, citizen)
                                End If
                                Exit Sub
                            End If
                            If jumpdestination(0).ToLower = Jump_Prefix & Jump_Delete Then
                                JumpDelete(intCVC, jumpdestination(1), citizen)
                                Exit Sub
                            End If
                            If jumpdestination(0).ToLower = Jump_Prefix & Jump_List Then
                                JumpList(intCVC, citizen)
                                Exit Sub
                            End If
                            ' Any other word starting with the prefix is treated as a jump name to
                            ' teleport to. With no argument, the index error is caught and the
                            ' message is dropped without being displayed.
                            JumpTeleport(jumpdestination(1), citizen)
                            Exit Sub
                        Catch ex As Exception
                            Exit Sub
                        End Try
                    End If
                End If

                ' Moving the selection to the end makes each SelectedText assignment append, and
                ' the hanging indent of 120 lines up wrapped text under the message that follows
                ' the tab.
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionHangingIndent = 120

                'Create special message colors for speak and global channel numbers
                If chatType = 2 Then
                    ' While a conference is running, a whisperer whose name matches element 0 of a
                    ' conf_users entry with a non-Nothing element 1 is handed to Conf_Chat. That
                    ' return means the whisper is not shown here, tracked or alert-checked.
                    If frmConference.Conference Then
                        Dim bol_IsUserInConference As Boolean = False

                        For Each ab() As String In frmConference.conf_users
                            Dim strUsName As String = ab(1)
                            If strUsName <> Nothing Then
                                Dim strUsId As String = ab(0)
                                If strUsId = username Then
                                    bol_IsUserInConference = True
                                    Exit For
                                End If
                            End If
                        Next

                        If bol_IsUserInConference Then
                            Dim strConferenceMessage As String = str
                            Conf_Chat(username, strConferenceMessage)
                            Exit Sub
                        End If
                    End If

                    ' Sound errors, such as a missing WAV file, are swallowed so the message is
                    ' still displayed. Load runs synchronously before Play starts.
                    Try
                        If bolWhisperSound = True Then
                            Dim s As New System.Media.SoundPlayer
                            s.SoundLocation = Application.StartupPath & "\sounds\Whisper.wav"
                            s.Load()
                            s.Play()
                        End If
                    Catch ex As Exception
                    End Try
                    ' In a single-line If, statements joined by a colon all belong to Then, so the
                    ' voice is selected only when whisper speech is on. SpeakAsync keeps the
                    ' handler from waiting for speech to finish.
                    If bol_SpeechWhisper Then Speech.SelectVoice(strSpeechVoice) : Speech.SpeakAsync("" & username & " " & str)
                    txtAW.SelectionFont = italicfont
                    txtAW.SelectionColor = Color.Blue
                    txtAW.SelectedText = username & ":" & Chr(9)
                    txtAW.SelectedText = "*whisper*  " & str & vbCrLf
                    ' AutoTranslate receives the bare message text; the whisper marker is only
                    ' added to the display and the log.
                    If bolAutoTranslate Then AutoTranslate(str, username)
                    WriteLog(username & ":" & Chr(9) & "*whisper*  " & str, True)
                    If WhisperHUD Then Call EventsHUD("*Whisper*  " & username & ": " & str)

                ElseIf chatType = 1 Then
                    Try
                        If bolSpeakSound Then
                            Dim q As New System.Media.SoundPlayer
                            q.SoundLocation = Application.StartupPath & "\sounds\Speak.wav"
                            q.Load()
                            q.Play()
                        End If
                    Catch ex As Exception
                    End Try
                    If chatChannel = 1 Then
                        ' A "/me " message is shown as an action: the four-character prefix is
                        ' removed and the name is joined with a space, so "/me waves" from X
                        ' displays as "X waves".
                        If str.StartsWith("/me ") Then
                            txtAW.SelectionFont = boldfont
                            txtAW.SelectionColor = Color.Chocolate
                            txtAW.SelectedText = username & " " & str.Remove(0, 4) & vbCrLf
                            If bolAutoTranslate Then AutoTranslate(str, username)
                            WriteLog(username & " " & str.Remove(0, 4), True)
                            If bol_SpeechSpeak Then Speech.SelectVoice(strSpeechVoice) : Speech.SpeakAsync("" & username & " " & str.Remove(0, 4))
                        Else
                            txtAW.SelectionFont = boldfont
                            txtAW.SelectedText = username & ":" & Chr(9)
                            txtAW.SelectedText = str & vbCrLf
                            If bolAutoTranslate Then AutoTranslate(str, username)
                            WriteLog(username & ":" & Chr(9) & str, True)
                            If bol_SpeechSpeak Then Speech.SelectVoice(strSpeechVoice) : Speech.SpeakAsync("" & username & ". " & str)
                        End If
                    Else
                        Dim thiscolor As System.Drawing.Color
                        ' Channel 2 is Sienna and channels 16, 32, 64, 128 and 256 take the five
                        ' world channel colours from the instance attributes. Any other channel
                        ' leaves thiscolor at the Color structure's default value.
                        If chatChannel = 2 Then
                            thiscolor = Color.Sienna
                        ElseIf chatChannel = 16 Then
                            thiscolor = cit.Attributes.WorldChatChannel1Color
                        ElseIf chatChannel = 32 Then
                            thiscolor = cit.Attributes.WorldChatChannel2Color
                        ElseIf chatChannel = 64 Then
                            thiscolor = cit.Attributes.WorldChatChannel3Color
                        ElseIf chatChannel = 128 Then
                            thiscolor = cit.Attributes.WorldChatChannel4Color
                        ElseIf chatChannel = 256 Then
                            thiscolor = cit.Attributes.WorldChatChannel5Color
                        End If
                        If str.StartsWith("/me ") Then
                            txtAW.SelectionFont = boldfont
                            txtAW.SelectionColor = thiscolor
                            txtAW.SelectedText = username & " " & str.Remove(0, 4) & vbCrLf
                            If bolAutoTranslate Then AutoTranslate(str, username)
                            WriteLog(username & " " & str.Remove(0, 4), True)
                        Else
                            txtAW.SelectionFont = boldfont
                            txtAW.SelectionColor = thiscolor
                            txtAW.SelectedText = username & ":" & Chr(9)
                            txtAW.SelectedText = str & vbCrLf
                            If bolAutoTranslate Then AutoTranslate(str, username)
                            WriteLog(username & ":" & Chr(9) & str, True)
                        End If
                    End If
                Else
                    ' Any other chat type is shown in the box's current font. Its channel handling
                    ' matches the branch above, except that non-speech channels are read aloud
                    ' when bol_SpeechSpeakGlobal is set.
                    Try
                        If bolSpeakSound Then
                            Dim q As New System.Media.SoundPlayer
                            q.SoundLocation = Application.StartupPath & "\sounds\Speak.wav"
                            q.Load()
                            q.Play()
                        End If
                    Catch ex As Exception
                    End Try
                    If chatChannel = 1 Then
                        If str.StartsWith("/me ") Then
                            txtAW.SelectionColor = Color.Chocolate
                            txtAW.SelectedText = username & " " & str.Remove(0, 4) & vbCrLf
                            If bolAutoTranslate Then AutoTranslate(str, username)
                            WriteLog(username & " " & str.Remove(0, 4), True)
                            If bol_SpeechSpeak Then Speech.SelectVoice(strSpeechVoice) : Speech.SpeakAsync("" & username & " " & str.Remove(0, 4))
                        Else
                            txtAW.SelectedText = username & ":" & Chr(9)
                            txtAW.SelectedText = str & vbCrLf
                            If bolAutoTranslate Then AutoTranslate(str, username)
                            WriteLog(username & ":" & Chr(9) & str, True)
                            If bol_SpeechSpeak Then Speech.SelectVoice(strSpeechVoice) : Speech.SpeakAsync("" & username & ". " & str)
                        End If
                    Else
                        Dim thiscolor As System.Drawing.Color
                        If chatChannel = 2 Then
                            thiscolor = Color.Sienna
                        ElseIf chatChannel = 16 Then
                            thiscolor = cit.Attributes.WorldChatChannel1Color
                        ElseIf chatChannel = 32 Then
                            thiscolor = cit.Attributes.WorldChatChannel2Color
                        ElseIf chatChannel = 64 Then
                            thiscolor = cit.Attributes.WorldChatChannel3Color
                        ElseIf chatChannel = 128 Then
                            thiscolor = cit.Attributes.WorldChatChannel4Color
                        ElseIf chatChannel = 256 Then
                            thiscolor = cit.Attributes.WorldChatChannel5Color
                        End If
                        If str.StartsWith("/me ") Then
                            txtAW.SelectionColor = thiscolor
                            txtAW.SelectedText = username & " " & str.Remove(0, 4) & vbCrLf
                            If bolAutoTranslate Then AutoTranslate(str, username)
                            WriteLog(username & " " & str.Remove(0, 4), True)
                            If bol_SpeechSpeakGlobal Then Speech.SelectVoice(strSpeechVoice) : Speech.SpeakAsync("" & username & " " & str.Remove(0, 4))
                        Else
                            txtAW.SelectionColor = thiscolor
                            txtAW.SelectedText = username & ":" & Chr(9)
                            txtAW.SelectedText = str & vbCrLf
                            If bolAutoTranslate Then AutoTranslate(str, username)
                            WriteLog(username & ":" & Chr(9) & str, True)
                            If bol_SpeechSpeakGlobal Then Speech.SelectVoice(strSpeechVoice) : Speech.SpeakAsync("" & username & "..." & str)
                        End If
                    End If
                End If

                ' The sender is recorded once in users_chat as a name and citizen pair, matched on
                ' name only, so a second session with the same display name is not added.
                For Each gfh As Object In users_chat
                    If gfh(0) = username Then
                        add = True
                        Exit For
                    End If
                Next
                If add = False Then
                    users_chat.Add(New Object() {username, citizen})
                End If

                ' cboWhisper gets the name only if it is not already listed, and WhisperCount runs
                ' only when the list actually grew.
                Dim bolalreadyhave As Boolean = False
                For Each obj As String In cboWhisper.Items
                    If obj = username Then
                        bolalreadyhave = True
                        Exit For
                    End If
                Next
                If bolalreadyhave = False Then
                    cboWhisper.Items.Add(username)
                    Call WhisperCount()
                End If
            Else
                ' Chat type -1 removes the sender's users_chat entry and the name in the whisper
                ' list. Exit For right after Remove means the loop never advances over a
                ' collection it has just changed. A name missing from users_chat leaves cboWhisper
                ' unchanged.
                For Each trh As Object In users_chat
                    If trh(0) = username Then
                        users_chat.Remove(trh)
                        cboWhisper.Items.Remove(username)
                        Call WhisperCount()
                        Exit For
                    End If
                Next
            End If

            ' Each AlertsArr entry holds the alert kind in element 0 (only "Chat Text" is acted
            ' on), the search text in element 1, and the string "True" in element 2 for whole-word
            ' matching.
            If bolAlerts = True Then
                'alert checks here
                Dim teststring As String = str
                For Each alertarr As String() In AlertsArr
                    If alertarr(2) = "True" Then 'whole word only is checked
                        ' Whole-word mode splits on single spaces and compares each word
                        ' case-insensitively, so attached punctuation prevents a match and each
                        ' matching word raises its own alert. Example: alert text help and message
                        ' "help me, help" give the words help, "me," and help, so two alert blocks
                        ' are written.
                        Dim words() As String = teststring.Split(" "c)
                        For Each wordmatch As String In words
                            If alertarr(0) = "Chat Text" And wordmatch.ToLower = alertarr(1).ToLower Then
                                If bolAlertsSound Then Timer2.Enabled = True
                                ' Each of the four pieces resets the end position, the indent of
                                ' 240, the red colour and the bold font before it is appended, so
                                ' the alert block keeps its style whatever earlier chat lines set.
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionFont = boldfont
                                txtAW.SelectedText = Chr(9) & "//////////////////////////////////////////////////////////////////////////////////////////" & vbCrLf
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionFont = boldfont
                                txtAW.SelectedText = Chr(9) & username & ":" & Chr(9)
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionFont = boldfont
                                txtAW.SelectedText = str & vbCrLf
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectionColor = Color.Red
                                txtAW.SelectionFont = boldfont
                                txtAW.SelectedText = Chr(9) & "//////////////////////////////////////////////////////////////////////////////////////////" & vbCrLf
                                WriteLog("---------------------------------------------------------------------------", False)
                                WriteLog(username & ": " & str, True)
                                WriteLog("---------------------------------------------------------------------------", False)
                                If bolAlertsBalloon Then
                                    ' The tray icon is made visible before ShowBalloonTip because
                                    ' a balloon only appears for a visible NotifyIcon; 30000 is
                                    ' the timeout in milliseconds.
                                    NotifyIcon1.Icon = My.Resources.EARTH
                                    NotifyIcon1.Visible = True
                                    NotifyIcon1.ShowBalloonTip(30000, "Alert on Chat", vbCrLf & "" & username & ": " & str, ToolTipIcon.Warning)
                                End If
                                If ShowHUD = True Then Call EventsHUD("***Alert on Chat*** " & username & ": " & str)
                            End If
                        Next
                    Else 'whole word only check is not checked
                        ' Substring mode raises at most one alert per entry however often the text
                        ' occurs, and it matches inside longer words, so alert text cat fires on
                        ' "concatenate".
                        If alertarr(0) = "Chat Text" And teststring.ToLower.Contains(alertarr(1).ToLower.ToLower) Then
                            If bolAlertsSound Then Timer2.Enabled = True
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionFont = boldfont
                            txtAW.SelectedText = Chr(9) & "//////////////////////////////////////////////////////////////////////////////////////////" & vbCrLf
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionFont = boldfont
                            txtAW.SelectedText = Chr(9) & username & ":" & Chr(9)
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionFont = boldfont
                            txtAW.SelectedText = str & vbCrLf
                            txtAW.SelectionStart = Len(txtAW.Text)
                            txtAW.SelectionHangingIndent = 240
                            txtAW.SelectionColor = Color.Red
                            txtAW.SelectionFont = boldfont
                            txtAW.SelectedText = Chr(9) & "//////////////////////////////////////////////////////////////////////////////////////////" & vbCrLf
                            WriteLog("---------------------------------------------------------------------------", False)
                            WriteLog(username & ": " & str, True)
                            WriteLog("---------------------------------------------------------------------------", False)
                            If bolAlertsBalloon Then
                                NotifyIcon1.Icon = My.Resources.EARTH
                                NotifyIcon1.Visible = True
                                NotifyIcon1.ShowBalloonTip(30000, "Alert on Chat", vbCrLf & "" & username & ": " & str, ToolTipIcon.Warning)
                            End If
                            If ShowHUD = True Then Call EventsHUD("***Alert on Chat*** " & username & ": " & str)
                        End If
                    End If
                Next
            End If
        Catch ex1 As InstanceAttributeException
            MsgBox(ex1.Message, , "Error!")
        End Try

    End Sub

    ''' <summary>
    ''' Sends mess as a console message through greeterAW. Bold and italic follow the two global
    ''' checkboxes and the colour comes from ConsoleMessColor. Every attribute is assigned before
    ''' ConsoleMessage(0) is called, the same set-then-call order used for Teleport above.
    ''' </summary>
    Sub ChatRelay(ByVal mess As String)
        If chkGlobalBold.Checked Then
            greeterAW.Attributes.ConsoleBold = True
        Else
            greeterAW.Attributes.ConsoleBold = False
        End If
        If chkGlobalItalic.Checked Then
            greeterAW.Attributes.ConsoleItalics = True
        Else
            greeterAW.Attributes.ConsoleItalics = False
        End If
        greeterAW.Attributes.ConsoleColor = ConsoleMessColor
        greeterAW.Attributes.ConsoleMessage = mess
        greeterAW.ConsoleMessage(0)
    End Sub

#End Region

End Class
