' Gathers the form's world attribute fields and the world detail label texts into one ordered
' list, then writes it to a text file, one value per line, in a "World Attributes" folder beside
' the executable. Each value has no name in the file, so its position is the only thing
' identifying it, and the order of the Add calls is the file's layout. The user supplies the file
' name through a prompt, and an existing name sends them back to the prompt. After writing, the
' method calls GetAttributes and confirms the save.
Imports System.IO

Partial Public Class frmAttributes
    Inherits System.Windows.Forms.Form


    Private Sub SaveAttributes()
        ' The list is filled before the user is asked for a name, so it holds the values as they
        ' were when this call started. A recursive call after a name clash builds a fresh list
        ' from the current values.
        Dim arraylist_1 As New ArrayList
        Try

            Dim Description As String
            Dim escape As String
            Dim Writer As StreamWriter
            arraylist_1.Add(str_WorldTitle)
            arraylist_1.Add(str_WorldObjectPath)
            arraylist_1.Add(str_WorldHomepage)
            ' Each CrLf pair becomes a marker so a multi-line welcome message stays on one file
            ' line and does not shift every later position. For example, "Hi" & vbCrLf & "there"
            ' is stored as "Hi <|¤ there". A lone vbCr or vbLf is not replaced and would still
            ' split the line.
            If str_World_WelcomeMessage.Contains(vbCrLf) Then
                escape = Replace(str_World_WelcomeMessage, vbCrLf, " <|¤ ")
                arraylist_1.Add(escape)
            Else
                arraylist_1.Add(str_World_WelcomeMessage)
            End If
            arraylist_1.Add(str_WorldKeywords)
            arraylist_1.Add(str_BotmenuURL)
            arraylist_1.Add(str_Entrypoint)
            ' Numbers and booleans are added as boxed values, and WriteLine(Object) writes their
            ' text form, so a boolean appears as True or False.
            arraylist_1.Add(int_EnableCAV)
            arraylist_1.Add(str_CavObjectPath)
            arraylist_1.Add(int_WorldObjectRefresh)
            arraylist_1.Add(int_WorldRestrictedRadius)
            arraylist_1.Add(int_WorldMaxLightRadius)
            arraylist_1.Add(int_CellLimit)
            arraylist_1.Add(int_WorldRating)
            arraylist_1.Add(int_WorldMinimumVisibility)
            arraylist_1.Add(int_AvatarRefresh)
            arraylist_1.Add(int_WorldMoverEmptyResetTimeout)
            arraylist_1.Add(int_WorldMoverUsedResetTimeout)
            arraylist_1.Add(int_WorldWaitLimit)
            arraylist_1.Add(sng_CameraZoom)
            arraylist_1.Add(int_CavObjectRefresh)
            arraylist_1.Add(bol_DisableCreateURL)
            arraylist_1.Add(bol_DisableMultipleMedia)
            arraylist_1.Add(bol_PassThrough)
            arraylist_1.Add(bol_flying)
            arraylist_1.Add(bol_Teleport)
            arraylist_1.Add(bol_ObjectSelect)
            arraylist_1.Add(bol_TouristWhisper)
            arraylist_1.Add(bol_avWhisper)
            arraylist_1.Add(bol_DisableChat)
            arraylist_1.Add(bol_ShowNames)
            arraylist_1.Add(bol_avCollision)
            arraylist_1.Add(bol_axis)
            arraylist_1.Add(bol_DisableAvatarList)
            arraylist_1.Add(bol_EnablePAV)
            arraylist_1.Add(bol_TouristBuild)
            arraylist_1.Add(bol_EnableReferer)
            arraylist_1.Add(bol_EnableBumpEvent)
            arraylist_1.Add(bol_EnableSyncEvents)
            arraylist_1.Add(bol_UrlClicks)
            arraylist_1.Add(bol_DisableShadows)
            arraylist_1.Add(bol_EnableCameraCollision)
            arraylist_1.Add(bol_EnableWireframe)
            arraylist_1.Add(str_WorldSoundAmbient)
            arraylist_1.Add(str_WorldSoundFootstep)
            arraylist_1.Add(str_WorldSoundWater_Enter)
            arraylist_1.Add(str_WorldSoundWater_Exit)
            arraylist_1.Add(sng_WorldGravity)
            arraylist_1.Add(sng_Buoyancy)
            arraylist_1.Add(sng_WorldFriction)
            arraylist_1.Add(sng_WorldWater_Friction)
            arraylist_1.Add(bol_WorldSlopeSlide)
            arraylist_1.Add(sng_WorldSlopeSlideMin)
            arraylist_1.Add(sng_WorldSlopeSlideMax)
            arraylist_1.Add(bol_WorldRepeatingGround)
            arraylist_1.Add(str_WorldGround)
            arraylist_1.Add(bol_EnableTerrain)
            arraylist_1.Add(sng_WorldTerrain_Offset)
            arraylist_1.Add(sng_WorldTerrain_Ambient)
            arraylist_1.Add(sng_WorldTerrain_Diffuse)
            arraylist_1.Add(str_WorldLight_Texture)
            arraylist_1.Add(str_WorldLight_Mask)
            arraylist_1.Add(bol_EnableFog)
            arraylist_1.Add(bol_FogTinted)
            arraylist_1.Add(int_FogMin)
            arraylist_1.Add(int_FogMax)
            arraylist_1.Add(sng_WorldLight_X)
            arraylist_1.Add(sng_WorldLight_Y)
            arraylist_1.Add(sng_WorldLight_Z)
            arraylist_1.Add(int_WorldLight_DrawSize)
            arraylist_1.Add(bol_WorldLight_DrawFront)
            arraylist_1.Add(bol_WorldLight_DrawBright)
            arraylist_1.Add(bol_WorldLight_SourceUseColor)
            ' Colors are stored as signed ARGB integers rather than names. For example, opaque red
            ' becomes -65536.
            arraylist_1.Add(col_Fog.ToArgb)
            arraylist_1.Add(col_AmbiLight.ToArgb)
            arraylist_1.Add(col_WorldLight.ToArgb)
            arraylist_1.Add(col_WorldLight_SourceColor.ToArgb)
            arraylist_1.Add(str_WorldWater_Texture)
            arraylist_1.Add(str_WorldWater_Mask)
            arraylist_1.Add(str_WorldWater_BottomTexture)
            arraylist_1.Add(str_WorldWater_BottomMask)
            arraylist_1.Add(bol_WorldWater_Enabled)
            arraylist_1.Add(bol_WorldWater_UnderTerrain)
            arraylist_1.Add(int_WorldWater_Opacity)
            arraylist_1.Add(sng_WorldWater_Level)
            arraylist_1.Add(sng_WorldWater_WaveMove)
            arraylist_1.Add(sng_WorldWater_SurfaceMove)
            arraylist_1.Add(sng_WorldWater_Speed)
            arraylist_1.Add(int_WorldWater_Visibility)
            arraylist_1.Add(col_WorldWater.ToArgb)
            arraylist_1.Add(str_Backdrop)
            arraylist_1.Add(str_WorldSkybox)
            arraylist_1.Add(col_WorldSkyNorth.ToArgb)
            arraylist_1.Add(col_WorldSkySouth.ToArgb)
            arraylist_1.Add(col_WorldSkyWest.ToArgb)
            arraylist_1.Add(col_WorldSkyEast.ToArgb)
            arraylist_1.Add(col_WorldSkyTop.ToArgb)
            arraylist_1.Add(col_WorldSkyBottom.ToArgb)
            arraylist_1.Add(str_CloudsLayer1_Texture)
            arraylist_1.Add(str_CloudsLayer1_Mask)
            arraylist_1.Add(sng_CloudsLayer1_SpeedX)
            arraylist_1.Add(sng_CloudsLayer1_SpeedZ)
            arraylist_1.Add(sng_CloudsLayer1_Tile)
            arraylist_1.Add(int_CloudsLayer1_Opacity)
            arraylist_1.Add(str_CloudsLayer2_Texture)
            arraylist_1.Add(str_CloudsLayer2_Mask)
            arraylist_1.Add(sng_CloudsLayer2_SpeedX)
            arraylist_1.Add(sng_CloudsLayer2_SpeedZ)
            arraylist_1.Add(sng_CloudsLayer2_Tile)
            arraylist_1.Add(int_CloudsLayer2_Opacity)
            arraylist_1.Add(str_CloudsLayer3_Texture)
            arraylist_1.Add(str_CloudsLayer3_Mask)
            arraylist_1.Add(sng_CloudsLayer3_SpeedX)
            arraylist_1.Add(sng_CloudsLayer3_SpeedZ)
            arraylist_1.Add(sng_CloudsLayer3_Tile)
            arraylist_1.Add(int_CloudsLayer3_Opacity)
            arraylist_1.Add(str_txtChanName1)
            arraylist_1.Add(col_ChatChannel1.ToArgb)
            arraylist_1.Add(str_txtChanName2)
            arraylist_1.Add(col_ChatChannel2.ToArgb)
            arraylist_1.Add(str_txtChanName3)
            arraylist_1.Add(col_ChatChannel3.ToArgb)
            arraylist_1.Add(str_txtChanName4)
            arraylist_1.Add(col_ChatChannel4.ToArgb)
            arraylist_1.Add(str_txtChanName5)
            arraylist_1.Add(col_ChatChannel5.ToArgb)
            arraylist_1.Add(bol_WorldVoip_Conference)
            arraylist_1.Add(bol_WorldVoip_Moderate)
            arraylist_1.Add(str_WorldVoip_Host)
            arraylist_1.Add(int_WorldVoip_Port)

            'World Details
            arraylist_1.Add(lblWorldName.Text)
            ' The world details are taken from the label texts, so the file gets whatever those
            ' labels display at save time, formatting included.
            arraylist_1.Add(lblWorldBuild.Text)
            arraylist_1.Add(lblWorldSize.Text)
            arraylist_1.Add(lblMaxUsers.Text)
            arraylist_1.Add(lblObjectCount.Text)
            arraylist_1.Add(lblWorldCreationTime.Text)
            arraylist_1.Add(lblWorldExpire.Text)
            arraylist_1.Add(lblTerrainEdited.Text)

            'Save World Attributes as...
            Description = InputBox("Please enter a description", "Description")
            ' InputBox returns an empty string when the user cancels or enters nothing. In that
            ' case the method leaves without creating the folder or a file.
            If Description = "" Then Exit Sub
            ' The folder is created on demand so the first save works on a fresh install.
            ' CreateDirectory does nothing if the folder already exists.
            If Directory.Exists(Application.StartupPath & "\World Attributes") = False Then Directory.CreateDirectory(Application.StartupPath & "\World Attributes\")
            ' The description is used unchanged as the file name. Characters that a file name
            ' cannot hold make the StreamWriter constructor below throw, and that exception is
            ' handled by the Catch.
            If File.Exists(Application.StartupPath & "\World Attributes\" & Description & ".txt") Then
                MsgBox("A file with that name already exists! Please choose another name", MsgBoxStyle.Information, "File exists!")
                ' A clash re-runs the whole method, which rebuilds the list and prompts again.
                ' Exit Sub stops this outer call from writing once the inner call returns. Each
                ' further clash adds one more nested call.
                SaveAttributes()
                Exit Sub
            End If
            ' Passing False means create or overwrite, not append. The existence check above
            ' ensures this normally starts a new file.
            Writer = New StreamWriter(Application.StartupPath & "\World Attributes\" & Description & ".txt", False)
            ' Items are written in exactly the order they were added, one per line.
            For Each item In arraylist_1
                Writer.WriteLine(item)
            Next
            ' Close flushes the buffered text to disk. GetAttributes runs only after this point,
            ' so it sees the finished file.
            Writer.Close()
            GetAttributes()
            MsgBox("Settings saved as " & Chr(34) & Description & Chr(34), MsgBoxStyle.Information, "Saved")
        Catch ex As Exception
            ' Any failure in building the list, creating the folder or writing the file is
            ' reported only as a message box. Nothing is rethrown to the caller.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
