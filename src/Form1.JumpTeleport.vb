' Teleports a session to a named jump point and reports the outcome. It scans arr_JumpPoints for
' an entry whose name field matches, parses that entry's coordinate text into greeterAW teleport
' attributes, and calls Teleport for the session. The user is then told the result, as a formatted
' console message when bol_InGlobal is set or as a whisper otherwise. Teleport failures and
' exceptions are written to Error_Log.txt and get no reply.
#Region " Imports "

Imports AW

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PointName is compared case-insensitively with the second field of each entry. Only the first
    ''' matching entry is used, because a match always ends the method.
    ''' </summary>
    Private Sub JumpTeleport(ByVal PointName As String, ByVal session As Integer)

        Try

            Dim result As AW.Result
            ' Coordinates stay 0 unless a field sets them, so an omitted altitude or yaw teleports
            ' with 0.
            Dim X As Integer
            Dim Y As Integer
            Dim Z As Integer
            Dim Yaw As Integer

            For Each Element In arr_JumpPoints
                If Element(1).ToString.ToLower = PointName.ToLower Then
                    Dim subArray As New ArrayList
                    Dim input As String = Element(2)
                    ' Splits the third field on single spaces. subArray then holds that one array,
                    ' so the inner loop runs once.
                    subArray.Add(input.Split(" "))
                    For Each item In subArray

                        ' With fewer than two fields the method returns without teleporting or
                        ' replying.
                        If item.Length < 2 OrElse item(1) = Nothing Then Exit Sub

                        ' The first field gives Z, positive for north and negative for south,
                        ' scaled by 1000. Val reads only the leading number, so "2.5N" yields
                        ' 2500. If neither letter is present, Z stays 0.
                        If item(0).Contains("N") Or item(0).Contains("n") Then
                            Replace(item(0), "N", "")
                            Z = (Val(Replace(item(0), "n", "")) * 1000)
                        ElseIf item(0).Contains("S") Or item(0).Contains("s") Then
                            Replace(item(0), "S", "")
                            Z = (Val(Replace(item(0), "s", "")) * -1 * 1000)
                        End If

                        ' The second field gives X, positive for west and negative for east, so
                        ' "3E" yields -3000.
                        If item(1).Contains("W") Or item(1).Contains("w") Then
                            Replace(item(1), "W", "")
                            X = (Val(Replace(item(1), "w", "")) * 1000)
                        ElseIf item(1).Contains("E") Or item(1).Contains("e") Then
                            Replace(item(1), "E", "")
                            X = (Val(Replace(item(1), "e", "")) * -1 * 1000)
                        End If

                        If item.Length > 2 AndAlso item(2) <> Nothing Then
                            ' Altitude is the third field with "a" removed and scaled by 1000, so
                            ' "1a" gives 1000.
                            Y = (Val(Replace(item(2), "a", "")) * 1000)
                        End If

                        If item.Length > 3 AndAlso item(3) <> Nothing Then
                            If IsNumeric(item(3)) Then
                                ' Yaw is taken only when the fourth field is numeric and is scaled
                                ' by 10, so "90" becomes 900.
                                Yaw = item(3) * 10
                            End If
                        End If
                    Next
                    subArray.Clear()
                    ' All four attributes are set before Teleport, which is called with the given
                    ' session.
                    greeterAW.Attributes.TeleportZ = Z
                    greeterAW.Attributes.TeleportX = X
                    greeterAW.Attributes.TeleportY = Y
                    greeterAW.Attributes.TeleportYaw = Yaw
                    result = greeterAW.Teleport(session)

                    ' Any failure is logged and stops the reply.
                    If Not result = Result._Success Then

                        If result = Result._ERR_Not_Initialized Then
                            WriteLog("Error_Log.txt", "JumpTeleport - SDK API has not been initialized")
                            Exit Sub
                        ElseIf result = Result._ERR_No_Instance Then
                            WriteLog("Error_Log.txt", "JumpTeleport - No instance")
                            Exit Sub
                        ElseIf result = Result._ERR_Server_Connect_Down Then
                            WriteLog("Error_Log.txt", "JumpTeleport - Connection to the server is down")
                            Exit Sub
                        ElseIf result = Result._ERR_Exceeded Then
                            WriteLog("Error_Log.txt", "JumpTeleport - Would exceed the maximum number of operations per second")
                            Exit Sub
                        Else
                            WriteLog("Error_Log.txt", "JumpTeleport - Teleport failed: " & result.ToString)
                            Exit Sub
                        End If

                    End If

                    ' bol_InGlobal selects a console message with the Jump_ styling and an
                    ' optional bot-name prefix. Otherwise the confirmation is a plain whisper.
                    If bol_InGlobal Then
                        greeterAW.Attributes.ConsoleBold = Jump_Bold
                        greeterAW.Attributes.ConsoleItalics = Jump_Italic
                        greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                        If Jump_BotName Then
                            greeterAW.Attributes.ConsoleMessage = "[" & bot_name & "]:" & vbTab & "You are now at """ & Element(1) & """"
                        Else
                            greeterAW.Attributes.ConsoleMessage = "You are now at """ & Element(1) & """"
                        End If
                        greeterAW.ConsoleMessage(session)
                    Else
                        greeterAW.Whisper(session, "You are now at """ & Element(1) & """")
                    End If
                    Exit Sub
                End If
            Next

            ' Reached only when no entry matched. The reply uses the same channel choice as the
            ' success message.
            If bol_InGlobal Then
                greeterAW.Attributes.ConsoleBold = Jump_Bold
                greeterAW.Attributes.ConsoleItalics = Jump_Italic
                greeterAW.Attributes.ConsoleColor = System.Drawing.Color.FromArgb(Jump_Color)
                If Jump_BotName Then
                    greeterAW.Attributes.ConsoleMessage = "[" & bot_name & "]:" & vbTab & "No Jump Point named """ & PointName & """ exists"
                Else
                    greeterAW.Attributes.ConsoleMessage = "No Jump Point named """ & PointName & """ exists"
                End If
                greeterAW.ConsoleMessage(session)
            Else
                greeterAW.Whisper(session, "No Jump Point named """ & PointName & """ exists")
            End If

        Catch ex As Exception
            ' Any exception during parsing, teleporting or replying is logged, and no further
            ' reply is sent.
            WriteLog("Error_Log.txt", "JumpTeleport - " & ex.Message)
        End Try

    End Sub

End Class
