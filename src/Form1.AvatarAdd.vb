' Handles an avatar entering the world: it records the newcomer, reports the arrival and updates
' every list and store that tracks who is present. Control runs top to bottom. It plays an
' optional sound, speaks the arrival, and resolves the privilege owner's name. It updates the
' bot/citizen counters and the users_aw table, then the combo boxes and the conference state. Next
' it builds a position string and a privilege tag, which are reused by whispers to watchers, the
' chat box, the log and the events HUD. Last come the per-user HUD, greetings, alerts and the
' citizen name file. The position string and privilege tag are computed once, so every later
' message shares the same text.
Imports AW
Imports System.Media
Imports System.IO
Imports System.Globalization
Imports JABB_Lite.QuickNDirtyXML

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub AW_OnEventAvatarAdd(ByVal sender As IInstance)
        ' Bold copy of the chat box font, applied to the "Bot says:" prefix when bolEnterBold is
        ' set and to every alert and new-citizen line below.
        Dim spFont As New Font(txtAW.Font, FontStyle.Bold)
        Dim sp2Font As New Font("DengXian", 8, FontStyle.Bold)
        ' The sound block has its own empty catch, so a missing or unreadable wav file is ignored
        ' and the rest of the handler still runs.
        Try
            If bolEnterSound Then
                Dim SPW As New SoundPlayer
                SPW.SoundLocation = Application.StartupPath & "\sounds\Enter.wav"
                ' Load reads the file synchronously before Play, so the file is read before
                ' playback starts.
                SPW.Load()
                SPW.Play()
            End If
        Catch ex As System.Exception
        End Try
        ' Only AW.InstanceAttributeException is caught here and shown in a message box. When it
        ' fires, every step after the failing call is skipped, and any other exception type leaves
        ' the handler uncaught.
        Try

            Dim lngX As Double
            Dim lngY As Double
            Dim lngZ As Double
            Dim lngN As String
            Dim lngE As String
            Dim lngA As String
            ' These attributes are read once at the start, because later calls on sender
            ' (CitizenAttributesByNumber) load other values into the same Attributes object.
            Dim AvSession As Integer = sender.Attributes.AvatarSession
            Dim AvName As String = sender.Attributes.AvatarName
            Dim AvCit As Integer = sender.Attributes.AvatarCitizen
            Dim AvPriv As Integer = sender.Attributes.AvatarPrivilege
            Dim citizen_name As String = Nothing

            If (bol_SpeechEnter) Then
                Speech.SelectVoice(strSpeechVoice)
                Speech.SpeakAsync(AvName & " did just enter.")
            End If

            ' A non-zero bot limit is only written to the debug output and does not change what
            ' the handler does.
            Dim limit As Integer = sender.Attributes.CitizenBotLimit

            If limit <> 0 Then
                System.Diagnostics.Debug.WriteLine(limit)
            End If

            ' The privilege owner's name is looked up only when the avatar uses a privilege number
            ' that differs from its own citizen number. In every other case citizen_name stays
            ' Nothing, and the messages below use the form without a name.
            If Not AvCit = AvPriv Then
                ' This call loads the attributes of citizen AvPriv into sender.Attributes, which
                ' is why CitizenName is read right after it.
                sender.CitizenAttributesByNumber(AvPriv)
                citizen_name = sender.Attributes.CitizenName

                If bolNameDB Then
                    ' A VB string compared with Nothing is also true for an empty string, so an
                    ' empty name from the server falls back to the local UsersArr table, matched
                    ' on its first element (the number).
                    If citizen_name = Nothing Then
                        For Each userItem As Object In UsersArr
                            If AvPriv = userItem(0) Then
                                citizen_name = Trim(userItem(1))
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If

            ' An entering avatar whose citizen number equals user is treated as the owner. The
            ' stored owner name is rewritten only when it is unset or differs, so the settings
            ' entry is written only on a change.
            If AvCit = user Then
                If bot_owner = Nothing Or bot_owner <> AvName Then
                    bot_owner = AvName

                    Dim oSettings As New Settings

                    ' Both the owner name and the user value are encrypted with the same shared
                    ' key parameters before anything is stored.
                    Dim oEncryptedString As String = RijndaelCrypt.Encrypt(Trim(bot_owner), passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
                    Dim oEncryptedSession As String = RijndaelCrypt.Encrypt(Trim(user), passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)


                    ' The stored value is the encrypted user value, a dash, then the encrypted
                    ' owner name, under the key "Settings/Ow".
                    oSettings.PutSetting("Settings/Ow", oEncryptedSession.ToString & "-" & oEncryptedString)
                End If
            End If

            sender.Address(AvSession)

            ' Any name containing "[" counts as a bot and everything else as a citizen.
            ' CountUsersAW then refreshes the totals from these two counters.
            If AvName.Contains("[") Then
                int_botsAW = int_botsAW + 1

            Else
                int_citsAW = int_citsAW + 1

            End If
            CountUsersAW()
            ' Raw coordinates are divided by 1000 and yaw by 10. The yaw result is rounded to an
            ' Integer: VB rounds halves to even, so 1805 becomes 180.5 and then 180.
            lngZ = sender.Attributes.AvatarZ / 1000
            lngX = sender.Attributes.AvatarX / 1000
            lngY = sender.Attributes.AvatarY / 1000
            Dim intYaw As Integer = sender.Attributes.AvatarYaw / 10
            ' Format returns a two-decimal string, which is converted back into the Double, so
            ' each coordinate is rounded to two places. Both conversions use the current culture,
            ' so they stay consistent.
            lngZ = Format((lngZ), "0.00")
            lngX = Format((lngX), "0.00")
            lngY = Format((lngY), "0.00")

            ' Negative Z is shown as its absolute value with "S", and zero or positive Z as "N". X
            ' uses "E" for negative and "W" otherwise, and Y always gets "a". For example, Z
            ' -5500, X 3000, Y 250 and yaw 900 give "5.5S 3W 0.25a 90". Trailing zeros drop
            ' because Double.ToString prints the shortest form.
            If lngZ < 0 Then
                Dim negZ As Double = (lngZ * -1)

                ' The en-US culture forces a period as the decimal separator whatever the
                ' machine's regional settings are.
                lngA = negZ.ToString(New CultureInfo("en-US", False)) & "S"
            Else
                lngA = lngZ.ToString(New CultureInfo("en-US", False)) & "N"
            End If

            If lngX < 0 Then
                Dim negX As Double = (lngX * -1)

                lngN = negX.ToString(New CultureInfo("en-US", False)) & "E"
            Else
                lngN = lngX.ToString(New CultureInfo("en-US", False)) & "W"
            End If

            lngE = lngY.ToString(New CultureInfo("en-US", False)) & "a"

            ' Each users_aw row is a string array: 0 name, 1 session, 2 empty, 3 citizen number, 4
            ' privilege number, 5 position "Z X Y yaw", 6 privilege owner name (possibly Nothing),
            ' 7 empty. The numbers are stored as their string forms.
            users_aw.Add(New String() {AvName, AvSession, "", AvCit, AvPriv, (lngA & " " & lngN & " " & lngE & " " & intYaw), citizen_name, ""})
            cboAW.Items.Add(AvName)
            ' The same name is added to the main, teleport and eject combo boxes so all three
            ' lists stay in step with users_aw.
            frmTeleportUser.cboEjectName.Items.Add(AvName)
            frmEject.cboEjectName.Items.Add(AvName)
            frmConference.AddUsers()
            ' Keeps the owner's session so the owner whispers further down can reach them. Until
            ' it is set, the bot_owner_Session <> 0 checks below suppress those whispers.
            If AvCit = user Then
                bot_owner_Session = AvSession
            End If
            ' When user holds 911, an arrival whose name equals str_PK takes int_PK and zeroes
            ' int_PKcit, and an arrival matching str_PKcit does the reverse. After either match,
            ' only one of the two sessions is non-zero.
            If (user = 911) Then
                If AvName = str_PK Then
                    int_PK = AvSession
                    int_PKcit = 0
                ElseIf AvName = str_PKcit Then
                    int_PKcit = AvSession
                    int_PK = 0
                End If
            End If

            ' A returning avatar whose name is in conf_left is moved back into conf_users with its
            ' new session. It is then announced to the conference and sent the current member
            ' list.
            If frmConference.Conference Then
                For Each conf_User As String In frmConference.conf_left
                    If conf_User = AvName Then
                        Call Conf_Chat("", "**** " & AvName & " did just join the conference! ****")
                        frmConference.conf_users.Add(New String() {AvName, AvSession})
                        ' The item is removed from conf_left while that list is being enumerated.
                        ' The Exit For below leaves the loop at once, so enumeration never
                        ' continues over the changed list.
                        frmConference.conf_left.Remove(conf_User)
                        frmConference.LoadList()
                        greeterAW.Whisper(AvSession, "**** You have just joined a conference " & AvName & "! ****")
                        Dim users_conf As String = "Connected users: "
                        For Each field As String() In frmConference.conf_users
                            Dim usercun As String = field(0)
                            users_conf = users_conf & usercun & ", "
                        Next
                        ' Every name is appended with ", ", so the trailing two characters are cut
                        ' off. For example, "Connected users: Ann, Bob, " becomes "Connected
                        ' users: Ann, Bob". The whisper is sent only when at least one member was
                        ' added.
                        If users_conf <> "Connected users: " Then
                            users_conf = users_conf.Substring(0, users_conf.Length - 2)
                            greeterAW.Whisper(AvSession, "**** " & users_conf & " ****")
                        End If
                        greeterAW.Whisper(AvSession, "**** (Whisper " & Chr(34) & "users" & Chr(34) & " to me anytime to see who currently is in the conference) ****")

                        Exit For
                    End If
                Next
            End If

            ' If the name is already in cboWhisper, the handler returns here. No tag, whisper,
            ' chat line, HUD, greeting, alert or name-file step below runs for that arrival.
            Dim bolExists As Boolean
            For Each Whisp As String In cboWhisper.Items
                If Whisp = AvName Then
                    bolExists = True
                    Exit Sub
                End If
            Next

            If bolExists = False Then
                cboWhisper.Items.Add(AvName)
                ' users_chat pairs the name with its session so whispers chosen by name can be
                ' routed. WhisperCount refreshes the count after the add.
                users_chat.Add(New Object() {AvName, AvSession})
                WhisperCount()
            End If
            Dim StrPriv As String = Nothing
            Dim StrIntro As String = Nothing

            ' The virtual-world time is taken once so that the whispers, the chat line, the log
            ' and the HUD all show the same time.
            Dim vrt As DateTime = TimeVRT()

            ' Each right is checked for both the citizen number and the privilege number. A right
            ' held by either one counts.
            Dim blnEjectCit As Boolean = sender.HasWorldRight(AvCit, 51)
            Dim blnEjectPriv As Boolean = sender.HasWorldRight(AvPriv, 51)

            Dim blnBuildCit As Boolean = sender.HasWorldRight(AvCit, 68)
            Dim blnBuildPriv As Boolean = sender.HasWorldRight(AvPriv, 68)

            Dim blnPSCit As Boolean = sender.HasWorldRight(AvCit, 60)
            Dim blnPSPriv As Boolean = sender.HasWorldRight(AvPriv, 60)

            ' Builds the tag from rights 51, 68 and 60 as "ED", "E" and "PS". The first tag found
            ' is written bare and later ones get a ", " prefix, and the whole tag is then wrapped
            ' in brackets. For example, rights 51 and 60 give "(ED, PS)", and right 68 alone gives
            ' "(E)".
            If (blnEjectCit = True Or blnEjectPriv = True) Then
                StrPriv = StrPriv & "ED"
            End If

            If (blnBuildCit = True Or blnBuildPriv = True) Then
                ' StrPriv starts as Nothing, and VB treats Nothing as equal to "". So these two
                ' checks act as an if/else on whether a tag has already been written.
                If StrPriv <> "" Then
                    StrPriv = StrPriv & ", E"
                End If

                If StrPriv = "" Then
                    StrPriv = StrPriv & "E"
                End If

            End If

            If (blnPSCit = True Or blnPSPriv = True) Then
                If StrPriv <> "" Then
                    StrPriv = StrPriv & ", PS"
                End If

                If StrPriv = "" Then
                    StrPriv = StrPriv & "PS"
                End If

            End If

            If StrPriv <> "" Then
                StrPriv = "(" & StrPriv & ")"
            End If

            ' Entry reports go to int_PKcit and int_PK when user is 911, and otherwise to the
            ' owner when bolWhisperOwner is set. The ElseIf means the owner is never whispered
            ' when user is 911. Bots show their privilege number and owner name. Citizens on
            ' another privilege show both numbers and the name. Plain citizens show only their
            ' citizen number. Each form gets the tag only when one was built.
            If (user = 911) Then
                If (bolWhisperPK) Then
                    If AvName.Contains("[") Then
                        Dim StrCitName As String = citizen_name
                        If StrPriv = "" Then
                            ' A zero session means that watcher has not been seen, so nothing is
                            ' sent to it.
                            If int_PKcit <> 0 Then
                                sender.Whisper(int_PKcit, AvName & " (priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                            End If
                            If int_PK <> 0 Then
                                sender.Whisper(int_PK, AvName & " (priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                            End If
                        Else
                            If int_PKcit <> 0 Then
                                sender.Whisper(int_PKcit, AvName & " (priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                            End If
                            If int_PK <> 0 Then
                                sender.Whisper(int_PK, AvName & " (priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                            End If
                        End If
                    Else
                        If Not AvCit = AvPriv Then
                            Dim StrCitName As String = citizen_name
                            If StrPriv = "" Then
                                If int_PKcit <> 0 Then
                                    sender.Whisper(int_PKcit, AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                                If int_PK <> 0 Then
                                    sender.Whisper(int_PK, AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                            Else
                                If int_PKcit <> 0 Then
                                    sender.Whisper(int_PKcit, AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                                If int_PK <> 0 Then
                                    sender.Whisper(int_PK, AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                            End If
                        Else
                            If StrPriv = "" Then
                                If int_PKcit <> 0 Then
                                    sender.Whisper(int_PKcit, AvName & " (cit#: " & AvCit & ", Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                                If int_PK <> 0 Then
                                    sender.Whisper(int_PK, AvName & " (cit#: " & AvCit & ", Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                            Else
                                If int_PKcit <> 0 Then
                                    sender.Whisper(int_PKcit, AvName & " (cit#: " & AvCit & ", Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                                If int_PK <> 0 Then
                                    sender.Whisper(int_PK, AvName & " (cit#: " & AvCit & ", Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                            End If
                        End If
                    End If
                End If
            ElseIf bolWhisperOwner Then
                ' The owner is not told about their own arrival, and nothing is sent until the
                ' owner's session is known.
                If bot_owner_Session <> AvSession Then
                    If AvName.Contains("[") Then
                        Dim StrCitName As String = citizen_name
                        If StrPriv = "" Then
                            If bot_owner_Session <> 0 Then
                                sender.Whisper(bot_owner_Session, AvName & " (priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                            End If
                        Else
                            If bot_owner_Session <> 0 Then
                                sender.Whisper(bot_owner_Session, AvName & " (priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                            End If
                        End If
                    Else
                        If Not AvCit = AvPriv Then
                            Dim StrCitName As String = citizen_name
                            If StrPriv = "" Then
                                If bot_owner_Session <> 0 Then
                                    sender.Whisper(bot_owner_Session, AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                            Else
                                If bot_owner_Session <> 0 Then
                                    sender.Whisper(bot_owner_Session, AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                            End If
                        Else
                            If StrPriv = "" Then
                                If bot_owner_Session <> 0 Then
                                    sender.Whisper(bot_owner_Session, AvName & " (cit#: " & AvCit & ", Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                            Else
                                If bot_owner_Session <> 0 Then
                                    sender.Whisper(bot_owner_Session, AvName & " (cit#: " & AvCit & ", Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                                End If
                            End If
                        End If
                    End If

                End If
            End If

            ' Text is appended to the rich text box by moving the caret to the end and assigning
            ' SelectedText, which inserts with whatever colour, font and indent are set just
            ' before. The order of these property sets therefore decides the formatting of each
            ' piece.
            txtAW.SelectionStart = Len(txtAW.Text)
            txtAW.SelectionHangingIndent = 240
            txtAW.SelectionColor = AvEnterColor


            If bolEnterBold Then
                txtAW.SelectionFont = spFont
            End If

            txtAW.SelectedText = "Bot says:" & vbTab

            txtAW.SelectionStart = Len(txtAW.Text)
            ' The chat line, the log and the HUD use the same three forms as the whispers. The HUD
            ' versions leave out the session number.
            If AvName.Contains("[") Then
                Dim StrCitName As String = citizen_name
                If StrPriv = "" Then
                    txtAW.SelectedText = AvName & " (priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)" + vbCrLf
                    WriteLog(AvName & " (priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)", True)
                    If ShowHUD Then
                        EventsHUD(AvName & " (priv#: " & AvPriv & " (" & StrCitName & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                    End If
                Else
                    txtAW.SelectedText = AvName & " (priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") "
                    ' Only the privilege tag is drawn in red. The colour is switched back to
                    ' AvEnterColor before the rest of the line is appended, so it stays in the
                    ' normal entry colour.
                    txtAW.SelectionColor = Color.Red
                    txtAW.SelectedText = StrPriv
                    txtAW.SelectionColor = AvEnterColor
                    txtAW.SelectedText = " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)" + vbCrLf

                    WriteLog(AvName & " (priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)", True)
                    If ShowHUD Then
                        EventsHUD(AvName & " (priv#: " & AvPriv & " (" & StrCitName & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                    End If
                End If
            Else
                Dim StrCitName As String = citizen_name
                If Not AvCit = AvPriv Then
                    If StrPriv = "" Then
                        txtAW.SelectedText = AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)" + vbCrLf
                        WriteLog(AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)", True)
                        If ShowHUD Then
                            EventsHUD(AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & " (" & StrCitName & ")) entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                        End If
                    Else
                        txtAW.SelectedText = AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") "
                        txtAW.SelectionColor = Color.Red
                        txtAW.SelectedText = StrPriv
                        txtAW.SelectionColor = AvEnterColor
                        txtAW.SelectedText = " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)" + vbCrLf

                        WriteLog(AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & " (" & StrCitName & "), Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)", True)
                        If ShowHUD Then
                            EventsHUD(AvName & " (cit#: " & AvCit & ", priv#: " & AvPriv & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                        End If
                    End If
                Else
                    If StrPriv = "" Then
                        txtAW.SelectedText = AvName & " (cit#: " & AvCit & ", Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)" + vbCrLf
                        WriteLog(AvName & " (cit#: " & AvCit & ", Session#: " & AvSession & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)", True)
                        If ShowHUD Then
                            EventsHUD(AvName & " (cit#: " & AvCit & ") entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                        End If
                    Else
                        txtAW.SelectedText = AvName & " (cit#: " & AvCit & ", Session#: " & AvSession & ") "
                        txtAW.SelectionColor = Color.Red
                        txtAW.SelectedText = StrPriv
                        txtAW.SelectionColor = AvEnterColor
                        txtAW.SelectedText = " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)" + vbCrLf

                        WriteLog(AvName & " (cit#: " & AvCit & ", Session#: " & AvSession & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)", True)
                        If ShowHUD Then
                            EventsHUD(AvName & " (cit#: " & AvCit & ") " & StrPriv & " entered at " & lngA & " " & lngN & " " & lngE & " (" & vrt & " VRT)")
                        End If
                    End If
                End If
            End If

            ' The per-user HUD is sent only when the bot is in global mode and the HUD is enabled.
            ' Text mode and picture mode are mutually exclusive, chosen by HUDPictures.
            If bol_InGlobal And enable_HUD Then
                If Not HUDPictures Then
                    Dim usraddHUD As String = Nothing
                    ' Refreshes the last-seen time on every HUDusers entry with this name (this
                    ' loop has no Exit For). It also remembers that the user was already known.
                    For Each hudUser As Object In HUDusers
                        If hudUser(0) = AvName Then
                            usraddHUD = hudUser(0)
                            hudUser(1) = Date.Now
                        End If
                    Next

                    ' A new user gets the full set: the hide element with False, then elements 10
                    ' down to 1. A user already in HUDusers only gets the hide element with True.
                    If (usraddHUD = Nothing) Then
                        HUDCreateHide(AvSession, False)
                        HUDCreate10(AvSession, True)
                        HUDCreate9(AvSession, True)
                        HUDCreate8(AvSession, True)
                        HUDCreate7(AvSession, True)
                        HUDCreate6(AvSession, True)
                        HUDCreate5(AvSession, True)
                        HUDCreate4(AvSession, True)
                        HUDCreate3(AvSession, True)
                        HUDCreate2(AvSession, True)
                        HUDCreate1(AvSession, True)
                    Else
                        HUDCreateHide(AvSession, True)
                    End If
                Else
                    Dim usraddHUDPic As String = Nothing
                    ' In picture mode only the first matching entry is refreshed, because the loop
                    ' exits on the first hit.
                    For Each hudUser As Object In HUDusers
                        If hudUser(0) = AvName Then
                            usraddHUDPic = hudUser(0)
                            hudUser(1) = Date.Now
                            Exit For
                        End If
                    Next

                    ' When HUDPicHide is zero, every arrival gets all ten picture elements.
                    ' Otherwise only unknown users get them, and known users get the single "open"
                    ' element described below, if one is configured.
                    If HUDPicHide <> 0 Then
                        If (usraddHUDPic = Nothing) Then
                            HUDCreatePic1(AvSession, True)
                            HUDCreatePic2(AvSession, True)
                            HUDCreatePic3(AvSession, True)
                            HUDCreatePic4(AvSession, True)
                            HUDCreatePic5(AvSession, True)
                            HUDCreatePic6(AvSession, True)
                            HUDCreatePic7(AvSession, True)
                            HUDCreatePic8(AvSession, True)
                            HUDCreatePic9(AvSession, True)
                            HUDCreatePic10(AvSession, True)
                        Else
                            If (Not HUDPicOpen = Nothing) Then
                                ' HUD_ID & 601 concatenates text, so the id is HUD_ID's digits
                                ' followed by 601 (for HUD_ID 7 that gives 7601), not a sum. Ids
                                ' ending 601 to 610, 655 and 656 are cleared before 656 is
                                ' recreated, so nothing is left over from an earlier visit.
                                greeterAW.HudDestroy(AvSession, HUD_ID & 601)
                                greeterAW.HudDestroy(AvSession, HUD_ID & 602)
                                greeterAW.HudDestroy(AvSession, HUD_ID & 603)
                                greeterAW.HudDestroy(AvSession, HUD_ID & 604)
                                greeterAW.HudDestroy(AvSession, HUD_ID & 605)
                                greeterAW.HudDestroy(AvSession, HUD_ID & 606)
                                greeterAW.HudDestroy(AvSession, HUD_ID & 607)
                                greeterAW.HudDestroy(AvSession, HUD_ID & 608)
                                greeterAW.HudDestroy(AvSession, HUD_ID & 609)
                                greeterAW.HudDestroy(AvSession, HUD_ID & 610)

                                greeterAW.HudDestroy(AvSession, HUD_ID & 655)
                                greeterAW.HudDestroy(AvSession, HUD_ID & 656)
                                ' HUD elements are built by filling greeterAW.Attributes and then
                                ' calling HudCreate. Every attribute must be set before that call,
                                ' because the call reads them all at that moment.
                                greeterAW.Attributes.HudElementType = CType(1, AW.HudType)
                                greeterAW.Attributes.HudElementText = HUDPicOpen
                                greeterAW.Attributes.HudElementId = HUD_ID & 656
                                greeterAW.Attributes.HudElementSession = AvSession
                                greeterAW.Attributes.HudElementOrigin = originShow
                                greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
                                Dim I As Integer = 0
                                Dim z As Integer = 0
                                z = HUDPicOpenWidth + int_PicHUDOpenOffsetRL
                                I = HUDPicOpenHeight + int_PicHUDOpenOffsetUD
                                ' z - z * 2 equals -z. For example, a width of 100 plus an offset
                                ' of 20 gives an X of -120, and the height plus its offset is
                                ' negated the same way for Y.
                                greeterAW.Attributes.HudElementX = z - z * 2
                                greeterAW.Attributes.HudElementY = I - I * 2
                                greeterAW.Attributes.HudElementZ = 1
                                ' FlashPicShow picks flag value 259 instead of 3 for the open
                                ' element.
                                If (FlashPicShow = True) Then
                                    greeterAW.Attributes.HudElementFlags = CType(259, AW.HudElementFlag)
                                Else
                                    greeterAW.Attributes.HudElementFlags = CType(3, AW.HudElementFlag)
                                End If
                                greeterAW.Attributes.HudElementColor = int_PicColorShow
                                greeterAW.Attributes.HudElementSizeX = HUDPicOpenWidth
                                greeterAW.Attributes.HudElementSizeY = HUDPicOpenHeight
                                greeterAW.HudCreate()
                            End If
                        End If
                    Else
                        HUDCreatePic1(AvSession, True)
                        HUDCreatePic2(AvSession, True)
                        HUDCreatePic3(AvSession, True)
                        HUDCreatePic4(AvSession, True)
                        HUDCreatePic5(AvSession, True)
                        HUDCreatePic6(AvSession, True)
                        HUDCreatePic7(AvSession, True)
                        HUDCreatePic8(AvSession, True)
                        HUDCreatePic9(AvSession, True)
                        HUDCreatePic10(AvSession, True)
                    End If
                End If
            End If

            ' This greeting runs only when the connection's host and port match these exact values
            ' and the entering citizen number is 312020.
            If UNIHost = "auth.activeworlds.com" And UNIPort = 6670 Then

                If (AvCit = 312020) Then
                    ' The version string uses Major.Minor.Revision and leaves out the Build part.
                    Dim Ver As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
                    ' If the owner name is unknown, it is taken from UsersArr by matching user
                    ' against the stored number. ownercom then shows either "#user" or "name
                    ' (#user)".
                    If bot_owner = Nothing Then
                        For Each userEntry As Object In UsersArr
                            If user = userEntry(0) Then
                                bot_owner = userEntry(1)
                                Exit For
                            End If
                        Next
                    End If
                    Dim ownercom As String
                    If bot_owner = Nothing Then
                        ownercom = "#" & user
                    Else
                        ownercom = bot_owner & " (#" & user & ")"
                    End If
                    ' In global mode (or when enter_global is set) the greeting goes out as an
                    ' italic console message with three integer attributes set first, followed by
                    ' a one-space whisper. Otherwise it is sent as an ordinary whisper.
                    If (bol_InGlobal Or enter_global = True) Then
                        greeterAW.Attributes.ConsoleItalics = True
                        greeterAW.SetInt(CType(329, AW.Attributes), 255)
                        greeterAW.SetInt(CType(330, AW.Attributes), 0)
                        greeterAW.SetInt(CType(331, AW.Attributes), 0)
                        greeterAW.Attributes.ConsoleMessage = "[" & bot_name & "]" & vbTab & "Greetings " & AvName & ", my creator. I am JABB_Lite (v" & Ver & ") My owner is " & ownercom
                        greeterAW.ConsoleMessage(AvSession)
                        greeterAW.Whisper(AvSession, " ")
                    Else
                        greeterAW.Whisper(AvSession, "Greetings " & AvName & ", my creator. I am JABB_Lite (v" & Ver & ") My owner is " & ownercom)
                    End If
                End If
            End If

            If MessGreet = True Then
                GreetUserOnEntry(AvSession, AvName)
            End If

            ' Every alert entry is checked against both rules, so one arrival can raise more than
            ' one alert. Entry index 0 is the rule type, 1 the value to match and 3 the notes.
            If bolAlerts = True Then
                For Each alertEntry As String() In AlertsArr

                    ' Name alerts compare lower-cased strings, so "Bob" matches "bob". Citizen
                    ' alerts compare the stored text with AvCit.ToString, so the stored value must
                    ' be the plain decimal number.
                    If (alertEntry(0) = "Avatar Name") And (alertEntry(1).ToLower = AvName.ToLower) Then

                        If bolAlertsSound = True Then
                            ' The sound is not played here. Enabling Timer2 hands that work to its
                            ' tick handler.
                            Timer2.Enabled = True
                        End If
                        txtAW.SelectionStart = Len(txtAW.Text)
                        txtAW.SelectionHangingIndent = 240
                        txtAW.SelectionColor = Color.Red
                        txtAW.SelectionFont = spFont
                        txtAW.SelectedText = vbTab & "//////////////////////////////////////////////////////////////////////////////////////////" & vbCrLf
                        txtAW.SelectionStart = Len(txtAW.Text)
                        txtAW.SelectionHangingIndent = 240
                        txtAW.SelectionColor = Color.Red
                        txtAW.SelectionFont = spFont
                        txtAW.SelectedText = vbTab & "Alert on Avatar Name: " & AvName & ", " & AvCit & " , Notes: " & alertEntry(3) & vbCrLf
                        txtAW.SelectionStart = Len(txtAW.Text)
                        txtAW.SelectionHangingIndent = 240
                        txtAW.SelectionColor = Color.Red
                        txtAW.SelectionFont = spFont
                        txtAW.SelectedText = vbTab & "//////////////////////////////////////////////////////////////////////////////////////////" & vbCrLf

                        WriteLog("---------------------------------------------------------------------------", False)
                        WriteLog("Alert on Avatar Name: " & AvName & ", " & AvCit & " , Notes: " & alertEntry(3), True)
                        WriteLog("---------------------------------------------------------------------------", False)

                        If bolAlertsBalloon = True Then
                            NotifyIcon1.Icon = My.Resources.EARTH
                            NotifyIcon1.Visible = True

                            ' The balloon tip is shown for 30000 milliseconds (30 seconds) with a
                            ' warning icon.
                            NotifyIcon1.ShowBalloonTip(30000, "Alert on Avatar Name", vbCrLf & "Name: " & AvName & vbCrLf & "Notes: " & alertEntry(3), ToolTipIcon.Warning)
                        End If
                        If ShowHUD Then
                            EventsHUD("*** Alert on Avatar Name: " & AvName & ", " & AvCit & " , Notes: " & alertEntry(3))
                        End If
                    End If
                    If (alertEntry(0) = "Citizen Number") And (alertEntry(1) = AvCit.ToString) Then

                        If bolAlertsSound = True Then
                            Timer2.Enabled = True
                        End If
                        txtAW.SelectionStart = Len(txtAW.Text)
                        txtAW.SelectionHangingIndent = 240
                        txtAW.SelectionColor = Color.Red
                        txtAW.SelectionFont = spFont
                        txtAW.SelectedText = vbTab & "//////////////////////////////////////////////////////////////////////////////////////////" & vbCrLf
                        txtAW.SelectionStart = Len(txtAW.Text)
                        txtAW.SelectionHangingIndent = 240
                        txtAW.SelectionColor = Color.Red
                        txtAW.SelectionFont = spFont
                        txtAW.SelectedText = vbTab & "Alert on Citizen Number: " & AvCit & ", " & AvName & " , Notes: " & alertEntry(3) & vbCrLf
                        txtAW.SelectionStart = Len(txtAW.Text)
                        txtAW.SelectionHangingIndent = 240
                        txtAW.SelectionColor = Color.Red
                        txtAW.SelectionFont = spFont
                        txtAW.SelectedText = vbTab & "//////////////////////////////////////////////////////////////////////////////////////////" & vbCrLf

                        WriteLog("---------------------------------------------------------------------------", False)
                        WriteLog("Alert on Citizen Number: " & AvCit & ", " & AvName & " , Notes: " & alertEntry(3), True)
                        WriteLog("---------------------------------------------------------------------------", False)

                        If bolAlertsBalloon = True Then
                            NotifyIcon1.Icon = My.Resources.EARTH
                            NotifyIcon1.Visible = True

                            NotifyIcon1.ShowBalloonTip(30000, "Alert on Citizen Number", vbCrLf & "Cit#: " & AvCit & vbCrLf & "Notes: " & alertEntry(3), ToolTipIcon.Warning)
                        End If
                        If ShowHUD Then
                            EventsHUD("*** Alert on Citizen Number: " & AvCit & ", " & AvName & " , Notes: " & alertEntry(3))
                        End If
                    End If
                Next
            End If
            ' The name database tracks citizens only. Note that here a bot is a name starting with
            ' "[", while earlier code treats any name containing "[" as a bot.
            If bolNameDB = True And Not AvName.StartsWith("[") Then
                ' The highest citizen number seen so far is taken as the newest citizen. A larger
                ' AvCit replaces the menu text and adds a red note to the chat box, the HUD and
                ' the log.
                If AvCit > int_LastUser Then
                    int_LastUser = AvCit
                    str_LastUser = AvName
                    LastUserToolStripMenuItem.Text = "Newest citizen encountered: " & str_LastUser & " #" & int_LastUser
                    LastUserToolStripMenuItem.Visible = True
                    txtAW.SelectionStart = Len(txtAW.Text)
                    txtAW.SelectionHangingIndent = 240
                    txtAW.SelectionColor = Color.Red
                    txtAW.SelectionFont = spFont
                    txtAW.SelectedText = vbCrLf & vbTab & "The bot just met a new citizen: " & str_LastUser & " #" & int_LastUser & vbCrLf & vbCrLf

                    If ShowHUD Then
                        EventsHUD("The bot just met a new citizen: " & str_LastUser & " #" & int_LastUser)
                    End If
                    WriteLog(vbCrLf & "The bot just met a new citizen: " & str_LastUser & " #" & int_LastUser & vbCrLf, True)
                End If
                ' When the citizen number is already known but the name has changed, the row is
                ' updated in memory and the whole file is rewritten, one "number name" per line.
                ' The change is uploaded if sharing is on for that host. In every case where the
                ' number is found, the handler ends at the Exit Sub.
                For Each user1 As Object In UsersArr
                    If user1(0) = AvCit Then
                        If user1(1) <> AvName Then
                            user1(1) = AvName
                            ' Opening with append = False truncates the file, so the loop must
                            ' write every row of UsersArr or the missing rows are lost.
                            Dim NewList As New StreamWriter(Application.StartupPath & "\" & UniUsers, False)
                            For Each userLine As Object In UsersArr
                                NewList.WriteLine(userLine(0) & " " & userLine(1))
                            Next
                            NewList.Close()

                            If UNIHost = "auth.activeworlds.com" And UNIPort = 6670 Then
                                If bolNameDBShare = True Then
                                    UploadUser(user1(0), user1(1))
                                End If
                            End If

                        End If
                        Exit Sub
                    End If
                Next
                ' The number was not found, so one "number name" line is appended to the file and
                ' the same pair is added to UsersArr. This keeps the file and the list in the same
                ' order for later rewrites.
                Dim AddNewUser As New StreamWriter(Application.StartupPath & "\" & UniUsers, True)
                AddNewUser.WriteLine(AvCit & " " & AvName)
                AddNewUser.Close()
                UsersArr.Add(New Object() {AvCit, AvName})

                If UNIHost = "auth.activeworlds.com" And UNIPort = 6670 Then
                    If bolNameDBShare = True Then
                        UploadUser(AvCit, AvName)
                    End If
                End If
            End If

        Catch ex As AW.InstanceAttributeException
            MsgBox(ex.Message, 0, "Error!")
        End Try
    End Sub


End Class
