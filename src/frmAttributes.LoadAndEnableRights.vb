' Lets the user view and edit the attributes of the content. On load it sets the window icon and
' calls GetAttributes, while EnableRights switches the form's fields from display to editing.
' EnableRights works in a few ways. It tints a control with one shared edit colour and clears
' ReadOnly where the control has that property. It hides a display-only control and shows the
' editable control paired with it. Or it just makes a hidden control visible. Nothing in this
' class turns the fields back, so the form stays editable once EnableRights has run. One last
' block unlocks a further group of fields only when Form1.user equals 1.
Partial Public Class frmAttributes
    Inherits System.Windows.Forms.Form
    'This form allows the user to update atributes of the content

    Private WithEvents TabControl1 As System.Windows.Forms.TabControl

    ''' <summary>
    ''' Wired to the form's own Load event, so it runs once, before the form is first shown;
    ''' EnableRights is not called from here, so the form opens with its fields as the designer left
    ''' them.
    ''' </summary>
    Private Sub frmAttributes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The icon comes from the project's resources and is set before GetAttributes runs, so it
        ' is in place whatever that call does.
        Me.Icon = My.Resources.EARTH 'Load up icon
        ' GetAttributes is called only on load; EnableRights does not call it, so values already
        ' in the controls stay as they are when editing is switched on.
        GetAttributes()

    End Sub

    ''' <summary>
    ''' Only switches controls into edit mode and never the other way; calling it twice gives the
    ''' same result as calling it once, because every step assigns a fixed value rather than
    ''' toggling.
    ''' </summary>
    Public Sub EnableRights()
        'Enable creators use of all fields in form when initially logged
        Dim editBackColour As Color = Color.SeaShell

        ' The single colour set above is what marks a field as editable; changing that one
        ' variable recolours every field unlocked below, including the Form1.user = 1 block.
        txtTitle.BackColor = editBackColour
        txtTitle.ReadOnly = False
        txtObjectPath.BackColor = editBackColour
        txtObjectPath.ReadOnly = False
        txtHomepage.BackColor = editBackColour
        txtHomepage.ReadOnly = False
        txtWelcomeMessage.BackColor = editBackColour
        txtWelcomeMessage.ReadOnly = False
        txtKeywords.BackColor = editBackColour
        txtKeywords.ReadOnly = False
        txtBotmenuURL.BackColor = editBackColour
        txtBotmenuURL.ReadOnly = False
        txtEntryPoint.BackColor = editBackColour
        txtEntryPoint.ReadOnly = False

        ' The read-only text box is hidden and the six checkboxes that follow are shown in its
        ' place, so the user edits these settings as separate tick boxes rather than as text.
        txtCAV.Visible = False
        chkCavCitUni.BackColor = editBackColour
        chkCavCitUni.Visible = True
        chkCavTouristUni.BackColor = editBackColour
        chkCavTouristUni.Visible = True
        chkCavBotUni.BackColor = editBackColour
        chkCavBotUni.Visible = True
        chkCavCitWorld.BackColor = editBackColour
        chkCavCitWorld.Visible = True
        chkCavTouristWorld.BackColor = editBackColour
        chkCavTouristWorld.Visible = True
        chkCavBotWorld.BackColor = editBackColour
        chkCavBotWorld.Visible = True
        txtCavObjectPath.BackColor = editBackColour
        txtCavObjectPath.ReadOnly = False
        ' These controls expose ReadOnly, so they are editable text boxes despite their prefix;
        ' clearing ReadOnly is what lets the user type into them, and the colour only signals it.
        lblObjectRefresh.BackColor = editBackColour
        lblObjectRefresh.ReadOnly = False
        lblRestrictedRadius.BackColor = editBackColour
        lblRestrictedRadius.ReadOnly = False
        lblMaxLightRadius.BackColor = editBackColour
        lblMaxLightRadius.ReadOnly = False

        ' Each display-only label is hidden and its combo box shown instead, so these three
        ' settings can only be picked from the combo's list while editing.
        lblCellDataLimit.Visible = False
        cboCellDataLimit.Visible = True
        lblWorldRating.Visible = False
        cboWorldRating.Visible = True
        lblMinVisibility.Visible = False
        cboMinVisibility.Visible = True

        ' Same pattern as the text fields above: tint, then clear ReadOnly so the value can be
        ' typed in.
        lblAvRefreshRate.BackColor = editBackColour
        lblAvRefreshRate.ReadOnly = False
        lblMoverEmpty.BackColor = editBackColour
        lblMoverEmpty.ReadOnly = False
        lblMoverUsed.BackColor = editBackColour
        lblMoverUsed.ReadOnly = False
        lblWorldWaitLimit.BackColor = editBackColour
        lblWorldWaitLimit.ReadOnly = False
        lblCameraZoom.BackColor = editBackColour
        lblCameraZoom.ReadOnly = False
        lblCAVobjectRefresh.BackColor = editBackColour
        lblCAVobjectRefresh.ReadOnly = False

        ' These controls only get the edit colour and ReadOnly is not touched, so whether they
        ' accept input is not decided in this method.
        lblCreateURL.BackColor = editBackColour
        lblMultipleMedia.BackColor = editBackColour
        lblPassthru.BackColor = editBackColour
        lblFlying.BackColor = editBackColour
        lblTeleports.BackColor = editBackColour
        lblObjectSelect.BackColor = editBackColour
        lblTouristWhisper.BackColor = editBackColour
        lblCitWhisper.BackColor = editBackColour
        lblDisableChat.BackColor = editBackColour
        lblAlwaysShowNames.BackColor = editBackColour
        lblAvatarCollision.BackColor = editBackColour
        lblAxisRotation.BackColor = editBackColour
        lblDisableAvList.BackColor = editBackColour
        lblPAV.BackColor = editBackColour
        lblTouristBuilding.BackColor = editBackColour
        lblBrowserReferer.BackColor = editBackColour
        lblSendBumpEvents.BackColor = editBackColour
        lblSyncEvents.BackColor = editBackColour
        lblDisableURLclicks.BackColor = editBackColour
        lblDisableShadows.BackColor = editBackColour
        lblCameraCollision.BackColor = editBackColour
        lblWireframe.BackColor = editBackColour

        ' Sound file fields: each is tinted and made writable in pairs, keeping colour and
        ' ReadOnly in step so a tinted field is never left locked.
        txtGlobalAmbientSound.BackColor = editBackColour
        txtGlobalAmbientSound.ReadOnly = False
        txtFootstep.BackColor = editBackColour
        txtFootstep.ReadOnly = False
        txtEnterWater.BackColor = editBackColour
        txtEnterWater.ReadOnly = False
        txtExitWater.BackColor = editBackColour
        txtExitWater.ReadOnly = False
        lblGravity.BackColor = editBackColour
        lblGravity.ReadOnly = False
        lblUnderwaterGravity.BackColor = editBackColour
        lblUnderwaterGravity.ReadOnly = False
        lblFriction.BackColor = editBackColour
        lblFriction.ReadOnly = False
        lblUnderwaterFriction.BackColor = editBackColour
        lblUnderwaterFriction.ReadOnly = False
        ' lblSlopeSliding is only tinted, while the two slope limits after it are also made
        ' writable.
        lblSlopeSliding.BackColor = editBackColour
        lblSlopeSlideMin.BackColor = editBackColour
        lblSlopeSlideMin.ReadOnly = False
        lblSlopeSlideMax.BackColor = editBackColour
        lblSlopeSlideMax.ReadOnly = False

        ' lblGroundObjectRepeat and lblEnableTerrain are only tinted; the other controls in this
        ' group are also made writable.
        lblGroundObjectRepeat.BackColor = editBackColour
        txtGroundObject.BackColor = editBackColour
        txtGroundObject.ReadOnly = False
        lblEnableTerrain.BackColor = editBackColour
        lblTerrainEleOffset.BackColor = editBackColour
        lblTerrainEleOffset.ReadOnly = False
        lblTerrainSurfAmbi.BackColor = editBackColour
        lblTerrainSurfAmbi.ReadOnly = False
        lblTerrainSurfDiffuse.BackColor = editBackColour
        lblTerrainSurfDiffuse.ReadOnly = False

        txtLightSourceTexture.BackColor = editBackColour
        txtLightSourceTexture.ReadOnly = False
        txtLightSourceMask.BackColor = editBackColour
        txtLightSourceMask.ReadOnly = False
        lblFogEnabled.BackColor = editBackColour
        lblFogTintingEnabled.BackColor = editBackColour
        lblFogMin.BackColor = editBackColour
        lblFogMin.ReadOnly = False
        lblFogDistance.BackColor = editBackColour
        lblFogDistance.ReadOnly = False
        lblLightPosX.BackColor = editBackColour
        lblLightPosX.ReadOnly = False
        lblLightPosY.BackColor = editBackColour
        lblLightPosY.ReadOnly = False
        lblLightPosZ.BackColor = editBackColour
        lblLightPosZ.ReadOnly = False
        lblLightSourceSize.BackColor = editBackColour
        lblLightSourceSize.ReadOnly = False
        lblLightInfront.BackColor = editBackColour
        lblLightTextureGlow.BackColor = editBackColour
        lblLightAlternate.BackColor = editBackColour
        ' These four controls are made visible as well as tinted, so they are hidden until editing
        ' is enabled.
        lblFogColor.Visible = True
        lblFogColor.BackColor = editBackColour
        lblAmbiLight.Visible = True
        lblAmbiLight.BackColor = editBackColour
        lblDirectLight.Visible = True
        lblDirectLight.BackColor = editBackColour
        lblAlternateColor.Visible = True
        lblAlternateColor.BackColor = editBackColour

        txtWaterTopTexture.BackColor = editBackColour
        txtWaterTopTexture.ReadOnly = False
        txtWaterTopMask.BackColor = editBackColour
        txtWaterTopMask.ReadOnly = False

        txtWaterBottomTexture.BackColor = editBackColour
        txtWaterBottomTexture.ReadOnly = False
        txtWaterBottomMask.BackColor = editBackColour
        txtWaterBottomMask.ReadOnly = False
        lblWaterEnabled.BackColor = editBackColour
        lblWaterUnderTerrain.BackColor = editBackColour
        lblWaterOpacity.BackColor = editBackColour
        lblWaterOpacity.ReadOnly = False
        lblWaterLevel.BackColor = editBackColour
        lblWaterLevel.ReadOnly = False
        lblWaterWaveMovement.BackColor = editBackColour
        lblWaterWaveMovement.ReadOnly = False
        lblWaterSurfaceMovement.BackColor = editBackColour
        lblWaterSurfaceMovement.ReadOnly = False
        lblWaterMovementSpeed.BackColor = editBackColour
        lblWaterMovementSpeed.ReadOnly = False
        lblWaterViewDistance.BackColor = editBackColour
        lblWaterViewDistance.ReadOnly = False
        ' lblWaterColor follows the same show-and-tint step as the light colours above.
        lblWaterColor.Visible = True
        lblWaterColor.BackColor = editBackColour
        lblOceanEnabled.BackColor = editBackColour
        lblReflectionHilight.BackColor = editBackColour
        lblReflectionHilight.ReadOnly = False
        lblGridscale.BackColor = editBackColour
        lblGridscale.ReadOnly = False
        ' These two are only made visible and keep their existing background colour, unlike
        ' lblWaterColor.
        lblSurfaceColor.Visible = True
        lblUnderwaterTint.Visible = True
        ' The six reflection controls are only tinted; ReadOnly is not changed for them here.
        lblReflectionsSky.BackColor = editBackColour
        lblReflectionsClouds.BackColor = editBackColour
        lblReflectionsTerrain.BackColor = editBackColour
        lblReflectionsGround.BackColor = editBackColour
        lblReflectionsStaticObjects.BackColor = editBackColour
        lblReflectionsObjects.BackColor = editBackColour
        ' Same label-to-combo swap as the cell data limit and rating controls, applied to cubemap
        ' quality and update interval.
        lblCubemapQuality.Visible = False
        cboCubemapQuality.Visible = True
        lblUpdateInterval.Visible = False
        cboUpdateInterval.Visible = True
        lblShallowDepth.BackColor = editBackColour
        lblShallowDepth.ReadOnly = False
        lblShallowIntensity.BackColor = editBackColour
        lblShallowIntensity.ReadOnly = False
        lblShallowScale.BackColor = editBackColour
        lblShallowScale.ReadOnly = False
        lblShallowDistortion.BackColor = editBackColour
        lblShallowDistortion.ReadOnly = False
        lblWaveletsSpeed.BackColor = editBackColour
        lblWaveletsSpeed.ReadOnly = False
        lblWaveletsHeight.BackColor = editBackColour
        lblWaveletsHeight.ReadOnly = False
        lblWaveletsX.BackColor = editBackColour
        lblWaveletsX.ReadOnly = False
        lblWaveletsZ.BackColor = editBackColour
        lblWaveletsZ.ReadOnly = False
        ' The wave settings come in four numbered sets of speed, height, X and Z, each unlocked
        ' the same way; a new set would need its own four pairs of lines here.
        lblWaveSpeed1.BackColor = editBackColour
        lblWaveSpeed1.ReadOnly = False
        lblWaveHeight1.BackColor = editBackColour
        lblWaveHeight1.ReadOnly = False
        lblWaveX1.BackColor = editBackColour
        lblWaveX1.ReadOnly = False
        lblWaveZ1.BackColor = editBackColour
        lblWaveZ1.ReadOnly = False
        lblWaveSpeed2.BackColor = editBackColour
        lblWaveSpeed2.ReadOnly = False
        lblWaveHeight2.BackColor = editBackColour
        lblWaveHeight2.ReadOnly = False
        lblWaveX2.BackColor = editBackColour
        lblWaveX2.ReadOnly = False
        lblWaveZ2.BackColor = editBackColour
        lblWaveZ2.ReadOnly = False
        lblWaveSpeed3.BackColor = editBackColour
        lblWaveSpeed3.ReadOnly = False
        lblWaveHeight3.BackColor = editBackColour
        lblWaveHeight3.ReadOnly = False
        lblWaveX3.BackColor = editBackColour
        lblWaveX3.ReadOnly = False
        lblWaveZ3.BackColor = editBackColour
        lblWaveZ3.ReadOnly = False
        lblWaveSpeed4.BackColor = editBackColour
        lblWaveSpeed4.ReadOnly = False
        lblWaveHeight4.BackColor = editBackColour
        lblWaveHeight4.ReadOnly = False
        lblWaveX4.BackColor = editBackColour
        lblWaveX4.ReadOnly = False
        lblWaveZ4.BackColor = editBackColour
        lblWaveZ4.ReadOnly = False

        txtSkyBackdrop.BackColor = editBackColour
        txtSkyBackdrop.ReadOnly = False
        txtSkySkybox.BackColor = editBackColour
        txtSkySkybox.ReadOnly = False
        ' The six sky face controls are only made visible, with no colour change, so they appear
        ' only once editing is on.
        lblSkyNorth.Visible = True
        lblSkySouth.Visible = True
        lblSkyWest.Visible = True
        lblSkyEast.Visible = True
        lblSkyTop.Visible = True
        lblSkyBottom.Visible = True

        ' The three layer groups repeat one pattern: texture and mask text, then speed X, speed Z,
        ' tile and opacity, each tinted and made writable.
        txtLay1Texture.BackColor = editBackColour
        txtLay1Texture.ReadOnly = False
        txtLay1Mask.BackColor = editBackColour
        txtLay1Mask.ReadOnly = False
        lblLay1SpeedX.BackColor = editBackColour
        lblLay1SpeedX.ReadOnly = False
        lblLay1SpeedZ.BackColor = editBackColour
        lblLay1SpeedZ.ReadOnly = False
        lblLay1Tile.BackColor = editBackColour
        lblLay1Tile.ReadOnly = False
        lblLay1Opacity.BackColor = editBackColour
        lblLay1Opacity.ReadOnly = False

        txtLay2Texture.BackColor = editBackColour
        txtLay2Texture.ReadOnly = False
        txtLay2Mask.BackColor = editBackColour
        txtLay2Mask.ReadOnly = False
        lblLay2SpeedX.BackColor = editBackColour
        lblLay2SpeedX.ReadOnly = False
        lblLay2SpeedZ.BackColor = editBackColour
        lblLay2SpeedZ.ReadOnly = False
        lblLay2Tile.BackColor = editBackColour
        lblLay2Tile.ReadOnly = False
        lblLay2Opacity.BackColor = editBackColour
        lblLay2Opacity.ReadOnly = False

        txtLay3Texture.BackColor = editBackColour
        txtLay3Texture.ReadOnly = False
        txtLay3Mask.BackColor = editBackColour
        txtLay3Mask.ReadOnly = False
        lblLay3SpeedX.BackColor = editBackColour
        lblLay3SpeedX.ReadOnly = False
        lblLay3SpeedZ.BackColor = editBackColour
        lblLay3SpeedZ.ReadOnly = False
        lblLay3Tile.BackColor = editBackColour
        lblLay3Tile.ReadOnly = False
        lblLay3Opacity.BackColor = editBackColour
        lblLay3Opacity.ReadOnly = False

        ' The two VOIP controls first are only tinted; host and port are also made writable.
        lblVOIPconference.BackColor = editBackColour
        lblVOIPmoderated.BackColor = editBackColour
        txtVOIPHost.BackColor = editBackColour
        txtVOIPHost.ReadOnly = False
        txtVOIPPort.BackColor = editBackColour
        txtVOIPPort.ReadOnly = False
        ' Each of the five channels gets its name field unlocked and its colour control made
        ' visible; the colour control is not tinted.
        txtChanName1.BackColor = editBackColour
        txtChanName1.ReadOnly = False
        lblChanColor1.Visible = True
        txtChanName2.BackColor = editBackColour
        txtChanName2.ReadOnly = False
        lblChanColor2.Visible = True
        txtChanName3.BackColor = editBackColour
        txtChanName3.ReadOnly = False
        lblChanColor3.Visible = True
        txtChanName4.BackColor = editBackColour
        txtChanName4.ReadOnly = False
        lblChanColor4.Visible = True
        txtChanName5.BackColor = editBackColour
        txtChanName5.ReadOnly = False
        lblChanColor5.Visible = True

        ' Only a Form1.user value of exactly 1 unlocks these fields; any other value leaves them
        ' in whatever state they were already in, since there is no Else branch.
        If Form1.user = 1 Then
            lblUniName.BackColor = editBackColour
            lblUniName.ReadOnly = False
            lblUniMinBrowser.BackColor = editBackColour
            lblUniMinBrowser.ReadOnly = False
            lblUniLatestBrowser.BackColor = editBackColour
            lblUniLatestBrowser.ReadOnly = False
            lblUniBetaBrowser.BackColor = editBackColour
            lblUniBetaBrowser.ReadOnly = False
            lblUniMinWorldBuild.BackColor = editBackColour
            lblUniMinWorldBuild.ReadOnly = False
            lblUniLatestWorldBuild.BackColor = editBackColour
            lblUniLatestWorldBuild.ReadOnly = False
            lblUniBetaWorldBuild.BackColor = editBackColour
            lblUniBetaWorldBuild.ReadOnly = False
            ' The three allow controls are only tinted; their ReadOnly is not changed here, unlike
            ' the object refresh field that follows.
            lblUniAllowTourist.BackColor = editBackColour
            lblUniAllowTouristCAV.BackColor = editBackColour
            lblUniAllowBotsCAV.BackColor = editBackColour
            lblUniObjectRefresh.BackColor = editBackColour
            lblUniObjectRefresh.ReadOnly = False
            ' The remaining text fields in this block are tinted and made writable the same way as
            ' the fields outside it.
            txtUniWelcomeMessage.BackColor = editBackColour
            txtUniWelcomeMessage.ReadOnly = False
            txtUniDefaultWorld.BackColor = editBackColour
            txtUniDefaultWorld.ReadOnly = False
            txtUniSearchTab.BackColor = editBackColour
            txtUniSearchTab.ReadOnly = False
            txtUniCavPath.BackColor = editBackColour
            txtUniCavPath.ReadOnly = False
            txtUniCavPath2.BackColor = editBackColour
            txtUniCavPath2.ReadOnly = False
            txtUniNotepad.BackColor = editBackColour
            txtUniNotepad.ReadOnly = False
        End If
    End Sub

End Class
