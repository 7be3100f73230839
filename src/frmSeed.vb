' Lets the user place one object at typed coordinates in a named world. The OK handler normalizes
' the coordinate text, parses latitude, longitude and an optional altitude into the scaled
' coordinate fields, then calls Seed, which reads those fields. Seed reuses Form1's greeterAW
' instance when the typed world matches the world greeterAW reports. For any other world it
' creates its own SeedBot instance, logs in, enters the world and adds the object, and it releases
' that instance through Close_Bot on every outcome. Results and errors are shown in message boxes,
' and the form hides itself once an object is added.
Imports AW

Public Class frmSeed

    ''' <summary>
    ''' Created anew by Seed for each placement in a world other than greeterAW's. Close_Bot sets it
    ''' back to Nothing after every outcome of that path.
    ''' </summary>
    Public WithEvents SeedBot As Instance
    ''' <summary>
    ''' Scaled coordinates kept as text, z from N/S, x from W/E, y from altitude (0 when none is
    ''' typed); each seed sets all three.
    ''' </summary>
    Dim int_z As String
    Dim int_x As String
    Dim int_y As String
    ''' <summary>
    ''' Trimmed, lower-cased world name. It is set only after the coordinate text passes its first
    ''' two checks. Seed compares against and enters the world using txtWorld directly.
    ''' </summary>
    Public SeedWorld As String

    ''' <summary>
    ''' Turns text such as '12.5N 3W 2A' into the scaled fields and seeds once. A missing second
    ''' token, or a second token holding N or S, ends the handler with no message. Other format
    ''' problems, or any exception during parsing, show 'Wrong format on the coordinates'.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click


        Try

            'North/South
            txtCoords.Text = ReplaceCharacters(txtCoords.Text, "n", "N")
            txtCoords.Text = ReplaceCharacters(txtCoords.Text, "s", "S")

            'West/East
            txtCoords.Text = ReplaceCharacters(txtCoords.Text, "e", "E")
            txtCoords.Text = ReplaceCharacters(txtCoords.Text, "w", "W")

            'Altitude
            txtCoords.Text = ReplaceCharacters(txtCoords.Text, "a", "A")

            Dim arrStrings As New ArrayList
            ' The appended space guarantees a trailing empty token. For example, '12N 3W' splits
            ' into '12N', '3W' and '', so Coords(2) always exists once Coords(1) is non-empty.
            Dim strText As String = txtCoords.Text & " "
            ' The whole split array is added as a single element. The loop below therefore runs
            ' exactly once, with Coords bound late to that string array.
            arrStrings.Add(strText.Split(" "))

            For Each Coords In arrStrings

                ' An empty string compares equal to Nothing. A lone token such as '12N', which
                ' splits into '12N' and '', stops here without a message.
                If Coords(1) = Nothing Then
                    Exit Sub
                End If

                ' Rejects a second token that carries a latitude letter, for example '12N 3S',
                ' again without a message.
                If Coords(1).contains("N") OrElse Coords(1).contains("S") Then
                    Exit Sub
                End If

                SeedWorld = txtWorld.Text.Trim.ToLower


                ' Latitude becomes z. The letter is stripped, and a decimal comma becomes a point
                ' because Val only reads a point. The number is then scaled by 1000, so '12,5N'
                ' gives 12500 and '12,5S' gives -12500.
                If Coords(0).Contains("N") Then

                    Coords(0) = ReplaceCharacters(Coords(0), "N", "")
                    Coords(0) = ReplaceCharacters(Coords(0), ",", ".")
                    Dim int_z_value As Double = Val(Coords(0))
                    int_z_value = int_z_value * 1000
                    int_z = int_z_value

                ElseIf Coords(0).Contains("S") Then

                    Coords(0) = ReplaceCharacters(Coords(0), "S", "")
                    Coords(0) = ReplaceCharacters(Coords(0), ",", ".")
                    Dim int_z_value As Double = Val(Coords(0))
                    int_z_value = (int_z_value * -1) * 1000
                    int_z = int_z_value
                Else
                    MsgBox("Wrong format on the coordinates")
                    Exit Sub

                End If

                ' Longitude becomes x with W positive and E negative, so '3W' gives 3000 and '3E'
                ' gives -3000.
                If Coords(1).Contains("W") Then

                    Coords(1) = ReplaceCharacters(Coords(1), "W", "")
                    Coords(1) = ReplaceCharacters(Coords(1), ",", ".")
                    Dim int_x_value As Double = Val(Coords(1))
                    int_x_value = int_x_value * 1000
                    int_x = int_x_value

                ElseIf Coords(1).Contains("E") Then

                    Coords(1) = ReplaceCharacters(Coords(1), "E", "")
                    Coords(1) = ReplaceCharacters(Coords(1), ",", ".")
                    Dim int_x_value As Double = Val(Coords(1))
                    int_x_value = (int_x_value * -1) * 1000
                    int_x = int_x_value
                Else
                    MsgBox("Wrong format on the coordinates")
                    Exit Sub
                End If

                ' The empty token left by the trailing space counts as Nothing, which makes the
                ' altitude optional; without one the object goes to altitude 0.
                If Coords(2) <> Nothing Then
                    ' An altitude token is scaled the same way with or without the A suffix, so
                    ' '2A' and '2' both give 2000.
                    If Coords(2).contains("A") Then

                        Coords(2) = ReplaceCharacters(Coords(2), "A", "")
                        Coords(2) = ReplaceCharacters(Coords(2), ",", ".")
                        Dim int_y_value As Double = Val(Coords(2))
                        int_y_value = int_y_value * 1000
                        int_y = int_y_value

                    Else

                        Dim int_y_value As String
                        int_y_value = ReplaceCharacters(Coords(2), ",", ".")
                        Dim int_y_value_Double As Double = Val(int_y_value)
                        int_y_value_Double = int_y_value_Double * 1000
                        int_y = int_y_value_Double

                    End If
                Else
                    int_y = 0
                End If

                ' Seed reads int_x, int_y and int_z, so all three must be set before this call.
                ' Each branch above either assigns its field or leaves the handler.
                Seed()

            Next

            arrStrings.Clear()

        Catch ex As Exception

            ' Catches exceptions from the parsing steps only. Seed catches and reports its own
            ' exceptions.
            MsgBox("Wrong format on the coordinates")

        End Try

    End Sub

    ''' <summary>
    ''' Disposes the per-seed instance and clears the field. The empty Catch swallows the exception
    ''' raised when SeedBot is already Nothing, which is the case when Seed's Catch runs on the
    ''' greeterAW path.
    ''' </summary>
    Private Sub Close_Bot()
        Try
            SeedBot.Dispose()
            SeedBot = Nothing
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Places one object, using the model name read from the settings form, at the scaled
    ''' coordinates with type, yaw, tilt and roll all 0. The greeterAW instance belongs to Form1:
    ''' here its attributes are set and ObjectAdd is called, but it is never disposed.
    ''' </summary>
    Private Sub Seed()

        frmSettings.ReadSettings()
        Dim SeedObject As String = frmSettings.txtSeedObject.Text


        Try
            Dim result As Result


            'Se il mondo è lo stesso de Lite viene utilizzato greeterAW
            Dim myworld As String
            myworld = Form1.greeterAW.Attributes.WorldName
            ' The match ignores case and surrounding spaces in the typed name, but only case in
            ' the world name greeterAW reports.
            If Trim(txtWorld.Text.ToLower) = myworld.ToLower Then

                Form1.greeterAW.Attributes.ObjectType = 0
                Form1.greeterAW.Attributes.ObjectX = int_x
                Form1.greeterAW.Attributes.ObjectY = int_y
                Form1.greeterAW.Attributes.ObjectZ = int_z
                Form1.greeterAW.Attributes.ObjectYaw = 0
                Form1.greeterAW.Attributes.ObjectTilt = 0
                Form1.greeterAW.Attributes.ObjectRoll = 0
                Form1.greeterAW.Attributes.ObjectModel = SeedObject
                Form1.greeterAW.Attributes.ObjectDescription = "Object seeded by JABB_Lite (owner: " & Form1.bot_owner & "  #" & Form1.user & ")"

                ' On failure nothing is released and the form stays open, so the user can correct
                ' the input and press OK again.
                result = Form1.greeterAW.ObjectAdd()
                If result <> Result.NoError Then
                    If result = Result.SDK_NotInitialized Then
                        MsgBox("SDK API has not been initialized", vbCritical)
                    ElseIf result = Result.SDK_NoInstance Then
                        MsgBox("No instance", vbCritical)
                    ElseIf result = Result.NetwServerDown Then
                        MsgBox("Connection to the server is down", vbCritical)
                    ElseIf result = Result.ObjTypeInvalid Then
                        MsgBox("Object type invalid", vbCritical)
                    ElseIf result = Result.NotAuthorized Then
                        MsgBox("Not authorized to perform the operation", vbCritical)
                    ElseIf result = Result.LocScriptImmunity Then
                        MsgBox("Not allowed to build within the restricted area of this world", vbCritical)
                    ElseIf result = Result.LocOutOfBounds Then
                        MsgBox("Out of bounds", vbCritical)
                    ElseIf result = Result.LocEncroachesProp Then
                        MsgBox("Not allowed to encroach into another's property", vbCritical)
                    ElseIf result = Result.ElemAlreadyExists Then
                        MsgBox("Element already exists", vbCritical)
                    ElseIf result = Result.CellLimitExceeded Then
                        MsgBox("Cell limit would be exceeded", vbCritical)
                    ElseIf result = Result.NoBuildRightsInWorld Then
                        MsgBox("Not allowed to build with 'z' or V4 objects in this world", vbCritical)
                    ElseIf result = Result.StopSpammingDammit Then
                        MsgBox("Restricted command", vbCritical)
                    ElseIf result = Result.ObjModelNotFound Then
                        MsgBox("Model name does not exist in the registry", vbCritical)
                    ElseIf result = Result.DBError Then
                        MsgBox("Database error", vbCritical)
                    Else
                        MsgBox("Unable to seed object! (Unknown reason)", vbCritical)
                    End If
                Else
                    ' The form is hidden, not closed, so its textboxes and fields keep their
                    ' values the next time it is shown.
                    Me.Hide()
                    MsgBox("Object added")
                End If

            Else  'Mondi differenti

                ' A fresh session on Form1's host and port, logging in with Form1's citizen number
                ' and password under a fixed bot name.
                SeedBot = New Instance(Form1.UNIHost, Form1.UNIPort)
                SeedBot.SetString(Attributes.Name, "PKSeedBot")
                SeedBot.SetInt(Attributes.CitizenshipNumber, Form1.user)
                SeedBot.SetString(Attributes.CitizenshipPassword, Form1.password)

                ' Every failed login disposes the new instance before reporting. Exit Sub then
                ' skips both entering the world and adding the object.
                result = SeedBot.Login()
                If result <> Result.NoError Then
                    If result = Result.SDK_NotInitialized Then
                        Close_Bot()
                        MsgBox("SDK API has not been initialized", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.SDK_NoInstance Then
                        Close_Bot()
                        MsgBox("No instance", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.NetwServerDown Then
                        Close_Bot()
                        MsgBox("Connection to the server is down", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.NetWorldConnectionLost Then
                        Close_Bot()
                        MsgBox("Disconnected from world due to ejection", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.CitizenLimitExceeded Then
                        Close_Bot()
                        MsgBox("Bot limit of the owner citizenship would be exceeded if the bot is logged in", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.CitizenNotFound Then
                        Close_Bot()
                        MsgBox("No citizenship with a matching citizen number was found", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.CitizenPasswordInvalid Then
                        Close_Bot()
                        MsgBox("Unable to login due to invalid password", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.CitizenCancelled Then
                        Close_Bot()
                        MsgBox("Citizenship of the owner has been disabled", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.BotNameTooShort Then
                        Close_Bot()
                        MsgBox("Name must be at least 2 characters", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.BotNameTooLong Then
                        Close_Bot()
                        MsgBox("Name cannot be longer than 16 characters", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.BotNameInvalid Then
                        Close_Bot()
                        MsgBox("Name contains invalid character(s)", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.BotNameEndsWithBlank Then
                        Close_Bot()
                        MsgBox("Name cannot end with a blank", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.BotNameHasInvalidBlanks Then
                        Close_Bot()
                        MsgBox("Name contains invalid blank(s)", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.BotCitizenTooYoung Then
                        Close_Bot()
                        MsgBox("Citizenship of the owner has expired", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.SDK_OutOfDate Then
                        Close_Bot()
                        MsgBox("SDK build either contains a serious flaw or is outdated and must be upgraded", vbOKOnly)
                        Exit Sub
                    Else
                        Close_Bot()
                        MsgBox("Unable to login! (Unknown reason)", vbOKOnly)
                        Exit Sub
                    End If
                End If

                ' Enters using the trimmed typed name in its original case, not the lower-cased
                ' SeedWorld.
                result = SeedBot.Enter(Trim(txtWorld.Text))
                If result <> Result.NoError Then
                    If result = Result.SDK_NotInitialized Then
                        Close_Bot()
                        MsgBox("SDK API has not been initialized", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.SDK_NoInstance Then
                        Close_Bot()
                        MsgBox("No instance", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.NetwServerDown Then
                        Close_Bot()
                        MsgBox("Connection to the server is down", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.WorldNotFound Then
                        Close_Bot()
                        MsgBox("No world with a matching name has been started on the server", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.NetWorldConnectionLost Then
                        Close_Bot()
                        MsgBox("Disconnected from world due to ejection", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.NetWrongWorldPrivs Then
                        Close_Bot()
                        MsgBox("Citizenship of the owner does not have bot rights in the world", vbOKOnly)
                        Exit Sub
                    ElseIf result = Result.UserNotFound Then
                        Close_Bot()
                        MsgBox("No user with a matching session number has entered the world", vbOKOnly)
                        Exit Sub
                    Else
                        Close_Bot()
                        MsgBox("Unable to enter the world! (Unknown reason)", vbOKOnly)
                        Exit Sub
                    End If
                End If

                SeedBot.SetInt(Attributes.ObjectType, 0)
                SeedBot.SetInt(Attributes.ObjectX, int_x)
                SeedBot.SetInt(Attributes.ObjectY, int_y)
                SeedBot.SetInt(Attributes.ObjectZ, int_z)
                SeedBot.SetInt(Attributes.ObjectYaw, 0)
                SeedBot.SetInt(Attributes.ObjectTilt, 0)
                SeedBot.SetInt(Attributes.ObjectRoll, 0)
                SeedBot.SetString(Attributes.ObjectModel, SeedObject)
                SeedBot.SetString(Attributes.ObjectDescription, "Object seeded by JABB_Lite (owner " & Form1.bot_owner & " #" & Form1.user & ")")

                ' Close_Bot runs on success and on every failure, so this session lasts for one
                ' object only. On success it is released only after the user dismisses the 'Object
                ' added' box.
                result = SeedBot.ObjectAdd()
                If result <> Result.NoError Then
                    If result = Result.SDK_NotInitialized Then
                        Close_Bot()
                        MsgBox("SDK API has not been initialized", vbCritical)
                    ElseIf result = Result.SDK_NoInstance Then
                        Close_Bot()
                        MsgBox("No instance", vbCritical)
                    ElseIf result = Result.NetwServerDown Then
                        Close_Bot()
                        MsgBox("Connection to the server is down", vbCritical)
                    ElseIf result = Result.ObjTypeInvalid Then
                        Close_Bot()
                        MsgBox("Object type invalid", vbCritical)
                    ElseIf result = Result.NotAuthorized Then
                        Close_Bot()
                        MsgBox("Not authorized to perform the operation", vbCritical)
                    ElseIf result = Result.LocScriptImmunity Then
                        Close_Bot()
                        MsgBox("Not allowed to build within the restricted area of this world", vbCritical)
                    ElseIf result = Result.LocOutOfBounds Then
                        Close_Bot()
                        MsgBox("Out of bounds", vbCritical)
                    ElseIf result = Result.LocEncroachesProp Then
                        Close_Bot()
                        MsgBox("Not allowed to encroach into another's property", vbCritical)
                    ElseIf result = Result.ElemAlreadyExists Then
                        Close_Bot()
                        MsgBox("Element already exists", vbCritical)
                    ElseIf result = Result.CellLimitExceeded Then
                        Close_Bot()
                        MsgBox("Cell limit would be exceeded", vbCritical)
                    ElseIf result = Result.NoBuildRightsInWorld Then
                        Close_Bot()
                        MsgBox("Not allowed to build with 'z' or V4 objects in this world", vbCritical)
                    ElseIf result = Result.StopSpammingDammit Then
                        Close_Bot()
                        MsgBox("Restricted command", vbCritical)
                    ElseIf result = Result.ObjModelNotFound Then
                        Close_Bot()
                        MsgBox("Model name does not exist in the registry", vbCritical)
                    ElseIf result = Result.DBError Then
                        Close_Bot()
                        MsgBox("Database error", vbCritical)
                    Else
                        Close_Bot()
                        MsgBox("Unable to seed object! (Unknown reason)", vbCritical)
                    End If
                Else
                    Me.Hide()
                    MsgBox("Object added")
                    Close_Bot()
                End If
            End If

        Catch ex As Exception
            ' Shows the exception message, then each nested inner exception in turn, one box per
            ' level. It then releases any SeedBot instance still held.
            MsgBox(ex.Message)
            Dim inner = ex.InnerException
            Do While Not (inner Is Nothing)
                MsgBox(inner.Message)
                inner = inner.InnerException
            Loop
            Close_Bot()
        End Try

    End Sub

    ''' <summary>
    ''' Replaces every occurrence of each character of strUnwanted with strRepl, one character at a
    ''' time. For example, ('1,5N', ',', '.') gives '1.5N', and passing 'NS' with '' would strip
    ''' both letters in one call. Because strText is ByRef, the caller's variable is rewritten as
    ''' well as returned.
    ''' </summary>
    Function ReplaceCharacters(ByRef strText As String, _
                                    ByRef strUnwanted As String, _
                                    ByRef strRepl As String) As String

        Dim I As Integer

        For I = 1 To Len(strUnwanted)
            strText = Replace(strText, Mid(strUnwanted, I, 1), strRepl)
        Next I
        ReplaceCharacters = strText
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Leaves without seeding and without touching the coordinate fields or SeedWorld.
        Close()
    End Sub

    Private Sub frmSeed_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
    End Sub
End Class
