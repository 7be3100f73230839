' Handles input on the world attributes form. Key filters limit typed characters in numeric
' fields, and click handlers flip Yes/No labels that act as on/off switches. A switch only changes
' while the shared ct flag is True, and the universe switches also need Form1.user to be 1.
' Choosing a saved set in the toolbar combo sets bol_LoadedAttributes and calls LoadAttributes.
' Applying it takes a confirmation, then UploadSavedSettings copies the form's int_, sng_, bol_,
' str_ and col_ fields into Form1.greeterAW.Attributes and sends them with one
' WorldAttributesChange call, and afterwards the buttons are reset and GetAttributes runs.
Imports System.ServiceModel

Partial Public Class frmAttributes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opacity fields accept digits only, with no sign and no decimal separator. ChrW(Keys.Back) is
    ''' the backspace character, so its three copies add a single entry and backspace still edits.
    ''' IndexOf returns -1 for a key outside the set, and setting Handled stops the control from
    ''' inserting it. For example, '7' passes while 'a', '-' and '.' are dropped.
    ''' </summary>
    Private Sub lblLay1Opacity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay1Opacity.KeyPress
        If ("0123456789" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Speed fields also accept '.', ',' and '-', so negative values and either decimal separator
    ''' can be typed. Each character is checked on its own, so this filter does not limit where '-'
    ''' stands or how many separators appear. Both '-1,5' and '0.25' pass key by key.
    ''' </summary>
    Private Sub lblLay2SpeedX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay2SpeedX.KeyPress
        If ("0123456789.,-" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the layer 2 X speed: digits, both decimal separators and a minus sign.
    ''' </summary>
    Private Sub lblLay2SpeedZ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay2SpeedZ.KeyPress
        If ("0123456789.,-" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Tile fields take decimal separators but not '-', so '2.5' or '2,5' can be typed and a
    ''' negative tile cannot.
    ''' </summary>
    Private Sub lblLay2Tile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay2Tile.KeyPress
        If ("0123456789.," & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digits-only rule as the layer 1 opacity field.
    ''' </summary>
    Private Sub lblLay2Opacity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay2Opacity.KeyPress
        If ("0123456789" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Layer 3 speeds use the same set as layer 2, with separators and minus allowed.
    ''' </summary>
    Private Sub lblLay3SpeedX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay3SpeedX.KeyPress
        If ("0123456789.,-" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same signed, decimal filter as the layer 3 X speed.
    ''' </summary>
    Private Sub lblLay3SpeedZ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay3SpeedZ.KeyPress
        If ("0123456789.,-" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same unsigned, decimal filter as the layer 2 tile field.
    ''' </summary>
    Private Sub lblLay3Tile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay3Tile.KeyPress
        If ("0123456789.," & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digits only, matching the other opacity fields.
    ''' </summary>
    Private Sub lblLay3Opacity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay3Opacity.KeyPress
        If ("0123456789" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    'AllowTourist
    Private Sub lblUniAllowTourist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblUniAllowTourist.Click

        ' VB's And evaluates both sides, so Form1.user is read even when ct is False. The toggle
        ' happens only when ct is True and user equals 1. The label text holds the state: 'Yes'
        ' becomes red 'No', and any other text, including empty, becomes green 'Yes', so the first
        ' click on a blank label gives 'Yes'.
        If ct = True And Form1.user = 1 Then
            If lblUniAllowTourist.Text = "Yes" Then
                lblUniAllowTourist.Text = "No"
                lblUniAllowTourist.ForeColor = Color.Red
            Else
                lblUniAllowTourist.Text = "Yes"
                lblUniAllowTourist.ForeColor = Color.Green
            End If
        End If

    End Sub

    'AllowTourist CAV
    Private Sub lblUniAllowTouristCAV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblUniAllowTouristCAV.Click

        ' Same gated Yes/No toggle as the tourist switch, needing both ct True and Form1.user 1.
        If ct = True And Form1.user = 1 Then
            If lblUniAllowTouristCAV.Text = "Yes" Then
                lblUniAllowTouristCAV.Text = "No"
                lblUniAllowTouristCAV.ForeColor = Color.Red
            Else
                lblUniAllowTouristCAV.Text = "Yes"
                lblUniAllowTouristCAV.ForeColor = Color.Green
            End If
        End If

    End Sub

    'AllowBots CAV
    Private Sub lblUniAllowBotsCAV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblUniAllowBotsCAV.Click

        ' Same gated toggle; text other than 'Yes' always flips to 'Yes'.
        If ct = True And Form1.user = 1 Then
            If lblUniAllowBotsCAV.Text = "Yes" Then
                lblUniAllowBotsCAV.Text = "No"
                lblUniAllowBotsCAV.ForeColor = Color.Red
            Else
                lblUniAllowBotsCAV.Text = "Yes"
                lblUniAllowBotsCAV.ForeColor = Color.Green
            End If
        End If

    End Sub

    'Number only fields
    Private Sub lblUniMinBrowser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblUniMinBrowser.KeyPress
        ' Universe number fields accept digits only, using the same backspace-inclusive set as the
        ' opacity fields. Since '-' and '.' are dropped, only whole numbers without a sign can be
        ' typed.
        If ("0123456789" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digits only, like the minimum browser field.
    ''' </summary>
    Private Sub lblUniLatestBrowser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblUniLatestBrowser.KeyPress
        If ("0123456789" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digits only, like the other browser fields.
    ''' </summary>
    Private Sub lblUniBetaBrowser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblUniBetaBrowser.KeyPress
        If ("0123456789" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digits only; the three world build fields share this rule.
    ''' </summary>
    Private Sub lblUniMinWorldBuild_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblUniMinWorldBuild.KeyPress
        If ("0123456789" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digits only.
    ''' </summary>
    Private Sub lblUniLatestWorldBuild_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblUniLatestWorldBuild.KeyPress
        If ("0123456789" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digits only.
    ''' </summary>
    Private Sub lblUniBetaWorldBuild_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblUniBetaWorldBuild.KeyPress
        If ("0123456789" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digits only, so the refresh value can be typed only as a whole number.
    ''' </summary>
    Private Sub lblUniObjectRefresh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblUniObjectRefresh.KeyPress
        If ("0123456789" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The port field accepts only digit keys. This handler checks characters, not length or range,
    ''' so it decides nothing about which port numbers are valid.
    ''' </summary>
    Private Sub txtVOIPPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVOIPPort.KeyPress
        If ("0123456789" & ChrW(Keys.Back) & ChrW(Keys.Back) & ChrW(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Ocean and reflection switches need only ct True, unlike the universe switches, which also
    ''' check Form1.user. Clicking swaps 'Yes' and 'No' and sets green or red to match.
    ''' </summary>
    Private Sub lblOceanEnabled_Click(sender As Object, e As EventArgs) Handles lblOceanEnabled.Click
        If ct = True Then
            If lblOceanEnabled.Text = "Yes" Then
                lblOceanEnabled.Text = "No"
                lblOceanEnabled.ForeColor = Color.Red
            Else
                lblOceanEnabled.Text = "Yes"
                lblOceanEnabled.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same ct-gated Yes/No toggle as the ocean switch.
    ''' </summary>
    Private Sub lblReflectionsSky_Click(sender As Object, e As EventArgs) Handles lblReflectionsSky.Click
        If ct = True Then
            If lblReflectionsSky.Text = "Yes" Then
                lblReflectionsSky.Text = "No"
                lblReflectionsSky.ForeColor = Color.Red
            Else
                lblReflectionsSky.Text = "Yes"
                lblReflectionsSky.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same ct-gated toggle.
    ''' </summary>
    Private Sub lblReflectionsClouds_Click(sender As Object, e As EventArgs) Handles lblReflectionsClouds.Click
        If ct = True Then
            If lblReflectionsClouds.Text = "Yes" Then
                lblReflectionsClouds.Text = "No"
                lblReflectionsClouds.ForeColor = Color.Red
            Else
                lblReflectionsClouds.Text = "Yes"
                lblReflectionsClouds.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same ct-gated toggle.
    ''' </summary>
    Private Sub lblReflectionsTerrain_Click(sender As Object, e As EventArgs) Handles lblReflectionsTerrain.Click
        If ct = True Then
            If lblReflectionsTerrain.Text = "Yes" Then
                lblReflectionsTerrain.Text = "No"
                lblReflectionsTerrain.ForeColor = Color.Red
            Else
                lblReflectionsTerrain.Text = "Yes"
                lblReflectionsTerrain.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same ct-gated toggle.
    ''' </summary>
    Private Sub lblReflectionsGround_Click(sender As Object, e As EventArgs) Handles lblReflectionsGround.Click
        If ct = True Then
            If lblReflectionsGround.Text = "Yes" Then
                lblReflectionsGround.Text = "No"
                lblReflectionsGround.ForeColor = Color.Red
            Else
                lblReflectionsGround.Text = "Yes"
                lblReflectionsGround.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same ct-gated toggle.
    ''' </summary>
    Private Sub lblReflectionsStaticObjects_Click(sender As Object, e As EventArgs) Handles lblReflectionsStaticObjects.Click
        If ct = True Then
            If lblReflectionsStaticObjects.Text = "Yes" Then
                lblReflectionsStaticObjects.Text = "No"
                lblReflectionsStaticObjects.ForeColor = Color.Red
            Else
                lblReflectionsStaticObjects.Text = "Yes"
                lblReflectionsStaticObjects.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same ct-gated toggle; as in the others, any text that is not 'Yes' becomes 'Yes'.
    ''' </summary>
    Private Sub lblReflectionsObjects_Click(sender As Object, e As EventArgs) Handles lblReflectionsObjects.Click
        If ct = True Then
            If lblReflectionsObjects.Text = "Yes" Then
                lblReflectionsObjects.Text = "No"
                lblReflectionsObjects.ForeColor = Color.Red
            Else
                lblReflectionsObjects.Text = "Yes"
                lblReflectionsObjects.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' The menu item only delegates, and SaveAttributes does all of the saving.
    ''' </summary>
    Private Sub SaveCurrentWorldAttributesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveCurrentWorldAttributesToolStripMenuItem.Click
        SaveAttributes()

    End Sub

    ''' <summary>
    ''' Runs each time the combo's selection changes, whether the user picked a new entry or code
    ''' changed the index.
    ''' </summary>
    Private Sub ToolStripCboAttr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripCboAttr.SelectedIndexChanged

        ' Focus moves to the form and away from the toolbar combo. The flag below is set before
        ' LoadAttributes runs, so it is already True during the load.
        Me.Focus()

        ' Sets to true after opening any attributes file
        bol_LoadedAttributes = True

        ' Loads attributes file
        LoadAttributes()


    End Sub

    Private Sub btnUploadSavedSetting_Click(sender As Object, e As EventArgs) Handles btnUploadSavedSetting.Click

        ' Answering No leaves the fields, the buttons and the form color as they were.
        If MessageBox.Show("Are you sure you want to apply these settings?", "Apply Settings?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            ' Upload saved settings
            UploadSavedSettings()

            ' These steps run whether or not the upload worked, because UploadSavedSettings
            ' catches its own exceptions and only shows failures in a message box. The apply and
            ' help buttons are hidden, btnChange returns, and the form's back color goes back to
            ' the standard control color.
            btnUploadSavedSetting.Visible = False
            btnUploadHelp.Visible = False
            btnChange.Visible = True
            btnCancel.Visible = False
            Me.BackColor = Color.FromKnownColor(KnownColor.Control)
            ' GetAttributes runs last, after the upload and the button reset, so whatever it loads
            ' comes after the WorldAttributesChange call.
            GetAttributes()
        End If

    End Sub

    ''' <summary>
    ''' Copies each stored field into the matching Form1.greeterAW.Attributes property, then sends
    ''' them all with a single WorldAttributesChange call. Setting properties alone sends nothing.
    ''' Title, object path, home page, welcome message, keywords, bot menu URL, entry point,
    ''' passwords, cell limit and the CAV object path are not assigned here, which is what the help
    ''' button lists.
    ''' </summary>
    Private Sub UploadSavedSettings()

        ' One Try covers every assignment and the change call. An exception from any step skips
        ' the rest and is shown as a message. Properties assigned before the exception keep their
        ' new values on the Attributes object.
        Try

            ' Universe
            Form1.greeterAW.Attributes.WorldEnableCav = int_EnableCAV
            ' Universe group: the refresh, radius, timeout and visibility values come from int_
            ' fields, zoom and physics from sng_ fields, the permission and feature switches from
            ' bol_ fields, and the sound names from str_ fields.
            Form1.greeterAW.Attributes.WorldObjectRefresh = int_WorldObjectRefresh
            Form1.greeterAW.Attributes.WorldRestrictedRadius = int_WorldRestrictedRadius
            Form1.greeterAW.Attributes.WorldMaxLightRadius = int_WorldMaxLightRadius
            Form1.greeterAW.Attributes.WorldRating = int_WorldRating
            Form1.greeterAW.Attributes.WorldMinimumVisibility = int_WorldMinimumVisibility
            Form1.greeterAW.Attributes.WorldAvatarRefreshRate = int_AvatarRefresh
            Form1.greeterAW.Attributes.WorldMoverEmptyResetTimeout = int_WorldMoverEmptyResetTimeout
            Form1.greeterAW.Attributes.WorldMoverUsedResetTimeout = int_WorldMoverUsedResetTimeout
            Form1.greeterAW.Attributes.WorldWaitLimit = int_WorldWaitLimit
            ' Camera zoom is taken from a Single field, unlike the integer limits around it.
            Form1.greeterAW.Attributes.WorldCameraZoom = sng_CameraZoom
            Form1.greeterAW.Attributes.WorldCavObjectRefresh = int_CavObjectRefresh
            Form1.greeterAW.Attributes.WorldDisableCreateUrl = bol_DisableCreateURL
            Form1.greeterAW.Attributes.WorldDisableMultipleMedia = bol_DisableMultipleMedia
            Form1.greeterAW.Attributes.WorldAllowPassthru = bol_PassThrough
            Form1.greeterAW.Attributes.WorldAllowFlying = bol_flying
            Form1.greeterAW.Attributes.WorldAllowTeleport = bol_Teleport
            Form1.greeterAW.Attributes.WorldAllowObjectSelect = bol_ObjectSelect
            Form1.greeterAW.Attributes.WorldAllowTouristWhisper = bol_TouristWhisper
            Form1.greeterAW.Attributes.WorldAllowCitizenWhisper = bol_avWhisper
            Form1.greeterAW.Attributes.WorldDisableChat = bol_DisableChat
            Form1.greeterAW.Attributes.WorldAlwaysShowNames = bol_ShowNames
            Form1.greeterAW.Attributes.WorldAllowAvatarCollision = bol_avCollision
            Form1.greeterAW.Attributes.WorldAllow3AxisRotation = bol_axis
            Form1.greeterAW.Attributes.WorldDisableAvatarList = bol_DisableAvatarList
            Form1.greeterAW.Attributes.WorldEnablePav = bol_EnablePAV
            Form1.greeterAW.Attributes.WorldAllowTouristBuild = bol_TouristBuild
            Form1.greeterAW.Attributes.WorldEnableReferer = bol_EnableReferer
            Form1.greeterAW.Attributes.WorldEnableBumpEvent = bol_EnableBumpEvent
            Form1.greeterAW.Attributes.WorldEnableSyncEvents = bol_EnableSyncEvents
            Form1.greeterAW.Attributes.WorldChatDisableUrlClicks = bol_UrlClicks
            Form1.greeterAW.Attributes.WorldDisableShadows = bol_DisableShadows
            Form1.greeterAW.Attributes.WorldEnableCameraCollision = bol_EnableCameraCollision
            Form1.greeterAW.Attributes.WorldEnableWireframe = bol_EnableWireframe
            Form1.greeterAW.Attributes.WorldSoundAmbient = str_WorldSoundAmbient
            Form1.greeterAW.Attributes.WorldSoundFootstep = str_WorldSoundFootstep
            Form1.greeterAW.Attributes.WorldSoundWaterEnter = str_WorldSoundWater_Enter
            Form1.greeterAW.Attributes.WorldSoundWaterExit = str_WorldSoundWater_Exit
            ' Physics values are Singles. The slope slide switch is sent together with its minimum
            ' and maximum angles.
            Form1.greeterAW.Attributes.WorldGravity = sng_WorldGravity
            Form1.greeterAW.Attributes.WorldBuoyancy = sng_Buoyancy
            Form1.greeterAW.Attributes.WorldFriction = sng_WorldFriction
            Form1.greeterAW.Attributes.WorldWaterFriction = sng_WorldWater_Friction
            Form1.greeterAW.Attributes.WorldSlopeslideEnabled = bol_WorldSlopeSlide
            Form1.greeterAW.Attributes.WorldSlopeslideMinAngle = sng_WorldSlopeSlideMin
            Form1.greeterAW.Attributes.WorldSlopeslideMaxAngle = sng_WorldSlopeSlideMax


            ' Environment
            Form1.greeterAW.Attributes.WorldRepeatingGround = bol_WorldRepeatingGround
            ' Environment group: ground, terrain, light, fog, water, sky and the three cloud
            ' layers. Color properties take the col_ fields, and opacity and visibility take
            ' integers.
            Form1.greeterAW.Attributes.WorldGround = str_WorldGround
            Form1.greeterAW.Attributes.WorldEnableTerrain = bol_EnableTerrain
            Form1.greeterAW.Attributes.WorldTerrainOffset = sng_WorldTerrain_Offset
            Form1.greeterAW.Attributes.WorldTerrainAmbient = sng_WorldTerrain_Ambient
            Form1.greeterAW.Attributes.WorldTerrainDiffuse = sng_WorldTerrain_Diffuse
            Form1.greeterAW.Attributes.WorldLightTexture = str_WorldLight_Texture
            Form1.greeterAW.Attributes.WorldLightMask = str_WorldLight_Mask
            Form1.greeterAW.Attributes.WorldFogEnable = bol_EnableFog
            Form1.greeterAW.Attributes.WorldFogTinted = bol_FogTinted
            Form1.greeterAW.Attributes.WorldFogMinimum = int_FogMin
            Form1.greeterAW.Attributes.WorldFogMaximum = int_FogMax
            Form1.greeterAW.Attributes.WorldLightX = sng_WorldLight_X
            Form1.greeterAW.Attributes.WorldLightY = sng_WorldLight_Y
            Form1.greeterAW.Attributes.WorldLightZ = sng_WorldLight_Z
            Form1.greeterAW.Attributes.WorldLightDrawSize = int_WorldLight_DrawSize
            Form1.greeterAW.Attributes.WorldLightDrawFront = bol_WorldLight_DrawFront
            Form1.greeterAW.Attributes.WorldLightDrawBright = bol_WorldLight_DrawBright
            Form1.greeterAW.Attributes.WorldLightSourceUseColor = bol_WorldLight_SourceUseColor
            ' The four color properties of fog and lighting are set together from their col_
            ' fields.
            Form1.greeterAW.Attributes.WorldFogColor = col_Fog
            Form1.greeterAW.Attributes.WorldAmbientLightColor = col_AmbiLight
            Form1.greeterAW.Attributes.WorldLightColor = col_WorldLight
            Form1.greeterAW.Attributes.WorldLightSourceColor = col_WorldLight_SourceColor
            Form1.greeterAW.Attributes.WorldWaterTexture = str_WorldWater_Texture
            Form1.greeterAW.Attributes.WorldWaterMask = str_WorldWater_Mask
            Form1.greeterAW.Attributes.WorldWaterBottomTexture = str_WorldWater_BottomTexture
            Form1.greeterAW.Attributes.WorldWaterBottomMask = str_WorldWater_BottomMask
            Form1.greeterAW.Attributes.WorldWaterEnabled = bol_WorldWater_Enabled
            Form1.greeterAW.Attributes.WorldWaterUnderTerrain = bol_WorldWater_UnderTerrain
            Form1.greeterAW.Attributes.WorldWaterOpacity = int_WorldWater_Opacity
            Form1.greeterAW.Attributes.WorldWaterLevel = sng_WorldWater_Level
            Form1.greeterAW.Attributes.WorldWaterWaveMove = sng_WorldWater_WaveMove
            Form1.greeterAW.Attributes.WorldWaterSurfaceMove = sng_WorldWater_SurfaceMove
            Form1.greeterAW.Attributes.WorldWaterSpeed = sng_WorldWater_Speed
            Form1.greeterAW.Attributes.WorldWaterVisibility = int_WorldWater_Visibility
            Form1.greeterAW.Attributes.WorldWaterColor = col_WorldWater
            Form1.greeterAW.Attributes.WorldBackdrop = str_Backdrop
            Form1.greeterAW.Attributes.WorldSkybox = str_WorldSkybox
            Form1.greeterAW.Attributes.WorldSkyNorthColor = col_WorldSkyNorth
            Form1.greeterAW.Attributes.WorldSkySouthColor = col_WorldSkySouth
            Form1.greeterAW.Attributes.WorldSkyWestColor = col_WorldSkyWest
            Form1.greeterAW.Attributes.WorldSkyEastColor = col_WorldSkyEast
            Form1.greeterAW.Attributes.WorldSkyTopColor = col_WorldSkyTop
            Form1.greeterAW.Attributes.WorldSkyBottomColor = col_WorldSkyBottom
            ' Each of the three cloud layers sends texture, mask, X and Z speed, tile and opacity,
            ' matching the key filters above.
            Form1.greeterAW.Attributes.WorldCloudsLayer1Texture = str_CloudsLayer1_Texture
            Form1.greeterAW.Attributes.WorldCloudsLayer1Mask = str_CloudsLayer1_Mask
            Form1.greeterAW.Attributes.WorldCloudsLayer1SpeedX = sng_CloudsLayer1_SpeedX
            Form1.greeterAW.Attributes.WorldCloudsLayer1SpeedZ = sng_CloudsLayer1_SpeedZ
            Form1.greeterAW.Attributes.WorldCloudsLayer1Tile = sng_CloudsLayer1_Tile
            Form1.greeterAW.Attributes.WorldCloudsLayer1Opacity = int_CloudsLayer1_Opacity
            Form1.greeterAW.Attributes.WorldCloudsLayer2Texture = str_CloudsLayer2_Texture
            Form1.greeterAW.Attributes.WorldCloudsLayer2Mask = str_CloudsLayer2_Mask
            Form1.greeterAW.Attributes.WorldCloudsLayer2SpeedX = sng_CloudsLayer2_SpeedX
            Form1.greeterAW.Attributes.WorldCloudsLayer2SpeedZ = sng_CloudsLayer2_SpeedZ
            Form1.greeterAW.Attributes.WorldCloudsLayer2Tile = sng_CloudsLayer2_Tile
            Form1.greeterAW.Attributes.WorldCloudsLayer2Opacity = int_CloudsLayer2_Opacity
            Form1.greeterAW.Attributes.WorldCloudsLayer3Texture = str_CloudsLayer3_Texture
            Form1.greeterAW.Attributes.WorldCloudsLayer3Mask = str_CloudsLayer3_Mask
            Form1.greeterAW.Attributes.WorldCloudsLayer3SpeedX = sng_CloudsLayer3_SpeedX
            Form1.greeterAW.Attributes.WorldCloudsLayer3SpeedZ = sng_CloudsLayer3_SpeedZ
            Form1.greeterAW.Attributes.WorldCloudsLayer3Tile = sng_CloudsLayer3_Tile
            Form1.greeterAW.Attributes.WorldCloudsLayer3Opacity = int_CloudsLayer3_Opacity

            ' Chat
            Form1.greeterAW.Attributes.WorldChatChannel1Name = str_txtChanName1
            ' Chat group: the five channels each send a name and a color as a pair.
            Form1.greeterAW.Attributes.WorldChatChannel1Color = col_ChatChannel1
            Form1.greeterAW.Attributes.WorldChatChannel2Name = str_txtChanName2
            Form1.greeterAW.Attributes.WorldChatChannel2Color = col_ChatChannel2
            Form1.greeterAW.Attributes.WorldChatChannel3Name = str_txtChanName3
            Form1.greeterAW.Attributes.WorldChatChannel3Color = col_ChatChannel3
            Form1.greeterAW.Attributes.WorldChatChannel4Name = str_txtChanName4
            Form1.greeterAW.Attributes.WorldChatChannel4Color = col_ChatChannel4
            Form1.greeterAW.Attributes.WorldChatChannel5Name = str_txtChanName5
            Form1.greeterAW.Attributes.WorldChatChannel5Color = col_ChatChannel5

            ' Voip
            Form1.greeterAW.Attributes.WorldVoipConferenceGlobal = bol_WorldVoip_Conference
            ' VoIP group: the two global flags, the host string and the port from
            ' int_WorldVoip_Port.
            Form1.greeterAW.Attributes.WorldVoipModerateGlobal = bol_WorldVoip_Moderate
            Form1.greeterAW.Attributes.WorldVoipcastHost = str_WorldVoip_Host
            Form1.greeterAW.Attributes.WorldVoipcastPort = int_WorldVoip_Port

            ' This single call sends everything assigned above, and its AW.Result decides which
            ' message appears.
            Dim result As AW.Result = Form1.greeterAW.WorldAttributesChange()
            ' Anything other than ResultOk counts as a failure. Three codes get a fixed text, and
            ' every other code falls to the final branch.
            If result <> AW.Result.ResultOk Then
                If result = AW.Result.ResultNotInited Then
                    MsgBox("SDK API has not been initialized", MsgBoxStyle.Critical)
                ElseIf result = AW.Result.ResultNoInstance Then
                    MsgBox("No instance", MsgBoxStyle.Critical)
                ElseIf result = AW.Result.ResultEngineConnectionDown Then
                    MsgBox("Connection to the server is down", MsgBoxStyle.Critical)
                Else
                    ' Unlisted failure codes are shown by their enum name through ToString.
                    MsgBox(result.ToString, MsgBoxStyle.Critical)
                End If
            Else
                ' The success message appears only when the call returns ResultOk.
                MsgBox("Settings has been applied! ", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            ' An exception's message is shown as critical. The caller still goes on to reset the
            ' buttons and call GetAttributes.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub

    ''' <summary>
    ''' Shows a fixed explanation of which attributes an applied saved setting leaves unchanged. It
    ''' matches the properties that UploadSavedSettings never assigns.
    ''' </summary>
    Private Sub btnUploadHelp_Click(sender As Object, e As EventArgs) Handles btnUploadHelp.Click

        MsgBox("When a saved setting is applied it will update all settings except these:" & vbNewLine & vbNewLine & "Title, Object Path, Home Page, Welcome Message, Search Keywords" & vbNewLine & "Botmenu URL, Entry Point, Object Password, Cell Data Limit" & vbNewLine & "CAV Object Path and CAV Object Password", MsgBoxStyle.Information, "Apply Saved Settings")

    End Sub

End Class
