' Partial form code that looks up and records avatar IP addresses, raises IP alerts, and runs the
' main periodic timer. When the SDK reports an address, AW_OnCallbackAddress turns the integer
' attribute into dotted text and writes it into the matching users_aw row. It then optionally
' shows it in txtAW, whispers it, appends it to the UniDB file and IPArray, and checks it against
' AlertsArr. Timer1_Tick runs on every tick and works through independent steps in order:
' reconnect, HUD save and pruning, the users database refresh, delayed HUD drawing and a timed
' message. Each step keeps its own due time, so most ticks do little.
#Region "Imports"

Imports System.Math
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Media
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.ServiceModel
Imports AW
Imports AW.Interop

Imports System.ServiceModel.Security
Imports Newtonsoft.Json

Imports System.IO.Compression
Imports Ionic.Zip
Imports System.Net.Sockets
Imports System.Text

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Universe / host

    'Users database check

    'BOOLEANS

#Region "CallBacks"

    ''' <summary>
    ''' Handles the address result for one avatar. The session is read from sender's attributes and
    ''' compared with field 1 of each users_aw row. Each step below stores into or reads from that
    ''' row, so its field positions must match how users_aw is built elsewhere.
    ''' </summary>
    Public Sub AW_OnCallbackAddress(ByVal sender As AW.IInstance, ByVal [error] As AW.Result) 'IPtest_AW
        Dim alertFont = New Drawing.Font(Me.txtAW.Font, FontStyle.Bold)

        ' Identifies which users_aw row this address belongs to.
        Dim ipsess As Integer = sender.Attributes.AvatarSession

        Dim myIP As String

        ' 216 - IP address
        Dim scaleip = BitConverter.GetBytes(sender.GetInt(CType(216, AW.Attributes)))
        Dim first As String = CStr(scaleip(0)) 'zero needs ascii
        Dim second As String = CStr(scaleip(1))
        Dim third As String = CStr(scaleip(2))
        Dim fourth As String = CStr(scaleip(3))
        myIP = first & "." & second & "." & third & "." & fourth
        ' An all-zero result is turned into Nothing, so the display, geo lookup and alert checks
        ' below are skipped for this avatar.
        If myIP = "0.0.0.0" Then
            myIP = Nothing
        End If

        Try
            ' Row layout as used here: 0 name, 1 session, 2 IP, 3 notes, 4 date, 7 geo text. Rows
            ' are string arrays, so the writes to g(2) and g(7) update the shared users_aw entry
            ' in place.
            For Each g As String() In users_aw
                If g(1) = ipsess Then
                    Dim name As String = g(0)
                    Dim addNotes As String = g(3)
                    Dim addDate As String = g(4)

                    Dim loginTime As String = g(1)
                    Dim geoCountry As String
                    Dim geo As String

                    If myIP <> Nothing Then
                        ' GeoLocation is called only when GeoIP is on. When it is off, geo stays
                        ' Nothing, and so do g(7) and the country used in whispers.
                        If GeoIP = True Then
                            geo = GeoLocation(myIP)
                            g(7) = geo
                        End If

                        g(2) = myIP.ToString() 'assing the current ip
                        g(7) = geo

                        If bolShowIP = True Then
                            If GeoIP = True Then
                                ' The geo text is split on "|" and only the first piece is kept as
                                ' the country. For example, "DE|Berlin" shows as "(DE)".
                                geoCountry = geo.Split(CType("|", Char()))(0)

                                ' Appends coloured text to the rich text box. The caret is moved
                                ' to the end, and each SelectedText assignment then inserts text
                                ' in the colour set just before it.
                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectionColor = Drawing.Color.Red
                                txtAW.SelectedText = ControlChars.Tab & "IP for " & g(0) & ":  "
                                txtAW.SelectionColor = Drawing.Color.Blue
                                txtAW.SelectedText = g(2)
                                txtAW.SelectionColor = Drawing.Color.Red
                                txtAW.SelectedText = " (" & geoCountry & ")" & ControlChars.CrLf
                                WriteLog(ControlChars.Tab & "IP for " & g(0) & ":  " & g(2) & " (" & geoCountry & ")", False)
                            Else
                                txtAW.SelectionStart = Len(txtAW.Text)

                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectionColor = Drawing.Color.Red
                                txtAW.SelectedText = ControlChars.Tab & "IP for " & g(0) & ":  "
                                txtAW.SelectionColor = Drawing.Color.Blue
                                txtAW.SelectedText = g(2) & ControlChars.CrLf

                                WriteLog(ControlChars.Tab & "IP for " & g(0) & ":  " & g(2), False)
                            End If

                        End If
                    End If

                    ' The IP is whispered only when user equals 911 and bolIPWhisperPK is set, to
                    ' each of int_PKcit and int_PK that is nonzero.
                    If user = 911 Then
                        If bolIPWhisperPK = True Then
                            If int_PKcit <> 0 Then
                                greeterAW.Whisper(int_PKcit, "IP for " & g(0) & ":  " & "(" & g(2) & ")" & " - " & geoCountry)
                            End If
                            If int_PK <> 0 Then
                                greeterAW.Whisper(int_PK, "IP for " & g(0) & ":  " & "(" & g(2) & ")" & " - " & geoCountry)
                            End If
                        End If
                    End If

                    If bol_AddToDB = True Then
                        ' Names starting with "[" are stored with field 4 as the third column.
                        ' Other names use field 3. The same field is passed to IPinDB, so the
                        ' duplicate check matches what would be written.
                        If name.StartsWith("[") Then
                            'add to the ips database
                            If Not IPinDB(g(0), g(2), g(4)) Then '.add to ips.txt(UniDB)
                                Dim writer As New StreamWriter(Application.StartupPath & "\" & UniDB, True)
                                ' Builds "name|ip|extra|yyyy-MM-dd|", with month and day
                                ' zero-padded by Format. The trailing "|" means Split returns five
                                ' fields, the last one empty.
                                Dim parse As String = name & "|" & myIP & "|" & addDate & "|" &
                                    System.DateTime.Today.Year & "-" &
                                    Format(System.DateTime.Today.Month, "00") & "-" &
                                    Format(System.DateTime.Today.Day, "00") & "|"

                                writer.WriteLine(parse)
                                writer.Close()
                                ' The same record is added to IPArray in memory, so later lookups
                                ' see it without rereading the file.
                                IPArray.Add(parse.Split(CType("|", Char())))

                            End If
                        Else
                            If Not IPinDB(g(0), g(2), g(3)) Then
                                Dim writer As New StreamWriter(Application.StartupPath & "\" & UniDB, True)
                                Dim parse As String = name & "|" & myIP & "|" & addNotes & "|" &
                                    System.DateTime.Today.Year & "-" &
                                    Format(System.DateTime.Today.Month, "00") & "-" &
                                    Format(System.DateTime.Today.Day, "00") & "|"

                                writer.WriteLine(parse)
                                writer.Close()
                                IPArray.Add(parse.Split(CType("|", Char())))

                            End If
                        End If
                    End If

                    ' print Alert on IP
                    If bolAlerts = True Then
                        For Each h As String() In AlertsArr
                            If myIP <> Nothing Then
                                If h(0) = "IP Address" And myIP.ToString().StartsWith(h(1)) Then
                                    If bolAlertsSound = True Then
                                        ' Turning Timer2 on is the only sound-related step here.
                                        ' Its handler plays or stops whatever alert it uses.
                                        Timer2.Enabled = True
                                    End If
                                    txtAW.SelectionStart = Len(txtAW.Text)
                                    txtAW.SelectionHangingIndent = 240
                                    txtAW.SelectionColor = Drawing.Color.Red
                                    txtAW.SelectionFont = alertFont
                                    'bold it
                                    txtAW.SelectedText = ControlChars.Tab & "//////////////////////////////////////////////////////////////////////////////////////////" & ControlChars.CrLf
                                    txtAW.SelectionStart = Len(txtAW.Text)
                                    txtAW.SelectionHangingIndent = 240
                                    txtAW.SelectionColor = Drawing.Color.Red
                                    txtAW.SelectionFont = alertFont
                                    txtAW.SelectedText = ControlChars.Tab & "Alert on IP Address: " & myIP.ToString & " , Name: " & name & ", Notes: " & h(3) & ControlChars.CrLf
                                    txtAW.SelectionStart = Len(txtAW.Text)
                                    txtAW.SelectionHangingIndent = 240
                                    txtAW.SelectionColor = Drawing.Color.Red
                                    txtAW.SelectionFont = alertFont
                                    txtAW.SelectedText = ControlChars.Tab & "//////////////////////////////////////////////////////////////////////////////////////////" & ControlChars.CrLf

                                    WriteLog("---------------------------------------------------------------------------", False)
                                    WriteLog("Alert on IP Address: " & myIP.ToString & " , Name: " & name & ", Notes: " & h(3), True)
                                    WriteLog("---------------------------------------------------------------------------", False)

                                    If bolAlertsBalloon = True Then
                                        NotifyIcon1.Icon = My.Resources.Resources.EARTH
                                        NotifyIcon1.Visible = True
                                        NotifyIcon1.ShowBalloonTip(30000, "Alert on IP Address", vbCrLf & "IP: " & myIP.ToString & vbCrLf & "Name: " & name & vbCrLf & "Notes: " & h(3), ToolTipIcon.Warning)
                                    End If

                                    If ShowHUD = True Then
                                        EventsHUD("*** Alert on IP Address: " & myIP.ToString & " , Name: " & name & ", Notes: " & h(3))
                                    End If
                                End If
                            End If
                        Next
                        ' When alerts are on, the users_aw scan stops after the first row whose
                        ' session matches. When alerts are off, the scan goes on to later rows.
                        Exit For
                    End If
                End If

            Next
        Catch ex As Exception
            ' Any failure in the row handling, such as a short row or a missing geo text, is
            ' logged and ends processing for this callback.
            frmHUD.WriteLog("Error_Log.txt", "CallbackAddress - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the SDK for the address of a session and reads the same integer attribute back
    ''' synchronously. SDK error code 32 returns "" and 67 returns "N/A". Any other SDK error shows
    ''' a message box, and the function then returns Nothing.
    ''' </summary>
    Private Function get_addressAW(ByVal session As Integer) As String
        'http://www.activeworldcorp.com/forum/index.php/topic,12371.msg72815.html#msg72815
        Dim Current_IP As String
        Try

            ' Address must run first, because the value read on the next line is the instance
            ' attribute that this call fills in.
            greeterAW.Address(session)
            Dim scaleip = BitConverter.GetBytes(greeterAW.GetInt(CType(216, AW.Attributes)))
            Dim first As String = CStr(scaleip(0)) 'zero needs ascii
            Dim second As String = CStr(scaleip(1))
            Dim third As String = CStr(scaleip(2))
            Dim fourth As String = CStr(scaleip(3))

            Current_IP = first & "." & second & "." & third & "." & fourth

        Catch ex As InstanceAttributeException
            If CType(ex, SDKWrapperException(Of InstanceAttributeException)).ErrorCode = 32 Then
                Current_IP = ""
            ElseIf CType(ex, SDKWrapperException(Of InstanceAttributeException)).ErrorCode = 67 Then
                Current_IP = "N/A"
            Else
                MsgBox(CType(ex, SDKWrapperException(Of InstanceAttributeException)).Message,, "Error!")

            End If
        End Try
        Return Current_IP
    End Function

    ''' <summary>
    ''' Each section has its own Try, so a failure in one step does not stop the later steps on the
    ''' same tick. Most sections are gated by a stored due time compared with Now.
    ''' </summary>
    Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim alertFont = New Drawing.Font(Me.txtAW.Font, FontStyle.Bold)


        '######################
        'CONNECT TO THE UNIVERSE
        '######################

        Try
            If bol_UniDisconnect = True Then
                ' Timeout is moved one minute ahead before trying, so reconnect attempts happen at
                ' most once a minute even if Enter_AW throws.
                If Timeout <= Now Then
                    Timeout = Now.AddMinutes(1)
                    LoginForm1.Enter_AW()  ' runs enter_universe
                    If bol_enteredAW = True Then
                        AWworld()
                    End If
                End If
            End If

        Catch
        End Try

        'save the hud users every 10 min so they get loaded when bot loaded so they are still hidden.

        Try
            If frmHUD.chkHUDenable.Checked Then
                If HUD_Save <= Now Then
                    ' The next due time is set before saving, so a failing save is retried ten
                    ' minutes later rather than on every tick.
                    HUD_Save = Now.AddMinutes(10)

                    SaveHUDusers()

                End If
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudSaveTimer - " & ex.Message.ToString)
        End Try

        'remove from hide list after int_HUDShow
        Try
            If int_HUDShow <> Nothing Then
                If HUD_remove < Date.Now Then
                    ' ToArray takes a copy, so entries can be removed from HUDusers while looping.
                    ' Field 1 of each entry is parsed as a date. With int_HUDShow 7, an entry
                    ' dated eight days ago is dropped.
                    For Each hUser In HUDusers.ToArray()
                        If CDate(hUser(1)).AddDays(int_HUDShow) < Date.Now Then
                            HUDusers.Remove(hUser)
                        End If
                    Next
                    ' Pruning runs at most every ten minutes, and only when int_HUDShow is
                    ' nonzero.
                    HUD_remove = Date.Now.AddMinutes(10)
                End If
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudSaveTimer - " & ex.Message.ToString)
        End Try

        'END SAVE HUD USERS 
        Dim waitfrm As New frmWait

        '######################
        'USERS DATABASE CHECK
        '######################
        Try
            ' The users database check runs only against the host and port compared here, only
            ' when enabled, and only after UsersCheck has passed.
            If UNIHost = "auth.activeworlds.com" And UNIPort = 6670 Then
                If bolNameDBUpdate = True Then
                    If UsersCheck < Date.Now Then
                        Dim setting As New JABB_Lite.QuickNDirtyXML.Settings()
                        ' The stored size of the last extracted download defaults to 0, so the
                        ' first check always finds a difference.
                        Dim usersdb As Integer = setting.GetSetting("Settings/UsersDBSize", 0)

                        ' The next check date is advanced and saved before any network work. A
                        ' failed request is therefore not retried until txt_NameDBDays have
                        ' passed.
                        UsersCheck = Now.AddDays(txt_NameDBDays)

                        setting.PutSetting("Settings/NameDBTime", UsersCheck)

                        Using client As New WebClient()
                        Dim fileSizeRequest As WebRequest = WebRequest.Create("https://userdb.example/aw/bots/Users.zip")
                        fileSizeRequest.Method = WebRequestMethods.Http.Get
                        ' Get the file size in Integer
                        Dim fileSize As Integer
                        ' Only the response's ContentLength is read to decide whether the remote
                        ' zip changed. A difference from the stored size is treated as a new
                        ' version.
                        Using fileSizeResponse As WebResponse = fileSizeRequest.GetResponse()
                            fileSize = fileSizeResponse.ContentLength
                        End Using
                        If fileSize <> usersdb Then
                            ' With automatic download on, the file is fetched and installed now.
                            ' Otherwise the menu item is shown and TimerBlink starts so the user
                            ' can update by hand.
                            If bolNameDBDownload = True Then

                                ' The wait form is shown and DoEvents lets it paint before the
                                ' blocking DownloadFile call.
                                waitfrm.Label1.Text = "Please wait while a new Users.txt file is downloading"
                                waitfrm.Show()
                                Application.DoEvents()


                                setting.PutSetting("Settings/NameDBTrue", 0) 'set True back to 0
                                client.DownloadFile("https://userdb.example/aw/bots/Users.zip", Application.StartupPath & "\" & "Users.zip")

                                ' ZipEntry.Extract() throws if the target file
                                ' already exists, so the old Users.txt has to be out of the way
                                ' before extracting.
                                If IO.File.Exists(Application.StartupPath & "\" & "Users.txt-old") = True Then
                                    IO.File.Delete(Application.StartupPath & "\" & "Users.txt-old")
                                End If

                                If IO.File.Exists(Application.StartupPath & "\" & "Users.txt") = True Then
                                    IO.File.Move(Application.StartupPath & "\" & "Users.txt", Application.StartupPath & "\" & "Users.txt-old")
                                End If

                                Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(Application.StartupPath & "\" & "Users.zip")
                                    Dim entry As ZipEntry
                                    Dim extractDir As String = Application.StartupPath
                                    For Each entry In zip
                                        ' Entries whose path resolves outside the startup
                                        ' folder are skipped. Extract(extractDir) writes to that
                                        ' folder.
                                        If EntryStaysInFolder(extractDir, entry.FileName) Then
                                            entry.Extract(extractDir)
                                        End If
                                    Next
                                End Using

                                ' The new size is stored after extraction, so if extraction fails
                                ' the next check sees a different size and downloads again.
                                setting.PutSetting("Settings/UsersDBSize", fileSize)

                                If IO.File.Exists(Application.StartupPath & "\" & "Users.txt-old") = True Then
                                    IO.File.Delete(Application.StartupPath & "\" & "Users.txt-old")
                                End If

                                If IO.File.Exists(Application.StartupPath & "\" & "Users.zip") = True Then
                                    IO.File.Delete(Application.StartupPath & "\" & "Users.zip")
                                End If

                                ' Users.txt is reloaded only after the old copy and the zip are
                                ' removed, so the arrays reflect the newly extracted file.
                                LoadUsersDBArr()

                                ' Stops the blinking prompt and hides the manual update item that
                                ' the no-download branch turns on.
                                TimerBlink.Enabled = False

                                HelpToolStripMenuItem.BackColor = Drawing.Color.Transparent
                                UpdateTheUserstxtFileToolStripMenuItem.Visible = False

                                txtAW.SelectionStart = Len(txtAW.Text)
                                txtAW.SelectionHangingIndent = 240
                                txtAW.SelectionColor = Drawing.Color.Red
                                txtAW.SelectedText = vbCrLf & "A new version of the ""citizen number / citizen name"" database has been downloaded!" & vbCrLf & vbCrLf

                                waitfrm.Close()

                            Else 'bolNameDBDownload = False
                                UpdateTheUserstxtFileToolStripMenuItem.Visible = True
                                TimerBlink.Enabled = True
                                setting.PutSetting("Settings/NameDBTrue", -1) 'set True back to -1

                            End If
                        End If
                        End Using
                    End If 'end users db check
                End If 'end bolNameDBUpdate
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            If Not IO.File.Exists(Application.StartupPath & "\" & "Users.txt") AndAlso IO.File.Exists(Application.StartupPath & "\" & "Users.txt-old") Then
                IO.File.Move(Application.StartupPath & "\" & "Users.txt-old", Application.StartupPath & "\" & "Users.txt")
            End If
            ' The wait form is closed on success and on this error path.
            waitfrm.Close()
        End Try
        ' The wait form is disposed on every path, including when no check ran and it was never
        ' shown.
        waitfrm.Dispose()


        '######################
        'HUD
        '######################
        Try
            ' bol_DelayHUD is set outside this file and is cleared here. The HUD is therefore
            ' drawn once per set, on the next tick after the flag goes up.
            If bol_DelayHUD = True Then
                'do hud stuff
                If HUDEnable = True Then

                    If bol_InGlobal = True Then
                        If HUDPictures = False Then
                            ' Text HUD and picture HUD are exclusive, chosen by HUDPictures. The
                            ' text path also builds the hide element, because its last argument is
                            ' True.
                            UpdateHUD(True, True, True, True, True, True, True, True, True, True, True)

                        Else
                            UpdateHUDPic(True, True, True, True, True, True, True, True, True, True)

                        End If

                    End If

                    bol_DelayHUD = False

                End If

                'only needed after entering a world
                hud_world = greeterAW.Attributes.WorldName
                ' The flag is cleared whether or not the HUD was drawn, so a disabled HUD does not
                ' retry every tick.
                bol_DelayHUD = False

            End If
        Catch
        End Try

        '######################
        'SEND MESS WITH TIMER
        '######################
        Try
            ' Runs only when timed messages are on and the interval in minutes is nonzero.
            If MessSendMess = True And MessSendMessMin <> Nothing Then
                ' TimeSendMess is moved forward only after a message is actually sent. An empty
                ' message therefore leaves it due, and the check repeats on every tick.
                If TimeSendMess < Now Then
                    Try
                        If MessSendMessMessage <> "" Then
                            If bol_InGlobal = True Then
                                ' The integer attributes set here, then the text in attribute 334,
                                ' make up the console message that ConsoleMessage(0) sends.
                                ' MessSendMessBotName adds "[bot_name]" and a tab before the text.
                                If MessSendMessRegular = False Then
                                    'flags
                                    greeterAW.SetInt(CType(332, AW.Attributes), 1)
                                Else
                                    greeterAW.SetInt(CType(332, AW.Attributes), 0)
                                End If
                                greeterAW.SetInt(CType(333, AW.Attributes), 0)
                                greeterAW.Attributes.ConsoleColor = MessSendMessColor
                                If MessSendMessBotName = True Then
                                    greeterAW.SetString(CType(334, AW.Attributes), "[" & bot_name & "]" & ControlChars.Tab & MessSendMessMessage)
                                Else
                                    greeterAW.SetString(CType(334, AW.Attributes), MessSendMessMessage)
                                End If

                                greeterAW.ConsoleMessage(0)

                                TimeSendMess = Now.AddMinutes(MessSendMessMin)
                            Else
                                ' When not in global mode, the message is spoken with Say instead
                                ' of sent as a console message.
                                greeterAW.Say(MessSendMessMessage)
                                TimeSendMess = Now.AddMinutes(MessSendMessMin)
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch
        End Try

        '########################################################
    End Sub

#End Region

    ''' <summary>
    ''' Writes HUDusers to HUD_Hide.txt as "name*date" lines, replacing the file. It then rereads
    ''' the file and rewrites it without duplicate lines, keeping the first occurrence of each line
    ''' in order.
    ''' </summary>
    Sub SaveHUDusers()
        Try
            Dim hudwrite As New StreamWriter(Application.StartupPath & "\" & "HUD_Hide.txt")

            For Each hUser In HUDusers

                ' Entries whose name is a lone line feed are skipped, so no blank record is
                ' written.
                If Not hUser(0) = vbLf Then

                    ' Trim applies to the whole joined line, so spaces at the start of the name or
                    ' the end of the date are removed.
                    hudwrite.WriteLine(Trim(hUser(0).ToString & "*" & hUser(1).ToString))
                    Application.DoEvents()
                End If
            Next

            hudwrite.Close()


            If File.Exists(Application.StartupPath & "\" & "HUD_Hide.txt") Then
                Dim HideHUD = File.ReadAllLines(Application.StartupPath & "\HUD_Hide.txt")
                ' Distinct compares whole lines. The same name with a different date stays as two
                ' lines.
                HideHUD = HideHUD.Distinct.ToArray

                File.WriteAllLines(Application.StartupPath & "\HUD_Hide.txt", HideHUD)
            End If

        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "SaveHudUsers - " & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if entryName, resolved against baseDir, lands inside baseDir. Any
    ''' exception from path handling counts as outside.
    ''' </summary>
    Private Shared Function EntryStaysInFolder(ByVal baseDir As String, ByVal entryName As String) As Boolean
        Try
            Dim root As String = Path.GetFullPath(baseDir)
            ' A trailing separator is added before the prefix test. Without it, a target under
            ' "C:\AppX" would pass a check against "C:\App".
            If Not root.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                root &= Path.DirectorySeparatorChar
            End If
            ' GetFullPath resolves ".." segments. With root "C:\App\", the entry "..\x.txt"
            ' becomes "C:\x.txt" and fails the test, while "sub\x.txt" becomes "C:\App\sub\x.txt"
            ' and passes.
            Dim target As String = Path.GetFullPath(Path.Combine(root, entryName))
            Return target.StartsWith(root, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

#Region "HUD"

    'just sets up the synatx for the hud when bot enters universe : bas_Hud
    Public Sub UpdateHUD(ByVal hud1 As Boolean, ByVal hud2 As Boolean, ByVal hud3 As Boolean, ByVal hud4 As Boolean, ByVal hud5 As Boolean, ByVal hud6 As Boolean, ByVal hud7 As Boolean, ByVal hud8 As Boolean, ByVal hud9 As Boolean, ByVal hud10 As Boolean, ByVal hud_hide As Boolean)

        ' Redraws the text HUD. It first removes the element whose ID is HUD_ID followed by the
        ' digits 656, then creates each enabled element for session 0.
        Try
            greeterAW.HudDestroy(0, HUD_ID & 656)

            If hud10 = True Then

                ' Elements are created from 10 down to 1, and the hide element is created last,
                ' with False as its second argument unlike the others.
                HUDCreate10(0, True)

            End If
            If hud9 = True Then

                HUDCreate9(0, True)

            End If
            If hud8 = True Then

                HUDCreate8(0, True)

            End If
            If hud7 = True Then

                HUDCreate7(0, True)

            End If
            If hud6 = True Then

                HUDCreate6(0, True)

            End If
            If hud5 = True Then

                HUDCreate5(0, True)

            End If
            If hud4 = True Then

                HUDCreate4(0, True)

            End If
            If hud3 = True Then

                HUDCreate3(0, True)

            End If
            If hud2 = True Then

                HUDCreate2(0, True)

            End If
            If hud1 = True Then

                HUDCreate1(0, True)

            End If
            If hud_hide = True Then

                HUDCreateHide(0, False)

            End If

        Catch ex As Exception
            ' A failure part way through leaves only the elements created so far. It is logged,
            ' not shown to the user.
            frmHUD.WriteLog("Error_Log.txt", "UpdateHud - " & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the picture HUD per avatar when enable_HUD is set. It first removes the element whose
    ''' ID is HUD_ID followed by 655, converted to Integer. Avatars named in HUDusers get only the
    ''' hide element, and every other avatar gets each enabled picture element.
    ''' </summary>
    Public Sub UpdateHUDPic(ByVal hud1 As Boolean, ByVal hud2 As Boolean, ByVal hud3 As Boolean, ByVal hud4 As Boolean, ByVal hud5 As Boolean, ByVal hud6 As Boolean, ByVal hud7 As Boolean, ByVal hud8 As Boolean, ByVal hud9 As Boolean, ByVal hud10 As Boolean)
        Dim citnum As String
        Try
            If enable_HUD = True Then
                greeterAW.HudDestroy(0, CInt(HUD_ID & 655))

                'Get citizen number for all avatars
                For Each u As String() In users_aw
                    ' citnum is field 1 of the users_aw row, the same field the address callback
                    ' compares with the session.
                    citnum = u(1)

                    Dim avname As String = Nothing
                    ' Names are matched exactly against field 0 of each HUDusers entry. Any match
                    ' sends the avatar to the hide branch.
                    For Each hAv In HUDusers
                        If u(0) = hAv(0) Then
                            avname = hAv(0)
                            Exit For
                        End If
                    Next

                    'if avname is not found create hud
                    If avname = Nothing Then
                        If hud1 = True Then

                            HUDCreatePic1(citnum, True)
                        End If
                        If hud2 = True Then

                            HUDCreatePic2(citnum, True)
                        End If
                        If hud3 = True Then

                            HUDCreatePic3(citnum, True)
                        End If
                        If hud4 = True Then

                            HUDCreatePic4(citnum, True)
                        End If
                        If hud5 = True Then

                            HUDCreatePic5(citnum, True)
                        End If
                        If hud6 = True Then

                            HUDCreatePic6(citnum, True)
                        End If
                        If hud7 = True Then

                            HUDCreatePic7(citnum, True)
                        End If
                        If hud8 = True Then

                            HUDCreatePic8(citnum, True)
                        End If
                        If hud9 = True Then

                            HUDCreatePic9(citnum, True)
                        End If
                        If hud10 = True Then

                            HUDCreatePic10(citnum, True)
                        End If

                    Else
                        'hide
                        HUDCreateHidePic(citnum)

                    End If

                Next
            End If
        Catch ex As Exception
            ' An exception ends the loop, so avatars after the failing one get no HUD on this
            ' call.
            frmHUD.WriteLog("Error_Log.txt", "UpdateHudPics - " & ex.Message)

        End Try

    End Sub

#End Region

End Class
