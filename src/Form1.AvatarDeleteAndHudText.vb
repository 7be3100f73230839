' Handles an avatar leaving the world and draws text lines on a viewer's HUD through the shared
' greeterAW instance. On a departure, the handler finds the session in users_aw. It then writes a
' formatted leave line to the chat box, the log and optionally the events HUD, and whispers it to
' configured recipients. After that it removes the avatar from the form's lists, combo boxes and
' counters. The four HUDCreate routines each set one text element's attributes on greeterAW and
' call HudCreate, or destroy the element when it has no text; they differ only in text, colour,
' flash switch, ID suffix and vertical slot. UploadUser sends a number and a name to a web page
' through a WebBrowser that disposes itself after the page loads.
Imports AW

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'hud1


    Private Sub UploadUser(ByVal nr As String, ByVal nam As String)
        ' Sends the values as a GET query by navigating a new WebBrowser on each call; the page
        ' content is never read, and the control is released in the completion handler. Only the
        ' name is escaped, so nr must already be usable as query text.
        Dim client As WebBrowser = New WebBrowser
        Dim escapedName As String = Uri.EscapeDataString(nam)
        AddHandler client.DocumentCompleted, AddressOf UploadClient_DocumentCompleted
        client.Navigate("http://bots.example/aw/bots/users.php?nr=" + nr + "&name=" + escapedName)
    End Sub

    ''' <summary>
    ''' Runs when the upload page finishes loading. The handler is detached first so a later load on
    ''' the same control cannot run it again. Dispose is posted through BeginInvoke so it runs after
    ''' this handler returns, not while the control is still raising DocumentCompleted.
    ''' </summary>
    Private Sub UploadClient_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs)
        Dim client As WebBrowser = DirectCast(sender, WebBrowser)
        RemoveHandler client.DocumentCompleted, AddressOf UploadClient_DocumentCompleted
        Me.BeginInvoke(New MethodInvoker(AddressOf client.Dispose))
    End Sub

    ''' <summary>
    ''' Called by the SDK when an avatar leaves; sender carries that avatar's attributes. Only
    ''' InstanceAttributeException is caught, and it is shown in a message box; any other exception
    ''' raised outside the inner Try blocks propagates to the caller. The bold font is built before
    ''' the Try so every formatting branch below can use it.
    ''' </summary>
    Public Sub AW_OnEventAvatarDelete(ByVal sender As AW.IInstance)
        Dim AvatarEjectDuration As Integer = sender.Attributes.EjectDuration
        Dim bo_Font As New Font(txtAW.Font, FontStyle.Bold)
        Try

            ' Sound errors, such as a missing Exit.wav, are swallowed so they never stop the leave
            ' handling. Load reads the file before Play starts it asynchronously.
            Try
                If bolExitSound Then
                    Dim sound As New System.Media.SoundPlayer
                    sound.SoundLocation = Application.StartupPath & "\sounds\Exit.wav"
                    sound.Load()
                    sound.Play()
                End If
            Catch ex As Exception
            End Try

            Dim AvatarSession As Integer = sender.Attributes.AvatarSession
            Dim AvatarName As String = sender.Attributes.AvatarName
            Dim AvatarCitizen As Integer = sender.Attributes.AvatarCitizen
            Dim AvatarPrivilege As Integer = sender.Attributes.AvatarPrivilege
            Dim tm_vrt As Date = TimeVRT()

            ' The voice is selected on every leave, so a changed voice setting applies at once.
            ' SpeakAsync returns immediately, so speech does not delay the handler.
            If bol_SpeechExit Then
                Speech.SelectVoice(strSpeechVoice)
                Speech.SpeakAsync(AvatarName + " just left.")
            End If

            ' Stays Nothing unless GeoIP is on and the record's element 7 can be split, so the
            ' location part of each message below is then simply absent.
            Dim strGeoIP As String = Nothing

            ' users_aw holds one String array per known avatar, matched here by session in element
            ' 1. Element 2 is shown after IP#, 3 and 4 are the cit# and priv# numbers, 6 is shown
            ' beside priv#, and 7 supplies the location text. If no record matches, nothing is
            ' written or whispered, but the clean-up after the loop still runs.
            For Each newUser In users_aw
                Dim userArray As String() = DirectCast(newUser, String())
                ' The string element is compared with an Integer session, so VB converts between
                ' the two for the comparison.
                If userArray(1) = AvatarSession Then
                    Dim AvatarX As String = userArray(2)
                    Dim AvatarHP As String = userArray(7)

                    If AvatarX <> Nothing Then
                        Try
                            If GeoIP Then
                                ' Keeps only the text before the first pipe and wraps it in
                                ' asterisks: a field of abc|def becomes *abc*. A field without a
                                ' pipe is used whole. A Nothing field throws inside the Try and
                                ' leaves strGeoIP Nothing.
                                strGeoIP = AvatarHP.Split("|"c)(0)
                                strGeoIP = "*" & strGeoIP & "*"
                            End If
                        Catch ex As Exception

                        End Try
                    End If

                    ' Moving the caret to the end before setting the Selection properties makes
                    ' them apply to the text appended next. Each leave line therefore gets the
                    ' exit colour, a 120-pixel hanging indent and optional bold, without restyling
                    ' earlier lines.
                    txtAW.SelectionStart = Len(txtAW.Text)
                    txtAW.SelectionHangingIndent = 120
                    txtAW.SelectionColor = AvExitColor

                    If bolExitBold Then
                        txtAW.SelectionFont = bo_Font
                    End If

                    txtAW.SelectedText = "Bot says:" + vbTab

                    ' The caret is moved to the end again after the prefix, so the message follows
                    ' it directly with the same style.
                    txtAW.SelectionStart = Len(txtAW.Text)

                    ' A name containing a bracket is treated as a bot (see the int_botsAW counter
                    ' below) and shows only priv#, never cit#. Each branch writes the same facts
                    ' to three places. The chat box and log lines include Session#, and the events
                    ' HUD line leaves it out. The IP# part appears only when element 2 is set.
                    If AvatarName.Contains("[") Then
                        If AvatarX <> Nothing Then
                            txtAW.SelectedText = AvatarName + " just left (priv#: " + userArray(4) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)" + vbCrLf
                            WriteLog(AvatarName + " just left (priv#: " + userArray(4) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)", True)
                            If ShowHUD Then
                                EventsHUD(AvatarName + " just left (priv#: " + userArray(4) + ", IP#: (" & AvatarX & ") " & strGeoIP & ",  " + CStr(tm_vrt) + " VRT)")
                            End If
                        Else
                            txtAW.SelectedText = AvatarName + " just left (priv#: " + userArray(4) + ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)" + vbCrLf
                            WriteLog(AvatarName + " just left (priv#: " + userArray(4) + ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)", True)
                            If ShowHUD Then
                                EventsHUD(AvatarName + " just left (priv#: " + userArray(4) + ",  " + CStr(tm_vrt) + " VRT)")
                            End If
                        End If
                    Else
                        ' When cit# and priv# are equal, only cit# is shown. When they differ,
                        ' both are shown, with element 6 in parentheses after priv#. For example,
                        ' cit 10 and priv 10 print just "cit#: 10", while cit 10 and priv 12 print
                        ' "cit#: 10, priv#: 12 (…)".
                        If Not userArray(3) = userArray(4) Then
                            If AvatarX <> Nothing Then
                                txtAW.SelectedText = AvatarName + " just left (cit#: " + userArray(3) + ", priv#: " + userArray(4) + " (" + userArray(6) + "), IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)" + vbCrLf
                                WriteLog(AvatarName + " just left (cit#: " + userArray(3) + ", priv#: " + userArray(4) + " (" + userArray(6) + "), IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)", True)
                                If ShowHUD Then
                                    EventsHUD(AvatarName + " just left (cit#: " + userArray(3) + ", priv#: " + userArray(4) + " (" + userArray(6) + "), IP#: (" & AvatarX & ") " & strGeoIP & ",  " + CStr(tm_vrt) + " VRT)")
                                End If
                            Else
                                txtAW.SelectedText = AvatarName + " just left (cit#: " + userArray(3) + ", priv#: " + userArray(4) + " (" + userArray(6) + "), Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)" + vbCrLf
                                WriteLog(AvatarName + " just left (cit#: " + userArray(3) + ", priv#: " + userArray(4) + " (" + userArray(6) + "), Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)", True)
                                If ShowHUD Then
                                    EventsHUD(AvatarName + " just left (cit#: " + userArray(3) + ", priv#: " + userArray(4) + ",  " + CStr(tm_vrt) + " VRT)")
                                End If
                            End If
                        Else
                            If AvatarX <> Nothing Then
                                txtAW.SelectedText = AvatarName + " just left (cit#: " + userArray(3) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)" + vbCrLf
                                WriteLog(AvatarName + " just left (cit#: " + userArray(3) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)", True)
                                If ShowHUD Then
                                    EventsHUD(AvatarName + " just left (cit#: " + userArray(3) + ", IP#: (" & AvatarX & ") " & strGeoIP & ",  " + CStr(tm_vrt) + " VRT)")
                                End If
                            Else
                                txtAW.SelectedText = AvatarName + " just left (cit#: " + userArray(3) + ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)" + vbCrLf
                                WriteLog(AvatarName + " just left (cit#: " + userArray(3) + ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)", True)
                                If ShowHUD Then
                                    EventsHUD(AvatarName + " just left (cit#: " + userArray(3) + ",  " + CStr(tm_vrt) + " VRT)")
                                End If
                            End If
                        End If
                    End If

                    ''PK LEAVE
                    If user = 911 Then
                        ' This branch is taken when user is 911. If bolWhisperPK is on, the line
                        ' is whispered to int_PKcit and to int_PK, each skipped when zero.
                        ' Whispered text always includes the IP# part and uses the same bot and
                        ' cit/priv split as the chat box.
                        If bolWhisperPK Then
                            If AvatarName.Contains("[") Then
                                If int_PKcit <> 0 Then
                                    sender.Whisper(int_PKcit, AvatarName + " just left (priv#: " + userArray(4) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)")
                                End If
                                If int_PK <> 0 Then
                                    sender.Whisper(int_PK, AvatarName + " just left (priv#: " + userArray(4) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)")
                                End If
                            Else
                                If Not userArray(3) = userArray(4) Then
                                    If int_PKcit <> 0 Then
                                        sender.Whisper(int_PKcit, AvatarName + " just left (cit#: " + userArray(3) + ", priv#: " + userArray(4) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)")
                                    End If
                                    If int_PK <> 0 Then
                                        sender.Whisper(int_PK, AvatarName + " just left (cit#: " + userArray(3) + ", priv#: " + userArray(4) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)")
                                    End If
                                Else
                                    If int_PKcit <> 0 Then
                                        sender.Whisper(int_PKcit, AvatarName + " just left (cit#: " + userArray(3) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)")
                                    End If
                                    If int_PK <> 0 Then
                                        sender.Whisper(int_PK, AvatarName + " just left (cit#: " + userArray(3) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)")
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' In every other case, the owner session gets the line when
                        ' bolWhisperOwner is on and bot_owner_Session is nonzero.
                        If bolWhisperOwner Then
                            If AvatarName.Contains("[") Then
                                If bot_owner_Session <> 0 Then
                                    sender.Whisper(bot_owner_Session, AvatarName + " just left (priv#: " + userArray(4) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)")
                                End If
                            Else
                                If Not userArray(3) = userArray(4) Then
                                    If bot_owner_Session <> 0 Then
                                        sender.Whisper(bot_owner_Session, AvatarName + " just left (cit#: " + userArray(3) + ", priv#: " + userArray(4) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)")
                                    End If
                                Else
                                    If bot_owner_Session <> 0 Then
                                        sender.Whisper(bot_owner_Session, AvatarName + " just left (cit#: " + userArray(3) + ", IP#: (" & AvatarX & ") " & strGeoIP & ", Session#: " + CStr(AvatarSession) + ",  " + CStr(tm_vrt) + " VRT)")
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' When the leaving citizen equals the number held in user, the owner session
                    ' is reset to 0, so the owner whisper is skipped until it is set again. The
                    ' chosen whisper target is also cleared when the leaving name is the one
                    ' selected in cboWhisper.
                    If AvatarCitizen = user Then bot_owner_Session = Nothing
                    If AvatarName = cboWhisper.SelectedItem Then
                        int_whisper = Nothing
                        str_whisperName = Nothing
                    End If
                    ' The loop exits right after Remove, so the enumerator never advances over the
                    ' changed collection, and only the first matching record is removed.
                    users_aw.Remove(newUser)
                    Exit For
                End If
            Next

            ' The name is removed from every picker whether or not a record was found. Removing an
            ' item that is not in a combo box does nothing.
            cboAW.Items.Remove(AvatarName)

            frmTeleportUser.cboEjectName.Items.Remove(AvatarName)
            frmEject.cboEjectName.Items.Remove(AvatarName)

            frmConference.AddUsers()

            ''CONFERENCE LEAVE
            Try
                ' Each conference member whose element 0 equals the name is removed, announced to
                ' the conference, added to conf_left, and the list is reloaded. Any exception here
                ' is swallowed so the remaining clean-up still runs.
                If frmConference.Conference Then
                    For Each newUser In frmConference.conf_users
                        Dim userArray As String() = DirectCast(newUser, String())
                        If userArray(0) = AvatarName Then
                            frmConference.conf_users.Remove(newUser)
                            Conf_Chat("", "**** " + AvatarName + " did just leave the conference! ****")
                            frmConference.conf_left.Add(AvatarName.ToString)
                            frmConference.LoadList()
                        End If
                    Next
                End If
            Catch ex As Exception

            End Try

            ' users_chat entries are indexed by position with the avatar name in element 0. Only
            ' the first match is removed, and the loop exits before the enumerator moves on.
            For Each newUser In users_chat
                If newUser(0) = AvatarName Then
                    users_chat.Remove(newUser)
                    Exit For
                End If
            Next

            cboWhisper.Items.Remove(AvatarName)

            ' WhisperCount and CountUsersAW run after the removals, so they see the updated lists
            ' and counters.
            WhisperCount()

            ' The same bracket rule used for the message decides which counter drops. One counter
            ' is decremented even when no users_aw record matched.
            If AvatarName.Contains("[") Then
                int_botsAW -= 1
            Else
                int_citsAW -= 1
            End If

            CountUsersAW()

        Catch ex As InstanceAttributeException
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error!")
        End Try
    End Sub

    ''' <summary>
    ''' Builds or removes the first HUD text line for one session, with frmHUD.txtHUD1 used to
    ''' measure the text width.
    ''' </summary>
    Private Sub HUDCreate1(ByVal session As Integer, ByVal show As Boolean)
        Try
            ' With no text, the element is destroyed instead, using the same ID expression as the
            ' create path.
            If TextHUD1 <> Nothing Then
                Dim myWidth1 As Double = CalculateTheWidth(frmHUD.txtHUD1, TextHUD1)
                Dim myHeight1 As Double = ArialTextWidth(TextHUD1)
                Dim myHeight3 As Double = CalculateTheHeight(frmHUD.txtHUD1, TextHUD1)

                ' All attributes are set on the shared greeterAW instance and read by HudCreate.
                ' Every one must be set before that call, and no other HUD call may change them in
                ' between.
                greeterAW.Attributes.HudElementType = HudType.Text
                greeterAW.Attributes.HudElementText = TextHUD1
                greeterAW.Attributes.HudElementId = HUD_ID & 601
                greeterAW.Attributes.HudElementSession = session
                greeterAW.Attributes.HudElementOrigin = HudOrigin.BottomRight
                greeterAW.Attributes.HudElementOpacity = HUDTextTransparency
                ' X is the negated width plus offset from the bottom-right origin. For example, a
                ' width of 100 and HUDTextOffset 4 give X = -104.
                greeterAW.Attributes.HudElementX = -(myWidth1 + HUDTextOffset)
                greeterAW.Attributes.HudElementY = -(50 + HUDSizeHeight + HUDTextSpace + HUDTextOffset)
                greeterAW.Attributes.HudElementZ = 1
                ' One of four fixed flag values is chosen by two switches: whether this line's
                ' coords text is set, and whether flashing is on. HUDCreate2 to 4 use the same
                ' four values.
                If TextHUDcoords1 <> Nothing Then
                    If FlashHUD1 Then
                        greeterAW.Attributes.HudElementFlags = 273
                    Else
                        greeterAW.Attributes.HudElementFlags = 17
                    End If
                Else
                    If FlashHUD1 Then
                        greeterAW.Attributes.HudElementFlags = 272
                    Else
                        greeterAW.Attributes.HudElementFlags = 16
                    End If
                End If
                greeterAW.Attributes.HudElementColor = HUDColor1
                ' With show off, the element is still sent, at zero size, rather than destroyed.
                If show Then
                    greeterAW.Attributes.HudElementSizeX = myWidth1
                    greeterAW.Attributes.HudElementSizeY = 20 + HUDSizeHeight
                Else
                    greeterAW.Attributes.HudElementSizeX = 0
                    greeterAW.Attributes.HudElementSizeY = 0
                End If
                greeterAW.HudCreate()
            Else
                greeterAW.HudDestroy(session, HUD_ID & 601)
            End If
        Catch ex As Exception
            ' Errors go to frmHUD's error log with the routine name and are not rethrown, so a
            ' failed line does not stop the caller.
            frmHUD.WriteLog("Error_Log.txt", "HudCreate1 - " & ex.Message)
        End Try
    End Sub

    Private Sub HUDCreate2(ByVal session As Integer, ByVal show As Boolean)
        Try
            If TextHUD2 <> Nothing Then
                Dim myWidth2 As Double = CalculateTheWidth(frmHUD.txtHUD2, TextHUD2)
                greeterAW.Attributes.HudElementType = HudType.Text
                greeterAW.Attributes.HudElementText = TextHUD2
                greeterAW.Attributes.HudElementId = HUD_ID & 602
                greeterAW.Attributes.HudElementSession = session
                greeterAW.Attributes.HudElementOrigin = HudOrigin.BottomRight
                greeterAW.Attributes.HudElementOpacity = HUDTextTransparency
                greeterAW.Attributes.HudElementX = -(myWidth2 + HUDTextOffset)
                greeterAW.Attributes.HudElementY = -(70 + HUDSizeHeight + (HUDTextSpace * 2) + HUDTextOffset)
                greeterAW.Attributes.HudElementZ = 1
                If TextHUDcoords2 <> Nothing Then
                    If FlashHUD2 Then
                        greeterAW.Attributes.HudElementFlags = 273
                    Else
                        greeterAW.Attributes.HudElementFlags = 17
                    End If
                Else
                    If FlashHUD2 Then
                        greeterAW.Attributes.HudElementFlags = 272
                    Else
                        greeterAW.Attributes.HudElementFlags = 16
                    End If
                End If
                greeterAW.Attributes.HudElementColor = HUDColor2
                If show Then
                    greeterAW.Attributes.HudElementSizeX = myWidth2
                    greeterAW.Attributes.HudElementSizeY = 20 + HUDSizeHeight
                Else
                    greeterAW.Attributes.HudElementSizeX = 0
                    greeterAW.Attributes.HudElementSizeY = 0
                End If
                greeterAW.HudCreate()
            Else
                greeterAW.HudDestroy(session, HUD_ID & 602)
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreate2 - " & ex.Message)
        End Try
    End Sub

    Private Sub HUDCreate3(ByVal session As Integer, ByVal show As Boolean)
        Try
            If TextHUD3 <> Nothing Then
                Dim myWidth3 As Double = CalculateTheWidth(frmHUD.txtHUD3, TextHUD3)
                greeterAW.Attributes.HudElementType = HudType.Text
                greeterAW.Attributes.HudElementText = TextHUD3
                greeterAW.Attributes.HudElementId = HUD_ID & 603
                greeterAW.Attributes.HudElementSession = session
                greeterAW.Attributes.HudElementOrigin = HudOrigin.BottomRight
                greeterAW.Attributes.HudElementOpacity = HUDTextTransparency
                greeterAW.Attributes.HudElementX = -(myWidth3 + HUDTextOffset)
                ' The base of 90 and tripled spacing give the third slot. The extra parentheses do
                ' not change the sum; with the example values, Y = -(90+10+15+4) = -119.
                greeterAW.Attributes.HudElementY = -(90 + HUDSizeHeight + ((HUDTextSpace * 3) + HUDTextOffset))
                greeterAW.Attributes.HudElementZ = 1
                If TextHUDcoords3 <> Nothing Then
                    If FlashHUD3 Then
                        greeterAW.Attributes.HudElementFlags = 273
                    Else
                        greeterAW.Attributes.HudElementFlags = 17
                    End If
                Else
                    If FlashHUD3 Then
                        greeterAW.Attributes.HudElementFlags = 272
                    Else
                        greeterAW.Attributes.HudElementFlags = 16
                    End If
                End If
                greeterAW.Attributes.HudElementColor = HUDColor3
                If show Then
                    greeterAW.Attributes.HudElementSizeX = myWidth3
                    greeterAW.Attributes.HudElementSizeY = 20 + HUDSizeHeight
                Else
                    greeterAW.Attributes.HudElementSizeX = 0
                    greeterAW.Attributes.HudElementSizeY = 0
                End If
                greeterAW.HudCreate()
            Else
                greeterAW.HudDestroy(session, HUD_ID & 603)
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreate3 - " & ex.Message)
        End Try
    End Sub
    Private Sub HUDCreate4(ByVal session As Integer, ByVal show As Boolean)
        Try
            If TextHUD4 <> Nothing Then
                Dim myWidth4 As Double = CalculateTheWidth(frmHUD.txtHUD4, TextHUD4)
                greeterAW.Attributes.HudElementType = HudType.Text
                greeterAW.Attributes.HudElementText = TextHUD4
                greeterAW.Attributes.HudElementId = HUD_ID & 604
                greeterAW.Attributes.HudElementSession = session
                greeterAW.Attributes.HudElementOrigin = HudOrigin.BottomRight
                greeterAW.Attributes.HudElementOpacity = HUDTextTransparency
                greeterAW.Attributes.HudElementX = -(myWidth4 + HUDTextOffset)
                ' The base of 110 and quadrupled spacing give the fourth slot. With the example
                ' values, Y = -(110+10+20+4) = -144, again 25 beyond the line before.
                greeterAW.Attributes.HudElementY = -(110 + HUDSizeHeight + (HUDTextSpace * 4) + HUDTextOffset)
                greeterAW.Attributes.HudElementZ = 1
                If TextHUDcoords4 <> Nothing Then
                    If FlashHUD4 Then
                        greeterAW.Attributes.HudElementFlags = 273
                    Else
                        greeterAW.Attributes.HudElementFlags = 17
                    End If
                Else
                    If FlashHUD4 Then
                        greeterAW.Attributes.HudElementFlags = 272
                    Else
                        greeterAW.Attributes.HudElementFlags = 16
                    End If
                End If
                greeterAW.Attributes.HudElementColor = HUDColor4
                If show Then
                    greeterAW.Attributes.HudElementSizeX = myWidth4
                    greeterAW.Attributes.HudElementSizeY = 20 + HUDSizeHeight
                Else
                    greeterAW.Attributes.HudElementSizeX = 0
                    greeterAW.Attributes.HudElementSizeY = 0
                End If
                greeterAW.HudCreate()
            Else
                greeterAW.HudDestroy(session, HUD_ID & 604)
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreate4 - " & ex.Message)
        End Try
    End Sub
End Class
