' Fills the attributes form from the world and universe values held by Form1.greeterAW.Attributes.
' GetAttributes first sets the change button from the caretaker capability and lists the saved
' attribute files found in the World Attributes folder beside the executable. It then reads each
' attribute into a field of the form and writes it to a label, text box, color swatch, check box
' or combo box. Flags show as a green Yes or a red No, most numbers get a unit suffix unless ct is
' True, and timestamps are turned into dates. A failure in the main block stops the fill at that
' point and shows a warning.
Option Strict Off
Option Explicit On
Imports System.IO
Partial Public Class frmAttributes
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads every value directly from Form1.greeterAW.Attributes each time it runs, so calling it
    ''' again refreshes the whole form. With Option Strict Off, Integer, Byte and Single values are
    ''' assigned to Text properties through implicit string conversion, which uses the current
    ''' culture's number format.
    ''' </summary>
    Public Sub GetAttributes()
        ' The change button is enabled only when the caretaker capability is True. The same
        ' capability is checked again further down to decide whether the object path is shown.
        If Form1.greeterAW.Attributes.WorldCaretakerCapability = True Then
            btnChange.Enabled = True
        Else
            btnChange.Enabled = False
        End If
        ' The saved-file list has its own Try. A missing or unreadable folder then only disables
        ' the load menu item and does not stop the attribute fill that follows.
        Try
            ' Clearing first keeps repeated calls from adding each saved name a second time.
            ToolStripCboAttr.Items.Clear()
            ' The folder is resolved against the executable's startup path, not the current
            ' working directory, so it does not depend on how the program was launched.
            Dim dir As New DirectoryInfo(System.Windows.Forms.Application.StartupPath & "\World Attributes")
            ' GetFiles throws when the folder does not exist, which sends control to the Catch
            ' below with the combo already cleared.
            Dim txtFiles As FileInfo() = dir.GetFiles("*.txt")
            ' With no saved files the load menu item is disabled, because the combo it draws from
            ' would be empty.
            If txtFiles.Count = 0 Then
                LoadASavedWorldAttributesToolStripMenuItem.Enabled = False
            Else
                ' At least one file exists here, so the menu item is enabled before the names are
                ' added.
                LoadASavedWorldAttributesToolStripMenuItem.Enabled = True
                For Each wa In txtFiles
                    Dim strarr2 As String = wa.Name
                    ' Drops the last four characters, the ".txt" extension, so a file named
                    ' "Sunset.txt" is listed as "Sunset".
                    strarr2 = strarr2.Substring(0, strarr2.Length - 4)
                    ' Only the bare name is stored in the combo, so any code that loads a chosen
                    ' entry has to add the extension and folder back.
                    ToolStripCboAttr.Items.Add(strarr2)
                Next
            End If
        Catch
            ' Reached on any error while listing the folder, such as the folder being missing or
            ' access being denied. The combo stays empty and loading stays unavailable.
            LoadASavedWorldAttributesToolStripMenuItem.Enabled = False
        End Try
        ' From here on a single Try covers every read. An exception at any step skips all later
        ' reads, so the controls after that point keep whatever they showed before and the window
        ' title is not updated.
        Try
            ' Each Boolean attribute uses the same pattern: store it in its field, then color the
            ' label green with "Yes" when True and red with "No" when False.
            bol_axis = Form1.greeterAW.Attributes.WorldAllow3AxisRotation
            If bol_axis = True Then
                lblAxisRotation.ForeColor = Color.Green
                lblAxisRotation.Text = "Yes"
            Else
                lblAxisRotation.ForeColor = Color.Red
                lblAxisRotation.Text = "No"
            End If
            ' Avatar collision follows the plain flag pattern, with no inversion.
            bol_avCollision = Form1.greeterAW.Attributes.WorldAllowAvatarCollision
            If bol_avCollision = True Then
                lblAvatarCollision.ForeColor = Color.Green
                lblAvatarCollision.Text = "Yes"
            Else
                lblAvatarCollision.ForeColor = Color.Red
                lblAvatarCollision.Text = "No"
            End If
            bol_avWhisper = Form1.greeterAW.Attributes.WorldAllowCitizenWhisper
            If bol_avWhisper = True Then
                lblCitWhisper.ForeColor = Color.Green
                lblCitWhisper.Text = "Yes"
            Else
                lblCitWhisper.ForeColor = Color.Red
                lblCitWhisper.Text = "No"
            End If
            ' Flying, object select, pass-through, teleport and the tourist flags below all read
            ' directly, with True shown as a green Yes.
            bol_flying = Form1.greeterAW.Attributes.WorldAllowFlying
            If bol_flying = True Then
                lblFlying.ForeColor = Color.Green
                lblFlying.Text = "Yes"
            Else
                lblFlying.ForeColor = Color.Red
                lblFlying.Text = "No"
            End If
            bol_ObjectSelect = Form1.greeterAW.Attributes.WorldAllowObjectSelect
            If bol_ObjectSelect = True Then
                lblObjectSelect.ForeColor = Color.Green
                lblObjectSelect.Text = "Yes"
            Else
                lblObjectSelect.ForeColor = Color.Red
                lblObjectSelect.Text = "No"
            End If

            bol_PassThrough = Form1.greeterAW.Attributes.WorldAllowPassthru
            If bol_PassThrough = True Then
                lblPassthru.ForeColor = Color.Green
                lblPassthru.Text = "Yes"
            Else
                lblPassthru.ForeColor = Color.Red
                lblPassthru.Text = "No"
            End If
            bol_Teleport = Form1.greeterAW.Attributes.WorldAllowTeleport
            If bol_Teleport = True Then
                lblTeleports.ForeColor = Color.Green
                lblTeleports.Text = "Yes"
            Else
                lblTeleports.ForeColor = Color.Red
                lblTeleports.Text = "No"
            End If
            bol_TouristBuild = Form1.greeterAW.Attributes.WorldAllowTouristBuild
            If bol_TouristBuild = True Then
                lblTouristBuilding.ForeColor = Color.Green
                lblTouristBuilding.Text = "Yes"
            Else
                lblTouristBuilding.ForeColor = Color.Red
                lblTouristBuilding.Text = "No"
            End If
            bol_TouristWhisper = Form1.greeterAW.Attributes.WorldAllowTouristWhisper
            If bol_TouristWhisper = True Then
                lblTouristWhisper.ForeColor = Color.Green
                lblTouristWhisper.Text = "Yes"
            Else
                lblTouristWhisper.ForeColor = Color.Red
                lblTouristWhisper.Text = "No"
            End If
            bol_ShowNames = Form1.greeterAW.Attributes.WorldAlwaysShowNames
            If bol_ShowNames = True Then
                lblAlwaysShowNames.ForeColor = Color.Green
                lblAlwaysShowNames.Text = "Yes"
            Else
                lblAlwaysShowNames.ForeColor = Color.Red
                lblAlwaysShowNames.Text = "No"
            End If
            ' Each color attribute is shown as three channel labels plus a text box whose
            ' BackColor is set to the color itself, acting as a swatch.
            col_AmbiLight = Form1.greeterAW.Attributes.WorldAmbientLightColor
            lblAmbientLightB.Text = col_AmbiLight.B
            lblAmbientLightG.Text = col_AmbiLight.G
            lblAmbientLightR.Text = col_AmbiLight.R
            txtAmbiLight.BackColor = col_AmbiLight
            ' The avatar refresh rate is stored before its display form is chosen.
            int_AvatarRefresh = Form1.greeterAW.Attributes.WorldAvatarRefreshRate
            ' When ct is True the rate is shown as a bare number. Otherwise the unit text is
            ' appended, so 5 becomes "5 time(s)/second".
            If ct = True Then
                lblAvRefreshRate.Text = int_AvatarRefresh
            Else
                lblAvRefreshRate.Text = int_AvatarRefresh & " time(s)/second"
            End If
            ' String attributes go into text boxes rather than labels, so they can be edited and
            ' copied.
            str_Backdrop = Form1.greeterAW.Attributes.WorldBackdrop
            txtSkyBackdrop.Text = str_Backdrop
            str_BotmenuURL = Form1.greeterAW.Attributes.WorldBotmenuUrl
            txtBotmenuURL.Text = str_BotmenuURL
            ' The build number is shown with no suffix in either ct state.
            int_BuildNumber = Form1.greeterAW.Attributes.WorldBuildNumber
            lblWorldBuild.Text = int_BuildNumber
            ' Single values are written without rounding, so the label shows whatever text the
            ' implicit conversion produces.
            sng_Buoyancy = Form1.greeterAW.Attributes.WorldBuoyancy
            lblUnderwaterGravity.Text = sng_Buoyancy
            sng_CameraZoom = Form1.greeterAW.Attributes.WorldCameraZoom
            If ct = True Then
                ' Zoom is shown as a percentage. A value of 0.75 times 100 gives 75, shown as "75"
                ' here and as "75%" when ct is False.
                lblCameraZoom.Text = sng_CameraZoom * 100
            Else
                lblCameraZoom.Text = (sng_CameraZoom * 100) & "%"
            End If

            ' The CAV object password and path are placed in text boxes as read, with no masking.
            str_CavObjectPassword = Form1.greeterAW.Attributes.WorldCavObjectPassword
            txtCavObjectPassword.Text = str_CavObjectPassword
            str_CavObjectPath = Form1.greeterAW.Attributes.WorldCavObjectPath
            txtCavObjectPath.Text = str_CavObjectPath
            ' The CAV object refresh gets " minutes" only when ct is not True.
            int_CavObjectRefresh = Form1.greeterAW.Attributes.WorldCavObjectRefresh
            If ct = True Then
                lblCAVobjectRefresh.Text = int_CavObjectRefresh
            Else
                lblCAVobjectRefresh.Text = int_CavObjectRefresh & " minutes"
            End If

            ' The cell limit is matched against five exact values to add a size name. For example,
            ' 2750 gives " (Large)".
            int_CellLimit = Form1.greeterAW.Attributes.WorldCellLimit
            ' For any other number, such as 3000, strSize stays Nothing. Concatenating Nothing
            ' adds no text, so just "3000" is shown.
            Dim strSize As String = Nothing
            If int_CellLimit = 1650 Then
                strSize = " (Normal)"
            ElseIf int_CellLimit = 2750 Then
                strSize = " (Large)"
            ElseIf int_CellLimit = 4400 Then
                strSize = " (Huge)"
            ElseIf int_CellLimit = 5500 Then
                strSize = " (Mega)"
            ElseIf int_CellLimit = 11000 Then
                strSize = " (Ultra)"
            End If
            ' The test reads the opposite way from the checks above. When ct is False only the
            ' label is set, and when ct is True the combo box is selected instead. Selection
            ' therefore depends on the combo holding items in exactly the "number (Name)" form,
            ' such as "4400 (Huge)".
            If ct = False Then
                lblCellDataLimit.Text = int_CellLimit & strSize
            Else
                cboCellDataLimit.SelectedItem = (int_CellLimit & strSize)
            End If
            ' This label reads in the opposite sense to the attribute. Disabling being False shows
            ' a green Yes, and True shows a red No. The other Disable attributes below use the
            ' same reversal.
            bol_UrlClicks = Form1.greeterAW.Attributes.WorldChatDisableUrlClicks
            If bol_UrlClicks = False Then
                lblDisableURLclicks.ForeColor = Color.Green
                lblDisableURLclicks.Text = "Yes"
            Else
                lblDisableURLclicks.ForeColor = Color.Red
                lblDisableURLclicks.Text = "No"
            End If
            ' The three cloud layers are read the same way: mask and texture into text boxes, and
            ' opacity, X speed, Z speed and tile into labels.
            str_CloudsLayer1_Mask = Form1.greeterAW.Attributes.WorldCloudsLayer1Mask
            txtLay1Mask.Text = str_CloudsLayer1_Mask
            int_CloudsLayer1_Opacity = Form1.greeterAW.Attributes.WorldCloudsLayer1Opacity
            lblLay1Opacity.Text = int_CloudsLayer1_Opacity
            sng_CloudsLayer1_SpeedX = Form1.greeterAW.Attributes.WorldCloudsLayer1SpeedX
            lblLay1SpeedX.Text = sng_CloudsLayer1_SpeedX
            sng_CloudsLayer1_SpeedZ = Form1.greeterAW.Attributes.WorldCloudsLayer1SpeedZ
            lblLay1SpeedZ.Text = sng_CloudsLayer1_SpeedZ
            str_CloudsLayer1_Texture = Form1.greeterAW.Attributes.WorldCloudsLayer1Texture
            txtLay1Texture.Text = str_CloudsLayer1_Texture
            ' Tile values are Singles and are shown raw, with no unit in either ct state.
            sng_CloudsLayer1_Tile = Form1.greeterAW.Attributes.WorldCloudsLayer1Tile
            lblLay1Tile.Text = sng_CloudsLayer1_Tile
            str_CloudsLayer2_Mask = Form1.greeterAW.Attributes.WorldCloudsLayer2Mask
            txtLay2Mask.Text = str_CloudsLayer2_Mask
            int_CloudsLayer2_Opacity = Form1.greeterAW.Attributes.WorldCloudsLayer2Opacity
            lblLay2Opacity.Text = int_CloudsLayer2_Opacity
            sng_CloudsLayer2_SpeedX = Form1.greeterAW.Attributes.WorldCloudsLayer2SpeedX
            lblLay2SpeedX.Text = sng_CloudsLayer2_SpeedX
            sng_CloudsLayer2_SpeedZ = Form1.greeterAW.Attributes.WorldCloudsLayer2SpeedZ
            lblLay2SpeedZ.Text = sng_CloudsLayer2_SpeedZ
            str_CloudsLayer2_Texture = Form1.greeterAW.Attributes.WorldCloudsLayer2Texture
            txtLay2Texture.Text = str_CloudsLayer2_Texture
            sng_CloudsLayer2_Tile = Form1.greeterAW.Attributes.WorldCloudsLayer2Tile
            lblLay2Tile.Text = sng_CloudsLayer2_Tile
            ' Layer 3 repeats the layer 1 and layer 2 sequence with its own set of controls.
            str_CloudsLayer3_Mask = Form1.greeterAW.Attributes.WorldCloudsLayer3Mask
            txtLay3Mask.Text = str_CloudsLayer3_Mask
            int_CloudsLayer3_Opacity = Form1.greeterAW.Attributes.WorldCloudsLayer3Opacity
            lblLay3Opacity.Text = int_CloudsLayer3_Opacity
            sng_CloudsLayer3_SpeedX = Form1.greeterAW.Attributes.WorldCloudsLayer3SpeedX
            lblLay3SpeedX.Text = sng_CloudsLayer3_SpeedX
            sng_CloudsLayer3_SpeedZ = Form1.greeterAW.Attributes.WorldCloudsLayer3SpeedZ
            lblLay3SpeedZ.Text = sng_CloudsLayer3_SpeedZ
            str_CloudsLayer3_Texture = Form1.greeterAW.Attributes.WorldCloudsLayer3Texture
            txtLay3Texture.Text = str_CloudsLayer3_Texture
            sng_CloudsLayer3_Tile = Form1.greeterAW.Attributes.WorldCloudsLayer3Tile
            lblLay3Tile.Text = sng_CloudsLayer3_Tile
            ' A creation timestamp of zero is shown as not available instead of being converted to
            ' a date.
            int_CreationTime = Form1.greeterAW.Attributes.WorldCreationTimestamp
            If int_CreationTime = 0 Then
                lblWorldCreationTime.Text = "Not Avaliable"
            Else
                ' The inner Try swallows the out-of-range error AddSeconds raises when the result
                ' falls outside the Date range. The label keeps its previous text and the fill
                ' continues.
                Try
                    ' The timestamp is taken as a count of seconds added to the fixed base instant
                    ' built here. A value of 3600 lands exactly one hour after that base.
                    Dim dtCreate As Date = New Date(1969, 12, 31, 22, 0, 0).AddSeconds(int_CreationTime)
                    ' Concatenating a Date converts it with the current culture's date and time
                    ' format before the " VRT" text is appended.
                    lblWorldCreationTime.Text = (dtCreate) & " VRT"
                Catch

                End Try
            End If
            ' Shown inverted like the URL-clicks flag: False means the list stays available and is
            ' shown as a green Yes.
            bol_DisableAvatarList = Form1.greeterAW.Attributes.WorldDisableAvatarList
            If bol_DisableAvatarList = False Then
                lblDisableAvList.ForeColor = Color.Green
                lblDisableAvList.Text = "Yes"
            Else
                lblDisableAvList.ForeColor = Color.Red
                lblDisableAvList.Text = "No"
            End If
            ' Chat uses the same inversion, so a world with chat disabled shows a red No.
            bol_DisableChat = Form1.greeterAW.Attributes.WorldDisableChat
            If bol_DisableChat = False Then
                lblDisableChat.ForeColor = Color.Green
                lblDisableChat.Text = "Yes"
            Else
                lblDisableChat.ForeColor = Color.Red
                lblDisableChat.Text = "No"
            End If
            ' Create-URL, multiple media and shadows below are all shown inverted in the same way.
            bol_DisableCreateURL = Form1.greeterAW.Attributes.WorldDisableCreateUrl
            If bol_DisableCreateURL = False Then
                lblCreateURL.ForeColor = Color.Green
                lblCreateURL.Text = "Yes"
            Else
                lblCreateURL.ForeColor = Color.Red
                lblCreateURL.Text = "No"
            End If
            bol_DisableMultipleMedia = Form1.greeterAW.Attributes.WorldDisableMultipleMedia
            If bol_DisableMultipleMedia = False Then
                lblMultipleMedia.ForeColor = Color.Green
                lblMultipleMedia.Text = "Yes"
            Else
                lblMultipleMedia.ForeColor = Color.Red
                lblMultipleMedia.Text = "No"
            End If
            bol_DisableShadows = Form1.greeterAW.Attributes.WorldDisableShadows
            If bol_DisableShadows = False Then
                lblDisableShadows.ForeColor = Color.Green
                lblDisableShadows.Text = "Yes"
            Else
                lblDisableShadows.ForeColor = Color.Red
                lblDisableShadows.Text = "No"
            End If
            ' Enable flags read directly again, with True giving a green Yes.
            bol_EnableBumpEvent = Form1.greeterAW.Attributes.WorldEnableBumpEvent
            If bol_EnableBumpEvent = True Then
                lblSendBumpEvents.ForeColor = Color.Green
                lblSendBumpEvents.Text = "Yes"
            Else
                lblSendBumpEvents.ForeColor = Color.Red
                lblSendBumpEvents.Text = "No"
            End If
            ' Camera collision is a direct flag like bump events.
            bol_EnableCameraCollision = Form1.greeterAW.Attributes.WorldEnableCameraCollision
            If bol_EnableCameraCollision = True Then
                lblCameraCollision.ForeColor = Color.Green
                lblCameraCollision.Text = "Yes"
            Else
                lblCameraCollision.ForeColor = Color.Red
                lblCameraCollision.Text = "No"
            End If
            ' The CAV value is treated as a sum of the flag values 64, 32, 16, 4, 2 and 1, tested
            ' from largest to smallest. Each match is subtracted, its name is appended with a
            ' trailing comma and space, and its check box is ticked.
            int_EnableCAV = Form1.greeterAW.Attributes.WorldEnableCav
            Dim strCav As String = Nothing
            ' A working copy is reduced step by step, so the stored field keeps the raw value.
            Dim iCav As Integer = int_EnableCAV
            ' The largest flag is tested first. Since strCav always starts as Nothing, this one
            ' can only assign, never append.
            If iCav >= 64 Then
                strCav = "Tourists World, "
                iCav = iCav - 64
                chkCavTouristWorld.Checked = True
            End If
            If iCav >= 32 Then
                ' strCav still being Nothing marks this as the first name found, which is assigned
                ' rather than appended. Both branches subtract the same amount.
                If strCav = Nothing Then
                    strCav = "Bots World, "
                    iCav = iCav - 32
                Else
                    strCav = strCav & "Bots World, "
                    iCav = iCav - 32
                End If
                chkCavBotWorld.Checked = True
            End If
            If iCav >= 16 Then
                ' The citizens-world step follows the same first-name-or-append rule.
                If strCav = Nothing Then
                    strCav = "Citizens World, "
                    iCav = iCav - 16
                Else
                    strCav = strCav & "Citizens World, "
                    iCav = iCav - 16
                End If
                chkCavCitWorld.Checked = True
            End If
            If iCav >= 4 Then
                ' The universe flags use the same pattern with the smaller values.
                If strCav = Nothing Then
                    strCav = "Tourists Uni, "
                    iCav = iCav - 4
                Else
                    strCav = strCav & "Tourists Uni, "
                    iCav = iCav - 4
                End If
                chkCavTouristUni.Checked = True
            End If
            If iCav >= 2 Then
                If strCav = Nothing Then
                    strCav = "Bots Uni, "
                    iCav = iCav - 2
                Else
                    strCav = strCav & "Bots Uni, "
                    iCav = iCav - 2
                End If
                chkCavBotUni.Checked = True
            End If
            If iCav >= 1 Then
                If strCav = Nothing Then
                    strCav = "Citizens Uni, "
                    iCav = iCav - 1
                Else
                    strCav = strCav & "Citizens Uni, "
                    iCav = iCav - 1
                End If
                chkCavCitUni.Checked = True
            End If
            ' Once at least one name was found, the last two characters, the trailing ", ", are
            ' removed. For 97, which is 64 + 32 + 1, the text becomes "Tourists World, Bots World,
            ' Citizens Uni".
            If Not strCav = Nothing Then
                strCav = strCav.Substring(0, strCav.Length - 2)
            End If
            ' When none of the tested flags matched, strCav is still Nothing and the text box is
            ' left empty.
            txtCAV.Text = strCav
            ' PAV, referer, sync events, terrain and wireframe are direct flags, with True shown
            ' as a green Yes.
            bol_EnablePAV = Form1.greeterAW.Attributes.WorldEnablePav
            If bol_EnablePAV = True Then
                lblPAV.ForeColor = Color.Green
                lblPAV.Text = "Yes"
            Else
                lblPAV.ForeColor = Color.Red
                lblPAV.Text = "No"
            End If
            bol_EnableReferer = Form1.greeterAW.Attributes.WorldEnableReferer
            If bol_EnableReferer = True Then
                lblBrowserReferer.ForeColor = Color.Green
                lblBrowserReferer.Text = "Yes"
            Else
                lblBrowserReferer.ForeColor = Color.Red
                lblBrowserReferer.Text = "No"
            End If
            bol_EnableSyncEvents = Form1.greeterAW.Attributes.WorldEnableSyncEvents
            If bol_EnableSyncEvents = True Then
                lblSyncEvents.ForeColor = Color.Green
                lblSyncEvents.Text = "Yes"
            Else
                lblSyncEvents.ForeColor = Color.Red
                lblSyncEvents.Text = "No"
            End If
            bol_EnableTerrain = Form1.greeterAW.Attributes.WorldEnableTerrain
            If bol_EnableTerrain = True Then
                lblEnableTerrain.ForeColor = Color.Green
                lblEnableTerrain.Text = "Yes"
            Else
                lblEnableTerrain.ForeColor = Color.Red
                lblEnableTerrain.Text = "No"
            End If
            bol_EnableWireframe = Form1.greeterAW.Attributes.WorldEnableWireframe
            If bol_EnableWireframe = True Then
                lblWireframe.ForeColor = Color.Green
                lblWireframe.Text = "Yes"
            Else
                lblWireframe.ForeColor = Color.Red
                lblWireframe.Text = "No"
            End If
            str_Entrypoint = Form1.greeterAW.Attributes.WorldEntryPoint
            txtEntryPoint.Text = str_Entrypoint
            ' An expiration of zero is shown as never expiring. Other values use the same
            ' seconds-from-base conversion as the creation time.
            int_WorldExpiration = Form1.greeterAW.Attributes.WorldExpiration
            If int_WorldExpiration = 0 Then
                lblWorldExpire.Text = "Never Expires"
            Else
                ' As with the creation time, an out-of-range value leaves the previous label text
                ' in place instead of aborting the fill.
                Try
                    Dim dtExpire As Date = New Date(1969, 12, 31, 22, 0, 0).AddSeconds(int_WorldExpiration)
                    lblWorldExpire.Text = (dtExpire) & " VRT"
                Catch

                End Try
            End If
            ' The fog flag is read before its color and distances but does not change how they are
            ' shown.
            bol_EnableFog = Form1.greeterAW.Attributes.WorldFogEnable
            If bol_EnableFog = True Then
                lblFogEnabled.ForeColor = Color.Green
                lblFogEnabled.Text = "Yes"
            Else
                lblFogEnabled.ForeColor = Color.Red
                lblFogEnabled.Text = "No"
            End If
            ' Fog color uses the usual three-label-plus-swatch display.
            col_Fog = Form1.greeterAW.Attributes.WorldFogColor
            lblFogColorB.Text = col_Fog.B
            lblFogColorG.Text = col_Fog.G
            lblFogColorR.Text = col_Fog.R
            txtFogColor.BackColor = col_Fog
            ' Fog distances get " meters" when ct is False. The condition is written the other way
            ' round from the refresh-rate check, but the result is the same: the suffix appears
            ' only when ct is not True.
            int_FogMax = Form1.greeterAW.Attributes.WorldFogMaximum
            If ct = False Then
                lblFogDistance.Text = int_FogMax & " meters"
            Else
                lblFogDistance.Text = int_FogMax
            End If
            int_FogMin = Form1.greeterAW.Attributes.WorldFogMinimum
            If ct = False Then
                lblFogMin.Text = int_FogMin & " meters"
            Else
                lblFogMin.Text = int_FogMin
            End If

            ' Fog tinting is a direct flag.
            bol_FogTinted = Form1.greeterAW.Attributes.WorldFogTinted
            If bol_FogTinted = True Then
                lblFogTintingEnabled.ForeColor = Color.Green
                lblFogTintingEnabled.Text = "Yes"
            Else
                lblFogTintingEnabled.ForeColor = Color.Red
                lblFogTintingEnabled.Text = "No"
            End If
            ' Friction and gravity are shown raw, with no unit in either ct state.
            sng_WorldFriction = Form1.greeterAW.Attributes.WorldFriction
            lblFriction.Text = sng_WorldFriction
            sng_WorldGravity = Form1.greeterAW.Attributes.WorldGravity
            lblGravity.Text = sng_WorldGravity
            str_WorldGround = Form1.greeterAW.Attributes.WorldGround
            txtGroundObject.Text = str_WorldGround
            str_WorldHomepage = Form1.greeterAW.Attributes.WorldHomePage
            txtHomepage.Text = str_WorldHomepage
            str_WorldKeywords = Form1.greeterAW.Attributes.WorldKeywords
            txtKeywords.Text = str_WorldKeywords
            ' The directional light follows the same swatch pattern as the ambient light.
            col_WorldLight = Form1.greeterAW.Attributes.WorldLightColor
            lblDirLightB.Text = col_WorldLight.B
            lblDirLightG.Text = col_WorldLight.G
            lblDirLightR.Text = col_WorldLight.R
            txtDirectLight.BackColor = col_WorldLight
            ' Both light draw flags read directly, with True giving a green Yes.
            bol_WorldLight_DrawBright = Form1.greeterAW.Attributes.WorldLightDrawBright
            If bol_WorldLight_DrawBright = True Then
                lblLightTextureGlow.ForeColor = Color.Green
                lblLightTextureGlow.Text = "Yes"
            Else
                lblLightTextureGlow.ForeColor = Color.Red
                lblLightTextureGlow.Text = "No"
            End If
            bol_WorldLight_DrawFront = Form1.greeterAW.Attributes.WorldLightDrawFront
            If bol_WorldLight_DrawFront = True Then
                lblLightInfront.ForeColor = Color.Green
                lblLightInfront.Text = "Yes"
            Else
                lblLightInfront.ForeColor = Color.Red
                lblLightInfront.Text = "No"
            End If
            ' Draw size is shown as a percent when ct is False, so 150 becomes "150%".
            int_WorldLight_DrawSize = Form1.greeterAW.Attributes.WorldLightDrawSize
            If ct = False Then
                lblLightSourceSize.Text = int_WorldLight_DrawSize & "%"
            Else
                lblLightSourceSize.Text = int_WorldLight_DrawSize
            End If
            str_WorldLight_Mask = Form1.greeterAW.Attributes.WorldLightMask
            txtLightSourceMask.Text = str_WorldLight_Mask
            col_WorldLight_SourceColor = Form1.greeterAW.Attributes.WorldLightSourceColor
            lblAltSourceR.Text = col_WorldLight_SourceColor.R
            lblAltSourceG.Text = col_WorldLight_SourceColor.G
            lblAltSourceB.Text = col_WorldLight_SourceColor.B
            ' Unlike the other swatches, this one is rebuilt from R, G and B with Color.FromArgb.
            ' That makes it fully opaque whatever alpha the attribute carries.
            txtAlternateColor.BackColor = Color.FromArgb(col_WorldLight_SourceColor.R, col_WorldLight_SourceColor.G, col_WorldLight_SourceColor.B)
            bol_WorldLight_SourceUseColor = Form1.greeterAW.Attributes.WorldLightSourceUseColor
            If bol_WorldLight_SourceUseColor = True Then
                lblLightAlternate.ForeColor = Color.Green
                lblLightAlternate.Text = "Yes"
            Else
                lblLightAlternate.ForeColor = Color.Red
                lblLightAlternate.Text = "No"
            End If
            str_WorldLight_Texture = Form1.greeterAW.Attributes.WorldLightTexture
            txtLightSourceTexture.Text = str_WorldLight_Texture
            ' The three light position components are Singles shown raw, with no unit.
            sng_WorldLight_X = Form1.greeterAW.Attributes.WorldLightX
            lblLightPosX.Text = sng_WorldLight_X
            sng_WorldLight_Y = Form1.greeterAW.Attributes.WorldLightY
            lblLightPosY.Text = sng_WorldLight_Y
            sng_WorldLight_Z = Form1.greeterAW.Attributes.WorldLightZ
            lblLightPosZ.Text = sng_WorldLight_Z
            ' The maximum light radius follows the usual meters-unless-ct rule.
            int_WorldMaxLightRadius = Form1.greeterAW.Attributes.WorldMaxLightRadius
            If ct = False Then
                lblMaxLightRadius.Text = int_WorldMaxLightRadius & " meters"
            Else
                lblMaxLightRadius.Text = int_WorldMaxLightRadius
            End If
            ' Max users is shown as a bare number in both ct states.
            int_WorldMaxUsers = Form1.greeterAW.Attributes.WorldMaxUsers
            lblMaxUsers.Text = int_WorldMaxUsers
            ' Minimum visibility always carries " meters", in both the label and the combo
            ' selection, regardless of ct. The combo items must use that same form, such as "60
            ' meters", for one to be selected.
            int_WorldMinimumVisibility = Form1.greeterAW.Attributes.WorldMinimumVisibility
            lblMinVisibility.Text = int_WorldMinimumVisibility & " meters"
            cboMinVisibility.SelectedItem = (int_WorldMinimumVisibility & " meters")
            ' Both mover timeouts show " seconds" when ct is False.
            int_WorldMoverEmptyResetTimeout = Form1.greeterAW.Attributes.WorldMoverEmptyResetTimeout
            If ct = False Then
                lblMoverEmpty.Text = int_WorldMoverEmptyResetTimeout & " seconds"
            Else
                lblMoverEmpty.Text = int_WorldMoverEmptyResetTimeout
            End If
            int_WorldMoverUsedResetTimeout = Form1.greeterAW.Attributes.WorldMoverUsedResetTimeout
            If ct = False Then
                lblMoverUsed.Text = int_WorldMoverUsedResetTimeout & " seconds"
            Else
                lblMoverUsed.Text = int_WorldMoverUsedResetTimeout
            End If
            ' The world name label filled here is reused at the end to build the window title.
            str_WorldName = Form1.greeterAW.Attributes.WorldName
            lblWorldName.Text = str_WorldName
            int_WorldObjectCount = Form1.greeterAW.Attributes.WorldObjectCount
            ' The "#,##0" pattern adds group separators, so 12345 shows as "12,345 objects", and
            ' 0 shows as "0 objects".
            lblObjectCount.Text = String.Format("{0:#,##0}", int_WorldObjectCount) & " objects"
            ' The object path is read and shown only with caretaker capability. Otherwise the text
            ' box shows a notice and the field is cleared, so no path from an earlier call
            ' remains.
            If (Form1.greeterAW.Attributes.WorldCaretakerCapability) = True Then
                Dim str_WorldObjectPath2 As String = Form1.greeterAW.Attributes.WorldObjectPath
                txtObjectPath.Text = str_WorldObjectPath2
                str_WorldObjectPath = str_WorldObjectPath2
            Else
                txtObjectPath.Text = "Not avaliable without caretaker rights"
                str_WorldObjectPath = ""
            End If

            ' Object refresh shows " minutes" when ct is False.
            int_WorldObjectRefresh = Form1.greeterAW.Attributes.WorldObjectRefresh
            If ct = False Then
                lblObjectRefresh.Text = int_WorldObjectRefresh & " minutes"
            Else
                lblObjectRefresh.Text = int_WorldObjectRefresh
            End If

            ' Ratings 0 to 4 map to the five rating codes. Any other value leaves str_WorldRating
            ' as Nothing, which empties the label.
            int_WorldRating = Form1.greeterAW.Attributes.WorldRating
            Dim str_WorldRating As String = Nothing
            If int_WorldRating = 0 Then
                str_WorldRating = "G"
            ElseIf int_WorldRating = 1 Then
                str_WorldRating = "PG"
            ElseIf int_WorldRating = 2 Then
                str_WorldRating = "PG-13"
            ElseIf int_WorldRating = 3 Then
                str_WorldRating = "R"
            ElseIf int_WorldRating = 4 Then
                str_WorldRating = "X"
            End If
            lblWorldRating.Text = str_WorldRating
            ' The combo is set from the same text as the label, so its items have to match those
            ' rating strings exactly to be selected.
            cboWorldRating.SelectedItem = (str_WorldRating)
            ' Repeating ground is a direct flag.
            bol_WorldRepeatingGround = Form1.greeterAW.Attributes.WorldRepeatingGround
            If bol_WorldRepeatingGround = True Then
                lblGroundObjectRepeat.ForeColor = Color.Green
                lblGroundObjectRepeat.Text = "Yes"
            Else
                lblGroundObjectRepeat.ForeColor = Color.Red
                lblGroundObjectRepeat.Text = "No"
            End If
            ' The restricted radius follows the meters-unless-ct rule.
            int_WorldRestrictedRadius = Form1.greeterAW.Attributes.WorldRestrictedRadius
            If ct = False Then
                lblRestrictedRadius.Text = int_WorldRestrictedRadius & " meters"
            Else
                lblRestrictedRadius.Text = int_WorldRestrictedRadius
            End If

            int_WorldSize = Form1.greeterAW.Attributes.WorldSize
            ' World size is shown with a "P-" prefix, so 200 appears as "P-200".
            lblWorldSize.Text = "P-" & int_WorldSize
            ' The six sky colors each fill three channel labels and a swatch, in the order bottom,
            ' east, north, south, top, west.
            col_WorldSkyBottom = Form1.greeterAW.Attributes.WorldSkyBottomColor
            lblSkyBottomB.Text = col_WorldSkyBottom.B
            lblSkyBottomG.Text = col_WorldSkyBottom.G
            lblSkyBottomR.Text = col_WorldSkyBottom.R
            txtSkyBottom.BackColor = col_WorldSkyBottom
            col_WorldSkyEast = Form1.greeterAW.Attributes.WorldSkyEastColor
            lblSkyEastB.Text = col_WorldSkyEast.B
            lblSkyEastG.Text = col_WorldSkyEast.G
            lblSkyEastR.Text = col_WorldSkyEast.R
            txtSkyEast.BackColor = col_WorldSkyEast
            col_WorldSkyNorth = Form1.greeterAW.Attributes.WorldSkyNorthColor
            lblSkyNorthB.Text = col_WorldSkyNorth.B
            lblSkyNorthG.Text = col_WorldSkyNorth.G
            lblSkyNorthR.Text = col_WorldSkyNorth.R
            txtSkyNorth.BackColor = col_WorldSkyNorth
            col_WorldSkySouth = Form1.greeterAW.Attributes.WorldSkySouthColor
            lblSkySouthB.Text = col_WorldSkySouth.B
            lblSkySouthG.Text = col_WorldSkySouth.G
            lblSkySouthR.Text = col_WorldSkySouth.R
            txtSkySouth.BackColor = col_WorldSkySouth
            col_WorldSkyTop = Form1.greeterAW.Attributes.WorldSkyTopColor
            lblSkyTopB.Text = col_WorldSkyTop.B
            lblSkyTopG.Text = col_WorldSkyTop.G
            lblSkyTopR.Text = col_WorldSkyTop.R
            txtSkyTop.BackColor = col_WorldSkyTop
            col_WorldSkyWest = Form1.greeterAW.Attributes.WorldSkyWestColor
            lblSkyWestB.Text = col_WorldSkyWest.B
            lblSkyWestG.Text = col_WorldSkyWest.G
            lblSkyWestR.Text = col_WorldSkyWest.R
            txtSkyWest.BackColor = col_WorldSkyWest
            ' The skybox name goes into a text box alongside the backdrop read earlier.
            str_WorldSkybox = Form1.greeterAW.Attributes.WorldSkybox
            txtSkySkybox.Text = str_WorldSkybox
            ' Slope sliding is a direct flag.
            bol_WorldSlopeSlide = Form1.greeterAW.Attributes.WorldSlopeslideEnabled
            If bol_WorldSlopeSlide = True Then
                lblSlopeSliding.ForeColor = Color.Green
                lblSlopeSliding.Text = "Yes"
            Else
                lblSlopeSliding.ForeColor = Color.Red
                lblSlopeSliding.Text = "No"
            End If
            ' Slope angles are shown in degrees unless ct is True.
            sng_WorldSlopeSlideMax = Form1.greeterAW.Attributes.WorldSlopeslideMaxAngle
            If ct = False Then
                lblSlopeSlideMax.Text = sng_WorldSlopeSlideMax & " degrees"
            Else
                lblSlopeSlideMax.Text = sng_WorldSlopeSlideMax
            End If
            sng_WorldSlopeSlideMin = Form1.greeterAW.Attributes.WorldSlopeslideMinAngle
            If ct = False Then
                lblSlopeSlideMin.Text = sng_WorldSlopeSlideMin & " degrees"
            Else
                lblSlopeSlideMin.Text = sng_WorldSlopeSlideMin
            End If
            ' The four sound names go to text boxes exactly as read.
            str_WorldSoundAmbient = Form1.greeterAW.Attributes.WorldSoundAmbient
            txtGlobalAmbientSound.Text = str_WorldSoundAmbient
            str_WorldSoundFootstep = Form1.greeterAW.Attributes.WorldSoundFootstep
            txtFootstep.Text = str_WorldSoundFootstep
            str_WorldSoundWater_Enter = Form1.greeterAW.Attributes.WorldSoundWaterEnter
            txtEnterWater.Text = str_WorldSoundWater_Enter
            str_WorldSoundWater_Exit = Form1.greeterAW.Attributes.WorldSoundWaterExit
            txtExitWater.Text = str_WorldSoundWater_Exit
            ' Terrain ambient and diffuse are Singles shown raw.
            sng_WorldTerrain_Ambient = Form1.greeterAW.Attributes.WorldTerrainAmbient
            lblTerrainSurfAmbi.Text = sng_WorldTerrain_Ambient
            sng_WorldTerrain_Diffuse = Form1.greeterAW.Attributes.WorldTerrainDiffuse
            lblTerrainSurfDiffuse.Text = sng_WorldTerrain_Diffuse
            ' The terrain elevation offset is shown in meters when ct is False.
            sng_WorldTerrain_Offset = Form1.greeterAW.Attributes.WorldTerrainOffset
            If ct = False Then
                lblTerrainEleOffset.Text = sng_WorldTerrain_Offset & " meters"
            Else
                lblTerrainEleOffset.Text = sng_WorldTerrain_Offset
            End If
            int_WorldTerrain_Timestamp = Form1.greeterAW.Attributes.WorldTerrainTimestamp
            ' Unlike creation and expiration, the terrain timestamp has no zero check. A value of
            ' 0 converts to the base instant itself and is shown as a date.
            Try
                Dim dtTerrain As Date = New Date(1969, 12, 31, 22, 0, 0).AddSeconds(int_WorldTerrain_Timestamp)
                lblTerrainEdited.Text = (dtTerrain) & " VRT"
            Catch

            End Try
            str_WorldTitle = Form1.greeterAW.Attributes.WorldTitle
            txtTitle.Text = str_WorldTitle
            ' The wait limit shows " seconds" when ct is False.
            int_WorldWaitLimit = Form1.greeterAW.Attributes.WorldWaitLimit
            If ct = False Then
                lblWorldWaitLimit.Text = int_WorldWaitLimit & " seconds"
            Else
                lblWorldWaitLimit.Text = int_WorldWaitLimit
            End If
            ' The water color uses the usual three-label-plus-swatch display.
            col_WorldWater = Form1.greeterAW.Attributes.WorldWaterColor
            lblWaterB.Text = col_WorldWater.B
            lblWaterG.Text = col_WorldWater.G
            lblWaterR.Text = col_WorldWater.R
            txtWaterColor.BackColor = col_WorldWater
            str_WorldWater_BottomMask = Form1.greeterAW.Attributes.WorldWaterBottomMask
            txtWaterBottomMask.Text = str_WorldWater_BottomMask
            str_WorldWater_BottomTexture = Form1.greeterAW.Attributes.WorldWaterBottomTexture
            txtWaterBottomTexture.Text = str_WorldWater_BottomTexture
            ' Water enabled is a direct flag.
            bol_WorldWater_Enabled = Form1.greeterAW.Attributes.WorldWaterEnabled
            If bol_WorldWater_Enabled = True Then
                lblWaterEnabled.ForeColor = Color.Green
                lblWaterEnabled.Text = "Yes"
            Else
                lblWaterEnabled.ForeColor = Color.Red
                lblWaterEnabled.Text = "No"
            End If
            sng_WorldWater_Friction = Form1.greeterAW.Attributes.WorldWaterFriction
            lblUnderwaterFriction.Text = sng_WorldWater_Friction
            ' Water level, surface movement and wave movement get " meters" unless ct is True.
            sng_WorldWater_Level = Form1.greeterAW.Attributes.WorldWaterLevel
            If ct = False Then
                lblWaterLevel.Text = sng_WorldWater_Level & " meters"
            Else
                lblWaterLevel.Text = sng_WorldWater_Level
            End If
            str_WorldWater_Mask = Form1.greeterAW.Attributes.WorldWaterMask
            txtWaterTopMask.Text = str_WorldWater_Mask
            ' Opacity and speed are shown as bare numbers in both ct states.
            int_WorldWater_Opacity = Form1.greeterAW.Attributes.WorldWaterOpacity
            lblWaterOpacity.Text = int_WorldWater_Opacity
            sng_WorldWater_Speed = Form1.greeterAW.Attributes.WorldWaterSpeed
            lblWaterMovementSpeed.Text = sng_WorldWater_Speed
            sng_WorldWater_SurfaceMove = Form1.greeterAW.Attributes.WorldWaterSurfaceMove
            If ct = False Then
                lblWaterSurfaceMovement.Text = sng_WorldWater_SurfaceMove & " meters"
            Else
                lblWaterSurfaceMovement.Text = sng_WorldWater_SurfaceMove
            End If
            str_WorldWater_Texture = Form1.greeterAW.Attributes.WorldWaterTexture
            txtWaterTopTexture.Text = str_WorldWater_Texture
            ' Water under terrain is a direct flag.
            bol_WorldWater_UnderTerrain = Form1.greeterAW.Attributes.WorldWaterUnderTerrain
            If bol_WorldWater_UnderTerrain = True Then
                lblWaterUnderTerrain.ForeColor = Color.Green
                lblWaterUnderTerrain.Text = "Yes"
            Else
                lblWaterUnderTerrain.ForeColor = Color.Red
                lblWaterUnderTerrain.Text = "No"
            End If
            sng_WorldWater_WaveMove = Form1.greeterAW.Attributes.WorldWaterWaveMove
            If ct = False Then
                lblWaterWaveMovement.Text = sng_WorldWater_WaveMove & " meters"
            Else
                lblWaterWaveMovement.Text = sng_WorldWater_WaveMove
            End If

            ' Water visibility follows the same meters-unless-ct rule.
            int_WorldWater_Visibility = Form1.greeterAW.Attributes.WorldWaterVisibility
            If ct = False Then
                lblWaterViewDistance.Text = int_WorldWater_Visibility & " meters"
            Else
                lblWaterViewDistance.Text = int_WorldWater_Visibility
            End If
            str_World_WelcomeMessage = Form1.greeterAW.Attributes.WorldWelcomeMessage
            txtWelcomeMessage.Text = str_World_WelcomeMessage
            ' The VOIP host goes to a text box as read.
            str_WorldVoip_Host = Form1.greeterAW.Attributes.WorldVoipcastHost
            txtVOIPHost.Text = str_WorldVoip_Host
            int_WorldVoip_Port = Form1.greeterAW.Attributes.WorldVoipcastPort
            ' The port number is written into a text box as its decimal text through implicit
            ' conversion.
            txtVOIPPort.Text = int_WorldVoip_Port
            ' Both VOIP global settings are direct flags.
            bol_WorldVoip_Conference = Form1.greeterAW.Attributes.WorldVoipConferenceGlobal
            If bol_WorldVoip_Conference = True Then
                lblVOIPconference.ForeColor = Color.Green
                lblVOIPconference.Text = "Yes"
            Else
                lblVOIPconference.ForeColor = Color.Red
                lblVOIPconference.Text = "No"
            End If
            bol_WorldVoip_Moderate = Form1.greeterAW.Attributes.WorldVoipModerateGlobal
            If bol_WorldVoip_Moderate = True Then
                lblVOIPmoderated.ForeColor = Color.Green
                lblVOIPmoderated.Text = "Yes"
            Else
                lblVOIPmoderated.ForeColor = Color.Red
                lblVOIPmoderated.Text = "No"
            End If


            ' Each channel name goes to its text box first, and the field is then read back from
            ' that box. The field therefore matches what the text box shows.
            txtChanName1.Text = Form1.greeterAW.Attributes.WorldChatChannel1Name
            str_txtChanName1 = txtChanName1.Text
            txtChanName2.Text = Form1.greeterAW.Attributes.WorldChatChannel2Name
            str_txtChanName2 = txtChanName2.Text
            txtChanName3.Text = Form1.greeterAW.Attributes.WorldChatChannel3Name
            str_txtChanName3 = txtChanName3.Text
            txtChanName4.Text = Form1.greeterAW.Attributes.WorldChatChannel4Name
            str_txtChanName4 = txtChanName4.Text
            txtChanName5.Text = Form1.greeterAW.Attributes.WorldChatChannel5Name
            str_txtChanName5 = txtChanName5.Text

            ' Each of the five channel colors fills its R, G and B labels, in that order, plus a
            ' swatch.
            col_ChatChannel1 = Form1.greeterAW.Attributes.WorldChatChannel1Color
            lblChanColorR1.Text = col_ChatChannel1.R
            lblChanColorG1.Text = col_ChatChannel1.G
            lblChanColorB1.Text = col_ChatChannel1.B
            txtChanColor1.BackColor = col_ChatChannel1
            col_ChatChannel2 = Form1.greeterAW.Attributes.WorldChatChannel2Color
            lblChanColorR2.Text = col_ChatChannel2.R
            lblChanColorG2.Text = col_ChatChannel2.G
            lblChanColorB2.Text = col_ChatChannel2.B
            txtChanColor2.BackColor = col_ChatChannel2
            col_ChatChannel3 = Form1.greeterAW.Attributes.WorldChatChannel3Color
            lblChanColorR3.Text = col_ChatChannel3.R
            lblChanColorG3.Text = col_ChatChannel3.G
            lblChanColorB3.Text = col_ChatChannel3.B
            txtChanColor3.BackColor = col_ChatChannel3
            col_ChatChannel4 = Form1.greeterAW.Attributes.WorldChatChannel4Color
            lblChanColorR4.Text = col_ChatChannel4.R
            lblChanColorG4.Text = col_ChatChannel4.G
            lblChanColorB4.Text = col_ChatChannel4.B
            txtChanColor4.BackColor = col_ChatChannel4
            col_ChatChannel5 = Form1.greeterAW.Attributes.WorldChatChannel5Color
            lblChanColorR5.Text = col_ChatChannel5.R
            lblChanColorG5.Text = col_ChatChannel5.G
            lblChanColorB5.Text = col_ChatChannel5.B
            txtChanColor5.BackColor = col_ChatChannel5


            ' Universe attributes follow, using the same flag, text and number patterns as the
            ' world ones.
            bol_UNI_AllowBotsCAV = Form1.greeterAW.Attributes.UniverseAllowBotsCav
            If bol_UNI_AllowBotsCAV = True Then
                lblUniAllowBotsCAV.ForeColor = Color.Green
                lblUniAllowBotsCAV.Text = "Yes"
            Else
                lblUniAllowBotsCAV.ForeColor = Color.Red
                lblUniAllowBotsCAV.Text = "No"
            End If
            ' Tourist access and tourist CAV are direct flags.
            bol_UNI_AllowTourists = Form1.greeterAW.Attributes.UniverseAllowTourists
            If bol_UNI_AllowTourists = True Then
                lblUniAllowTourist.ForeColor = Color.Green
                lblUniAllowTourist.Text = "Yes"
            Else
                lblUniAllowTourist.ForeColor = Color.Red
                lblUniAllowTourist.Text = "No"
            End If
            bol_UNI_AllowTouristsCAV = Form1.greeterAW.Attributes.UniverseAllowTouristsCav
            If bol_UNI_AllowTouristsCAV = True Then
                lblUniAllowTouristCAV.ForeColor = Color.Green
                lblUniAllowTouristCAV.Text = "Yes"
            Else
                lblUniAllowTouristCAV.ForeColor = Color.Red
                lblUniAllowTouristCAV.Text = "No"
            End If
            ' Both charges are read as strings and shown as given, with no currency formatting.
            str_UNI_AnnualCharge = Form1.greeterAW.Attributes.UniverseAnnualCharge
            lblUniAnnualCharge.Text = str_UNI_AnnualCharge
            ' The browser and world build numbers in this section are shown as bare numbers with
            ' no suffix.
            int_UNI_BrowserBeta = Form1.greeterAW.Attributes.UniverseBrowserBeta
            lblUniBetaBrowser.Text = int_UNI_BrowserBeta
            int_UNI_BrowserMinimum = Form1.greeterAW.Attributes.UniverseBrowserMinimum
            lblUniMinBrowser.Text = int_UNI_BrowserMinimum
            int_UNI_BrowserRelease = Form1.greeterAW.Attributes.UniverseBrowserRelease
            lblUniLatestBrowser.Text = int_UNI_BrowserRelease
            int_UNI_BuildNumber = Form1.greeterAW.Attributes.UniverseBuildNumber
            lblUniBuild.Text = int_UNI_BuildNumber
            ' Both universe CAV paths go to text boxes.
            str_UNI_CavPath = Form1.greeterAW.Attributes.UniverseCavPath
            txtUniCavPath.Text = str_UNI_CavPath
            str_UNI_CavPath2 = Form1.greeterAW.Attributes.UniverseCavPath2
            txtUniCavPath2.Text = str_UNI_CavPath2
            ' Citizen changes allowed is a direct flag.
            bol_UNI_CitChangesAllowed = Form1.greeterAW.Attributes.UniverseCitizenChangesAllowed
            If bol_UNI_CitChangesAllowed = True Then
                lblUniCitChangesAllowed.ForeColor = Color.Green
                lblUniCitChangesAllowed.Text = "Yes"
            Else
                lblUniCitChangesAllowed.ForeColor = Color.Red
                lblUniCitChangesAllowed.Text = "No"
            End If
            str_UNI_MonthlyCharge = Form1.greeterAW.Attributes.UniverseMonthlyCharge
            lblUniMonthlyCharge.Text = str_UNI_MonthlyCharge
            str_UNI_Name = Form1.greeterAW.Attributes.UniverseName
            lblUniName.Text = str_UNI_Name
            str_UNI_NotepadURL = Form1.greeterAW.Attributes.UniverseNotepadUrl
            txtUniNotepad.Text = str_UNI_NotepadURL
            int_UNI_ObjectRefresh = Form1.greeterAW.Attributes.UniverseObjectRefresh
            ' Universe object refresh drops the " minutes" suffix only when ct is True and
            ' Form1.user equals 1. Every other combination shows the suffix.
            If ct = True Then
                If Form1.user = 1 Then
                    lblUniObjectRefresh.Text = int_UNI_ObjectRefresh
                Else
                    lblUniObjectRefresh.Text = int_UNI_ObjectRefresh & " minutes"
                End If
            Else
                lblUniObjectRefresh.Text = int_UNI_ObjectRefresh & " minutes"
            End If
            ' Register methods 0, 1 and 2 map to text. Any other value leaves the label's previous
            ' text unchanged.
            int_UNI_RegisterMethod = Form1.greeterAW.Attributes.UniverseRegisterMethod
            If int_UNI_RegisterMethod = 0 Then
                lblUniRegMethod.Text = "Monthly"
            ElseIf int_UNI_RegisterMethod = 1 Then
                lblUniRegMethod.Text = "Annual"
            ElseIf int_UNI_RegisterMethod = 2 Then
                lblUniRegMethod.Text = "Monthly or Annually"
            End If
            ' The colors are reversed here: registration being required shows a red Yes, and not
            ' required shows a green No.
            bol_UNI_RegistrationRequired = Form1.greeterAW.Attributes.UniverseRegistrationRequired
            If bol_UNI_RegistrationRequired = True Then
                lblUniRegRequired.ForeColor = Color.Red
                lblUniRegRequired.Text = "Yes"
            Else
                lblUniRegRequired.ForeColor = Color.Green
                lblUniRegRequired.Text = "No"
            End If
            str_UNI_SearchURL = Form1.greeterAW.Attributes.UniverseSearchUrl
            txtUniSearchTab.Text = str_UNI_SearchURL
            ' The user list is a direct flag.
            bol_UNI_UserListEnabled = Form1.greeterAW.Attributes.UniverseUserListEnabled
            If bol_UNI_UserListEnabled = True Then
                lblUniUserList.ForeColor = Color.Green
                lblUniUserList.Text = "Yes"
            Else
                lblUniUserList.ForeColor = Color.Red
                lblUniUserList.Text = "No"
            End If
            ' The universe welcome message goes to its own text box, separate from the world
            ' welcome message.
            str_UNI_WelcomeMessage = Form1.greeterAW.Attributes.UniverseWelcomeMessage
            txtUniWelcomeMessage.Text = str_UNI_WelcomeMessage
            int_UNI_WorldBeta = Form1.greeterAW.Attributes.UniverseWorldBeta
            lblUniBetaWorldBuild.Text = int_UNI_WorldBeta
            int_UNI_WorldMinimum = Form1.greeterAW.Attributes.UniverseWorldMinimum
            lblUniMinWorldBuild.Text = int_UNI_WorldMinimum
            int_UNI_WorldRelease = Form1.greeterAW.Attributes.UniverseWorldRelease
            lblUniLatestWorldBuild.Text = int_UNI_WorldRelease
            str_UNI_WorldStart = Form1.greeterAW.Attributes.UniverseWorldStart
            txtUniDefaultWorld.Text = str_UNI_WorldStart
            ' The title is set last, only after every read above succeeded, from the world name
            ' already placed in its label.
            Me.Text = "World Attributes for " & lblWorldName.Text
        Catch ex As Exception
            ' The warning includes the exception message. Fields and controls filled before the
            ' failing read keep their new values, while later ones keep their old ones.
            System.Windows.Forms.MessageBox.Show("Could not read all world attributes: " & ex.Message, "World Attributes", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
        End Try

    End Sub

End Class
