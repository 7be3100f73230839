' Handles the bot's jump point commands: it reports who made a named point, teleports a session to
' a random point, and creates, deletes and lists a citizen's points. All of these share
' arr_JumpPoints, whose entries are string arrays holding the creator's citizen number, the point
' name and a coordinate string. Creating and deleting a point change both the list and the
' per-world JumpPoints INI file. JumpRandom parses the lettered coordinate form that CalcCoords
' produces, for example "12.34N 5.6E 0.5a 90". Each reply goes to the console with the Jump_ style
' settings when bol_InGlobal is set, and as a whisper to the session otherwise.
Imports AW
Imports System.Math
Imports System.Globalization
Imports System.Drawing.Imaging
Imports System.Windows
Imports Ionic.Zip
Imports System.Net.Dns


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


     ''' <summary>
     ''' Finds a point by name, ignoring case, and reports its creator and coordinates. Only the
     ''' first match gets a reply. The Exit Sub after replying keeps the not-found message below
     ''' from also being sent.
     ''' </summary>
     Private Sub JumpInfo(ByVal citizen As Integer, ByVal PointName As String, ByVal session As Integer)
        Try
            For Each sublist In arr_JumpPoints
                If sublist(1).ToString.ToLower = PointName.ToLower Then
                    Dim tmpFunc1 As Result
                    ' On any failure but NO_SUCH_CITIZEN the name is taken from UsersArr instead. If
                    ' no row there matches, sender_name stays Nothing and the reply shows no name.
                    tmpFunc1 = greeterAW.CitizenAttributesByNumber(sublist(0))
                    Dim sender_name As String

                    ' On success the citizen's name is read from greeterAW.Attributes, where the
                    ' lookup call leaves it.
                    If tmpFunc1 = Result.SUCCESS Then
                        sender_name = greeterAW.Attributes.CitizenName
                    ElseIf tmpFunc1 <> Result.NO_SUCH_CITIZEN Then
                        For Each user As Object In UsersArr
                            If (user(0) = sublist(0)) Then 'if match is found
                                sender_name = user(1) ' get sender's name
                                Exit For
                            End If
                        Next
                    ElseIf tmpFunc1 = Result.NO_SUCH_CITIZEN Then 'if citizen does not exist
                        sender_name = "*No Such Citizen*"
                    End If

                    Dim jumpname As String = sublist(1)

                    ' ConsoleMessage(session) takes its text and style from Attributes, so bold,
                    ' italics, colour and text are all set before the call. A whisper takes its
                    ' text directly and has no styling.
                    If bol_InGlobal = True Then
                        greeterAW.Attributes.ConsoleBold = Jump_Bold
                        greeterAW.Attributes.ConsoleItalics = Jump_Italic
                        greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                        If Jump_BotName = True Then
                            greeterAW.Attributes.ConsoleMessage = ("[" & bot_name & "]:" & vbTab & "The jump point named " & Chr(34) & jumpname & Chr(34) & " was created by " & sender_name & ", and the coordinates are " & sublist(2))
                        Else
                            greeterAW.Attributes.ConsoleMessage = ("The jump point named " & Chr(34) & jumpname & Chr(34) & " was created by " & sender_name & ", and the coordinates are " & sublist(2))
                        End If
                        greeterAW.ConsoleMessage(session)
                    Else
                        greeterAW.Whisper(session, ("The jump point named " & Chr(34) & jumpname & Chr(34) & " was created by " & sender_name & ", and the coordinates are " & sublist(2)))
                    End If
                    Exit Sub
                End If
            Next

            ' Reached only when no entry's name matched.
            If bol_InGlobal = True Then
                greeterAW.Attributes.ConsoleBold = Jump_Bold
                greeterAW.Attributes.ConsoleItalics = Jump_Italic
                greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                If Jump_BotName = True Then
                    greeterAW.Attributes.ConsoleMessage = ("[" & bot_name & "]:" & vbTab & "No jump point with that name is created!")
                Else
                    greeterAW.Attributes.ConsoleMessage = ("No jump point with that name is created!")
                End If
                greeterAW.ConsoleMessage(session)
            Else
                greeterAW.Whisper(session, ("No jump point with that name is created!"))
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Picks one stored point at random, teleports the session to it and tells the user which point
    ''' it is. Coordinates are turned back from text into the teleport's integer units.
    ''' </summary>
    Private Sub JumpRandom(ByVal session As Integer)
        Try
            Dim cnt As Integer = arr_JumpPoints.Count
            ' Random.Next excludes its upper bound, so idx runs from 0 to cnt-1. With an empty
            ' list, Next(0, 0) returns 0 and indexing the empty collection throws. The empty Catch
            ' then ends the call with no reply.
            Dim idx As Integer = GetRandom(0, cnt)
            Dim arr_PointInfo As String() = arr_JumpPoints.Item(idx) 'get master info from the array of jump points
            Dim arr_list As ArrayList
            arr_list = New ArrayList
            Dim coords As String = arr_PointInfo(2)
            ' The split tokens go into the ArrayList as one item, so the loop below runs once and
            ' item is the whole token array.
            arr_list.Add(coords.Split(" "))

            Dim z As Integer
            Dim x As Integer
            Dim y As Integer
            Dim yaw As Integer

            For Each item In arr_list
                ' In Visual Basic an empty string equals Nothing. An empty second token, such as
                ' one left by a doubled space, therefore leaves without teleporting.
                If item(1) = Nothing Then
                    Exit Sub
                Else
                    ' Each value token becomes its number times 1000. For "12.34N 5.6E 0.5a 90"
                    ' this gives z = 12340, x = -5600, y = 500 and yaw = 900. N and W stay
                    ' positive while S and E are negated, which reverses CalcCoords. A token
                    ' without its letter leaves that axis at 0.
                    If item(0).Contains("N") Then
                        z = Val(Replace(item(0), "N", "")) * 1000
                    ElseIf item(0).Contains("S") Then
                        z = Val(Replace(item(0), "S", "")) * -1 * 1000
                    End If

                    If item(1).Contains("W") Then
                        x = Val(Replace(item(1), "W", "")) * 1000
                    ElseIf item(1).Contains("E") Then
                        x = Val(Replace(item(1), "E", "")) * -1 * 1000
                    End If

                    If Not (item(2)) = Nothing Then
                        y = Val(Replace(item(2), "a", "")) * 1000
                    End If

                    If Not (item(3)) = Nothing Then
                        ' Yaw is taken only when the fourth token is numeric. Otherwise it stays
                        ' 0.
                        If IsNumeric(item(3)) Then
                            yaw = item(3) * 10
                        End If
                    End If
                End If
            Next

            arr_list.Clear()

            ' Teleport reads its target from these attributes, so all four are set before the call
            ' below.
            greeterAW.Attributes.TeleportZ = z
            greeterAW.Attributes.TeleportX = x
            greeterAW.Attributes.TeleportY = y
            greeterAW.Attributes.TeleportYaw = yaw

            Dim fn As Result = greeterAW.Teleport(session)

            ' Only these four results are logged and end the call without a reply. Any other
            ' result goes on to the visiting message.
            If fn = Result.ERROR_API_NOT_INITIALIZED Then
                WriteLog("Error_Log.txt", "JumpRandom - SDK API has not been initialized")
                Exit Sub
            ElseIf fn = Result.ERROR_NO_INSTANCE Then
                WriteLog("Error_Log.txt", "JumpRandom - No instance")
                Exit Sub
            ElseIf fn = Result.ERROR_CONNECTION_DOWN Then
                WriteLog("Error_Log.txt", "JumpRandom - Connection to the server is down")
                Exit Sub
            ElseIf fn = Result.PARAM_RANGE_ERROR_1 Then
                WriteLog("Error_Log.txt", "JumpRandom - Would exceed the maximum number of operations per second")
                Exit Sub
            End If

            ' The message shows the stored coordinate text, not the parsed integers.
            If bol_InGlobal = True Then
                greeterAW.Attributes.ConsoleBold = Jump_Bold
                greeterAW.Attributes.ConsoleItalics = Jump_Italic
                greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                If Jump_BotName = True Then
                    greeterAW.Attributes.ConsoleMessage = "[" & bot_name & "]:" & vbTab & "You are visiting " & Chr(34) & arr_PointInfo(1) & Chr(34) & " at coordinates " & arr_PointInfo(2)
                Else
                    greeterAW.Attributes.ConsoleMessage = "You are visiting " & Chr(34) & arr_PointInfo(1) & Chr(34) & " at coordinates " & arr_PointInfo(2)
                End If
                greeterAW.ConsoleMessage(session)
            Else
                greeterAW.Whisper(session, "You are visiting " & Chr(34) & arr_PointInfo(1) & Chr(34) & " at coordinates " & arr_PointInfo(2))
            End If
        Catch
        End Try
    End Sub

    ' Function to get a random number
    Public Function GetRandom(ByVal Min As Integer, ByVal Max As Integer) As Integer
        ' Static keeps one Random for this Form1 instance across calls. A new Random on every call
        ' can get the same time-based seed when created in quick succession on .NET Framework,
        ' which would repeat the picks.
        Static Generator As System.Random = New System.Random()
        Return Generator.Next(Min, Max)
    End Function
    ''' <summary>
    ''' Checks run in a fixed order, each with its own reply: name length, the per-citizen limit, a
    ''' duplicate name, then unsupported characters. Only after all of them pass is the point
    ''' stored. A name containing "|" gets no reply at all, and neither does a citizen with no row
    ''' in users_aw.
    ''' </summary>
    Private Sub JumpCreate(ByVal citizen As Integer, ByVal PointName As String, ByVal session As Integer)
        Try
            ' Count() counts characters, so a 30-character name passes and a 31-character name
            ' gets the too-long reply in the outer Else.
            If PointName.Count() <= 30 Then
                If PointName.Contains("|") = False Then
                    Dim cnt As Integer = 0
                    For Each sublist In arr_JumpPoints
                        If sublist(0) = citizen Then
                            cnt = cnt + 1
                        End If
                    Next

                    ' Example: with Jump_MaxPoints at 5, a citizen who already owns 5 points is
                    ' refused, while one owning 4 may add a fifth.
                    If cnt >= Jump_MaxPoints Then
                        If bol_InGlobal = True Then
                            greeterAW.Attributes.ConsoleBold = Jump_Bold
                            greeterAW.Attributes.ConsoleItalics = Jump_Italic
                            greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                            If Jump_BotName = True Then
                                greeterAW.Attributes.ConsoleMessage = ("[" & bot_name & "]:" & vbTab & "I'm sorry but you already have the maximum allowed jump points created!")
                            Else
                                greeterAW.Attributes.ConsoleMessage = ("I'm sorry but you already have the maximum allowed jump points created!")
                            End If
                            greeterAW.ConsoleMessage(session)
                        Else
                            greeterAW.Whisper(session, ("I'm sorry but you already have the maximum allowed jump points created!"))
                        End If
                        Exit Sub
                    End If
                    ' Names must be unique across all citizens, not just per owner, compared in
                    ' lower case. So "Home" clashes with another citizen's "home". This is what
                    ' lets JumpInfo find a point by name alone.
                    For Each sublist In arr_JumpPoints
                        If sublist(1).ToString.ToLower = PointName.ToLower Then
                            If bol_InGlobal = True Then
                                greeterAW.Attributes.ConsoleBold = Jump_Bold
                                greeterAW.Attributes.ConsoleItalics = Jump_Italic
                                greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                                If Jump_BotName = True Then
                                    greeterAW.Attributes.ConsoleMessage = ("[" & bot_name & "]:" & vbTab & "That name already exists! Please choose a unique name.")
                                Else
                                    greeterAW.Attributes.ConsoleMessage = ("That name already exists! Please choose a unique name.")
                                End If
                                greeterAW.ConsoleMessage(session)
                            Else
                                greeterAW.Whisper(session, ("That name already exists! Please choose a unique name."))
                            End If
                            Exit Sub
                        End If
                    Next

                    ' Names with any character above code 255 are refused here before anything is
                    ' stored.
                    If IsUnicode(PointName) = True Then
                        If bol_InGlobal = True Then
                            greeterAW.Attributes.ConsoleBold = Jump_Bold
                            greeterAW.Attributes.ConsoleItalics = Jump_Italic
                            greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                            If Jump_BotName = True Then
                                greeterAW.Attributes.ConsoleMessage = ("[" & bot_name & "]:" & vbTab & "The name of the jump point contains unsupported character(s)! Please try again with a different name.")
                            Else
                                greeterAW.Attributes.ConsoleMessage = ("The name of the jump point contains unsupported character(s)! Please try again with a different name.")
                            End If
                            greeterAW.ConsoleMessage(session)
                        Else
                            greeterAW.Whisper(session, ("The name of the jump point contains unsupported character(s)! Please try again with a different name."))
                        End If
                    Else
                        ' The new point's coordinates come from column 5 of the citizen's users_aw
                        ' row, matched on column 3. The entry is added to arr_JumpPoints and
                        ' written to JumpPoints-<Jump_World>.ini in the application folder in the
                        ' same step.
                        For Each item In users_aw
                            If item(3) = citizen Then
                                arr_JumpPoints.Add(New String() {citizen.ToString, PointName.ToString, item(5).ToString})
                                Dim jmp As New INI(Application.StartupPath & "\" & "JumpPoints-" & Jump_World & ".ini")
                                jmp.WriteString(citizen, PointName, item(5))
                                If bol_InGlobal = True Then
                                    greeterAW.Attributes.ConsoleBold = Jump_Bold
                                    greeterAW.Attributes.ConsoleItalics = Jump_Italic
                                    greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                                    If Jump_BotName = True Then
                                        greeterAW.Attributes.ConsoleMessage = "[" & bot_name & "]:" & vbTab & "A jump point named " & Chr(34) & PointName & Chr(34) & " has been created"
                                    Else
                                        greeterAW.Attributes.ConsoleMessage = "A jump point named " & Chr(34) & PointName & Chr(34) & " has been created"
                                    End If
                                    greeterAW.ConsoleMessage(session)
                                Else
                                    greeterAW.Whisper(session, "A jump point named " & Chr(34) & PointName & Chr(34) & " has been created")
                                End If
                                ' Leaving after the first matching row adds the point only once.
                                Exit Sub
                            End If
                        Next

                    End If
                End If
            Else
                If bol_InGlobal = True Then
                    greeterAW.Attributes.ConsoleBold = Jump_Bold
                    greeterAW.Attributes.ConsoleItalics = Jump_Italic
                    greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                    If Jump_BotName = True Then
                        greeterAW.Attributes.ConsoleMessage = ("[" & bot_name & "]:" & vbTab & "The name of the jump point are too long! Try again with a shorter name.")
                    Else
                        greeterAW.Attributes.ConsoleMessage = ("The name of the jump point are too long! Try again with a shorter name.")
                    End If
                    greeterAW.ConsoleMessage(session)
                Else
                    greeterAW.Whisper(session, ("The name of the jump point are too long! Try again with a shorter name."))
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Turns four space-separated raw numbers into the lettered form that JumpRandom parses. The
    ''' first three are divided by 1000 and the fourth by 10. Example: "12340 -5600 500 905" becomes
    ''' "12.34N 5.6E 0.5a 90", because 90.5 converts to the Integer 90 under banker's rounding.
    ''' </summary>
    Private Function CalcCoords(ByVal coords As String)

        Dim x_split As String()

        x_split = Split(coords, " ")

        Dim lat As Double = x_split(0) / 1000
        Dim lon As Double = x_split(1) / 1000
        Dim hdg As Double = x_split(2) / 1000
        Dim Yaw As Integer = (x_split(3) / 10)

        ' Format rounds each value to two decimals as text, and assigning that back to a Double
        ' drops trailing zeros. So 12.3 prints as "12.3", not "12.30".
        lat = Format(lat, "0.00")
        lon = Format(lon, "0.00")
        hdg = Format(hdg, "0.00")
        Yaw = Format(Yaw, "0")
        Dim lat_f As String
        Dim lon_f As String
        Dim hdg_f As String

        ' The sign becomes a letter. A negative first value gets S and any other gets N. A
        ' negative second value gets E and any other gets W. Zero therefore prints as "0N" or
        ' "0W".
        If lat < 0 Then
            lat = lat * -1
            ' The en-US culture forces a period as the decimal separator whatever the machine's
            ' culture, which matches what Val reads back in JumpRandom.
            lat_f = (lat.ToString(New CultureInfo("en-US", False))) & "S"
        Else
            lat_f = (lat.ToString(New CultureInfo("en-US", False))) & "N"
        End If

        If lon < 0 Then
            lon = lon * -1
            lon_f = (lon.ToString(New CultureInfo("en-US", False))) & "E"
        Else
            lon_f = (lon.ToString(New CultureInfo("en-US", False))) & "W"
        End If

        hdg_f = (hdg.ToString(New CultureInfo("en-US", False))) & "a"


        Return lat_f & " " & lon_f & " " & hdg_f & " " & Yaw.ToString

    End Function

    ''' <summary>
    ''' Returns True as soon as any character is above code 255, outside the Latin-1 range. An empty
    ''' string returns False. JumpCreate uses it to refuse such names.
    ''' </summary>
    Public Shared Function IsUnicode(ByVal s As String) As Boolean
        Dim chars() As Char = s.ToCharArray
        Dim i As Integer
        For i = 0 To chars.Length - 1
            If AscW(chars(i)) > 255 Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Deletes a point only when it belongs to the calling citizen and its name matches, ignoring
    ''' case. Another citizen's point with that name gets the not-found reply.
    ''' </summary>
    Private Sub JumpDelete(ByVal citizen As Integer, ByVal PointName As String, ByVal session As Integer)

        Try
            For Each sublist In arr_JumpPoints
                If sublist(0) = citizen And sublist(1).ToString.ToLower = PointName.ToLower Then
                    ' Removing from arr_JumpPoints inside its own For Each is followed at once by
                    ' Exit Sub, so the loop never moves on over the changed collection.
                    arr_JumpPoints.Remove(sublist)
                    Dim jmp As New INI(Application.StartupPath & "\" & "JumpPoints-" & Jump_World & ".ini")
                    ' The INI entry is written with Nothing as its value, under the same citizen
                    ' and name form that JumpCreate uses when storing.
                    jmp.WriteString(citizen, PointName, Nothing)
                    If bol_InGlobal = True Then
                        greeterAW.Attributes.ConsoleBold = Jump_Bold
                        greeterAW.Attributes.ConsoleItalics = Jump_Italic
                        greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                        If Jump_BotName = True Then
                            greeterAW.Attributes.ConsoleMessage = "[" & bot_name & "]:" & vbTab & "The jump point named " & Chr(34) & PointName & Chr(34) & " has been deleted!"
                        Else
                            greeterAW.Attributes.ConsoleMessage = "The jump point named " & Chr(34) & PointName & Chr(34) & " has been deleted!"
                        End If
                        greeterAW.ConsoleMessage(session)
                    Else
                        greeterAW.Whisper(session, "The jump point named " & Chr(34) & PointName & Chr(34) & " has been deleted!")
                    End If
                    Exit Sub
                End If
            Next
            If bol_InGlobal = True Then
                greeterAW.Attributes.ConsoleBold = Jump_Bold
                greeterAW.Attributes.ConsoleItalics = Jump_Italic
                greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                If Jump_BotName = True Then
                    greeterAW.Attributes.ConsoleMessage = ("[" & bot_name & "]:" & vbTab & "No jump point with that name is created by you!")
                Else
                    greeterAW.Attributes.ConsoleMessage = ("No jump point with that name is created by you!")
                End If
                greeterAW.ConsoleMessage(session)
            Else
                greeterAW.Whisper(session, ("No jump point with that name is created by you!"))
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sends the calling citizen the names of their points, joined with ", " in list order. Replies
    ''' longer than 254 characters are split into several messages.
    ''' </summary>
    Private Sub JumpList(ByVal citizen As Integer, ByVal session As Integer)

        Try
            Dim pnts As String = Nothing
            For Each sublist In arr_JumpPoints
                If sublist(0) = citizen Then
                    pnts = pnts & sublist(1) & ", "
                End If
            Next
            ' Drops the trailing ", ". With no points, pnts stays Nothing and the list is sent
            ' empty.
            If pnts IsNot Nothing Then pnts = pnts.Substring(0, pnts.Length - 2)

            Dim msg_whisper As String = Nothing

            If bol_InGlobal = True Then
                greeterAW.Attributes.ConsoleBold = Jump_Bold
                greeterAW.Attributes.ConsoleItalics = Jump_Italic
                greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                If Jump_BotName = True Then
                    msg_whisper = ("[" & bot_name & "]:" & vbTab & "You have these jump points: " & pnts)
                Else
                    msg_whisper = "You have these jump points: " & pnts
                End If

                ' In console mode the bot-name prefix counts toward the 254-character limit.
                If msg_whisper.Length <= 254 Then
                    greeterAW.Attributes.ConsoleMessage = msg_whisper
                    greeterAW.ConsoleMessage(session)
                Else
                    Dim MaxLineLength As Integer = 254
                    Dim i As Integer
                    Dim strMyString As String = msg_whisper

                    Do While strMyString.Length > MaxLineLength
                        ' LastIndexOf searches backward from index 254, so each piece ends at the
                        ' last ", " within the first 255 characters and keeps that separator.
                        ' Example: for a 300-character message whose last such ", " starts at 240,
                        ' the first piece is 242 characters. The remaining 58 are sent after the
                        ' loop.
                        i = strMyString.LastIndexOf(", ", MaxLineLength)
                        If i > -1 Then
                            Dim strMyNewLine As String = strMyString.Substring(0, i + 2)
                            strMyString = strMyString.Remove(0, i + 2)
                            greeterAW.Attributes.ConsoleMessage = strMyNewLine
                            greeterAW.ConsoleMessage(session)
                        End If
                    Loop

                    ' Whatever remains after the loop is at most 254 characters and is sent as the
                    ' final piece.
                    greeterAW.Attributes.ConsoleMessage = strMyString
                    greeterAW.ConsoleMessage(session)
                End If
            Else
                ' Whispers never carry the bot-name prefix, so only the list text counts toward
                ' the limit.
                msg_whisper = "You have these jump points: " & pnts

                If msg_whisper.Length <= 254 Then
                    greeterAW.Whisper(session, msg_whisper)
                Else
                    Dim MaxLineLength As Integer = 254
                    Dim i As Integer
                    Dim strMyString As String = msg_whisper

                    Do While strMyString.Length > MaxLineLength
                        ' This splits the text the same way as the console branch, but sends each
                        ' piece with Whisper.
                        i = strMyString.LastIndexOf(", ", MaxLineLength)
                        If i > -1 Then
                            Dim strMyNewLine As String = strMyString.Substring(0, i + 2)
                            strMyString = strMyString.Remove(0, i + 2)
                            greeterAW.Whisper(session, strMyNewLine)
                        End If
                    Loop

                    greeterAW.Whisper(session, strMyString)
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
End Class
