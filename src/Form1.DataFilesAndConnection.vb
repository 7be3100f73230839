' Loads pipe- or space-delimited text files from the startup folder into the form's shared lists,
' probes the login server over TCP, and handles the bot's world and universe connect and
' disconnect events. The loaders are reload-safe because each clears its list before reading, so
' they can be called again whenever the files change. The event handlers all report to txtAW the
' same way: they move the caret to the end, set color and indent, then assign SelectedText so only
' the new text takes that style. The disconnect handlers reset the shared user lists, counters and
' flags that AWworld and the timers read.
Imports System.Net.Sockets 'WAN-IP status, whois from UNI
Imports System.IO 'IO manipulation
Imports System.Data.OleDb 'Database function
Imports System.Deployment.Application
Imports System.Net
Imports System.Speech.Synthesis
Imports System.Threading 'Multi thread actions
Imports Newtonsoft.Json.Linq 'Download JSON (requires Newtonsoft dll reference)
Imports Newtonsoft.Json 'JSON read/write from NewtonSoft
Imports Ionic.Zip
Imports System.Security.Cryptography
Imports System.Windows
Imports AutoUpdaterDotNET
Imports selectWenv


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variables AW/UNI and inside Form1 events"

#End Region

#Region "Load database into Arraylist"
    ''' <summary>
    ''' IPArray is cleared first, so each call reloads the file's lines.
    ''' </summary>
    Public Sub LoadIP()
        IPArray.Clear()

        ' The file is created empty when missing, so the reader below never fails for lack of a
        ' file and IPArray simply stays empty.
        If File.Exists(Application.StartupPath & "\" & UniDB) Then
        Else
            Dim strm0 As StreamWriter = File.CreateText(Application.StartupPath & "\" & UniDB)
            strm0.Close()
        End If

        ' The True argument lets the reader detect the encoding from a byte order mark; the reader
        ' is closed only after a normal loop, so an exception while reading leaves it open.
        Dim browseFile As New StreamReader((Application.StartupPath & "\" & UniDB), True)
        Dim line As String = ""
        Do
            line = browseFile.ReadLine
            If Not line Is Nothing Then
                Dim arr() As String
                ' Each line becomes one String array with no fixed length, e.g. "a|b|c" gives
                ' {"a","b","c"}; an empty line gives a one-element array holding an empty string.
                arr = line.ToString.Split("|")
                IPArray.Add(arr)
            End If
        Loop Until line Is Nothing
        browseFile.Close()
    End Sub
    Public Sub LoadAlertsArr()
        Try
            ' Unlike LoadIP, a missing file is not created, and the early exit leaves AlertsArr
            ' with whatever it held before.
            If File.Exists(Application.StartupPath & "\" & "Alerts.txt") Then
            Else
                Exit Sub
            End If
            AlertsArr.Clear()

            Dim browseFile As New StreamReader((Application.StartupPath & "\" & "Alerts.txt"), True)
            Dim line As String = ""
            Do
                line = browseFile.ReadLine
                If Not line Is Nothing Then
                    Dim arr() As String
                    arr = line.ToString.Split("|")
                    AlertsArr.Add(arr)
                End If
            Loop Until line Is Nothing
            browseFile.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads one citizen per line as "number name" with an optional bracketed suffix, storing
    ''' {number, name, suffix} in UsersArr and tracking the highest number seen for the menu label.
    ''' </summary>
    Public Sub LoadUsersDBArr()
        Try
            ' Resetting the tracked maximum before the file check means a missing file still
            ' leaves the counters at zero while the menu label keeps its old text.
            UsersArr.Clear()
            int_LastUser = 0
            str_LastUser = ""

            If File.Exists(Application.StartupPath & "\" & UniUsers) Then
            Else
                Exit Sub
            End If
            Using browseFile As New StreamReader((Application.StartupPath & "\" & UniUsers), True)
            Dim line As String = Nothing
            Do
                line = browseFile.ReadLine
                If Not line Is Nothing Then
                    Dim arr() As String
                    ' The limit of 2 keeps any spaces inside the name in arr(1); a line with no
                    ' space yields one element, so arr(1) throws, the catch reports it, and
                    ' loading stops with UsersArr only partly filled.
                    arr = Split(line, " ", 2)
                    Dim s As String = Nothing
                    Dim x As String = Nothing
                    If arr(1).Contains("[") Then
                        ' Example: "123 Bob [Jones]" gives arr(1) = "Bob [Jones]", start_pos = 4,
                        ' s = "Jones" after both brackets are stripped, and x = "Bob" because
                        ' start_pos - 1 drops the character just before "[".
                        Dim start_pos As Integer = arr(1).IndexOf("[")
                        s = arr(1).Substring(start_pos)
                        s = s.Replace("[", "")
                        s = s.Replace("]", "")
                        ' A "[" at the very start of the name makes the length -1 and throws, so
                        ' the bracketed part must follow at least one character.
                        x = arr(1).Substring(0, start_pos - 1)
                    End If

                    If arr(1).Contains("[") Then
                        ' Only the name part before the bracket is stored, but str_LastUser below
                        ' keeps the full text with the bracketed part.
                        UsersArr.Add(New String() {arr(0), x, s})
                        'Find latest user in the cit database and write in the form "Last user joined"
                        If arr(0) > int_LastUser Then
                            ' arr(0) is text compared against an Integer, so VB converts it
                            ' numerically; a non-numeric first field throws into the catch.
                            int_LastUser = arr(0)
                            str_LastUser = arr(1)
                        End If
                    Else
                        ' Names without a bracket get Nothing as their third element, so readers
                        ' of UsersArr must allow for a null suffix.
                        UsersArr.Add(New String() {arr(0), arr(1), Nothing})
                        'Find latest user in the cit database and write in the form "Last user joined"
                        If arr(0) > int_LastUser Then
                            int_LastUser = arr(0)
                            str_LastUser = arr(1)
                        End If
                    End If
                End If
            Loop Until line Is Nothing
            browseFile.Close()
            End Using
            LastUserToolStripMenuItem.Text = "Newest citizen encountered: " & str_LastUser & " #" & int_LastUser
            LastUserToolStripMenuItem.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Returns the text "True" only when a TCP connect to the host and port below succeeds; socket
    ''' failures return "False".
    ''' </summary>
    Public Function CheckConn() As String
        Dim HostName As String = "auth.activeworlds.com" ' This is the domain name of the site you are checking.
        Dim PortNumber As Integer = 6670 ' This is the Port Number to check. 6670 is for Activeworld Browser.
        Try
            ' A failed DNS lookup is a SocketException too, so it also gives "False".
            Dim HostAddress As System.Net.IPAddress = System.Net.Dns.GetHostAddresses(HostName)(0) ' This line will create the needed IP Address of the session.
            Using Socket As New Socket(System.Net.Sockets.AddressFamily.InterNetwork, System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)
            Socket.Connect(HostAddress, PortNumber) ' This line will attempt to connect to the host and port specified above.
            If (Socket.Connected = True) Then
                Return "True"
            Else
                Socket.Close()
            End If
            End Using

        Catch ex As System.Net.Sockets.SocketException

            ' Both branches return the same value, so every SocketException reads as "False" to
            ' the caller.
            If (ex.ErrorCode = 10061) Then
                Return "False"
            Else
                Return "False"
            End If

        End Try

    End Function
    ''' <summary>
    ''' Logs mess as a red warning, then stops the bot by clicking the kill menu item so its own
    ''' handler runs, marks the login as failed and resets the world name and coordinates.
    ''' </summary>
    Public Sub Connection_error(ByVal mess As String)
        Dim t1 As DateTime = TimeVRT()

        txtAW.SelectionStart = Len(txtAW.Text)
        txtAW.SelectionColor = Color.Red
        txtAW.SelectionHangingIndent = 240
        txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & t1 & " - " & mess & vbNewLine & vbNewLine

        Try
            ' The item is enabled first because PerformClick does nothing on a disabled menu item;
            ' any exception in this block is ignored.
            KillBotToolStripMenuItem.Enabled = True
            KillBotToolStripMenuItem.PerformClick()
            error_login = True
            str_world = "aw"
            int_x = 1000000
            int_y = 100000
            int_z = 1000000
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs once the bot has entered a world: switches the menus to the running state, starts the
    ''' clock and Timer3, and logs the entry in bold red.
    ''' </summary>
    Public Sub AWworld()

        Dim boldFont = New Font(txtAW.Font, FontStyle.Bold)
        Dim t2 As DateTime = TimeVRT()

        'Will begin to load the client every seconds to display the time
        TimerClock.Enabled = True

        StartBotToolStripMenuItem.Enabled = False '"Start" menu
        KillBotToolStripMenuItem.Enabled = True
        RestartBotToolStripMenuItem.Enabled = True

        ' show that bot entered the AW world properly ********
        txtAW.SelectionStart = Len(txtAW.Text)
        txtAW.SelectionHangingIndent = 120
        txtAW.SelectionColor = Color.Red
        txtAW.SelectionFont = boldFont
        txtAW.SelectedText = vbTab & "[" & bot_name & "] has entered " & tmpUNI & " (" & t2 & ")" & vbNewLine

        ' Clearing this flag lets the universe-disconnect path run again on a later disconnect.
        bol_UniDisconnect = False 'Your disconnected from Uni.... *statement prevents Form1.Uni_EventUniverseDisconnected sub from being executed
        EnableControls()

        Timer3.Enabled = True

        ' The duty timer and the settings group are shown only for this one citizen number; for
        ' every other number the duty label is cleared.
        If user = 911 Then
            TimerOnDuty.Enabled = True
            My.Forms.frmSettings.GroupPeacekeeper.Visible = True
        Else
            TimerOnDuty.Enabled = False
            lblOnDuty.Text = Nothing
            My.Forms.frmSettings.GroupPeacekeeper.Visible = False
        End If

        ' The owner name is read from greeterAW.Attributes right after asking for the attributes
        ' of the citizen number in user, so this call must come first.
        greeterAW.CitizenAttributesByNumber(user)

        bot_owner = greeterAW.Attributes.CitizenName

    End Sub

    Public Sub AW_EventUniverseDisconnect(ByVal sender As AW.IInstance)
        ' Read outside the Try, so a failure here is not caught by the handler below; the value is
        ' not used afterwards.
        Dim why_uni As String = sender.Attributes.DisconnectReason
        Try

            Dim t1 As DateTime = TimeVRT()
            txtAW.SelectionStart = Len(txtAW.Text)
            txtAW.SelectionColor = Color.Red
            txtAW.SelectionHangingIndent = 240
            txtAW.SelectedText = vbNewLine & vbTab & "********************************************* WARNING *********************************************" & vbNewLine & vbTab & t1 & " - Lost connection to the Universe....trying to reconnect in 1 minute" & vbNewLine & vbNewLine

            ' Unlike the world-disconnect handler, the worlds list is cleared too, because losing
            ' the universe drops every world connection.
            users_aw.Clear()
            cboAW.Items.Clear()
            int_citsAW = 0
            int_botsAW = 0
            worlds.Clear()
            lblUsers.Text = "No users near the bot"
            ' Timeout marks the earliest moment of a reconnect attempt, here 15 seconds from now.
            Timeout = Now.AddSeconds(15) ''****CHANGE THIS IF BOT CANNOT RECONNECT TO UNIVERSE. Do not go below 1 minute. Could result in a ban from AW staff.
            bol_UniDisconnect = True
            ' These three flags record that the login callback and world entry must both happen
            ' again before the bot counts as connected.
            bolCallbackLogin = False
            bol_enteredAW = False

            ' The instance is disposed and set to Nothing, so any later code that uses greeterAW
            ' must create a new one first; any exception here ends the handler silently.
            greeterAW.Dispose()
            greeterAW = Nothing

        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Chooses the logged message by disconnect reason; unlike the universe handler, greeterAW and
    ''' the worlds list are kept.
    ''' </summary>
    Public Sub AW_EventWorldDisconnect(ByVal sender As AW.IInstance)

        Dim t1 As DateTime = TimeVRT()
        Dim disc As AW.Result = sender.Attributes.DisconnectReason

        Select Case disc
            Case AW.Result.Ejected
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionColor = Color.Red
                txtAW.SelectionHangingIndent = 240
                txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & t1 & " - Disconnected from world due to ejection" & vbNewLine & vbNewLine
                users_aw.Clear()
                cboAW.Items.Clear()
                int_citsAW = 0
                int_botsAW = 0
                lblUsers.Text = "No users near the bot"

            ' A NoBind result logs nothing and leaves the user list and counters as they are.
            Case AW.Result.NoBind


            Case 471
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionColor = Color.Red
                txtAW.SelectionHangingIndent = 240
                txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & t1 & " - Lost connection to the world....trying to reconnect" & vbNewLine & vbNewLine
                users_aw.Clear()
                cboAW.Items.Clear()
                int_citsAW = 0
                int_botsAW = 0
                lblUsers.Text = "No users near the bot"

            Case Else
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionColor = Color.Red
                txtAW.SelectionHangingIndent = 240
                txtAW.SelectedText = vbNewLine & vbTab & "************************************* WARNING *************************************" & vbNewLine & vbTab & t1 & " - Connection has been lost. Unknown reason" & vbNewLine & vbNewLine

                users_aw.Clear()
                cboAW.Items.Clear()
                int_citsAW = 0
                int_botsAW = 0
                lblUsers.Text = "No users near the bot"

        End Select

    End Sub

    ''' <summary>
    ''' Queries the ipstack service for IP and returns fifteen fields joined by "|" in the order of
    ''' the Return line: country name first, the EU flag last.
    ''' </summary>
    Public Shared Function GeoLocation(ByVal IP As String) As String

        Try
            Dim request As WebRequest = WebRequest.Create("http://api.ipstack.com/" & IP & "?access_key=YOUR_ACCESS_KEY&hostname=1")
            Using response As WebResponse = request.GetResponse
                Using dataStream As Stream = response.GetResponseStream
                    Using reader As New StreamReader(dataStream)
                        Dim json As String = reader.ReadToEnd
                        Dim jsonObj As JObject = Newtonsoft.Json.Linq.JObject.Parse(json)
                        Dim ip1 As String = CStr(jsonObj.Item("hostname"))
                        Dim type1 As String = CStr(jsonObj.Item("type"))
                        Dim cont_code As String = CStr(jsonObj.Item("continent_code"))
                        Dim cont_name As String = CStr(jsonObj.Item("continent_name"))
                        Dim country_code As String = CStr(jsonObj.Item("country_code"))
                        Dim country_name As String = CStr(jsonObj.Item("country_name"))
                        Dim region_code As String = CStr(jsonObj.Item("region_code"))
                        Dim region_name As String = CStr(jsonObj.Item("region_name"))
                        Dim city1 As String = CStr(jsonObj.Item("city"))
                        Dim zip_code As String = CStr(jsonObj.Item("zip"))
                        Dim latitude1 As String = CStr(jsonObj.Item("latitude"))
                        Dim longitude1 As String = CStr(jsonObj.Item("longitude"))
                        ' If the response has no "location" object, Item returns Nothing and this
                        ' line throws, so the catch below returns the error text instead.
                        Dim capital As String = CStr(jsonObj.Item("location").Item("capital"))
                        Dim calling_code As String = CStr(jsonObj.Item("location").Item("calling_code"))
                        Dim is_eu As String = CStr(jsonObj.Item("location").Item("is_eu"))

                        Return country_name & "|" & country_code & "|" & region_name & "|" & city1 & "|" & ip1 & "|" & type1 & "|" & cont_code & "|" & cont_name & "|" & region_code & "|" & zip_code & "|" & latitude1 & "|" & longitude1 & "|" & capital & "|" & calling_code & "|" & is_eu

                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' On any failure the exception message is returned in place of the data, so a caller
            ' splitting on "|" gets a single element and must check for that.
            Return ex.Message
        End Try

    End Function

End Class
