' Runs the chat and console side of an AW bot window. Conference chat is relayed among the entries
' in frmConference.conf_users, incoming console messages are drawn into the txtAW rich text box
' with their own color and style, and alert rules can mark matches. Universe and world welcome
' messages are shown once per change, the bot's position goes into the title bar, and teleport
' names are loaded from a text file. Every write to txtAW follows the same steps: move
' SelectionStart to the end, set the style, then set SelectedText so that only the new text takes
' that style.
Imports System.Threading
Imports System.IO
Imports System.Net.Sockets
Imports System.Drawing.Imaging
Imports Newtonsoft.Json
Imports Newtonsoft
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.ServiceModel
Imports AutoUpdate

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the speaker's session in users_aw, where field 0 is a name and field 1 a session.
    ''' If name is empty, every entry matches, so the first entry supplies the session. The method
    ''' then handles the users command, an anonymous broadcast, or relays a named member's line to
    ''' all other members.
    ''' </summary>
    Public Sub Conf_Chat(ByVal name As String, ByVal chat As String)
        Dim sess As Integer
        For Each user As String() In users_aw
            If name = "" Or user(0) = name Then
                sess = CInt(user(1))
                ' The users command answers only the requester and ends the method, so the command
                ' text is not relayed to anyone else.
                If chat.ToLower = "users" Then
                    Dim str_send As String
                    For Each user2 As String() In frmConference.conf_users
                        Dim str_user As String() = user2
                        ' Conference slots without a name are skipped, so they leave no empty item
                        ' in the list.
                        If str_user(0) = Nothing Then Continue For
                        str_send = str_send & str_user(0) & ", "
                    Next
                    ' Drops the trailing separator, so "Ann, Bob, " becomes "Ann, Bob". If no
                    ' names were collected, the empty result is sent as it is.
                    If Not String.IsNullOrEmpty(str_send) Then str_send = str_send.Substring(0, str_send.Length - 2)
                    ' In the global context the reply goes out as a plain console message in the
                    ' conference color. Otherwise it is whispered to the same session.
                    If bol_InGlobal = True Then
                        greeterAW.SetInt(AW.Attributes.ConsoleBold, 0)
                        greeterAW.SetInt(AW.Attributes.ConsoleItalics, 0)
                        greeterAW.Attributes.ConsoleColor = Color.FromArgb(CInt(frmConference.ConfColor))
                        greeterAW.SetString(AW.Attributes.ConsoleMessage, "Users connected to the conference are: " & str_send)
                        greeterAW.ConsoleMessage(sess)
                    Else
                        greeterAW.Whisper(sess, "Users connected to the conference are: " & str_send)
                    End If
                    Exit Sub
                End If
                ' A line with no speaker name is echoed locally in red, then whispered unchanged
                ' to every conference slot that has a session. The method exits after the first
                ' users_aw entry, so the line goes out only once.
                If name = "" Then
                    txtAW.SelectionStart = Len(txtAW.Text) ' Move cursor to end of text in control.
                    txtAW.SelectionHangingIndent = 240
                    txtAW.SelectionColor = Color.Red '"#ff0000"
                    txtAW.SelectedText = name & vbTab
                    txtAW.SelectionStart = Len(txtAW.Text) ' Move cursor to end of text in control.
                    txtAW.SelectionHangingIndent = 240
                    txtAW.SelectionColor = Color.Red '"#ff0000"
                    txtAW.SelectedText = chat & vbCrLf
                    For Each user2 As String() In frmConference.conf_users
                        ' Slots with no session are skipped because there is nobody to whisper to.
                        If user2(1) = Nothing Then Continue For
                        If user2(0) <> name Then
                            greeterAW.Whisper(CInt(user2(1)), chat)
                        End If
                    Next
                    Exit Sub
                End If
                ' The line is echoed and relayed only if the sender is a listed conference member.
                ' A non-member's line is still written to the log below.
                For Each user2 As String() In frmConference.conf_users
                    If user2(0) = name Then
                        txtAW.SelectionStart = Len(txtAW.Text) ' Move cursor to end of text in control.
                        txtAW.SelectionHangingIndent = 240
                        txtAW.SelectionColor = Color.Red '"#ff0000"
                        txtAW.SelectedText = name & vbTab
                        txtAW.SelectionStart = Len(txtAW.Text) ' Move cursor to end of text in control.
                        txtAW.SelectionHangingIndent = 240
                        txtAW.SelectionColor = Color.Red '"#ff0000"
                        txtAW.SelectedText = chat & vbCrLf
                        For Each user3 As String() In frmConference.conf_users
                            If user3(1) = Nothing Then Continue For
                            ' The sender is left out, so people do not receive their own line
                            ' back.
                            If user3(0) <> name Then
                                If bol_InGlobal Then
                                    greeterAW.Attributes.ConsoleBold = False
                                    greeterAW.Attributes.ConsoleItalics = False
                                    greeterAW.Attributes.ConsoleColor = Color.FromArgb(CInt(frmConference.ConfColor))
                                    ' The console form is "botname:<tab>sender:  text". That tab
                                    ' pattern also triggers the speak sound in
                                    ' AW_EventConsoleMessage.
                                    greeterAW.Attributes.ConsoleMessage = bot_name & ":" & vbTab & name & ":  " & chat
                                    greeterAW.ConsoleMessage(CInt(user3(1)))
                                Else
                                    greeterAW.Whisper(CInt(user3(1)), (name & ":  " & chat))
                                End If
                            End If
                        Next
                    End If
                Next
                ' Logging happens for every users_aw entry that reaches this point, whether or not
                ' the sender was relayed.
                WriteLog(" ***conference***  " & name & ":" & vbTab & chat, True)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Turns one console event into styled text in txtAW, writes it to the log, then checks it
    ''' against the alert rules.
    ''' </summary>
    Public Sub AW_EventConsoleMessage(ByVal cit As AW.IInstance)
        Dim font_italic As Font = New Font(txtAW.Font, FontStyle.Italic)
        Dim font_bold As Font = New Font(txtAW.Font, FontStyle.Bold)
        Dim consoleText As String = cit.GetString(AW.Attributes.ConsoleMessage)
        Dim consoleTextRed As Integer = cit.GetInt(AW.Attributes.ConsoleRed)
        Dim consoleTextGreen As Integer = cit.GetInt(AW.Attributes.ConsoleGreen)
        Dim consoleTextBlue As Integer = cit.GetInt(AW.Attributes.ConsoleBlue)
        Dim opt As Boolean = cit.GetBool(AW.Attributes.ConsoleItalics)
        Dim oBold As Boolean = cit.Attributes.ConsoleBold
        ' The red, green and blue values sent with the event become the text color. Alpha defaults
        ' to opaque.
        Dim consoleTextColor As Color = Color.FromArgb(consoleTextRed, consoleTextGreen, consoleTextBlue)
        Try
            If bolSpeakSoundGlobal = True Then
                ' A colon followed by a tab marks a spoken chat line, so only those lines play the
                ' sound. A missing or unplayable file is ignored by the empty Catch.
                If consoleText.Contains(":" & vbTab) Then
                    Dim wav As New System.Media.SoundPlayer()
                    wav.SoundLocation = Application.StartupPath & "\sounds\Speak.wav"
                    wav.Load()
                    wav.Play()
                End If
            End If
        Catch ex As Exception
        End Try
        txtAW.SelectionStart = Len(txtAW.Text) ' Move cursor to end of text in control.
        txtAW.SelectionHangingIndent = 120
        txtAW.SelectionColor = consoleTextColor
        If opt Then
            txtAW.SelectionFont = font_italic
        End If
        If oBold Then
            ' Bold is added to the font already selected, so a message that is both italic and
            ' bold keeps both styles.
            Dim regularWithBold As New Font(txtAW.SelectionFont, txtAW.SelectionFont.Style Or FontStyle.Bold)
            txtAW.SelectionFont = regularWithBold
        End If
        txtAW.AppendText(consoleText & vbCrLf)
        WriteLog(consoleText, True)
        If bolAlerts Then
            ' Each alert row holds a kind in field 0, a text in field 1 and an exact-match flag in
            ' field 2. Only rows of kind "Chat Text" are acted on, and every comparison ignores
            ' case.
            For Each str_Alerts As String() In AlertsArr
                ' When the flag is "True", only an exact match alerts. If the text differs, the
                ' contains test in the ElseIf is never reached.
                If str_Alerts(2) = "True" Then
                    If str_Alerts(0) = "Chat Text" And consoleText.ToLower = str_Alerts(1).ToLower Then
                        If bolAlertsSound = True Then
                            ' Timer2 is only switched on here; whatever sound it drives runs from
                            ' its own tick handler.
                            Timer2.Enabled = True
                        End If
                        txtAW.SelectionStart = Len(txtAW.Text)
                        txtAW.SelectionHangingIndent = 240
                        txtAW.SelectionColor = Color.Red '"#ff0000"
                        txtAW.SelectionFont = font_bold
                        ' The matched text is framed between two bold red banner lines so it
                        ' stands out in the scrollback.
                        txtAW.SelectedText = vbTab & "//////////////////////////////////////////////////////////////////////////////////////////" + vbCrLf
                        txtAW.SelectionStart = Len(txtAW.Text)
                        txtAW.SelectionHangingIndent = 240
                        txtAW.SelectionColor = Color.Red '"#ff0000"
                        txtAW.SelectionFont = font_bold
                        txtAW.SelectedText = vbTab & consoleText & vbCrLf
                        txtAW.SelectionStart = Len(txtAW.Text)
                        txtAW.SelectionHangingIndent = 240
                        txtAW.SelectionColor = Color.Red '"#ff0000"
                        txtAW.SelectionFont = font_bold
                        txtAW.SelectedText = vbTab & "//////////////////////////////////////////////////////////////////////////////////////////" + vbCrLf
                        If bolAlertsBalloon = True Then
                            NotifyIcon1.Icon = My.Resources.EARTH
                            NotifyIcon1.Visible = True
                            ' The balloon is requested for 30000 ms; Windows may show it for a
                            ' shorter time.
                            NotifyIcon1.ShowBalloonTip(30000, "Alert on Global Chat", vbCrLf & consoleText, ToolTipIcon.Warning)
                        End If
                    End If
                ElseIf str_Alerts(0) = "Chat Text" And consoleText.ToLower.Contains(str_Alerts(1).ToLower) Then
                    If bolAlertsSound = True Then
                        Timer2.Enabled = True
                    End If
                    txtAW.SelectionStart = Len(txtAW.Text)
                    txtAW.SelectionHangingIndent = 240
                    txtAW.SelectionColor = Color.Red '"#ff0000"
                    txtAW.SelectionFont = font_bold
                    txtAW.SelectedText = vbTab & "//////////////////////////////////////////////////////////////////////////////////////////" + vbCrLf
                    txtAW.SelectionStart = Len(txtAW.Text)
                    txtAW.SelectionHangingIndent = 240
                    txtAW.SelectionColor = Color.Red '"#ff0000"
                    txtAW.SelectionFont = font_bold
                    txtAW.SelectedText = vbTab & consoleText & vbCrLf
                    txtAW.SelectionStart = Len(txtAW.Text)
                    txtAW.SelectionHangingIndent = 240
                    txtAW.SelectionColor = Color.Red '"#ff0000"
                    txtAW.SelectionFont = font_bold
                    txtAW.SelectedText = vbTab & "//////////////////////////////////////////////////////////////////////////////////////////" + vbCrLf
                    If bolAlertsBalloon = True Then
                        NotifyIcon1.Icon = My.Resources.EARTH
                        NotifyIcon1.Visible = True
                        NotifyIcon1.ShowBalloonTip(30000, "Alert on Global Chat", vbCrLf & consoleText, ToolTipIcon.Warning)
                    End If
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Shows the universe welcome message only when it differs from LastMessageUni, so repeated
    ''' attribute events do not print it again.
    ''' </summary>
    Public Sub AW_EventUniverseAttributes(ByVal sender As AW.IInstance)
        Dim tmp As String
        tmp = Nothing
        tmp = greeterAW.Attributes.UniverseWelcomeMessage
        If tmp <> LastMessageUni Then
            LastMessageUni = tmp
            txtAW.SelectionStart = Len(txtAW.Text) ' Move cursor to end of text in control.
            txtAW.SelectionHangingIndent = 120
            txtAW.SelectionColor = Color.Green
            txtAW.SelectedText = "Immigration Officer:" & vbTab
            txtAW.SelectedText = tmp & vbCrLf
            WriteLog("Immigration Officer: " & tmp, False)
        End If
    End Sub
    ''' <summary>
    ''' Loads the attributes form once, only if it is open and not yet loaded. It then shows the
    ''' world welcome message if it differs from LastMessageAW.
    ''' </summary>
    Public Sub AW_EventWorldAttributes(ByVal sender As AW.IInstance)
        Dim tmp As String
        If frmAttributes.Visible Then
            If frmAttributes.bol_LoadedAttributes = False Then frmAttributes.GetAttributes()
        End If
        tmp = greeterAW.GetString(AW.Attributes.WorldWelcomeMessage)
        If tmp <> LastMessageAW Then
            LastMessageAW = tmp
            txtAW.SelectionStart = Len(txtAW.Text) ' Move cursor to end of text in control.
            txtAW.SelectionColor = Color.Green
            txtAW.SelectionHangingIndent = 120
            txtAW.SelectedText = "Immigration Officer:" & vbTab
            txtAW.SelectedText = tmp & vbCrLf
            WriteLog("Immigration Officer: " & tmp, True)
        End If
    End Sub
    ''' <summary>
    ''' Reloads the attributes form on each added object, but only while that form is visible.
    ''' </summary>
    Public Sub AW_EventObjectAdded(ByVal sender As AW.Instance)
        If frmAttributes.Visible Then
            frmAttributes.GetAttributes()
        End If
    End Sub
    ''' <summary>
    ''' Builds the title bar text from the bot's position and saves the formatted parts in curr_z,
    ''' curr_x, curr_y and curr_yaw.
    ''' </summary>
    Public Sub WhereAmI()
        Dim str_z As String
        Dim str_x As String
        Dim str_y As String
        Dim str_yaw As String
        Dim str_current As String
        ' When invisible in the global context, only the world name is shown, and the saved
        ' position fields keep their old values.
        If bol_InGlobal = True And bol_GlobalInvisible = True Then
            str_current = greeterAW.GetString(AW.Attributes.WorldName)
            Me.Text = "JABB_Lite invisible in " & str_current
            Exit Sub
        End If
        Try
            Dim dblz As Double
            Dim dblx As Double
            Dim dbly As Double
            ' Raw coordinates are divided by 1000. Z becomes north/south, X becomes east/west, and
            ' Y becomes altitude. Yaw is divided by 10 and rounded by CInt.
            dbly = greeterAW.GetInt(AW.Attributes.MyZ) / 1000
            dblx = greeterAW.GetInt(AW.Attributes.MyX) / 1000
            dblz = greeterAW.GetInt(AW.Attributes.MyY) / 1000
            Dim sess_yaw As Integer = CInt(greeterAW.Attributes.MyYaw / 10)
            ' Format returns a string, and assigning it back to a Double drops trailing zeros. For
            ' example, MyZ = -12500 gives -12.5, then "-12.50", then -12.5, which finally shows as
            ' "12.5S".
            dbly = Format(dbly, "0.00")
            dblx = Format(dblx, "0.00")
            dblz = Format(dblz, "0.00")
            If dbly < 0 Then
                Dim dblz2 As Double = dbly * (-1)
                ' The en-US culture makes the decimal separator always a point, whatever the
                ' machine's locale is.
                str_z = dblz2.ToString(New System.Globalization.CultureInfo("en-US", False)) & "S"
            Else
                str_z = dbly.ToString(New System.Globalization.CultureInfo("en-US", False)) & "N"
            End If
            ' Negative X is labeled east and zero or positive X is labeled west, so MyX = 3000
            ' shows as "3W".
            If dblx < 0 Then
                Dim dblx2 As Double = dblx * (-1)
                str_x = dblx2.ToString(New System.Globalization.CultureInfo("en-US", False)) & "E"
            Else
                str_x = dblx.ToString(New System.Globalization.CultureInfo("en-US", False)) & "W"
            End If
            str_y = dblz.ToString(New System.Globalization.CultureInfo("en-US", False)) & "a"
            str_current = greeterAW.GetString(AW.Attributes.WorldName)
            For Each world In worlds
                ' Uses the name as spelled in worlds when its lowercase form equals the reported
                ' world name. If none matches, str_world keeps its previous value.
                If world(0).ToString.ToLower = str_current Then
                    str_world = world(0)
                    Exit For
                End If
            Next
            Me.Text = "JABB_Lite in " + str_world + " at " + str_z + " " + str_x + " " + str_y + " " + sess_yaw.ToString
            curr_z = str_z
            curr_x = str_x
            curr_y = str_y
            curr_yaw = sess_yaw.ToString
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the teleport list from Teleports.txt in the startup folder. Each line is split on
    ''' "|", and field 5 becomes the name added to both this form's combo and the login form's
    ''' combo.
    ''' </summary>
    Public Sub LoadTeleports()
        cboTeleports.Items.Clear()
        If File.Exists(Application.StartupPath & "\Teleports.txt") Then
            ' The True argument lets the reader detect the file's encoding from a byte order mark.
            Dim SR As New StreamReader(Application.StartupPath & "\Teleports.txt", True)
            Dim str_line As String = ""
            Dim arr As New ArrayList

            ' All lines are read and the file is closed before any combo is filled.
            Do
                str_line = SR.ReadLine
                If Not str_line Is Nothing Then
                    arr.Add(str_line.Split("|"))
                End If
            Loop Until str_line Is Nothing
            SR.Close()
            For Each tel In arr
                cboTeleports.Items.Add(tel(5).ToString)
                LoginForm1.cboTeleports.Items.Add(tel(5).ToString)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Replaces each character of strUnwanted, one at a time, with strRepl using a case-sensitive
    ''' compare. For example, "a-b_c" with "-_" and " " gives "a b c". Because strText is ByRef, the
    ''' caller's variable is changed as well. An empty strUnwanted returns the text unchanged.
    ''' </summary>
    Public Function ReplaceCharacters(ByRef strText As String, ByRef strUnwanted As String, ByRef strRepl As String) As String
        Dim i As Integer
        Dim intLenUnwanted As Integer
        intLenUnwanted = Len(strUnwanted)

        For i = 1 To intLenUnwanted
            strText = Replace(strText, Mid(strUnwanted, i, 1), strRepl, , , vbBinaryCompare)
        Next i
        ReplaceCharacters = strText
    End Function
End Class
