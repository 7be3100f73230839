' Puts the attributes form into a view-only state through one routine, DisableRights, which works
' through the controls group by group: world general, ground, water, ocean, realism, sky, textures
' and voice, then the universe fields. Most controls get a shared white background. Text-style
' controls are also made read-only. Combo boxes and the CAV checkboxes are hidden in favour of
' display controls, and several colour controls are hidden. Nothing is undone here, so these
' property changes stay until other code sets them again.
Partial Public Class frmAttributes
    Inherits System.Windows.Forms.Form

#Region "Disable Rights"
    'disable rights to change items
    Sub DisableRights()
        'this is the backcolor
        Dim c As Color = Color.White

        'Template.vwp fields (not found in a world file)
        'world --> general (with debug)
        txtTitle.BackColor = c : txtTitle.ReadOnly = True
        ' Each text field gets the background first and ReadOnly second. Because BackColor is set
        ' explicitly, a read-only Windows Forms TextBox keeps the white fill instead of switching
        ' to the greyed system control colour, so locked fields still look like ordinary ones. The
        ' order of the two assignments does not change the result.
        txtObjectPath.BackColor = c : txtObjectPath.ReadOnly = True
        txtHomepage.BackColor = c : txtHomepage.ReadOnly = True
        txtWelcomeMessage.BackColor = c : txtWelcomeMessage.ReadOnly = True
        txtKeywords.BackColor = c : txtKeywords.ReadOnly = True
        txtBotmenuURL.BackColor = c : txtBotmenuURL.ReadOnly = True
        txtEntryPoint.BackColor = c : txtEntryPoint.ReadOnly = True

        ' The CAV settings are shown through txtCAV instead of the six checkboxes. The text
        ' control is made visible and every universe and world CAV checkbox is hidden, so none can
        ' be toggled. txtCAV is the one txt control in this routine that is made visible rather
        ' than read-only.
        txtCAV.Visible = True
        chkCavCitUni.Visible = False : chkCavTouristUni.Visible = False
        chkCavBotUni.Visible = False : chkCavCitWorld.Visible = False
        chkCavTouristWorld.Visible = False : chkCavBotWorld.Visible = False
        txtCavObjectPath.BackColor = c : txtCavObjectPath.ReadOnly = True

        ' Despite the lbl prefix, these controls take ReadOnly, so they are locked the same way as
        ' the txt fields rather than being plain labels.
        lblObjectRefresh.BackColor = c : lblObjectRefresh.ReadOnly = True
        lblRestrictedRadius.BackColor = c : lblRestrictedRadius.ReadOnly = True
        lblMaxLightRadius.BackColor = c : lblMaxLightRadius.ReadOnly = True

        ' Each pair swaps an editor for its display partner: the label is shown and the combo box
        ' hidden, so the value can be seen but not picked from a list.
        lblCellDataLimit.Visible = True : cboCellDataLimit.Visible = False
        lblWorldRating.Visible = True : cboWorldRating.Visible = False
        lblMinVisibility.Visible = True : cboMinVisibility.Visible = False

        lblAvRefreshRate.BackColor = c : lblAvRefreshRate.ReadOnly = True
        lblMoverEmpty.BackColor = c : lblMoverEmpty.ReadOnly = True
        lblMoverUsed.BackColor = c : lblMoverUsed.ReadOnly = True
        lblWorldWaitLimit.BackColor = c : lblWorldWaitLimit.ReadOnly = True
        lblCameraZoom.BackColor = c : lblCameraZoom.ReadOnly = True
        lblCAVobjectRefresh.BackColor = c : lblCAVobjectRefresh.ReadOnly = True

        ' These controls receive only the white background. This routine sets no ReadOnly or
        ' Visible on them, so their other state is left as it was.
        lblCreateURL.BackColor = c : lblMultipleMedia.BackColor = c
        lblPassthru.BackColor = c : lblFlying.BackColor = c
        lblTeleports.BackColor = c : lblObjectSelect.BackColor = c
        lblTouristWhisper.BackColor = c : lblCitWhisper.BackColor = c
        lblDisableChat.BackColor = c : lblAlwaysShowNames.BackColor = c
        lblAvatarCollision.BackColor = c : lblAxisRotation.BackColor = c
        lblDisableAvList.BackColor = c : lblPAV.BackColor = c
        lblTouristBuilding.BackColor = c : lblBrowserReferer.BackColor = c
        lblSendBumpEvents.BackColor = c : lblSyncEvents.BackColor = c
        lblDisableURLclicks.BackColor = c : lblDisableShadows.BackColor = c
        lblCameraCollision.BackColor = c : lblWireframe.BackColor = c

        'world --> ground
        txtGlobalAmbientSound.BackColor = c : txtGlobalAmbientSound.ReadOnly = True
        txtFootstep.BackColor = c : txtFootstep.ReadOnly = True
        txtEnterWater.BackColor = c : txtEnterWater.ReadOnly = True
        txtExitWater.BackColor = c : txtExitWater.ReadOnly = True

        lblGravity.BackColor = c : lblGravity.ReadOnly = True
        lblUnderwaterGravity.BackColor = c : lblUnderwaterGravity.ReadOnly = True
        lblFriction.BackColor = c : lblFriction.ReadOnly = True
        lblUnderwaterFriction.BackColor = c : lblUnderwaterFriction.ReadOnly = True
        ' Statements are packed two per line, so a line's pair does not always belong to one
        ' control. lblSlopeSliding gets only the background, while the minimum and maximum slide
        ' controls get both background and ReadOnly across this and the next two lines.
        lblSlopeSliding.BackColor = c : lblSlopeSlideMin.BackColor = c
        lblSlopeSlideMin.ReadOnly = True : lblSlopeSlideMax.BackColor = c
        lblSlopeSlideMax.ReadOnly = True

        lblGroundObjectRepeat.BackColor = c : txtGroundObject.BackColor = c
        txtGroundObject.ReadOnly = True
        ' The same packing applies here. lblEnableTerrain gets only the background, while the
        ' elevation offset, surface ambient and surface diffuse controls are also made read-only.
        lblEnableTerrain.BackColor = c : lblTerrainEleOffset.BackColor = c
        lblTerrainEleOffset.ReadOnly = True : lblTerrainSurfAmbi.BackColor = c
        lblTerrainSurfAmbi.ReadOnly = True
        lblTerrainSurfDiffuse.BackColor = c
        lblTerrainSurfDiffuse.ReadOnly = True

        txtLightSourceTexture.BackColor = c : txtLightSourceTexture.ReadOnly = True
        txtLightSourceMask.BackColor = c : txtLightSourceMask.ReadOnly = True
        lblFogEnabled.BackColor = c : lblFogTintingEnabled.BackColor = c
        lblFogMin.BackColor = c : lblFogMin.ReadOnly = True
        lblFogDistance.BackColor = c : lblFogDistance.ReadOnly = True
        lblLightPosX.BackColor = c : lblLightPosX.ReadOnly = True
        lblLightPosY.BackColor = c
        lblLightPosY.ReadOnly = True : lblLightPosZ.BackColor = c
        lblLightPosZ.ReadOnly = True : lblLightSourceSize.BackColor = c
        lblLightSourceSize.ReadOnly = True : lblLightInfront.BackColor = c
        lblLightTextureGlow.BackColor = c : lblLightAlternate.BackColor = c
        ' These four colour controls are hidden and also set to white. If they are made visible
        ' again later, they appear with the white background rather than their earlier colour.
        lblFogColor.Visible = False : lblFogColor.BackColor = c
        lblAmbiLight.Visible = False : lblAmbiLight.BackColor = c
        lblDirectLight.Visible = False : lblDirectLight.BackColor = c
        lblAlternateColor.Visible = False : lblAlternateColor.BackColor = c

        'world --> water
        txtWaterTopTexture.BackColor = c : txtWaterTopTexture.ReadOnly = True
        txtWaterTopMask.BackColor = c : txtWaterTopMask.ReadOnly = True
        txtWaterBottomTexture.BackColor = c : txtWaterBottomTexture.ReadOnly = True
        txtWaterBottomMask.BackColor = c : txtWaterBottomMask.ReadOnly = True
        lblWaterEnabled.BackColor = c : lblWaterUnderTerrain.BackColor = c
        lblWaterOpacity.BackColor = c : lblWaterOpacity.ReadOnly = True
        lblWaterLevel.BackColor = c : lblWaterLevel.ReadOnly = True
        lblWaterWaveMovement.BackColor = c
        lblWaterWaveMovement.ReadOnly = True
        lblWaterSurfaceMovement.BackColor = c
        lblWaterSurfaceMovement.ReadOnly = True
        lblWaterMovementSpeed.BackColor = c
        lblWaterMovementSpeed.ReadOnly = True
        lblWaterViewDistance.BackColor = c
        lblWaterViewDistance.ReadOnly = True
        ' The water colour control follows the same hide-and-whiten pattern as the ground colour
        ' controls above.
        lblWaterColor.Visible = False
        lblWaterColor.BackColor = c

        'world --> ocean
        lblOceanEnabled.BackColor = c
        lblReflectionHilight.BackColor = c
        lblReflectionHilight.ReadOnly = True
        lblGridscale.BackColor = c
        lblGridscale.ReadOnly = True

        'world --> realism
        lblSurfaceColor.Visible = False
        lblUnderwaterTint.Visible = False
        ' The six reflection controls get the background only, like the other on/off style
        ' controls in this routine.
        lblReflectionsSky.BackColor = c : lblReflectionsClouds.BackColor = c
        lblReflectionsTerrain.BackColor = c
        lblReflectionsGround.BackColor = c
        lblReflectionsStaticObjects.BackColor = c
        lblReflectionsObjects.BackColor = c

        ' Here the shown partners, lblCubemapQuality and lblUpdateInterval, are TextBoxes. Unlike
        ' the world-rating pair, they stay editable unless ReadOnly is set on them as well. This
        ' routine sets Visible, BackColor and ReadOnly on them.
        lblCubemapQuality.Visible = True : cboCubemapQuality.Visible = False
        lblCubemapQuality.BackColor = c : lblCubemapQuality.ReadOnly = True
        lblUpdateInterval.Visible = True : cboUpdateInterval.Visible = False
        lblUpdateInterval.BackColor = c : lblUpdateInterval.ReadOnly = True
        ' The shallow, wavelet and four numbered wave sets all repeat the same pattern: white
        ' background plus ReadOnly per value. A new wave value would need both assignments to be
        ' locked in the same way.
        lblShallowDepth.BackColor = c : lblShallowDepth.ReadOnly = True
        lblShallowIntensity.BackColor = c : lblShallowIntensity.ReadOnly = True
        lblShallowScale.BackColor = c : lblShallowScale.ReadOnly = True
        lblShallowDistortion.BackColor = c
        lblShallowDistortion.ReadOnly = True
        lblWaveletsSpeed.BackColor = c : lblWaveletsSpeed.ReadOnly = True
        lblWaveletsHeight.BackColor = c : lblWaveletsHeight.ReadOnly = True
        lblWaveletsX.BackColor = c : lblWaveletsX.ReadOnly = True
        lblWaveletsZ.BackColor = c : lblWaveletsZ.ReadOnly = True
        lblWaveSpeed1.BackColor = c : lblWaveSpeed1.ReadOnly = True
        lblWaveHeight1.BackColor = c : lblWaveHeight1.ReadOnly = True
        lblWaveX1.BackColor = c : lblWaveX1.ReadOnly = True
        lblWaveZ1.BackColor = c : lblWaveZ1.ReadOnly = True
        lblWaveSpeed2.BackColor = c : lblWaveSpeed2.ReadOnly = True
        lblWaveHeight2.BackColor = c : lblWaveHeight2.ReadOnly = True
        lblWaveX2.BackColor = c : lblWaveX2.ReadOnly = True
        lblWaveZ2.BackColor = c : lblWaveZ2.ReadOnly = True
        lblWaveSpeed3.BackColor = c : lblWaveSpeed3.ReadOnly = True
        lblWaveHeight3.BackColor = c : lblWaveHeight3.ReadOnly = True
        lblWaveX3.BackColor = c : lblWaveX3.ReadOnly = True
        lblWaveZ3.BackColor = c : lblWaveZ3.ReadOnly = True
        lblWaveSpeed4.BackColor = c : lblWaveSpeed4.ReadOnly = True
        lblWaveHeight4.BackColor = c : lblWaveHeight4.ReadOnly = True
        lblWaveX4.BackColor = c : lblWaveX4.ReadOnly = True
        lblWaveZ4.BackColor = c : lblWaveZ4.ReadOnly = True

        'world --> sky
        txtSkyBackdrop.BackColor = c : txtSkyBackdrop.ReadOnly = True
        txtSkySkybox.BackColor = c : txtSkySkybox.ReadOnly = True
        ' The six sky face controls are only hidden, with no background or ReadOnly change. The
        ' backdrop and skybox text fields above stay visible but locked.
        lblSkyNorth.Visible = False : lblSkySouth.Visible = False
        lblSkyWest.Visible = False : lblSkyEast.Visible = False
        lblSkyTop.Visible = False : lblSkyBottom.Visible = False

        'world --> textures
        txtLay1Texture.BackColor = c : txtLay1Texture.ReadOnly = True
        txtLay1Mask.BackColor = c : txtLay1Mask.ReadOnly = True
        lblLay1SpeedX.BackColor = c : lblLay1SpeedX.ReadOnly = True
        lblLay1SpeedZ.BackColor = c : lblLay1SpeedZ.ReadOnly = True
        lblLay1Tile.BackColor = c : lblLay1Tile.ReadOnly = True
        lblLay1Opacity.BackColor = c : lblLay1Opacity.ReadOnly = True

        txtLay2Texture.BackColor = c : txtLay2Texture.ReadOnly = True
        txtLay2Mask.BackColor = c : txtLay2Mask.ReadOnly = True
        lblLay2SpeedX.BackColor = c : lblLay2SpeedX.ReadOnly = True
        lblLay2SpeedZ.BackColor = c : lblLay2SpeedZ.ReadOnly = True
        lblLay2Tile.BackColor = c : lblLay2Tile.ReadOnly = True
        lblLay2Opacity.BackColor = c : lblLay2Opacity.ReadOnly = True

        txtLay3Texture.BackColor = c : txtLay3Texture.ReadOnly = True
        txtLay3Mask.BackColor = c : txtLay3Mask.ReadOnly = True
        lblLay3SpeedX.BackColor = c : lblLay3SpeedX.ReadOnly = True
        lblLay3SpeedZ.BackColor = c : lblLay3SpeedZ.ReadOnly = True
        lblLay3Tile.BackColor = c : lblLay3Tile.ReadOnly = True
        lblLay3Opacity.BackColor = c : lblLay3Opacity.ReadOnly = True

        'world --> voip
        lblVOIPconference.BackColor = c : lblVOIPmoderated.BackColor = c
        txtVOIPHost.BackColor = c : txtVOIPHost.ReadOnly = True
        txtVOIPPort.BackColor = c : txtVOIPPort.ReadOnly = True
        txtChanName1.BackColor = c : txtChanName1.ReadOnly = True
        ' For each of the five channels, the name field is made read-only and its colour control
        ' hidden. The statements for neighbouring channels share lines, so channel two starts on
        ' the same line as channel one's colour.
        lblChanColor1.Visible = False : txtChanName2.BackColor = c
        txtChanName2.ReadOnly = True : lblChanColor2.Visible = False
        txtChanName3.BackColor = c : txtChanName3.ReadOnly = True
        lblChanColor3.Visible = False : txtChanName4.BackColor = c
        txtChanName4.ReadOnly = True : lblChanColor4.Visible = False
        txtChanName5.BackColor = c : txtChanName5.ReadOnly = True
        lblChanColor5.Visible = False

        'Template.uni (not found in a world file)
        'Template.uni --> general
        lblUniName.BackColor = c : lblUniName.ReadOnly = True
        lblUniMinBrowser.BackColor = c : lblUniMinBrowser.ReadOnly = True
        lblUniLatestBrowser.BackColor = c
        lblUniLatestBrowser.ReadOnly = True : lblUniBetaBrowser.BackColor = c
        lblUniBetaBrowser.ReadOnly = True : lblUniMinWorldBuild.BackColor = c
        lblUniMinWorldBuild.ReadOnly = True : lblUniLatestWorldBuild.BackColor = c
        lblUniLatestWorldBuild.ReadOnly = True
        lblUniBetaWorldBuild.BackColor = c : lblUniBetaWorldBuild.ReadOnly = True
        ' The tourist and CAV allowance controls get only the background, while the universe
        ' object refresh value is also made read-only.
        lblUniAllowTourist.BackColor = c : lblUniAllowTouristCAV.BackColor = c
        lblUniAllowBotsCAV.BackColor = c : lblUniObjectRefresh.BackColor = c
        lblUniObjectRefresh.ReadOnly = True

        ' These six universe text fields close the routine. With them set, every txt control here
        ' except txtCAV ends up white and read-only.
        txtUniWelcomeMessage.BackColor = c : txtUniWelcomeMessage.ReadOnly = True
        txtUniDefaultWorld.BackColor = c : txtUniDefaultWorld.ReadOnly = True
        txtUniSearchTab.BackColor = c : txtUniSearchTab.ReadOnly = True
        txtUniCavPath.BackColor = c : txtUniCavPath.ReadOnly = True
        txtUniCavPath2.BackColor = c : txtUniCavPath2.ReadOnly = True
        txtUniNotepad.BackColor = c : txtUniNotepad.ReadOnly = True
    End Sub
#End Region

End Class
