Imports JABB_Lite.clsDataStorage

Partial Public Class frmAttributes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Colour picker for the sky bottom swatch. The colour is held both as the box's BackColor and
    ''' as R, G and B text in three labels.
    ''' </summary>
    Private Sub txtSkyBottom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSkyBottom.Click
        ' Unless ct is True, the click does nothing and the dialog is not shown.
        If ct = True Then
            ' The three label texts are converted to Integer and passed as red, green and blue
            ' with full opacity. Each must be a whole number from 0 to 255, or the call throws
            ' before the dialog opens. Seeding the dialog this way makes it open on the current
            ' colour.
            ColorDialog1.Color = Color.FromArgb(lblSkyBottomR.Text, lblSkyBottomG.Text, lblSkyBottomB.Text)
            ' On Cancel nothing below runs, and the swatch and labels keep their earlier values.
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The next click seeds the dialog from the three labels, not from BackColor, so
                ' both are written together.
                txtSkyBottom.BackColor = ColorDialog1.Color
                ' R, G and B are Bytes written back as decimal text. Picking (0, 128, 255) leaves
                ' "0", "128" and "255" in the labels, the same form the seeding call reads on the
                ' next click.
                lblSkyBottomR.Text = ColorDialog1.Color.R
                ' Only the labels feed the next seed, so if one of these three writes were dropped
                ' the dialog would reopen on the new red mixed with an old green or blue, while
                ' the swatch showed the true pick.
                lblSkyBottomG.Text = ColorDialog1.Color.G
                ' Once this runs, the swatch and all three labels describe the same opaque colour,
                ' which is the state the seeding call above expects on every later click.
                lblSkyBottomB.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    ''' <summary>
    ''' Yes/No switch. Every Yes/No handler in this form repeats this pattern with only the label
    ''' changed.
    ''' </summary>
    Private Sub lblCreateURL_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblCreateURL.Click
        ' Unless ct is True, the label keeps its value and colour.
        If ct = True Then
            ' Any text other than "Yes", an empty label included, becomes "Yes". Text and colour
            ' change together: red for No, green for Yes.
            If lblCreateURL.Text = "Yes" Then
                ' Starting from "Yes", one allowed click leaves "No" in red, and a second click
                ' takes the Else path back to "Yes" in green. Any even number of clicks therefore
                ' restores the starting state.
                lblCreateURL.Text = "No"
                ' Text is set before ForeColor. Anything reacting to the label's TextChanged event
                ' therefore runs while the old colour is still showing.
                lblCreateURL.ForeColor = Color.Red
            Else
                ' The Else path also takes case variants. Unless Option Compare Text is in effect,
                ' "yes" or "YES" fails the test above and is rewritten here as "Yes".
                lblCreateURL.Text = "Yes"
                lblCreateURL.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' ct is read again on each click, so the switch locks or unlocks as soon as ct changes
    ''' elsewhere, with no handler to attach or remove.
    ''' </summary>
    Private Sub lblMultipleMedia_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMultipleMedia.Click
        If ct = True Then
            ' Only the exact text "Yes" counts as on. A leading or trailing space makes the test
            ' fail, and the click then sets a clean "Yes".
            If lblMultipleMedia.Text = "Yes" Then
                lblMultipleMedia.Text = "No"
                lblMultipleMedia.ForeColor = Color.Red
            Else
                lblMultipleMedia.Text = "Yes"
                lblMultipleMedia.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' The new state lives only in this label's Text and ForeColor. The handler writes no variable
    ''' or stored setting.
    ''' </summary>
    Private Sub lblPassthru_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPassthru.Click
        If ct = True Then
            ' Only the current text picks the branch. If other code has changed the label's
            ' colour, the next click brings the colour back in line with the text.
            If lblPassthru.Text = "Yes" Then
                lblPassthru.Text = "No"
                lblPassthru.ForeColor = Color.Red
            Else
                lblPassthru.Text = "Yes"
                lblPassthru.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Yes/No switch; the text alone carries the setting.
    ''' </summary>
    Private Sub lblFlying_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFlying.Click
        ' The body names its own label rather than using sender, and the Handles clause wires it
        ' to that one control. A copy made for a new switch needs every name inside it changed as
        ' well.
        If ct = True Then
            If lblFlying.Text = "Yes" Then
                lblFlying.Text = "No"
                lblFlying.ForeColor = Color.Red
            Else
                lblFlying.Text = "Yes"
                lblFlying.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblTeleports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTeleports.Click
        If ct = True Then
            If lblTeleports.Text = "Yes" Then
                lblTeleports.Text = "No"
                lblTeleports.ForeColor = Color.Red
            Else
                lblTeleports.Text = "Yes"
                lblTeleports.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblObjectSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblObjectSelect.Click
        If ct = True Then
            If lblObjectSelect.Text = "Yes" Then
                lblObjectSelect.Text = "No"
                lblObjectSelect.ForeColor = Color.Red
            Else
                lblObjectSelect.Text = "Yes"
                lblObjectSelect.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' The tourist and citizen whisper switches are separate handlers with no link between them, so
    ''' either can show Yes while the other shows No.
    ''' </summary>
    Private Sub lblTouristWhisper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTouristWhisper.Click
        If ct = True Then
            If lblTouristWhisper.Text = "Yes" Then
                lblTouristWhisper.Text = "No"
                lblTouristWhisper.ForeColor = Color.Red
            Else
                lblTouristWhisper.Text = "Yes"
                lblTouristWhisper.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblCitWhisper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCitWhisper.Click
        If ct = True Then
            If lblCitWhisper.Text = "Yes" Then
                lblCitWhisper.Text = "No"
                lblCitWhisper.ForeColor = Color.Red
            Else
                lblCitWhisper.Text = "Yes"
                lblCitWhisper.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' For a Disable switch, Yes means the disabling option is selected. The handler applies no
    ''' inversion, so Yes and No mean the same here as on the switches that enable something.
    ''' </summary>
    Private Sub lblDisableChat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDisableChat.Click
        If ct = True Then
            If lblDisableChat.Text = "Yes" Then
                lblDisableChat.Text = "No"
                lblDisableChat.ForeColor = Color.Red
            Else
                lblDisableChat.Text = "Yes"
                lblDisableChat.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblAlwaysShowNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAlwaysShowNames.Click
        If ct = True Then
            If lblAlwaysShowNames.Text = "Yes" Then
                lblAlwaysShowNames.Text = "No"
                lblAlwaysShowNames.ForeColor = Color.Red
            Else
                lblAlwaysShowNames.Text = "Yes"
                lblAlwaysShowNames.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Avatar collision and camera collision are flipped by separate handlers, and neither reads
    ''' the other's label.
    ''' </summary>
    Private Sub lblAvatarCollision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAvatarCollision.Click
        If ct = True Then
            If lblAvatarCollision.Text = "Yes" Then
                lblAvatarCollision.Text = "No"
                lblAvatarCollision.ForeColor = Color.Red
            Else
                lblAvatarCollision.Text = "Yes"
                lblAvatarCollision.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Like the CreateURL and MultipleMedia handlers, this one declares e as MouseEventArgs. The
    ''' body never reads e, so it flips the label exactly as the EventArgs versions do.
    ''' </summary>
    Private Sub lblAxisRotation_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAxisRotation.Click
        If ct = True Then
            If lblAxisRotation.Text = "Yes" Then
                lblAxisRotation.Text = "No"
                lblAxisRotation.ForeColor = Color.Red
            Else
                lblAxisRotation.Text = "Yes"
                lblAxisRotation.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblDisableAvList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDisableAvList.Click
        If ct = True Then
            If lblDisableAvList.Text = "Yes" Then
                lblDisableAvList.Text = "No"
                lblDisableAvList.ForeColor = Color.Red
            Else
                lblDisableAvList.Text = "Yes"
                lblDisableAvList.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblPAV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPAV.Click
        If ct = True Then
            If lblPAV.Text = "Yes" Then
                lblPAV.Text = "No"
                lblPAV.ForeColor = Color.Red
            Else
                lblPAV.Text = "Yes"
                lblPAV.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblTouristBuilding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTouristBuilding.Click
        If ct = True Then
            If lblTouristBuilding.Text = "Yes" Then
                lblTouristBuilding.Text = "No"
                lblTouristBuilding.ForeColor = Color.Red
            Else
                lblTouristBuilding.Text = "Yes"
                lblTouristBuilding.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblBrowserReferer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBrowserReferer.Click
        If ct = True Then
            If lblBrowserReferer.Text = "Yes" Then
                lblBrowserReferer.Text = "No"
                lblBrowserReferer.ForeColor = Color.Red
            Else
                lblBrowserReferer.Text = "Yes"
                lblBrowserReferer.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblSendBumpEvents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSendBumpEvents.Click
        If ct = True Then
            If lblSendBumpEvents.Text = "Yes" Then
                lblSendBumpEvents.Text = "No"
                lblSendBumpEvents.ForeColor = Color.Red
            Else
                lblSendBumpEvents.Text = "Yes"
                lblSendBumpEvents.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblSyncEvents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSyncEvents.Click
        If ct = True Then
            If lblSyncEvents.Text = "Yes" Then
                lblSyncEvents.Text = "No"
                lblSyncEvents.ForeColor = Color.Red
            Else
                lblSyncEvents.Text = "Yes"
                lblSyncEvents.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' This switch and the CreateURL switch are not linked, so both can show Yes at the same time.
    ''' </summary>
    Private Sub lblDisableURLclicks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDisableURLclicks.Click
        If ct = True Then
            If lblDisableURLclicks.Text = "Yes" Then
                lblDisableURLclicks.Text = "No"
                lblDisableURLclicks.ForeColor = Color.Red
            Else
                lblDisableURLclicks.Text = "Yes"
                lblDisableURLclicks.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblDisableShadows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDisableShadows.Click
        If ct = True Then
            If lblDisableShadows.Text = "Yes" Then
                lblDisableShadows.Text = "No"
                lblDisableShadows.ForeColor = Color.Red
            Else
                lblDisableShadows.Text = "Yes"
                lblDisableShadows.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblCameraCollision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCameraCollision.Click
        If ct = True Then
            If lblCameraCollision.Text = "Yes" Then
                lblCameraCollision.Text = "No"
                lblCameraCollision.ForeColor = Color.Red
            Else
                lblCameraCollision.Text = "Yes"
                lblCameraCollision.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblWireframe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWireframe.Click
        If ct = True Then
            If lblWireframe.Text = "Yes" Then
                lblWireframe.Text = "No"
                lblWireframe.ForeColor = Color.Red
            Else
                lblWireframe.Text = "Yes"
                lblWireframe.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switching slope sliding to No does not lock the slope slide minimum and maximum fields.
    ''' Their KeyPress filters further down check neither ct nor this label.
    ''' </summary>
    Private Sub lblSlopeSliding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSlopeSliding.Click
        If ct = True Then
            If lblSlopeSliding.Text = "Yes" Then
                lblSlopeSliding.Text = "No"
                lblSlopeSliding.ForeColor = Color.Red
            Else
                lblSlopeSliding.Text = "Yes"
                lblSlopeSliding.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblGroundObjectRepeat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGroundObjectRepeat.Click
        If ct = True Then
            If lblGroundObjectRepeat.Text = "Yes" Then
                lblGroundObjectRepeat.Text = "No"
                lblGroundObjectRepeat.ForeColor = Color.Red
            Else
                lblGroundObjectRepeat.Text = "Yes"
                lblGroundObjectRepeat.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Yes/No switch for terrain. The colour is set together with the text so the two always
    ''' agree.
    ''' </summary>
    Private Sub lblEnableTerrain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEnableTerrain.Click
        ' Setting terrain to No leaves the terrain offset and surface fields, and the
        ' water-under-terrain switch, as they are. Nothing here clears or locks them.
        If ct = True Then
            If lblEnableTerrain.Text = "Yes" Then
                lblEnableTerrain.Text = "No"
                lblEnableTerrain.ForeColor = Color.Red
            Else
                lblEnableTerrain.Text = "Yes"
                lblEnableTerrain.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblFogEnabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFogEnabled.Click
        If ct = True Then
            If lblFogEnabled.Text = "Yes" Then
                lblFogEnabled.Text = "No"
                lblFogEnabled.ForeColor = Color.Red
            Else
                lblFogEnabled.Text = "Yes"
                lblFogEnabled.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tinting does not read lblFogEnabled, so it can show Yes while fog shows No.
    ''' </summary>
    Private Sub lblFogTintingEnabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFogTintingEnabled.Click
        If ct = True Then
            If lblFogTintingEnabled.Text = "Yes" Then
                lblFogTintingEnabled.Text = "No"
                lblFogTintingEnabled.ForeColor = Color.Red
            Else
                lblFogTintingEnabled.Text = "Yes"
                lblFogTintingEnabled.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three light switches are independent, and each handler touches only its own label.
    ''' </summary>
    Private Sub lblLightInfront_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLightInfront.Click
        If ct = True Then
            If lblLightInfront.Text = "Yes" Then
                lblLightInfront.Text = "No"
                lblLightInfront.ForeColor = Color.Red
            Else
                lblLightInfront.Text = "Yes"
                lblLightInfront.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblLightTextureGlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLightTextureGlow.Click
        If ct = True Then
            If lblLightTextureGlow.Text = "Yes" Then
                lblLightTextureGlow.Text = "No"
                lblLightTextureGlow.ForeColor = Color.Red
            Else
                lblLightTextureGlow.Text = "Yes"
                lblLightTextureGlow.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblLightAlternate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLightAlternate.Click
        If ct = True Then
            If lblLightAlternate.Text = "Yes" Then
                lblLightAlternate.Text = "No"
                lblLightAlternate.ForeColor = Color.Red
            Else
                lblLightAlternate.Text = "Yes"
                lblLightAlternate.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Yes/No switch for water, gated by ct like the rest.
    ''' </summary>
    Private Sub lblWaterEnabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWaterEnabled.Click
        If ct = True Then
            ' Turning water off here changes no water field. The water KeyPress filters further
            ' down stay active whatever this label shows.
            If lblWaterEnabled.Text = "Yes" Then
                lblWaterEnabled.Text = "No"
                lblWaterEnabled.ForeColor = Color.Red
            Else
                lblWaterEnabled.Text = "Yes"
                lblWaterEnabled.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' This switch flips without checking lblWaterEnabled or lblEnableTerrain.
    ''' </summary>
    Private Sub lblWaterUnderTerrain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWaterUnderTerrain.Click
        If ct = True Then
            If lblWaterUnderTerrain.Text = "Yes" Then
                lblWaterUnderTerrain.Text = "No"
                lblWaterUnderTerrain.ForeColor = Color.Red
            Else
                lblWaterUnderTerrain.Text = "Yes"
                lblWaterUnderTerrain.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' The conference and moderated switches are independent, so either can be Yes on its own.
    ''' </summary>
    Private Sub lblVOIPconference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVOIPconference.Click
        If ct = True Then
            If lblVOIPconference.Text = "Yes" Then
                lblVOIPconference.Text = "No"
                lblVOIPconference.ForeColor = Color.Red
            Else
                lblVOIPconference.Text = "Yes"
                lblVOIPconference.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub lblVOIPmoderated_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVOIPmoderated.Click
        If ct = True Then
            If lblVOIPmoderated.Text = "Yes" Then
                lblVOIPmoderated.Text = "No"
                lblVOIPmoderated.ForeColor = Color.Red
            Else
                lblVOIPmoderated.Text = "Yes"
                lblVOIPmoderated.ForeColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same picker as the sky bottom swatch, for channel colour 1. Channels 2 to 5 repeat it, each
    ''' with its own swatch and three labels.
    ''' </summary>
    Private Sub txtChanColor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChanColor1.Click
        ' ColorDialog1 serves every swatch on the form. Seeding it from this channel's labels
        ' before each ShowDialog keeps the last colour picked for another swatch from being the
        ' starting point here.
        If ct = True Then
            ' VB names ignore case, so lblChanColorg1 here is the same label as lblChanColorG1
            ' below.
            ColorDialog1.Color = Color.FromArgb(lblChanColorR1.Text, lblChanColorg1.Text, lblChanColorB1.Text)
            ' ShowDialog is modal, so this handler waits until the dialog closes, and the form
            ' takes no other clicks in the meantime.
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtChanColor1.BackColor = ColorDialog1.Color
                ' Picking pure red, (255, 0, 0), leaves "255", "0" and "0" in the three labels and
                ' turns the swatch red.
                lblChanColorR1.Text = ColorDialog1.Color.R
                lblChanColorG1.Text = ColorDialog1.Color.G
                lblChanColorB1.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    ''' <summary>
    ''' The two failure kinds differ. Text that is not a number fails in the implicit conversion to
    ''' Integer, while a number such as "300" converts and then makes FromArgb throw
    ''' ArgumentException.
    ''' </summary>
    Private Sub txtChanColor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChanColor2.Click
        If ct = True Then
            ' As with channel 1, lblChanColorg2 names the same control as lblChanColorG2.
            ColorDialog1.Color = Color.FromArgb(lblChanColorR2.Text, lblChanColorg2.Text, lblChanColorB2.Text)
            ' On Cancel, channel 2's swatch and labels keep their values. The next click reseeds
            ' from the labels whatever the dialog last held.
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtChanColor2.BackColor = ColorDialog1.Color
                lblChanColorR2.Text = ColorDialog1.Color.R
                lblChanColorG2.Text = ColorDialog1.Color.G
                lblChanColorB2.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each channel handler touches only its own swatch and labels, so a pick for channel 3 leaves
    ''' channels 1, 2, 4 and 5 unchanged.
    ''' </summary>
    Private Sub txtChanColor3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChanColor3.Click
        If ct = True Then
            ' lblChanColorg3 and lblChanColorG3 are one control; the seed and the write-back use
            ' the same label.
            ColorDialog1.Color = Color.FromArgb(lblChanColorR3.Text, lblChanColorg3.Text, lblChanColorB3.Text)
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtChanColor3.BackColor = ColorDialog1.Color
                lblChanColorR3.Text = ColorDialog1.Color.R
                lblChanColorG3.Text = ColorDialog1.Color.G
                lblChanColorB3.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three-argument FromArgb takes red, green and blue in that order, so the labels must be
    ''' passed as R, G, B. Swapping two of them here would swap those channels in the seeded colour.
    ''' </summary>
    Private Sub txtChanColor4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChanColor4.Click
        If ct = True Then
            ColorDialog1.Color = Color.FromArgb(lblChanColorR4.Text, lblChanColorg4.Text, lblChanColorB4.Text)
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtChanColor4.BackColor = ColorDialog1.Color
                lblChanColorR4.Text = ColorDialog1.Color.R
                lblChanColorG4.Text = ColorDialog1.Color.G
                lblChanColorB4.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nothing compares the channels with each other, so two or more swatches may end up holding
    ''' the same colour.
    ''' </summary>
    Private Sub txtChanColor5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChanColor5.Click
        If ct = True Then
            ColorDialog1.Color = Color.FromArgb(lblChanColorR5.Text, lblChanColorg5.Text, lblChanColorB5.Text)
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' BackColor is written before the labels. The write-back then turns each Byte into
                ' decimal text such as "64".
                txtChanColor5.BackColor = ColorDialog1.Color
                lblChanColorR5.Text = ColorDialog1.Color.R
                lblChanColorG5.Text = ColorDialog1.Color.G
                lblChanColorB5.Text = ColorDialog1.Color.B
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the click handlers, these filters are not gated by ct. Keys are filtered, and digits
    ''' accepted, whatever ct holds.
    ''' </summary>
    Private Sub lblObjectRefresh_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblObjectRefresh.KeyPress
        ' Not binds more loosely than <>, so this reads Not (IndexOf <> -1): a key is swallowed
        ' only when it is missing from the list. Setting Handled keeps the character out of the
        ' text. Backspace is listed so it can still erase, and repeating vbBack changes nothing.
        ' Delete and the arrow keys raise no KeyPress, so they pass whatever the list holds.
        If Not ("0123456789" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Trace: "7" is found at index 7, so 7 &lt;&gt; -1 is True, Not makes it False, and the key
    ''' passes. "a" gives -1, the test becomes True, and Handled is set.
    ''' </summary>
    Private Sub lblRestrictedRadius_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblRestrictedRadius.KeyPress
        ' Whole numbers only. The list is the same as the object refresh filter.
        If Not ("0123456789" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The filter limits characters, not length or value. A radius such as 99999, or one with a
    ''' leading zero such as 007, can still be typed.
    ''' </summary>
    Private Sub lblMaxLightRadius_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblMaxLightRadius.KeyPress
        If Not ("0123456789" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' "0" passes like any other digit, so a zero rate can be entered, and nothing here rejects it.
    ''' </summary>
    Private Sub lblAvRefreshRate_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAvRefreshRate.KeyPress
        If Not ("0123456789" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' IndexOf(Char) compares characters ordinally, so only the ASCII digits 0 to 9 pass. Digits
    ''' from other scripts are swallowed.
    ''' </summary>
    Private Sub lblMoverEmpty_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblMoverEmpty.KeyPress
        If Not ("0123456789" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' This uses the same whole-number list as the empty mover field, and nothing relates the two
    ''' values.
    ''' </summary>
    Private Sub lblMoverUsed_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblMoverUsed.KeyPress
        If Not ("0123456789" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Only typed characters are filtered. Text placed into the field by code, for example when
    ''' values are loaded, raises no KeyPress and is not checked here.
    ''' </summary>
    Private Sub lblWorldWaitLimit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblWorldWaitLimit.KeyPress
        If Not ("0123456789" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblCameraZoom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblCameraZoom.KeyPress
        ' Comma and dot are both accepted, so either decimal separator can be typed. There is no
        ' minus, so the zoom cannot be typed negative.
        If Not ("0123456789" & "," & "." & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblCAVobjectRefresh_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblCAVobjectRefresh.KeyPress
        ' Whole numbers only. There is no separator, so a decimal refresh value cannot be typed.
        If Not ("0123456789" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblGravity_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblGravity.KeyPress
        ' Minus is accepted, so gravity can be typed negative. The filter judges each key alone,
        ' so text such as "1.2.3" or "5-" still gets in and has to be handled wherever the value
        ' is parsed.
        If Not ("0123456789" & "." & "," & "-" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' This has the same list as gravity but is held separately, so nothing ties the underwater
    ''' value to the normal one.
    ''' </summary>
    Private Sub lblUnderwaterGravity_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblUnderwaterGravity.KeyPress
        If Not ("0123456789" & "." & "," & "-" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblFriction_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblFriction.KeyPress
        ' Decimals are accepted but not minus, so friction cannot be typed negative.
        If Not ("0123456789" & "." & "," & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblUnderwaterFriction_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblUnderwaterFriction.KeyPress
        ' Same set as the friction field above it.
        If Not ("0123456789" & "." & "," & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblSlopeSlideMin_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblSlopeSlideMin.KeyPress
        ' Decimals without minus. Nothing here keeps the minimum below the maximum.
        If Not ("0123456789" & "." & "," & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' This uses the same decimal list as the minimum field.
    ''' </summary>
    Private Sub lblSlopeSlideMax_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblSlopeSlideMax.KeyPress
        If Not ("0123456789" & "." & "," & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblTerrainEleOffset_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblTerrainEleOffset.KeyPress
        ' Same character set as gravity. Where "-" sits in the list does not matter, since only
        ' membership is tested.
        If Not ("0123456789" & "." & "," & vbBack & vbBack & vbBack & "-").IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblTerrainSurfAmbi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblTerrainSurfAmbi.KeyPress
        ' Backspace appears once here, which accepts the same keys as the repeated form.
        If Not ("0123456789" & "." & "," & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' This is the same list as the ambient field, including its single Backspace.
    ''' </summary>
    Private Sub lblTerrainSurfDiffuse_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblTerrainSurfDiffuse.KeyPress
        If Not ("0123456789" & "." & "," & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblFogMin_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblFogMin.KeyPress
        ' Digits and Backspace only, so fog values are typed as whole numbers.
        If Not ("0123456789" & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblFogDistance_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblFogDistance.KeyPress
        ' Whole numbers only, like the fog minimum.
        If Not ("0123456789" & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblLightPosX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLightPosX.KeyPress
        ' Digits, both separators and minus, so each light position axis can take a negative
        ' decimal.
        If Not ("0123456789,.-" & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' In "0123456789,.-" the minus sits at index 12, and the Backspace appended after it at index
    ''' 13. Both return an index other than -1, so both pass.
    ''' </summary>
    Private Sub lblLightPosY_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLightPosY.KeyPress
        If Not ("0123456789,.-" & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Each axis has its own handler with the same list, so X, Y and Z accept identical input.
    ''' </summary>
    Private Sub lblLightPosZ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLightPosZ.KeyPress
        If Not ("0123456789,.-" & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Light source size takes whole numbers only, since no separator and no minus are listed.
    ''' </summary>
    Private Sub lblLightSourceSize_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLightSourceSize.KeyPress
        If Not ("0123456789" & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Only the ten digits are in this list, with nothing appended, so any other character that
    ''' raises KeyPress is swallowed.
    ''' </summary>
    Private Sub lblWaterOpacity_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblWaterOpacity.KeyPress
        If Not "0123456789".IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The list is one literal with nothing appended. Digits, comma, dot and minus pass, and every
    ''' other character is marked handled.
    ''' </summary>
    Private Sub lblWaterLevel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblWaterLevel.KeyPress
        If Not "0123456789,.-".IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wave movement and surface movement reuse the water level list, so both can take a negative
    ''' decimal.
    ''' </summary>
    Private Sub lblWaterWaveMovement_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblWaterWaveMovement.KeyPress
        If Not "0123456789,.-".IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblWaterSurfaceMovement_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblWaterSurfaceMovement.KeyPress
        If Not "0123456789,.-".IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Movement speed drops the minus that the level and movement fields accept, so it can only be
    ''' typed as a non-negative decimal.
    ''' </summary>
    Private Sub lblWaterMovementSpeed_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblWaterMovementSpeed.KeyPress
        If Not "0123456789,.".IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' This is the same bare ten-digit list as water opacity, so view distance is typed as a whole
    ''' number.
    ''' </summary>
    Private Sub lblWaterViewDistance_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblWaterViewDistance.KeyPress
        If Not "0123456789".IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblLay1SpeedX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay1SpeedX.KeyPress
        ' Negative decimals are accepted for layer speed on this axis.
        If Not ("0123456789.,-" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblLay1SpeedZ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay1SpeedZ.KeyPress
        ' Same set as the other layer speed axis.
        If Not ("0123456789.,-" & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub

    Private Sub lblLay1Tile_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblLay1Tile.KeyPress
        ' The tile field accepts decimals but drops the minus that the speed fields allow.
        If Not ("0123456789.," & vbBack & vbBack & vbBack).IndexOf(e.KeyChar) <> -1 Then e.Handled = True
    End Sub


End Class
