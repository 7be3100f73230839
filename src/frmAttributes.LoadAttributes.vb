' Fills the attributes form from a saved world-settings text file that holds one value per line in
' a fixed order, so each line position always maps to the same setting. LoadAttributes builds the
' path from the toolbar combo selection, reads every line, and switches the form into its
' saved-settings view. It then walks indices 0 to 137, converting each line into a class-level
' field and showing it in a text box, label, check box or combo box. The fields stay set after the
' method returns, so other members of the partial class can read them. The ct flag chooses between
' bare numbers and numbers with a unit suffix, and the caretaker capability on Form1.greeterAW
' decides whether the upload button starts enabled.
Imports Ionic.Zip
Imports System.IO
Imports Newtonsoft.Json
Imports System.Media
Imports System.IO.Ports
Imports System.ServiceModel
Imports System.ServiceModel.Description
Partial Public Class frmAttributes
    Inherits Form

#Region "Sub Routines"


    ''' <summary>
    ''' The file is named after ToolStripCboAttr.SelectedItem with .txt appended, inside the World
    ''' Attributes folder under the startup path, so an item "MyWorld" maps to StartupPath\World
    ''' Attributes\MyWorld.txt. The whole file is read into an array first and every later step only
    ''' indexes that array. The field order below is therefore the file format, and anything that
    ''' writes these files must emit the lines in exactly this order.
    ''' </summary>
    Private Sub LoadAttributes()

        'Check if the user is a caretaker
        If Form1.greeterAW.Attributes.WorldCaretakerCapability Then
            ' The enabled state comes only from the caretaker capability, but the button is made
            ' visible a few lines down in either case, so a user without the capability sees it
            ' disabled. The catch block at the end can disable it again even for a caretaker.
            btnUploadSavedSetting.Enabled = True
        Else
            btnUploadSavedSetting.Enabled = False
        End If

        'File to load
        Dim str_File As String = Application.StartupPath & "\World Attributes\" & ToolStripCboAttr.SelectedItem & ".txt"

        'Read the file.
        Dim savedAttributes() As String = IO.File.ReadAllLines(str_File)

        'Set controls
        btnUploadSavedSetting.Visible = True
        btnUploadHelp.Visible = True
        ' While saved values are on screen, the change button is hidden and the cancel and upload
        ' help buttons are shown; nothing in this method switches them back.
        btnChange.Visible = False
        btnCancel.Visible = True

        ' The caption names the selected settings and the background turns Azure while they are
        ' shown; this method restores neither.
        Me.Text = "Showing saved settings: " & ToolStripCboAttr.SelectedItem
        Me.BackColor = Color.Azure

        'Pretty up the welcome message
        Dim ReplaceString As String

        ' Only the parsing and display below is inside this handler. A failure reading the file
        ' above goes to the caller. Here, a file with fewer than 138 lines or a value that will
        ' not convert raises an exception at that field. Every field before it has already been
        ' applied; the message is shown and the upload button is disabled.
        Try

            ' From here each index is one field. Numeric, Boolean and colour lines rely on Visual
            ' Basic's implicit conversion from String, which throws on text it cannot convert.
            str_WorldTitle = savedAttributes(0)
            txtTitle.Text = str_WorldTitle

            txtObjectPath.Text = savedAttributes(1)
            str_WorldObjectPath = savedAttributes(1)

            str_WorldHomepage = savedAttributes(2)
            txtHomepage.Text = savedAttributes(2)

            ' A stored welcome message cannot hold real line breaks, because ReadAllLines would
            ' split it across several indices and shift every later field. The sequence " <|¤ ",
            ' with its surrounding spaces, marks each break and is turned back into vbNewLine
            ' here, so "Hi <|¤ Welcome" becomes "Hi", a new line, then "Welcome". The field and
            ' the text box receive the same converted text.
            If savedAttributes(3).Contains(" <|¤ ") Then
                ReplaceString = Replace(savedAttributes(3), " <|¤ ", vbNewLine)
                str_World_WelcomeMessage = ReplaceString
                txtWelcomeMessage.Text = ReplaceString
            Else
                str_World_WelcomeMessage = savedAttributes(3)
                txtWelcomeMessage.Text = str_World_WelcomeMessage
            End If

            str_WorldKeywords = savedAttributes(4)
            txtKeywords.Text = savedAttributes(4)

            str_BotmenuURL = savedAttributes(5)
            txtBotmenuURL.Text = savedAttributes(5)

            str_Entrypoint = savedAttributes(6)
            txtEntryPoint.Text = savedAttributes(6)

            ' The CAV setting is an integer bit set. The copy in intCavValue is used up by the
            ' tests below, while int_EnableCAV keeps the original number.
            int_EnableCAV = savedAttributes(7)
            Dim CavList As String = Nothing
            Dim intCavValue As Integer = int_EnableCAV

            ' All six boxes are cleared first so that flags from a file loaded earlier cannot stay
            ' ticked when the new value lacks them.
            chkCavTouristWorld.Checked = False
            chkCavBotWorld.Checked = False
            chkCavCitWorld.Checked = False
            chkCavTouristUni.Checked = False
            chkCavBotUni.Checked = False
            chkCavCitUni.Checked = False

            'This will search for a predefined value that equates to the number that is sent and will set appropriately.
            If intCavValue >= 64 Then
                CavList = "Tourists World, "
                intCavValue = intCavValue - 64
                chkCavTouristWorld.Checked = True
            End If
            If intCavValue >= 32 Then
                ' Comparing a String to Nothing with = is true both for Nothing and for an empty
                ' string. This decides whether the entry starts the list or is appended after
                ' earlier ones.
                If CavList = Nothing Then
                    CavList = "Bots World, "
                    intCavValue = intCavValue - 32
                Else
                    CavList = CavList & "Bots World, "
                    intCavValue = intCavValue - 32
                End If
                chkCavBotWorld.Checked = True

            End If
            If intCavValue >= 16 Then
                If CavList = Nothing Then
                    CavList = "Citizens World, "
                    intCavValue = intCavValue - 16
                Else
                    CavList = CavList & "Citizens World, "
                    intCavValue = intCavValue - 16
                End If
                chkCavCitWorld.Checked = True

            End If


            If intCavValue >= 4 Then
                If CavList = Nothing Then
                    CavList = "Tourists Uni, "
                    intCavValue = intCavValue - 4
                Else
                    CavList = CavList & "Tourists Uni, "
                    intCavValue = intCavValue - 4
                End If
                chkCavTouristUni.Checked = True

            End If
            If intCavValue >= 2 Then
                If CavList = Nothing Then
                    CavList = "Bots Uni, "
                    intCavValue = intCavValue - 2
                Else
                    CavList = CavList & "Bots Uni, "
                    intCavValue = intCavValue - 2
                End If
                chkCavBotUni.Checked = True

            End If
            If intCavValue >= 1 Then
                If CavList = Nothing Then
                    CavList = "Citizens Uni, "
                    intCavValue = intCavValue - 1
                Else
                    CavList = CavList & "Citizens Uni, "
                    intCavValue = intCavValue - 1
                End If
                chkCavCitUni.Checked = True

            End If

            'This will cleanup the string to remove the last comma
            If Not CavList = Nothing Then
                CavList = CavList.Substring(0, CavList.Length - 2)
            End If

            txtCAV.Text = CavList

            str_CavObjectPath = savedAttributes(8)
            txtCavObjectPath.Text = savedAttributes(8)

            ' Integer fields such as this refresh time hold the converted number, and the label
            ' text is built from that number rather than from the raw line.
            int_WorldObjectRefresh = savedAttributes(9)

            ' When ct is True, the unit suffix is left off and the bare number is shown.
            ' The same rule applies to every unit label below, whichever way round the test is
            ' written.
            If ct = False Then
                lblObjectRefresh.Text = int_WorldObjectRefresh & " minutes"
            Else
                lblObjectRefresh.Text = int_WorldObjectRefresh
            End If

            int_WorldRestrictedRadius = savedAttributes(10)

            If ct = False Then
                lblRestrictedRadius.Text = int_WorldRestrictedRadius & " meters"
            Else
                lblRestrictedRadius.Text = int_WorldRestrictedRadius
            End If

            int_WorldMaxLightRadius = savedAttributes(11)

            If ct = False Then
                lblMaxLightRadius.Text = int_WorldMaxLightRadius & " meters"
            Else
                lblMaxLightRadius.Text = int_WorldMaxLightRadius
            End If

            ' Only the five exact limits tested below get a size name. Any other value leaves
            ' str_cell as Nothing, so the text is the bare number.
            int_CellLimit = savedAttributes(12)
            Dim str_cell As String = Nothing
            If int_CellLimit = 1650 Then
                str_cell = " (Normal)"
            ElseIf int_CellLimit = 2750 Then
                str_cell = " (Large)"
            ElseIf int_CellLimit = 4400 Then
                str_cell = " (Huge)"
            ElseIf int_CellLimit = 5500 Then
                str_cell = " (Mega)"
            ElseIf int_CellLimit = 11000 Then
                str_cell = " (Ultra)"

            End If

            ' Unlike the other numeric settings, ct mode does not fill the label. Instead it
            ' selects the combo item whose text matches exactly, for example "2750 (Large)", so
            ' the combo items must be spelled the same way. Without ct, the label shows that same
            ' text.
            If ct = False Then
                lblCellDataLimit.Text = int_CellLimit & str_cell
            Else
                cboCellDataLimit.SelectedItem = int_CellLimit & str_cell
            End If

            ' Ratings 0 to 4 map to the five names. Any other number matches no Case and leaves
            ' WorldRating as Nothing, so the label is blanked and the combo box is given Nothing.
            ' Both controls are set whatever ct is.
            int_WorldRating = savedAttributes(13)
            Dim WorldRating As String = Nothing
            'Sets the appropriate text 
            Select Case int_WorldRating
                Case 0
                    WorldRating = "G"
                Case 1
                    WorldRating = "PG"
                Case 2
                    WorldRating = "PG-13"
                Case 3
                    WorldRating = "R"
                Case 4
                    WorldRating = "X"
            End Select
            lblWorldRating.Text = WorldRating
            cboWorldRating.SelectedItem = WorldRating

            ' Unlike the other distances, this label always carries " meters" whatever ct
            ' is. The combo box is matched on the same "<n> meters" text.
            int_WorldMinimumVisibility = savedAttributes(14)
            lblMinVisibility.Text = int_WorldMinimumVisibility & " meters"
            cboMinVisibility.SelectedItem = int_WorldMinimumVisibility & " meters"

            ' The avatar refresh rate is shown as a count per second.
            int_AvatarRefresh = savedAttributes(15)

            If ct = True Then
                lblAvRefreshRate.Text = int_AvatarRefresh
            Else
                lblAvRefreshRate.Text = int_AvatarRefresh & " time(s)/second"
            End If

            ' The two mover reset timeouts and the wait limit that follows are all shown in
            ' seconds.
            int_WorldMoverEmptyResetTimeout = savedAttributes(16)

            If ct = False Then
                lblMoverEmpty.Text = int_WorldMoverEmptyResetTimeout & " seconds"
            Else
                lblMoverEmpty.Text = int_WorldMoverEmptyResetTimeout
            End If

            int_WorldMoverUsedResetTimeout = savedAttributes(17)

            If ct = False Then
                lblMoverUsed.Text = int_WorldMoverUsedResetTimeout & " seconds"
            Else
                lblMoverUsed.Text = int_WorldMoverUsedResetTimeout
            End If

            int_WorldWaitLimit = savedAttributes(18)

            If ct = False Then
                lblWorldWaitLimit.Text = int_WorldWaitLimit & " seconds"
            Else
                lblWorldWaitLimit.Text = int_WorldWaitLimit
            End If

            ' The zoom is stored as a fraction and multiplied by 100 for display, so 0.75 shows as
            ' 75, or as "75%" without ct. The field itself keeps 0.75.
            sng_CameraZoom = savedAttributes(19)

            If ct = True Then
                lblCameraZoom.Text = sng_CameraZoom * 100
            Else
                lblCameraZoom.Text = (sng_CameraZoom * 100) & "%"
            End If

            int_CavObjectRefresh = savedAttributes(20)

            If ct = True Then
                lblCAVobjectRefresh.Text = int_CavObjectRefresh
            Else
                lblCAVobjectRefresh.Text = int_CavObjectRefresh & " minutes"
            End If

            ' Boolean lines must hold text that converts to Boolean, such as True or False. Each
            ' flag then picks green "Yes" or red "No" for its label.
            bol_DisableCreateURL = savedAttributes(21)

            ' This test is reversed: the label shows green "Yes" when the stored flag is False and
            ' red "No" when it is True. The same reversed test is used for multiple media, chat,
            ' the avatar list, URL clicks and shadows, and every other flag shows "Yes" for True.
            If bol_DisableCreateURL = False Then
                lblCreateURL.ForeColor = Color.Green
                lblCreateURL.Text = "Yes"
            Else
                lblCreateURL.ForeColor = Color.Red
                lblCreateURL.Text = "No"
            End If

            bol_DisableMultipleMedia = savedAttributes(22)

            If bol_DisableMultipleMedia = False Then
                lblMultipleMedia.ForeColor = Color.Green
                lblMultipleMedia.Text = "Yes"
            Else
                lblMultipleMedia.ForeColor = Color.Red
                lblMultipleMedia.Text = "No"
            End If

            bol_PassThrough = savedAttributes(23)

            If bol_PassThrough = True Then
                lblPassthru.ForeColor = Color.Green
                lblPassthru.Text = "Yes"
            Else
                lblPassthru.ForeColor = Color.Red
                lblPassthru.Text = "No"
            End If

            bol_flying = savedAttributes(24)

            If bol_flying = True Then
                lblFlying.ForeColor = Color.Green
                lblFlying.Text = "Yes"
            Else
                lblFlying.ForeColor = Color.Red
                lblFlying.Text = "No"
            End If

            bol_Teleport = savedAttributes(25)

            If bol_Teleport = True Then
                lblTeleports.ForeColor = Color.Green
                lblTeleports.Text = "Yes"
            Else
                lblTeleports.ForeColor = Color.Red
                lblTeleports.Text = "No"
            End If

            bol_ObjectSelect = savedAttributes(26)

            If bol_ObjectSelect = True Then
                lblObjectSelect.ForeColor = Color.Green
                lblObjectSelect.Text = "Yes"
            Else
                lblObjectSelect.ForeColor = Color.Red
                lblObjectSelect.Text = "No"
            End If

            bol_TouristWhisper = savedAttributes(27)

            If bol_TouristWhisper = True Then
                lblTouristWhisper.ForeColor = Color.Green
                lblTouristWhisper.Text = "Yes"
            Else
                lblTouristWhisper.ForeColor = Color.Red
                lblTouristWhisper.Text = "No"
            End If

            bol_avWhisper = savedAttributes(28)

            If bol_avWhisper = True Then
                lblCitWhisper.ForeColor = Color.Green
                lblCitWhisper.Text = "Yes"
            Else
                lblCitWhisper.ForeColor = Color.Red
                lblCitWhisper.Text = "No"
            End If

            ' Reversed test again: a stored False gives green "Yes".
            bol_DisableChat = savedAttributes(29)

            If bol_DisableChat = False Then
                lblDisableChat.ForeColor = Color.Green
                lblDisableChat.Text = "Yes"
            Else
                lblDisableChat.ForeColor = Color.Red
                lblDisableChat.Text = "No"
            End If

            bol_ShowNames = savedAttributes(30)

            If bol_ShowNames = True Then
                lblAlwaysShowNames.ForeColor = Color.Green
                lblAlwaysShowNames.Text = "Yes"
            Else
                lblAlwaysShowNames.ForeColor = Color.Red
                lblAlwaysShowNames.Text = "No"
            End If

            bol_avCollision = savedAttributes(31)

            If bol_avCollision = True Then
                lblAvatarCollision.ForeColor = Color.Green
                lblAvatarCollision.Text = "Yes"
            Else
                lblAvatarCollision.ForeColor = Color.Red
                lblAvatarCollision.Text = "No"
            End If

            bol_axis = savedAttributes(32)

            If bol_axis = True Then
                lblAxisRotation.ForeColor = Color.Green
                lblAxisRotation.Text = "Yes"
            Else
                lblAxisRotation.ForeColor = Color.Red
                lblAxisRotation.Text = "No"
            End If

            ' Reversed test again: a stored False gives green "Yes".
            bol_DisableAvatarList = savedAttributes(33)

            If bol_DisableAvatarList = False Then
                lblDisableAvList.ForeColor = Color.Green
                lblDisableAvList.Text = "Yes"
            Else
                lblDisableAvList.ForeColor = Color.Red
                lblDisableAvList.Text = "No"
            End If

            bol_EnablePAV = savedAttributes(34)

            If bol_EnablePAV = True Then
                lblPAV.ForeColor = Color.Green
                lblPAV.Text = "Yes"
            Else
                lblPAV.ForeColor = Color.Red
                lblPAV.Text = "No"
            End If

            bol_TouristBuild = savedAttributes(35)

            If bol_TouristBuild = True Then
                lblTouristBuilding.ForeColor = Color.Green
                lblTouristBuilding.Text = "Yes"
            Else
                lblTouristBuilding.ForeColor = Color.Red
                lblTouristBuilding.Text = "No"
            End If

            bol_EnableReferer = savedAttributes(36)

            If bol_EnableReferer = True Then
                lblBrowserReferer.ForeColor = Color.Green
                lblBrowserReferer.Text = "Yes"
            Else
                lblBrowserReferer.ForeColor = Color.Red
                lblBrowserReferer.Text = "No"
            End If

            bol_EnableBumpEvent = savedAttributes(37)

            If bol_EnableBumpEvent = True Then
                lblSendBumpEvents.ForeColor = Color.Green
                lblSendBumpEvents.Text = "Yes"
            Else
                lblSendBumpEvents.ForeColor = Color.Red
                lblSendBumpEvents.Text = "No"
            End If

            bol_EnableSyncEvents = savedAttributes(38)

            If bol_EnableSyncEvents = True Then
                lblSyncEvents.ForeColor = Color.Green
                lblSyncEvents.Text = "Yes"
            Else
                lblSyncEvents.ForeColor = Color.Red
                lblSyncEvents.Text = "No"
            End If

            ' Reversed even though the field name has no Disable prefix: a stored False gives
            ' green "Yes".
            bol_UrlClicks = savedAttributes(39)

            If bol_UrlClicks = False Then
                lblDisableURLclicks.ForeColor = Color.Green
                lblDisableURLclicks.Text = "Yes"
            Else
                lblDisableURLclicks.ForeColor = Color.Red
                lblDisableURLclicks.Text = "No"
            End If

            ' Reversed again; this is the last flag handled that way.
            bol_DisableShadows = savedAttributes(40)

            If bol_DisableShadows = False Then
                lblDisableShadows.ForeColor = Color.Green
                lblDisableShadows.Text = "Yes"
            Else
                lblDisableShadows.ForeColor = Color.Red
                lblDisableShadows.Text = "No"
            End If

            bol_EnableCameraCollision = savedAttributes(41)

            If bol_EnableCameraCollision = True Then
                lblCameraCollision.ForeColor = Color.Green
                lblCameraCollision.Text = "Yes"
            Else
                lblCameraCollision.ForeColor = Color.Red
                lblCameraCollision.Text = "No"
            End If

            bol_EnableWireframe = savedAttributes(42)

            If bol_EnableWireframe = True Then
                lblWireframe.ForeColor = Color.Green
                lblWireframe.Text = "Yes"
            Else
                lblWireframe.ForeColor = Color.Red
                lblWireframe.Text = "No"
            End If

            ' The four sound entries are kept as text exactly as stored, with no check here that
            ' they name anything that exists.
            str_WorldSoundAmbient = savedAttributes(43)
            txtGlobalAmbientSound.Text = str_WorldSoundAmbient
            str_WorldSoundFootstep = savedAttributes(44)
            txtFootstep.Text = str_WorldSoundFootstep

            str_WorldSoundWater_Enter = savedAttributes(45)
            txtEnterWater.Text = str_WorldSoundWater_Enter

            str_WorldSoundWater_Exit = savedAttributes(46)
            txtExitWater.Text = str_WorldSoundWater_Exit

            ' The physics values are Single and shown bare, with no unit suffix whatever ct is.
            sng_WorldGravity = savedAttributes(47)
            lblGravity.Text = sng_WorldGravity

            sng_Buoyancy = savedAttributes(48)
            lblUnderwaterGravity.Text = sng_Buoyancy

            sng_WorldFriction = savedAttributes(49)
            lblFriction.Text = sng_WorldFriction

            sng_WorldWater_Friction = savedAttributes(50)
            lblUnderwaterFriction.Text = sng_WorldWater_Friction

            bol_WorldSlopeSlide = savedAttributes(51)
            If bol_WorldSlopeSlide = True Then
                lblSlopeSliding.ForeColor = Color.Green
                lblSlopeSliding.Text = "Yes"
            Else
                lblSlopeSliding.ForeColor = Color.Red
                lblSlopeSliding.Text = "No"
            End If


            ' The minimum and maximum slide angles are shown in degrees unless ct is set.
            sng_WorldSlopeSlideMin = savedAttributes(52)

            If ct = False Then
                lblSlopeSlideMin.Text = sng_WorldSlopeSlideMin & " degrees"
            Else
                lblSlopeSlideMin.Text = sng_WorldSlopeSlideMin
            End If


            sng_WorldSlopeSlideMax = savedAttributes(53)

            If ct = False Then
                lblSlopeSlideMax.Text = sng_WorldSlopeSlideMax & " degrees"
            Else
                lblSlopeSlideMax.Text = sng_WorldSlopeSlideMax
            End If


            bol_WorldRepeatingGround = savedAttributes(54)
            If bol_WorldRepeatingGround = True Then
                lblGroundObjectRepeat.ForeColor = Color.Green
                lblGroundObjectRepeat.Text = "Yes"
            Else
                lblGroundObjectRepeat.ForeColor = Color.Red
                lblGroundObjectRepeat.Text = "No"
            End If


            str_WorldGround = savedAttributes(55)
            txtGroundObject.Text = str_WorldGround


            bol_EnableTerrain = savedAttributes(56)
            If bol_EnableTerrain = True Then
                lblEnableTerrain.ForeColor = Color.Green
                lblEnableTerrain.Text = "Yes"
            Else
                lblEnableTerrain.ForeColor = Color.Red
                lblEnableTerrain.Text = "No"
            End If

            ' The terrain elevation offset uses meters, like the other distances.
            sng_WorldTerrain_Offset = savedAttributes(57)

            If ct = False Then
                lblTerrainEleOffset.Text = sng_WorldTerrain_Offset & " meters"
            Else
                lblTerrainEleOffset.Text = sng_WorldTerrain_Offset
            End If

            ' The terrain surface ambient and diffuse values are shown without a unit.
            sng_WorldTerrain_Ambient = savedAttributes(58)
            lblTerrainSurfAmbi.Text = sng_WorldTerrain_Ambient
            sng_WorldTerrain_Diffuse = savedAttributes(59)
            lblTerrainSurfDiffuse.Text = sng_WorldTerrain_Diffuse

            str_WorldLight_Texture = savedAttributes(60)
            txtLightSourceTexture.Text = str_WorldLight_Texture
            str_WorldLight_Mask = savedAttributes(61)
            txtLightSourceMask.Text = str_WorldLight_Mask

            bol_EnableFog = savedAttributes(62)
            If bol_EnableFog = True Then
                lblFogEnabled.ForeColor = Color.Green
                lblFogEnabled.Text = "Yes"
            Else
                lblFogEnabled.ForeColor = Color.Red
                lblFogEnabled.Text = "No"
            End If

            bol_FogTinted = savedAttributes(63)
            If bol_FogTinted = True Then
                lblFogTintingEnabled.ForeColor = Color.Green
                lblFogTintingEnabled.Text = "Yes"
            Else
                lblFogTintingEnabled.ForeColor = Color.Red
                lblFogTintingEnabled.Text = "No"
            End If

            ' The fog start and end distances are whole meters; the end distance goes to
            ' lblFogDistance.
            int_FogMin = savedAttributes(64)
            If ct = False Then
                lblFogMin.Text = int_FogMin & " meters"
            Else
                lblFogMin.Text = int_FogMin
            End If

            int_FogMax = savedAttributes(65)
            If ct = False Then
                lblFogDistance.Text = int_FogMax & " meters"
            Else
                lblFogDistance.Text = int_FogMax
            End If

            ' The light position is three Single components, each shown bare.
            sng_WorldLight_X = savedAttributes(66)
            lblLightPosX.Text = sng_WorldLight_X
            sng_WorldLight_Y = savedAttributes(67)
            lblLightPosY.Text = sng_WorldLight_Y
            sng_WorldLight_Z = savedAttributes(68)
            lblLightPosZ.Text = sng_WorldLight_Z

            ' The light source draw size is shown as a percentage unless ct is set.
            int_WorldLight_DrawSize = savedAttributes(69)
            If ct = False Then
                lblLightSourceSize.Text = int_WorldLight_DrawSize & "%"
            Else
                lblLightSourceSize.Text = int_WorldLight_DrawSize
            End If


            bol_WorldLight_DrawFront = savedAttributes(70)
            If bol_WorldLight_DrawFront = True Then
                lblLightInfront.ForeColor = Color.Green
                lblLightInfront.Text = "Yes"
            Else
                lblLightInfront.ForeColor = Color.Red
                lblLightInfront.Text = "No"
            End If

            bol_WorldLight_DrawBright = savedAttributes(71)
            If bol_WorldLight_DrawBright = True Then
                lblLightTextureGlow.ForeColor = Color.Green
                lblLightTextureGlow.Text = "Yes"
            Else
                lblLightTextureGlow.ForeColor = Color.Red
                lblLightTextureGlow.Text = "No"
            End If

            bol_WorldLight_SourceUseColor = savedAttributes(72)
            If bol_WorldLight_SourceUseColor = True Then
                lblLightAlternate.ForeColor = Color.Green
                lblLightAlternate.Text = "Yes"
            Else
                lblLightAlternate.ForeColor = Color.Red
                lblLightAlternate.Text = "No"
            End If

            ' Each colour line holds one integer that Color.FromArgb unpacks with alpha in the top
            ' byte, then red, green and blue. For example, -16776961, which is 0xFF0000FF, gives
            ' alpha 255, red 0, green 0 and blue 255. Only red, green and blue are copied to the
            ' labels, while the full colour including alpha becomes the background of txtFogColor.
            col_Fog = Color.FromArgb(savedAttributes(73))
            Dim byte_FogR As Byte = col_Fog.R
            Dim byte_FogG As Byte = col_Fog.G
            Dim byte_FogB As Byte = col_Fog.B

            lblFogColorB.Text = byte_FogB
            lblFogColorG.Text = byte_FogG
            lblFogColorR.Text = byte_FogR
            txtFogColor.BackColor = col_Fog

            ' The ambient light colour, and the directional light colour after it, are unpacked
            ' the same way through byte locals.
            col_AmbiLight = Color.FromArgb(savedAttributes(74))
            Dim byte_AmbiR As Byte = col_AmbiLight.R
            Dim byte_AmbiG As Byte = col_AmbiLight.G
            Dim byte_AmbiB As Byte = col_AmbiLight.B

            lblAmbientLightB.Text = byte_AmbiB
            lblAmbientLightG.Text = byte_AmbiG
            lblAmbientLightR.Text = byte_AmbiR
            txtAmbiLight.BackColor = col_AmbiLight


            col_WorldLight = Color.FromArgb(savedAttributes(75))
            Dim byte_LightR As Byte = col_WorldLight.R
            Dim byte_LightG As Byte = col_WorldLight.G
            Dim byte_LightB As Byte = col_WorldLight.B

            lblDirLightB.Text = byte_LightB
            lblDirLightG.Text = byte_LightG
            lblDirLightR.Text = byte_LightR
            txtDirectLight.BackColor = col_WorldLight


            ' The alternate source colour, the water colour and the six sky colours skip the byte
            ' locals and read R, G and B straight from the Color.
            col_WorldLight_SourceColor = Color.FromArgb(savedAttributes(76))

            lblAltSourceR.Text = col_WorldLight_SourceColor.R
            lblAltSourceG.Text = col_WorldLight_SourceColor.G
            lblAltSourceB.Text = col_WorldLight_SourceColor.B

            txtAlternateColor.BackColor = col_WorldLight_SourceColor

            str_WorldWater_Texture = savedAttributes(77)
            txtWaterTopTexture.Text = str_WorldWater_Texture

            str_WorldWater_Mask = savedAttributes(78)
            txtWaterTopMask.Text = str_WorldWater_Mask

            str_WorldWater_BottomTexture = savedAttributes(79)
            txtWaterBottomTexture.Text = str_WorldWater_BottomTexture

            str_WorldWater_BottomMask = savedAttributes(80)
            txtWaterBottomMask.Text = str_WorldWater_BottomMask

            bol_WorldWater_Enabled = savedAttributes(81)
            If bol_WorldWater_Enabled = True Then
                lblWaterEnabled.ForeColor = Color.Green
                lblWaterEnabled.Text = "Yes"
            Else
                lblWaterEnabled.ForeColor = Color.Red
                lblWaterEnabled.Text = "No"
            End If

            bol_WorldWater_UnderTerrain = savedAttributes(82)
            If bol_WorldWater_UnderTerrain = True Then
                lblWaterUnderTerrain.ForeColor = Color.Green
                lblWaterUnderTerrain.Text = "Yes"
            Else
                lblWaterUnderTerrain.ForeColor = Color.Red
                lblWaterUnderTerrain.Text = "No"
            End If

            ' Water opacity is shown as the bare integer with no percent sign, unlike the light
            ' source size.
            int_WorldWater_Opacity = savedAttributes(83)
            lblWaterOpacity.Text = int_WorldWater_Opacity

            ' Water level, wave movement and surface movement are Single values in meters; the
            ' view distance below them is an integer.
            sng_WorldWater_Level = savedAttributes(84)
            If ct = False Then
                lblWaterLevel.Text = sng_WorldWater_Level & " meters"
            Else
                lblWaterLevel.Text = sng_WorldWater_Level
            End If

            sng_WorldWater_WaveMove = savedAttributes(85)
            If ct = False Then
                lblWaterWaveMovement.Text = sng_WorldWater_WaveMove & " meters"
            Else
                lblWaterWaveMovement.Text = sng_WorldWater_WaveMove
            End If

            sng_WorldWater_SurfaceMove = savedAttributes(86)
            If ct = False Then
                lblWaterSurfaceMovement.Text = sng_WorldWater_SurfaceMove & " meters"
            Else
                lblWaterSurfaceMovement.Text = sng_WorldWater_SurfaceMove
            End If

            sng_WorldWater_Speed = savedAttributes(87)
            lblWaterMovementSpeed.Text = sng_WorldWater_Speed

            int_WorldWater_Visibility = savedAttributes(88)
            If ct = False Then
                lblWaterViewDistance.Text = int_WorldWater_Visibility & " meters"
            Else
                lblWaterViewDistance.Text = int_WorldWater_Visibility
            End If


            col_WorldWater = Color.FromArgb(savedAttributes(89))
            lblWaterB.Text = col_WorldWater.B
            lblWaterG.Text = col_WorldWater.G
            lblWaterR.Text = col_WorldWater.R
            txtWaterColor.BackColor = col_WorldWater

            str_Backdrop = savedAttributes(90)
            txtSkyBackdrop.Text = str_Backdrop

            str_WorldSkybox = savedAttributes(91)
            txtSkySkybox.Text = str_WorldSkybox

            ' Six sky colours follow in the order north, south, west, east, top, bottom, at
            ' indices 92 to 97. Nothing in the file labels them, so swapping two lines swaps the
            ' colours.
            col_WorldSkyNorth = Color.FromArgb(savedAttributes(92))
            lblSkyNorthB.Text = col_WorldSkyNorth.B
            lblSkyNorthG.Text = col_WorldSkyNorth.G
            lblSkyNorthR.Text = col_WorldSkyNorth.R
            txtSkyNorth.BackColor = col_WorldSkyNorth


            col_WorldSkySouth = Color.FromArgb(savedAttributes(93))
            lblSkySouthB.Text = col_WorldSkySouth.B
            lblSkySouthG.Text = col_WorldSkySouth.G
            lblSkySouthR.Text = col_WorldSkySouth.R
            txtSkySouth.BackColor = col_WorldSkySouth


            col_WorldSkyWest = Color.FromArgb(savedAttributes(94))
            lblSkyWestB.Text = col_WorldSkyWest.B
            lblSkyWestG.Text = col_WorldSkyWest.G
            lblSkyWestR.Text = col_WorldSkyWest.R
            txtSkyWest.BackColor = col_WorldSkyWest


            col_WorldSkyEast = Color.FromArgb(savedAttributes(95))
            lblSkyEastB.Text = col_WorldSkyEast.B
            lblSkyEastG.Text = col_WorldSkyEast.G
            lblSkyEastR.Text = col_WorldSkyEast.R
            txtSkyEast.BackColor = col_WorldSkyEast


            col_WorldSkyTop = Color.FromArgb(savedAttributes(96))
            lblSkyTopB.Text = col_WorldSkyTop.B
            lblSkyTopG.Text = col_WorldSkyTop.G
            lblSkyTopR.Text = col_WorldSkyTop.R
            txtSkyTop.BackColor = col_WorldSkyTop


            col_WorldSkyBottom = Color.FromArgb(savedAttributes(97))
            lblSkyBottomB.Text = col_WorldSkyBottom.B
            lblSkyBottomG.Text = col_WorldSkyBottom.G
            lblSkyBottomR.Text = col_WorldSkyBottom.R
            txtSkyBottom.BackColor = col_WorldSkyBottom

            ' The three cloud layers use six lines each in the same order: texture, mask, X speed,
            ' Z speed, tile, opacity. Layer n therefore starts at index 98 + 6 × (n − 1), which
            ' gives 98, 104 and 110.
            str_CloudsLayer1_Texture = savedAttributes(98)
            txtLay1Texture.Text = str_CloudsLayer1_Texture

            str_CloudsLayer1_Mask = savedAttributes(99)
            txtLay1Mask.Text = str_CloudsLayer1_Mask

            sng_CloudsLayer1_SpeedX = savedAttributes(100)
            lblLay1SpeedX.Text = sng_CloudsLayer1_SpeedX
            sng_CloudsLayer1_SpeedZ = savedAttributes(101)
            lblLay1SpeedZ.Text = sng_CloudsLayer1_SpeedZ
            sng_CloudsLayer1_Tile = savedAttributes(102)
            lblLay1Tile.Text = sng_CloudsLayer1_Tile

            int_CloudsLayer1_Opacity = savedAttributes(103)
            lblLay1Opacity.Text = int_CloudsLayer1_Opacity

            str_CloudsLayer2_Texture = savedAttributes(104)
            txtLay2Texture.Text = str_CloudsLayer2_Texture

            str_CloudsLayer2_Mask = savedAttributes(105)
            txtLay2Mask.Text = str_CloudsLayer2_Mask

            sng_CloudsLayer2_SpeedX = savedAttributes(106)
            lblLay2SpeedX.Text = sng_CloudsLayer2_SpeedX
            sng_CloudsLayer2_SpeedZ = savedAttributes(107)
            lblLay2SpeedZ.Text = sng_CloudsLayer2_SpeedZ
            sng_CloudsLayer2_Tile = savedAttributes(108)
            lblLay2Tile.Text = sng_CloudsLayer2_Tile

            int_CloudsLayer2_Opacity = savedAttributes(109)
            lblLay2Opacity.Text = int_CloudsLayer2_Opacity

            str_CloudsLayer3_Texture = savedAttributes(110)
            txtLay3Texture.Text = str_CloudsLayer3_Texture

            str_CloudsLayer3_Mask = savedAttributes(111)
            txtLay3Mask.Text = str_CloudsLayer3_Mask

            sng_CloudsLayer3_SpeedX = savedAttributes(112)
            lblLay3SpeedX.Text = sng_CloudsLayer3_SpeedX
            sng_CloudsLayer3_SpeedZ = savedAttributes(113)
            lblLay3SpeedZ.Text = sng_CloudsLayer3_SpeedZ
            sng_CloudsLayer3_Tile = savedAttributes(114)
            lblLay3Tile.Text = sng_CloudsLayer3_Tile

            int_CloudsLayer3_Opacity = savedAttributes(115)
            lblLay3Opacity.Text = int_CloudsLayer3_Opacity


            ' The five chat channels take two lines each, name then colour, so channel n starts at
            ' index 116 + 2 × (n − 1). Here the text box is set first and the field is copied from
            ' it, so both hold the same text.
            txtChanName1.Text = savedAttributes(116)
            str_txtChanName1 = txtChanName1.Text
            col_ChatChannel1 = Color.FromArgb(savedAttributes(117))
            lblChanColorR1.Text = col_ChatChannel1.R
            lblChanColorG1.Text = col_ChatChannel1.G
            lblChanColorB1.Text = col_ChatChannel1.B
            txtChanColor1.BackColor = col_ChatChannel1


            txtChanName2.Text = savedAttributes(118)
            str_txtChanName2 = txtChanName2.Text
            col_ChatChannel2 = Color.FromArgb(savedAttributes(119))
            lblChanColorR2.Text = col_ChatChannel2.R
            lblChanColorG2.Text = col_ChatChannel2.G
            lblChanColorB2.Text = col_ChatChannel2.B
            txtChanColor2.BackColor = col_ChatChannel2


            txtChanName3.Text = savedAttributes(120)
            str_txtChanName3 = txtChanName3.Text
            col_ChatChannel3 = Color.FromArgb(savedAttributes(121))
            lblChanColorR3.Text = col_ChatChannel3.R
            lblChanColorG3.Text = col_ChatChannel3.G
            lblChanColorB3.Text = col_ChatChannel3.B
            txtChanColor3.BackColor = col_ChatChannel3


            txtChanName4.Text = savedAttributes(122)
            str_txtChanName4 = txtChanName4.Text
            col_ChatChannel4 = Color.FromArgb(savedAttributes(123))
            lblChanColorR4.Text = col_ChatChannel4.R
            lblChanColorG4.Text = col_ChatChannel4.G
            lblChanColorB4.Text = col_ChatChannel4.B
            txtChanColor4.BackColor = col_ChatChannel4


            txtChanName5.Text = savedAttributes(124)
            str_txtChanName5 = txtChanName5.Text
            col_ChatChannel5 = Color.FromArgb(savedAttributes(125))
            lblChanColorR5.Text = col_ChatChannel5.R
            lblChanColorG5.Text = col_ChatChannel5.G
            lblChanColorB5.Text = col_ChatChannel5.B
            txtChanColor5.BackColor = col_ChatChannel5


            ' The VOIP conference and moderation flags use the direct test, where True gives
            ' "Yes".
            bol_WorldVoip_Conference = savedAttributes(126)
            If bol_WorldVoip_Conference = True Then
                lblVOIPconference.ForeColor = Color.Green
                lblVOIPconference.Text = "Yes"
            Else
                lblVOIPconference.ForeColor = Color.Red
                lblVOIPconference.Text = "No"
            End If

            bol_WorldVoip_Moderate = savedAttributes(127)
            If bol_WorldVoip_Moderate = True Then
                lblVOIPmoderated.ForeColor = Color.Green
                lblVOIPmoderated.Text = "Yes"
            Else
                lblVOIPmoderated.ForeColor = Color.Red
                lblVOIPmoderated.Text = "No"
            End If

            str_WorldVoip_Host = savedAttributes(128)
            txtVOIPHost.Text = str_WorldVoip_Host

            ' The port must convert to an Integer and is then shown as its decimal text. A line
            ' such as "08080" therefore displays as "8080".
            int_WorldVoip_Port = savedAttributes(129)
            txtVOIPPort.Text = int_WorldVoip_Port


            ' The last eight lines, 130 to 137, go straight into labels with no field and no
            ' conversion, so they cannot fail on format. Only a file too short to reach them
            ' raises an error here. These values are kept nowhere but in the labels.
            lblWorldName.Text = savedAttributes(130)

            lblWorldBuild.Text = savedAttributes(131)

            lblWorldSize.Text = savedAttributes(132)

            lblMaxUsers.Text = savedAttributes(133)

            lblObjectCount.Text = savedAttributes(134)

            lblWorldCreationTime.Text = savedAttributes(135)

            lblWorldExpire.Text = savedAttributes(136)

            ' Index 137 is the last one read, so any lines after it are ignored.
            lblTerrainEdited.Text = savedAttributes(137)

        Catch e2 As Exception
            ' Fields after the failing line still hold whatever they held before, so the form can
            ' show values from two sources at once. Disabling upload applies even when the
            ' caretaker check enabled it.
            btnUploadSavedSetting.Enabled = False
            ' Only the exception message is shown, with no index or field name, so finding the bad
            ' line means counting through the order above.
            MsgBox(e2.Message)
        End Try
    End Sub


#End Region

End Class
