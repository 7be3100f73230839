Partial Public Class frmAttributes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each on-screen value is compared with its cached field (str_, int_, sng_, bol_ or col_).
    ''' Only values that differ are assigned into Form1.greeterAW.Attributes, and the cached field
    ''' takes the new value straight away. Nothing reaches the server until WorldAttributesChange
    ''' runs near the end, so all world edits go out in one call. Because the cached fields change
    ''' before that call, a failed call still leaves them holding the edited values. The next click
    ''' then compares against those edited values.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' The outer Try turns any exception in the update into a single critical message box
        ' showing the exception's message.
        Try
            'UPDATES THE ATTRIBUTES THROUGH COMPARING THE CURRENT VALUES OF THE FORM OF EACH ATTRIBUTES TO THE WORLD/UNIVERSE VALUES STORED IN THE SDK API

            'WORLD ATTRIBUTES

            If Not str_WorldTitle = Trim(txtTitle.Text) Then
                ' Trim runs before both the comparison and the send. A whitespace-only edit sends
                ' nothing, and a field holding only spaces sends an empty string.
                Form1.greeterAW.Attributes.WorldTitle = Trim(txtTitle.Text)
                ' The cache stores the trimmed text, which is the same form the comparison uses.
                ' An unchanged title with stray outer spaces therefore matches on the next click
                ' instead of being reassigned every time. Under VB string rules, a cache that is
                ' still Nothing equals an empty trimmed box, so that pair sends nothing.
                str_WorldTitle = Trim(txtTitle.Text)
            End If

            ' Trim(txtObjectPath.Text) is evaluated three times: for the comparison, the send and
            ' the cache. All three run inside one synchronous click handler, so they read the same
            ' text, and the cached value equals the one assigned to the attribute.
            If Not str_WorldObjectPath = Trim(txtObjectPath.Text) Then
                Form1.greeterAW.Attributes.WorldObjectPath = Trim(txtObjectPath.Text)
                str_WorldObjectPath = Trim(txtObjectPath.Text)
            End If


            ' String equality here follows the Option Compare setting in effect. Under the default
            ' Binary comparison, an edit that only changes letter case in the homepage counts as a
            ' change and is assigned.
            If Not str_WorldHomepage = Trim(txtHomepage.Text) Then
                Form1.greeterAW.Attributes.WorldHomePage = Trim(txtHomepage.Text)
                str_WorldHomepage = Trim(txtHomepage.Text)
            End If

            ' The welcome message uses the same rule: only the trimmed form is compared, sent and
            ' cached. Trim touches only the two ends, so changes to inner spacing count as edits,
            ' while spaces added at either end do not.
            If Not str_World_WelcomeMessage = Trim(txtWelcomeMessage.Text) Then
                Form1.greeterAW.Attributes.WorldWelcomeMessage = Trim(txtWelcomeMessage.Text)
                str_World_WelcomeMessage = Trim(txtWelcomeMessage.Text)
            End If

            ' Keywords are assigned as one string, exactly as typed between the outer spaces. This
            ' handler does no splitting, counting or checking of separators before it assigns
            ' them.
            If Not str_WorldKeywords = Trim(txtKeywords.Text) Then
                Form1.greeterAW.Attributes.WorldKeywords = Trim(txtKeywords.Text)
                str_WorldKeywords = Trim(txtKeywords.Text)
            End If

            ' No format check is made on the bot menu URL. Any trimmed text is assigned whenever
            ' it differs from the cache, including an empty string that replaces a non-empty
            ' cached URL.
            If Not str_BotmenuURL = Trim(txtBotmenuURL.Text) Then
                Form1.greeterAW.Attributes.WorldBotmenuUrl = Trim(txtBotmenuURL.Text)
                str_BotmenuURL = Trim(txtBotmenuURL.Text)
            End If

            ' Clearing the entry point box assigns an empty string when the cache held a value,
            ' because the trimmed empty text differs from it. There is no separate path for
            ' unsetting an attribute; an empty string is the value sent.
            If Not str_Entrypoint = Trim(txtEntryPoint.Text) Then
                Form1.greeterAW.Attributes.WorldEntryPoint = Trim(txtEntryPoint.Text)
                str_Entrypoint = Trim(txtEntryPoint.Text)
            End If

            ' CAV access is a bit mask built from six check boxes. The universe weights are
            ' citizens 1, bots 2 and tourists 4. The world weights are citizens 16, bots 32 and
            ' tourists 64. The lines are not in bit order, so each weight must stay with its own
            ' check box. For example, universe citizens plus world bots gives 1 + 32 = 33. The
            ' value 8 is never set here, so a cached mask that contains it always differs and is
            ' replaced.
            Dim CavValue As Integer = 0    'Cav Checkboxes
            ' CavValue starts at 0, so each unchecked box adds nothing. With every box cleared the
            ' mask is 0, and with all six checked it is 1 + 4 + 2 + 16 + 64 + 32 = 119. Adding
            ' works like Or here because each weight is a distinct power of two and each is added
            ' at most once.
            If chkCavCitUni.Checked = True Then CavValue += 1
            If chkCavTouristUni.Checked = True Then CavValue += 4
            If chkCavBotUni.Checked = True Then CavValue += 2
            If chkCavCitWorld.Checked = True Then CavValue += 16
            ' The world tourist weight of 64 is the largest. With only the two tourist boxes
            ' checked, the mask is 4 + 64 = 68.
            If chkCavTouristWorld.Checked = True Then CavValue += 64
            If chkCavBotWorld.Checked = True Then CavValue += 32
            ' The whole mask is compared and sent, so changing any one box sends all six bits.
            If Not int_EnableCAV = CavValue Then
                Form1.greeterAW.Attributes.WorldEnableCav = CavValue
                ' int_EnableCAV keeps the whole mask, so the next click compares a single number.
                ' If a box is toggled on and back off before clicking, the mask still equals the
                ' cache and nothing is assigned.
                int_EnableCAV = CavValue
            End If

            ' The CAV object path is handled apart from the mask above. It is compared and
            ' assigned even when every CAV check box is unchecked.
            If Not str_CavObjectPath = Trim(txtCavObjectPath.Text) Then
                Form1.greeterAW.Attributes.WorldCavObjectPath = Trim(txtCavObjectPath.Text)
                str_CavObjectPath = Trim(txtCavObjectPath.Text)
            End If

            ' CInt rounds fractional text to the nearest even integer, so "2.5" gives 2. It throws
            ' on non-numeric text or on values beyond Int32, which ends the whole update in the
            ' outer Catch.
            If Not int_WorldObjectRefresh = CInt(Trim(lblObjectRefresh.Text)) Then
                ' The label text is converted three times here. Because the text is the same each
                ' time, a value that passed the comparison converts the same way for the send and
                ' the cache. An empty label throws inside the comparison, before anything is
                ' assigned for this field.
                Form1.greeterAW.Attributes.WorldObjectRefresh = CInt(Trim(lblObjectRefresh.Text))
                int_WorldObjectRefresh = CInt(Trim(lblObjectRefresh.Text))
            End If

            ' The restricted radius follows the same integer pattern. It is read from a label,
            ' which the user cannot type into directly, so its text must already be in a form CInt
            ' accepts when the button is clicked.
            If Not int_WorldRestrictedRadius = CInt(Trim(lblRestrictedRadius.Text)) Then
                Form1.greeterAW.Attributes.WorldRestrictedRadius = CInt(Trim(lblRestrictedRadius.Text))
                int_WorldRestrictedRadius = CInt(Trim(lblRestrictedRadius.Text))
            End If

            ' The comparison is numeric, so a label reading "050" equals a cached 50 and nothing
            ' is sent. Only a change in the converted number triggers an assignment.
            If Not int_WorldMaxLightRadius = CInt(Trim(lblMaxLightRadius.Text)) Then
                Form1.greeterAW.Attributes.WorldMaxLightRadius = CInt(Trim(lblMaxLightRadius.Text))
                int_WorldMaxLightRadius = CInt(Trim(lblMaxLightRadius.Text))
            End If

            ' SelectedItem is matched against these exact item texts; for example, "4400 (Huge)"
            ' sends 4400. With nothing selected, or with an item whose text differs, no case
            ' matches and the cell limit stays unchanged.
            Select Case cboCellDataLimit.SelectedItem
                ' Select Case compares SelectedItem, an Object, against each string. A match
                ' therefore needs an item whose text is exactly the same, including the space and
                ' the word in parentheses.
                Case "1650 (Normal)"
                    ' The cached number is compared, not the item text. Reselecting the item
                    ' already in effect sends nothing, and switching from Large back to Normal
                    ' assigns 1650 once and caches it.
                    If Not int_CellLimit = 1650 Then
                        Form1.greeterAW.Attributes.WorldCellLimit = 1650
                        int_CellLimit = 1650
                    End If
                ' Each case assigns the number that leads its item text, so "2750 (Large)" assigns
                ' 2750. Only one case runs per click, so at most one cell limit value is assigned.
                Case "2750 (Large)"
                    If Not int_CellLimit = 2750 Then
                        Form1.greeterAW.Attributes.WorldCellLimit = 2750
                        int_CellLimit = 2750
                    End If
                Case "4400 (Huge)"
                    If Not int_CellLimit = 4400 Then
                        Form1.greeterAW.Attributes.WorldCellLimit = 4400
                        int_CellLimit = 4400
                    End If
                ' The numbers are written into each case and are not parsed from the item text. If
                ' an item's text changes, its case string must change with it, or that item stops
                ' matching.
                Case "5500 (Mega)"
                    If Not int_CellLimit = 5500 Then
                        Form1.greeterAW.Attributes.WorldCellLimit = 5500
                        int_CellLimit = 5500
                    End If
                ' Ultra, at 11000, is the last and largest case. There is no Case Else, so any
                ' other selection leaves both the attribute and int_CellLimit as they were.
                Case "11000 (Ultra)"
                    If Not int_CellLimit = 11000 Then
                        Form1.greeterAW.Attributes.WorldCellLimit = 11000
                        int_CellLimit = 11000
                    End If
            End Select

            ' Ratings map to numbers in list order: G 0, PG 1, PG-13 2, R 3 and X 4. Only these
            ' five texts change the rating.
            Select Case cboWorldRating.SelectedItem
                Case "G"
                    ' Each case checks the cache before assigning, so a rating already in force is
                    ' never resent. Moving from X to G assigns 0 once and caches it.
                    If Not int_WorldRating = 0 Then
                        Form1.greeterAW.Attributes.WorldRating = 0
                        int_WorldRating = 0
                    End If
                Case "PG"
                    If Not int_WorldRating = 1 Then
                        Form1.greeterAW.Attributes.WorldRating = 1
                        int_WorldRating = 1
                    End If
                ' The hyphen is part of the text that must match, so only an item reading exactly
                ' "PG-13" assigns 2.
                Case "PG-13"
                    If Not int_WorldRating = 2 Then
                        Form1.greeterAW.Attributes.WorldRating = 2
                        int_WorldRating = 2
                    End If
                Case "R"
                    If Not int_WorldRating = 3 Then
                        Form1.greeterAW.Attributes.WorldRating = 3
                        int_WorldRating = 3
                    End If
                Case "X"
                    If Not int_WorldRating = 4 Then
                        Form1.greeterAW.Attributes.WorldRating = 4
                        int_WorldRating = 4
                    End If
            End Select

            ' Each item sends its meter count, from 30 to 200 in steps of 10; for example, "120
            ' meters" sends 120. An item text not listed here leaves the minimum visibility
            ' unchanged.
            Select Case (cboMinVisibility.SelectedItem)
                ' The cases cover eighteen items, from 30 through 200 meters. A list item such as
                ' 25 or 210 meters would fall through unmatched and leave the minimum visibility
                ' as it was.
                Case "30 meters"
                    If Not int_WorldMinimumVisibility = 30 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 30
                        int_WorldMinimumVisibility = 30
                    End If
                Case "40 meters"
                    If Not int_WorldMinimumVisibility = 40 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 40
                        int_WorldMinimumVisibility = 40
                    End If
                Case "50 meters"
                    If Not int_WorldMinimumVisibility = 50 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 50
                        int_WorldMinimumVisibility = 50
                    End If
                Case "60 meters"
                    If Not int_WorldMinimumVisibility = 60 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 60
                        int_WorldMinimumVisibility = 60
                    End If
                Case "70 meters"
                    If Not int_WorldMinimumVisibility = 70 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 70
                        int_WorldMinimumVisibility = 70
                    End If
                Case "80 meters"
                    If Not int_WorldMinimumVisibility = 80 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 80
                        int_WorldMinimumVisibility = 80
                    End If
                Case "90 meters"
                    If Not int_WorldMinimumVisibility = 90 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 90
                        int_WorldMinimumVisibility = 90
                    End If
                ' As in every case here, the number appears twice: once for the attribute and once
                ' for the cache. If an item's value is edited, both must change together, or the
                ' cache stops matching what was sent.
                Case "100 meters"
                    If Not int_WorldMinimumVisibility = 100 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 100
                        int_WorldMinimumVisibility = 100
                    End If
                Case "110 meters"
                    If Not int_WorldMinimumVisibility = 110 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 110
                        int_WorldMinimumVisibility = 110
                    End If
                Case "120 meters"
                    If Not int_WorldMinimumVisibility = 120 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 120
                        int_WorldMinimumVisibility = 120
                    End If
                Case "130 meters"
                    If Not int_WorldMinimumVisibility = 130 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 130
                        int_WorldMinimumVisibility = 130
                    End If
                Case "140 meters"
                    If Not int_WorldMinimumVisibility = 140 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 140
                        int_WorldMinimumVisibility = 140
                    End If
                Case "150 meters"
                    If Not int_WorldMinimumVisibility = 150 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 150
                        int_WorldMinimumVisibility = 150
                    End If
                Case "160 meters"
                    If Not int_WorldMinimumVisibility = 160 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 160
                        int_WorldMinimumVisibility = 160
                    End If
                Case "170 meters"
                    If Not int_WorldMinimumVisibility = 170 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 170
                        int_WorldMinimumVisibility = 170
                    End If
                Case "180 meters"
                    If Not int_WorldMinimumVisibility = 180 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 180
                        int_WorldMinimumVisibility = 180
                    End If
                Case "190 meters"
                    If Not int_WorldMinimumVisibility = 190 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 190
                        int_WorldMinimumVisibility = 190
                    End If
                ' At 200 meters this is the last case and the largest minimum visibility this
                ' handler can assign.
                Case "200 meters"
                    If Not int_WorldMinimumVisibility = 200 Then
                        Form1.greeterAW.Attributes.WorldMinimumVisibility = 200
                        int_WorldMinimumVisibility = 200
                    End If
            End Select

            ' The comparison, the send and the cache all apply CInt to the trimmed label text.
            ' Spaces around the number therefore never make the avatar refresh rate look changed.
            If Not int_AvatarRefresh = CInt(Trim(lblAvRefreshRate.Text)) Then
                Form1.greeterAW.Attributes.WorldAvatarRefreshRate = CInt(Trim(lblAvRefreshRate.Text))
                int_AvatarRefresh = CInt(Trim(lblAvRefreshRate.Text))
            End If

            ' lblMoverEmpty and lblMoverUsed feed two separate attributes with separate caches.
            ' Changing one label assigns only its own timeout.
            If Not int_WorldMoverEmptyResetTimeout = CInt(Trim(lblMoverEmpty.Text)) Then
                Form1.greeterAW.Attributes.WorldMoverEmptyResetTimeout = CInt(Trim(lblMoverEmpty.Text))
                int_WorldMoverEmptyResetTimeout = CInt(Trim(lblMoverEmpty.Text))
            End If

            If Not int_WorldMoverUsedResetTimeout = CInt(Trim(lblMoverUsed.Text)) Then
                Form1.greeterAW.Attributes.WorldMoverUsedResetTimeout = CInt(Trim(lblMoverUsed.Text))
                int_WorldMoverUsedResetTimeout = CInt(Trim(lblMoverUsed.Text))
            End If

            ' The wait limit is assigned whenever the converted label differs from the cache. The
            ' handler applies no range check of its own, so a label of "0" assigns 0.
            If Not int_WorldWaitLimit = CInt(Trim(lblWorldWaitLimit.Text)) Then
                Form1.greeterAW.Attributes.WorldWaitLimit = CInt(Trim(lblWorldWaitLimit.Text))
                int_WorldWaitLimit = CInt(Trim(lblWorldWaitLimit.Text))
            End If

            ' The label shows camera zoom multiplied by 100, so "150" becomes 1.5. The comparison,
            ' the send and the cache all use the same CSng(CDbl(...) / 100) expression. An
            ' unchanged label therefore compares equal as a Single and is not resent.
            If Not sng_CameraZoom = CSng(CDbl(Trim(lblCameraZoom.Text)) / 100) Then
                ' For example, "33" gives 33 / 100 = 0.33 as a Double, which CSng rounds to the
                ' nearest Single. The cache went through the same rounding, so the next click with
                ' the same label still compares equal.
                Form1.greeterAW.Attributes.WorldCameraZoom = CSng(CDbl(Trim(lblCameraZoom.Text)) / 100)
                sng_CameraZoom = CSng(CDbl(Trim(lblCameraZoom.Text)) / 100)
            End If

            ' The extra parentheses around the CInt calls do not change the value. The comparison,
            ' the send and the cache all get the same integer from the trimmed label.
            If Not int_CavObjectRefresh = (CInt(Trim(lblCAVobjectRefresh.Text))) Then
                Form1.greeterAW.Attributes.WorldCavObjectRefresh = CInt((Trim(lblCAVobjectRefresh.Text)))
                int_CavObjectRefresh = CInt(Trim(lblCAVobjectRefresh.Text))
            End If

            'Booleans
            If lblCreateURL.Text = "Yes" Then
                ' "Yes" on the label means the feature is allowed, so the Disable attribute gets
                ' the opposite value: "Yes" sends False and anything else sends True. The test is
                ' an exact, case-sensitive match, so an empty label or "yes" counts as No.
                If bol_DisableCreateURL = True Then
                    ' Only a real transition is assigned. When the label says "Yes" and the cached
                    ' Disable flag is already False, nothing is sent for this attribute.
                    Form1.greeterAW.Attributes.WorldDisableCreateUrl = False
                    bol_DisableCreateURL = False
                End If
            Else
                If bol_DisableCreateURL = False Then
                    Form1.greeterAW.Attributes.WorldDisableCreateUrl = True
                    bol_DisableCreateURL = True
                End If
            End If

            ' The cache holds the Disable value, not the label's sense. bol_DisableMultipleMedia
            ' being False therefore means the label last read "Yes" when this handler ran.
            If lblMultipleMedia.Text = "Yes" Then
                If bol_DisableMultipleMedia = True Then
                    Form1.greeterAW.Attributes.WorldDisableMultipleMedia = False
                    bol_DisableMultipleMedia = False
                End If
            Else
                If bol_DisableMultipleMedia = False Then
                    Form1.greeterAW.Attributes.WorldDisableMultipleMedia = True
                    bol_DisableMultipleMedia = True
                End If
            End If

            If lblPassthru.Text = "Yes" Then
                ' Flags that are not Disable flags map "Yes" straight to True. Any other label
                ' text, including an empty one, is treated as False.
                If bol_PassThrough = False Then
                    Form1.greeterAW.Attributes.WorldAllowPassthru = True
                    bol_PassThrough = True
                End If
            Else
                If bol_PassThrough = True Then
                    Form1.greeterAW.Attributes.WorldAllowPassthru = False
                    bol_PassThrough = False
                End If
            End If

            ' Flying uses the direct mapping, so bol_flying has the same sense as the label. It is
            ' True after a "Yes" has been assigned.
            If lblFlying.Text = "Yes" Then
                If bol_flying = False Then
                    Form1.greeterAW.Attributes.WorldAllowFlying = True
                    bol_flying = True
                End If
            Else
                If bol_flying = True Then
                    Form1.greeterAW.Attributes.WorldAllowFlying = False
                    bol_flying = False
                End If
            End If
            ' Teleport is compared and assigned apart from flying. One click can change both, one
            ' or neither, depending on each label and its own cache.
            If lblTeleports.Text = "Yes" Then
                If bol_Teleport = False Then
                    Form1.greeterAW.Attributes.WorldAllowTeleport = True
                    bol_Teleport = True
                End If
            Else
                If bol_Teleport = True Then
                    Form1.greeterAW.Attributes.WorldAllowTeleport = False
                    bol_Teleport = False
                End If
            End If

            If lblObjectSelect.Text = "Yes" Then
                If bol_ObjectSelect = False Then
                    Form1.greeterAW.Attributes.WorldAllowObjectSelect = True
                    bol_ObjectSelect = True
                End If
            Else
                If bol_ObjectSelect = True Then
                    Form1.greeterAW.Attributes.WorldAllowObjectSelect = False
                    bol_ObjectSelect = False
                End If
            End If

            ' Tourist whisper and citizen whisper are separate flags with separate caches.
            ' Changing one label leaves the other attribute untouched.
            If lblTouristWhisper.Text = "Yes" Then
                If bol_TouristWhisper = False Then
                    Form1.greeterAW.Attributes.WorldAllowTouristWhisper = True
                    bol_TouristWhisper = True
                End If
            Else
                If bol_TouristWhisper = True Then
                    Form1.greeterAW.Attributes.WorldAllowTouristWhisper = False
                    bol_TouristWhisper = False
                End If
            End If

            ' The citizen whisper flag is cached in bol_avWhisper, so that field is the one to
            ' follow when tracing WorldAllowCitizenWhisper.
            If lblCitWhisper.Text = "Yes" Then
                If bol_avWhisper = False Then
                    Form1.greeterAW.Attributes.WorldAllowCitizenWhisper = True
                    bol_avWhisper = True
                End If
            Else
                If bol_avWhisper = True Then
                    Form1.greeterAW.Attributes.WorldAllowCitizenWhisper = False
                    bol_avWhisper = False
                End If
            End If

            If lblDisableChat.Text = "Yes" Then
                ' This uses the same inversion even though the label itself is named Disable:
                ' "Yes" sends WorldDisableChat = False.
                If bol_DisableChat = True Then
                    Form1.greeterAW.Attributes.WorldDisableChat = False
                    bol_DisableChat = False
                End If
            Else
                If bol_DisableChat = False Then
                    Form1.greeterAW.Attributes.WorldDisableChat = True
                    bol_DisableChat = True
                End If
            End If

            ' Show names follows the direct "Yes" to True mapping, cached in bol_ShowNames.
            If lblAlwaysShowNames.Text = "Yes" Then
                If bol_ShowNames = False Then
                    Form1.greeterAW.Attributes.WorldAlwaysShowNames = True
                    bol_ShowNames = True
                End If
            Else
                If bol_ShowNames = True Then
                    Form1.greeterAW.Attributes.WorldAlwaysShowNames = False
                    bol_ShowNames = False
                End If
            End If

            If lblAvatarCollision.Text = "Yes" Then
                If bol_avCollision = False Then
                    Form1.greeterAW.Attributes.WorldAllowAvatarCollision = True
                    bol_avCollision = True
                End If
            Else
                If bol_avCollision = True Then
                    Form1.greeterAW.Attributes.WorldAllowAvatarCollision = False
                    bol_avCollision = False
                End If
            End If

            ' lblAxisRotation drives WorldAllow3AxisRotation through bol_axis. The label,
            ' attribute and cache names all differ, so this pairing has to be kept as written when
            ' editing.
            If lblAxisRotation.Text = "Yes" Then
                If bol_axis = False Then
                    Form1.greeterAW.Attributes.WorldAllow3AxisRotation = True
                    bol_axis = True
                End If
            Else
                If bol_axis = True Then
                    Form1.greeterAW.Attributes.WorldAllow3AxisRotation = False
                    bol_axis = False
                End If
            End If

            If lblDisableAvList.Text = "Yes" Then
                ' This is inverted like the other Disable flags: "Yes" sends
                ' WorldDisableAvatarList = False.
                If bol_DisableAvatarList = True Then
                    Form1.greeterAW.Attributes.WorldDisableAvatarList = False
                    bol_DisableAvatarList = False
                End If
            Else
                If bol_DisableAvatarList = False Then
                    Form1.greeterAW.Attributes.WorldDisableAvatarList = True
                    bol_DisableAvatarList = True
                End If
            End If

            ' lblPAV maps directly: "Yes" assigns WorldEnablePav = True. This flag is not
            ' inverted, even though it sits between two inverted Disable flags.
            If lblPAV.Text = "Yes" Then
                If bol_EnablePAV = False Then
                    Form1.greeterAW.Attributes.WorldEnablePav = True
                    bol_EnablePAV = True
                End If
            Else
                If bol_EnablePAV = True Then
                    Form1.greeterAW.Attributes.WorldEnablePav = False
                    bol_EnablePAV = False
                End If
            End If

            ' Tourist building follows the direct mapping and is cached in bol_TouristBuild. It is
            ' compared apart from the CAV tourist bits set earlier.
            If lblTouristBuilding.Text = "Yes" Then
                If bol_TouristBuild = False Then
                    Form1.greeterAW.Attributes.WorldAllowTouristBuild = True
                    bol_TouristBuild = True
                End If
            Else
                If bol_TouristBuild = True Then
                    Form1.greeterAW.Attributes.WorldAllowTouristBuild = False
                    bol_TouristBuild = False
                End If
            End If

            If lblBrowserReferer.Text = "Yes" Then
                If bol_EnableReferer = False Then
                    Form1.greeterAW.Attributes.WorldEnableReferer = True
                    bol_EnableReferer = True
                End If
            Else
                If bol_EnableReferer = True Then
                    Form1.greeterAW.Attributes.WorldEnableReferer = False
                    bol_EnableReferer = False
                End If
            End If

            ' Bump events and sync events are two independent Enable flags. Each is assigned only
            ' when its label's "Yes" state differs from its own cache.
            If lblSendBumpEvents.Text = "Yes" Then
                If bol_EnableBumpEvent = False Then
                    Form1.greeterAW.Attributes.WorldEnableBumpEvent = True
                    bol_EnableBumpEvent = True
                End If
            Else
                If bol_EnableBumpEvent = True Then
                    Form1.greeterAW.Attributes.WorldEnableBumpEvent = False
                    bol_EnableBumpEvent = False
                End If
            End If

            If lblSyncEvents.Text = "Yes" Then
                If bol_EnableSyncEvents = False Then
                    Form1.greeterAW.Attributes.WorldEnableSyncEvents = True
                    bol_EnableSyncEvents = True
                End If
            Else
                If bol_EnableSyncEvents = True Then
                    Form1.greeterAW.Attributes.WorldEnableSyncEvents = False
                    bol_EnableSyncEvents = False
                End If
            End If

            If lblDisableURLclicks.Text = "Yes" Then
                ' This is inverted like the other Disable flags: "Yes" sends
                ' WorldChatDisableUrlClicks = False.
                If bol_UrlClicks = True Then
                    ' bol_UrlClicks stores the Disable value that was sent. It is True after
                    ' lblDisableURLclicks last showed anything other than "Yes".
                    Form1.greeterAW.Attributes.WorldChatDisableUrlClicks = False
                    bol_UrlClicks = False
                End If
            Else
                If bol_UrlClicks = False Then
                    Form1.greeterAW.Attributes.WorldChatDisableUrlClicks = True
                    bol_UrlClicks = True
                End If
            End If

            If lblDisableShadows.Text = "Yes" Then
                ' This is inverted like the other Disable flags: "Yes" sends WorldDisableShadows =
                ' False.
                If bol_DisableShadows = True Then
                    Form1.greeterAW.Attributes.WorldDisableShadows = False
                    bol_DisableShadows = False
                End If
            Else
                If bol_DisableShadows = False Then
                    Form1.greeterAW.Attributes.WorldDisableShadows = True
                    bol_DisableShadows = True
                End If
            End If

            ' Camera collision maps "Yes" directly to True and caches the same sense in
            ' bol_EnableCameraCollision.
            If lblCameraCollision.Text = "Yes" Then
                If bol_EnableCameraCollision = False Then
                    Form1.greeterAW.Attributes.WorldEnableCameraCollision = True
                    bol_EnableCameraCollision = True
                End If
            Else
                If bol_EnableCameraCollision = True Then
                    Form1.greeterAW.Attributes.WorldEnableCameraCollision = False
                    bol_EnableCameraCollision = False
                End If
            End If

            ' Wireframe uses the same direct mapping. It is the last of the general flags before
            ' the sound settings.
            If lblWireframe.Text = "Yes" Then
                If bol_EnableWireframe = False Then
                    Form1.greeterAW.Attributes.WorldEnableWireframe = True
                    bol_EnableWireframe = True
                End If
            Else
                If bol_EnableWireframe = True Then
                    Form1.greeterAW.Attributes.WorldEnableWireframe = False
                    bol_EnableWireframe = False
                End If
            End If

            'Sound
            If Not str_WorldSoundAmbient = Trim(txtGlobalAmbientSound.Text) Then
                ' The four sound settings are plain strings. The handler does not check that a
                ' named sound exists before assigning it; it only compares the text with the
                ' cache.
                Form1.greeterAW.Attributes.WorldSoundAmbient = Trim(txtGlobalAmbientSound.Text)
                str_WorldSoundAmbient = Trim(txtGlobalAmbientSound.Text)

            End If

            If Not str_WorldSoundFootstep = Trim(txtFootstep.Text) Then
                Form1.greeterAW.Attributes.WorldSoundFootstep = Trim(txtFootstep.Text)
                str_WorldSoundFootstep = Trim(txtFootstep.Text)
            End If

            ' Entering and leaving water are separate attributes with separate caches. Each is
            ' assigned only when its own text box changes.
            If Not str_WorldSoundWater_Enter = Trim(txtEnterWater.Text) Then
                Form1.greeterAW.Attributes.WorldSoundWaterEnter = Trim(txtEnterWater.Text)
                str_WorldSoundWater_Enter = Trim(txtEnterWater.Text)
            End If

            If Not str_WorldSoundWater_Exit = Trim(txtExitWater.Text) Then
                Form1.greeterAW.Attributes.WorldSoundWaterExit = Trim(txtExitWater.Text)
                str_WorldSoundWater_Exit = Trim(txtExitWater.Text)
            End If

            'Gravity

            If Not sng_WorldGravity = CSng(Trim(lblGravity.Text)) Then
                ' CSng parses with the current culture, so the label text must use that culture's
                ' decimal separator or the conversion fails or misreads the value. The cache holds
                ' exactly the Single that was sent.
                Form1.greeterAW.Attributes.WorldGravity = CSng(Trim(lblGravity.Text))
                ' For example, in a culture that uses a period as its decimal separator, "9.8"
                ' gives the Single nearest 9.8. That same Single is cached, so an unchanged label
                ' compares equal on the next click.
                sng_WorldGravity = CSng(Trim(lblGravity.Text))
            End If

            ' Buoyancy is read from lblUnderwaterGravity. The label and attribute names differ, so
            ' this pairing must stay as written.
            If Not sng_Buoyancy = CSng(Trim(lblUnderwaterGravity.Text)) Then
                Form1.greeterAW.Attributes.WorldBuoyancy = CSng(Trim(lblUnderwaterGravity.Text))
                sng_Buoyancy = CSng(Trim(lblUnderwaterGravity.Text))
            End If

            If Not sng_WorldFriction = CSng(Trim(lblFriction.Text)) Then
                Form1.greeterAW.Attributes.WorldFriction = CSng(Trim(lblFriction.Text))
                sng_WorldFriction = CSng(Trim(lblFriction.Text))
            End If

            ' Water friction is read from lblUnderwaterFriction and cached apart from the ground
            ' friction above. The two values are never compared with each other.
            If Not sng_WorldWater_Friction = CSng(Trim(lblUnderwaterFriction.Text)) Then
                Form1.greeterAW.Attributes.WorldWaterFriction = CSng(Trim(lblUnderwaterFriction.Text))
                sng_WorldWater_Friction = CSng(Trim(lblUnderwaterFriction.Text))
            End If

            If lblSlopeSliding.Text = "Yes" Then
                ' The slope slide switch uses the direct mapping. It does not gate the two angle
                ' fields below, which are compared and assigned either way.
                If bol_WorldSlopeSlide = False Then
                    Form1.greeterAW.Attributes.WorldSlopeslideEnabled = True
                    bol_WorldSlopeSlide = True
                End If
            Else
                If bol_WorldSlopeSlide = True Then
                    Form1.greeterAW.Attributes.WorldSlopeslideEnabled = False
                    bol_WorldSlopeSlide = False
                End If
            End If


            ' The minimum angle is assigned on its own, whether or not slope sliding is enabled
            ' and whether or not the maximum changes in the same click.
            If Not sng_WorldSlopeSlideMin = CSng(Trim(lblSlopeSlideMin.Text)) Then
                Form1.greeterAW.Attributes.WorldSlopeslideMinAngle = CSng(Trim(lblSlopeSlideMin.Text))
                sng_WorldSlopeSlideMin = CSng(Trim(lblSlopeSlideMin.Text))
            End If

            ' The maximum angle is compared only with its own cache. The handler never compares
            ' the minimum and maximum with each other.
            If Not sng_WorldSlopeSlideMax = CSng(Trim(lblSlopeSlideMax.Text)) Then
                Form1.greeterAW.Attributes.WorldSlopeslideMaxAngle = CSng(Trim(lblSlopeSlideMax.Text))
                sng_WorldSlopeSlideMax = CSng(Trim(lblSlopeSlideMax.Text))
            End If

            'Ground

            If lblGroundObjectRepeat.Text = "Yes" Then
                ' Repeating ground uses the direct mapping. It is handled apart from the ground
                ' object name that follows.
                If bol_WorldRepeatingGround = False Then
                    Form1.greeterAW.Attributes.WorldRepeatingGround = True
                    bol_WorldRepeatingGround = True
                End If
            Else
                If bol_WorldRepeatingGround = True Then
                    Form1.greeterAW.Attributes.WorldRepeatingGround = False
                    bol_WorldRepeatingGround = False
                End If
            End If

            ' The ground object name is trimmed, compared and cached like the other strings. An
            ' empty box assigns an empty string when the cache held a name.
            If Not str_WorldGround = Trim(txtGroundObject.Text) Then
                Form1.greeterAW.Attributes.WorldGround = Trim(txtGroundObject.Text)
                str_WorldGround = Trim(txtGroundObject.Text)
            End If

            If lblEnableTerrain.Text = "Yes" Then
                ' Terrain enable is a direct flag. The three terrain numbers below are compared
                ' and assigned whether or not terrain is enabled.
                If bol_EnableTerrain = False Then
                    Form1.greeterAW.Attributes.WorldEnableTerrain = True
                    bol_EnableTerrain = True
                End If
            Else
                If bol_EnableTerrain = True Then
                    Form1.greeterAW.Attributes.WorldEnableTerrain = False
                    bol_EnableTerrain = False
                End If
            End If

            If Not sng_WorldTerrain_Offset = CSng(Trim(lblTerrainEleOffset.Text)) Then
                ' The terrain elevation offset is parsed with CSng, so it depends on the current
                ' culture's decimal separator, like the other Single fields.
                Form1.greeterAW.Attributes.WorldTerrainOffset = CSng(Trim(lblTerrainEleOffset.Text))
                sng_WorldTerrain_Offset = CSng(Trim(lblTerrainEleOffset.Text))
            End If

            If Not sng_WorldTerrain_Ambient = CSng(Trim(lblTerrainSurfAmbi.Text)) Then
                Form1.greeterAW.Attributes.WorldTerrainAmbient = CSng(Trim(lblTerrainSurfAmbi.Text))
                sng_WorldTerrain_Ambient = CSng(Trim(lblTerrainSurfAmbi.Text))
            End If

            If Not sng_WorldTerrain_Diffuse = CSng(Trim(lblTerrainSurfDiffuse.Text)) Then
                ' The terrain ambient and diffuse values come from two separate labels and are
                ' assigned independently. Changing one sends only that value.
                Form1.greeterAW.Attributes.WorldTerrainDiffuse = CSng(Trim(lblTerrainSurfDiffuse.Text))
                sng_WorldTerrain_Diffuse = CSng(Trim(lblTerrainSurfDiffuse.Text))
            End If

            'Lighting and Fog
            If Not str_WorldLight_Texture = Trim(txtLightSourceTexture.Text) Then
                ' The light source texture and mask are two independent strings. Each is assigned
                ' only when its own trimmed box differs from its cache.
                Form1.greeterAW.Attributes.WorldLightTexture = Trim(txtLightSourceTexture.Text)
                str_WorldLight_Texture = Trim(txtLightSourceTexture.Text)
            End If

            If Not str_WorldLight_Mask = Trim(txtLightSourceMask.Text) Then
                Form1.greeterAW.Attributes.WorldLightMask = Trim(txtLightSourceMask.Text)
                str_WorldLight_Mask = Trim(txtLightSourceMask.Text)
            End If

            If lblFogEnabled.Text = "Yes" Then
                ' Fog enable and fog tint are independent flags. The fog distances and the fog
                ' color below are compared and assigned whether or not fog is enabled.
                If bol_EnableFog = False Then
                    Form1.greeterAW.Attributes.WorldFogEnable = True
                    bol_EnableFog = True
                End If
            Else
                If bol_EnableFog = True Then
                    Form1.greeterAW.Attributes.WorldFogEnable = False
                    bol_EnableFog = False
                End If
            End If

            If lblFogTintingEnabled.Text = "Yes" Then
                If bol_FogTinted = False Then
                    Form1.greeterAW.Attributes.WorldFogTinted = True
                    bol_FogTinted = True
                End If
            Else
                If bol_FogTinted = True Then
                    Form1.greeterAW.Attributes.WorldFogTinted = False
                    bol_FogTinted = False
                End If
            End If

            If Not int_FogMin = CInt(Trim(lblFogMin.Text)) Then
                ' lblFogMin feeds WorldFogMinimum, and lblFogDistance feeds WorldFogMaximum. The
                ' two are assigned independently and never checked against each other.
                Form1.greeterAW.Attributes.WorldFogMinimum = CInt(Trim(lblFogMin.Text))
                int_FogMin = CInt(Trim(lblFogMin.Text))
            End If

            If Not int_FogMax = CInt(Trim(lblFogDistance.Text)) Then
                Form1.greeterAW.Attributes.WorldFogMaximum = CInt(Trim(lblFogDistance.Text))
                int_FogMax = CInt(Trim(lblFogDistance.Text))
            End If

            ' The light position labels hold hundredths, so "-50" becomes -0.5 and "100" becomes
            ' 1.0. The same expression on both sides of the comparison keeps the Single equality
            ' exact.
            If Not sng_WorldLight_X = CSng(CDbl(Trim(lblLightPosX.Text)) / 100) Then
                ' Each axis is a separate attribute, so changing only X assigns only WorldLightX.
                ' For example, "25" becomes 0.25 and is cached as that Single.
                Form1.greeterAW.Attributes.WorldLightX = CSng(CDbl(Trim(lblLightPosX.Text)) / 100)
                sng_WorldLight_X = CSng(CDbl(Trim(lblLightPosX.Text)) / 100)
            End If

            If Not sng_WorldLight_Y = CSng(CDbl(Trim(lblLightPosY.Text)) / 100) Then
                Form1.greeterAW.Attributes.WorldLightY = CSng(CDbl(Trim(lblLightPosY.Text)) / 100)
                sng_WorldLight_Y = CSng(CDbl(Trim(lblLightPosY.Text)) / 100)
            End If

            If Not sng_WorldLight_Z = CSng(CDbl(Trim(lblLightPosZ.Text)) / 100) Then
                Form1.greeterAW.Attributes.WorldLightZ = CSng(CDbl(Trim(lblLightPosZ.Text)) / 100)
                sng_WorldLight_Z = CSng(CDbl(Trim(lblLightPosZ.Text)) / 100)
            End If

            ' The light draw size is a plain integer read from its label. It is not scaled, unlike
            ' the three position labels above it.
            If Not int_WorldLight_DrawSize = CInt(Trim(lblLightSourceSize.Text)) Then
                Form1.greeterAW.Attributes.WorldLightDrawSize = CInt(Trim(lblLightSourceSize.Text))
                int_WorldLight_DrawSize = CInt(Trim(lblLightSourceSize.Text))
            End If

            If lblLightInfront.Text = "Yes" Then
                ' The three light drawing flags that follow all use the direct "Yes" to True
                ' mapping. Each has its own cache.
                If bol_WorldLight_DrawFront = False Then
                    Form1.greeterAW.Attributes.WorldLightDrawFront = True
                    bol_WorldLight_DrawFront = True
                End If
            Else
                If bol_WorldLight_DrawFront = True Then
                    Form1.greeterAW.Attributes.WorldLightDrawFront = False
                    bol_WorldLight_DrawFront = False
                End If
            End If

            If lblLightTextureGlow.Text = "Yes" Then
                If bol_WorldLight_DrawBright = False Then
                    Form1.greeterAW.Attributes.WorldLightDrawBright = True
                    bol_WorldLight_DrawBright = True
                End If
            Else
                If bol_WorldLight_DrawBright = True Then
                    Form1.greeterAW.Attributes.WorldLightDrawBright = False
                    bol_WorldLight_DrawBright = False
                End If
            End If

            If lblLightAlternate.Text = "Yes" Then
                ' The alternate source flag maps to WorldLightSourceUseColor. It is assigned apart
                ' from the alternate source color further down, which is compared and sent
                ' whatever this flag holds.
                If bol_WorldLight_SourceUseColor = False Then
                    Form1.greeterAW.Attributes.WorldLightSourceUseColor = True
                    bol_WorldLight_SourceUseColor = True
                End If
            Else
                If bol_WorldLight_SourceUseColor = True Then
                    Form1.greeterAW.Attributes.WorldLightSourceUseColor = False
                    bol_WorldLight_SourceUseColor = False
                End If
            End If


            ' FromArgb with three arguments gives a fully opaque color. It throws
            ' ArgumentException when any component is outside 0 to 255, which aborts the update.
            ' The Color = operator also compares whether a color is a named one. An unnamed
            ' FromArgb value therefore matches the cache only when the cache holds an unnamed
            ' color with the same components.
            Dim FogColor As Color = Color.FromArgb(CInt(lblFogColorR.Text), CInt(lblFogColorG.Text), CInt(lblFogColorB.Text))
            ' FogColor is computed once and reused, so the three label conversions run a single
            ' time for the comparison, the send and the cache. For example, labels of 128, 128 and
            ' 128 give an opaque mid grey.
            If Not col_Fog = FogColor Then
                Form1.greeterAW.Attributes.WorldFogColor = FogColor
                col_Fog = FogColor
            End If

            Dim AmbiLight As Color = Color.FromArgb(CInt(lblAmbientLightR.Text), CInt(lblAmbientLightG.Text), CInt(lblAmbientLightB.Text))
            ' The ambient light color follows the fog pattern, with one FromArgb value reused for
            ' the comparison, the assignment and col_AmbiLight.
            If Not col_AmbiLight = AmbiLight Then
                Form1.greeterAW.Attributes.WorldAmbientLightColor = AmbiLight
                col_AmbiLight = AmbiLight
            End If

            Dim DirLight As Color = Color.FromArgb(CInt(lblDirLightR.Text), CInt(lblDirLightG.Text), CInt(lblDirLightB.Text))
            ' The directional light color is cached in col_WorldLight and assigned to
            ' WorldLightColor. This is separate from the alternate source color cached in
            ' col_WorldLight_SourceColor.
            If Not col_WorldLight = DirLight Then
                Form1.greeterAW.Attributes.WorldLightColor = DirLight
                col_WorldLight = DirLight
            End If

            ' AltLight is built before the comparison and kept for the cache at the end of the
            ' block. If a component is out of range, FromArgb throws here, before the comparison
            ' runs.
            Dim AltLight As Color = Color.FromArgb(CInt(lblAltSourceR.Text), CInt(lblAltSourceG.Text), CInt(lblAltSourceB.Text))

            If Not col_WorldLight_SourceColor = AltLight Then
                ' The color is built again from the same labels, so the value sent equals AltLight
                ' and the cache agrees with the server.
                Form1.greeterAW.Attributes.WorldLightSourceColor = Color.FromArgb(CInt(lblAltSourceR.Text), CInt(lblAltSourceG.Text), CInt(lblAltSourceB.Text))
                col_WorldLight_SourceColor = AltLight
            End If

            'Water
            If Not str_WorldWater_Texture = Trim(txtWaterTopTexture.Text) Then
                Form1.greeterAW.Attributes.WorldWaterTexture = Trim(txtWaterTopTexture.Text)
                str_WorldWater_Texture = Trim(txtWaterTopTexture.Text)
            End If

            If Not str_WorldWater_Mask = Trim(txtWaterTopMask.Text) Then
                Form1.greeterAW.Attributes.WorldWaterMask = Trim(txtWaterTopMask.Text)
                str_WorldWater_Mask = Trim(txtWaterTopMask.Text)
            End If

            If Not str_WorldWater_BottomTexture = Trim(txtWaterBottomTexture.Text) Then
                Form1.greeterAW.Attributes.WorldWaterBottomTexture = Trim(txtWaterBottomTexture.Text)
                str_WorldWater_BottomTexture = Trim(txtWaterBottomTexture.Text)
            End If

            If Not str_WorldWater_BottomMask = Trim(txtWaterBottomMask.Text) Then
                Form1.greeterAW.Attributes.WorldWaterBottomMask = Trim(txtWaterBottomMask.Text)
                str_WorldWater_BottomMask = Trim(txtWaterBottomMask.Text)
            End If

            If lblWaterEnabled.Text = "Yes" Then
                If bol_WorldWater_Enabled = False Then
                    Form1.greeterAW.Attributes.WorldWaterEnabled = True
                    bol_WorldWater_Enabled = True
                End If
            Else
                If bol_WorldWater_Enabled = True Then
                    Form1.greeterAW.Attributes.WorldWaterEnabled = False
                    bol_WorldWater_Enabled = False
                End If
            End If

            If lblWaterUnderTerrain.Text = "Yes" Then
                If bol_WorldWater_UnderTerrain = False Then
                    Form1.greeterAW.Attributes.WorldWaterUnderTerrain = True
                    bol_WorldWater_UnderTerrain = True
                End If
            Else
                If bol_WorldWater_UnderTerrain = True Then
                    Form1.greeterAW.Attributes.WorldWaterUnderTerrain = False
                    bol_WorldWater_UnderTerrain = False
                End If
            End If

            If Not int_WorldWater_Opacity = CInt(Trim(lblWaterOpacity.Text)) Then
                Form1.greeterAW.Attributes.WorldWaterOpacity = CInt(Trim(lblWaterOpacity.Text))
                int_WorldWater_Opacity = CInt(Trim(lblWaterOpacity.Text))
            End If

            If Not sng_WorldWater_Level = CSng(Trim(lblWaterLevel.Text)) Then
                Form1.greeterAW.Attributes.WorldWaterLevel = CSng(Trim(lblWaterLevel.Text))
                sng_WorldWater_Level = CSng(Trim(lblWaterLevel.Text))
            End If

            If Not sng_WorldWater_WaveMove = CSng(Trim(lblWaterWaveMovement.Text)) Then
                Form1.greeterAW.Attributes.WorldWaterWaveMove = CSng(Trim(lblWaterWaveMovement.Text))
                sng_WorldWater_WaveMove = CSng(Trim(lblWaterWaveMovement.Text))
            End If

            If Not sng_WorldWater_SurfaceMove = CSng(Trim(lblWaterSurfaceMovement.Text)) Then
                Form1.greeterAW.Attributes.WorldWaterSurfaceMove = CSng(Trim(lblWaterSurfaceMovement.Text))
                sng_WorldWater_SurfaceMove = CSng(Trim(lblWaterSurfaceMovement.Text))
            End If

            If Not sng_WorldWater_Speed = CSng(Trim(lblWaterMovementSpeed.Text)) Then
                Form1.greeterAW.Attributes.WorldWaterSpeed = CSng(Trim(lblWaterMovementSpeed.Text))
                sng_WorldWater_Speed = CSng(Trim(lblWaterMovementSpeed.Text))
            End If

            If Not int_WorldWater_Visibility = CInt(Trim(lblWaterViewDistance.Text)) Then
                Form1.greeterAW.Attributes.WorldWaterVisibility = CInt(Trim(lblWaterViewDistance.Text))
                int_WorldWater_Visibility = CInt(Trim(lblWaterViewDistance.Text))
            End If

            ' WaterColor is built once before the comparison. An out-of-range or non-numeric
            ' component ends the update at this line.
            Dim WaterColor As Color = Color.FromArgb(CInt(lblWaterR.Text), CInt(lblWaterG.Text), CInt(lblWaterB.Text))

            If Not col_WorldWater = WaterColor Then
                ' As with the alternate source color, the value sent is rebuilt from the same
                ' labels. WaterColor itself is what gets cached.
                Form1.greeterAW.Attributes.WorldWaterColor = Color.FromArgb(CInt(lblWaterR.Text), CInt(lblWaterG.Text), CInt(lblWaterB.Text))
                col_WorldWater = WaterColor
            End If

            'Sky
            If Not str_Backdrop = Trim(txtSkyBackdrop.Text) Then
                ' The backdrop and skybox are independent strings. Each is assigned only when its
                ' own trimmed box differs from its cache.
                Form1.greeterAW.Attributes.WorldBackdrop = Trim(txtSkyBackdrop.Text)
                str_Backdrop = Trim(txtSkyBackdrop.Text)
            End If

            If Not str_WorldSkybox = Trim(txtSkySkybox.Text) Then
                Form1.greeterAW.Attributes.WorldSkybox = Trim(txtSkySkybox.Text)
                str_WorldSkybox = Trim(txtSkySkybox.Text)
            End If

            ' Each sky color rebuilds the same FromArgb value three times, for the comparison, the
            ' send and the cache. All three read the labels at the same moment, so they agree.
            If Not col_WorldSkyNorth = Color.FromArgb(CInt(lblSkyNorthR.Text), CInt(lblSkyNorthG.Text), CInt(lblSkyNorthB.Text)) Then
                ' Each of the six sky directions is a separate attribute with its own cache.
                ' Changing only the north labels assigns only WorldSkyNorthColor.
                Form1.greeterAW.Attributes.WorldSkyNorthColor = Color.FromArgb(CInt(lblSkyNorthR.Text), CInt(lblSkyNorthG.Text), CInt(lblSkyNorthB.Text))
                col_WorldSkyNorth = Color.FromArgb(CInt(lblSkyNorthR.Text), CInt(lblSkyNorthG.Text), CInt(lblSkyNorthB.Text))
            End If

            If Not col_WorldSkySouth = Color.FromArgb(CInt(lblSkySouthR.Text), CInt(lblSkySouthG.Text), CInt(lblSkySouthB.Text)) Then
                Form1.greeterAW.Attributes.WorldSkySouthColor = Color.FromArgb(CInt(lblSkySouthR.Text), CInt(lblSkySouthG.Text), CInt(lblSkySouthB.Text))
                col_WorldSkySouth = Color.FromArgb(CInt(lblSkySouthR.Text), CInt(lblSkySouthG.Text), CInt(lblSkySouthB.Text))
            End If

            If Not col_WorldSkyWest = Color.FromArgb(CInt(lblSkyWestR.Text), CInt(lblSkyWestG.Text), CInt(lblSkyWestB.Text)) Then
                Form1.greeterAW.Attributes.WorldSkyWestColor = Color.FromArgb(CInt(lblSkyWestR.Text), CInt(lblSkyWestG.Text), CInt(lblSkyWestB.Text))
                col_WorldSkyWest = Color.FromArgb(CInt(lblSkyWestR.Text), CInt(lblSkyWestG.Text), CInt(lblSkyWestB.Text))
            End If

            If Not col_WorldSkyEast = Color.FromArgb(CInt(lblSkyEastR.Text), CInt(lblSkyEastG.Text), CInt(lblSkyEastB.Text)) Then
                Form1.greeterAW.Attributes.WorldSkyEastColor = Color.FromArgb(CInt(lblSkyEastR.Text), CInt(lblSkyEastG.Text), CInt(lblSkyEastB.Text))
                col_WorldSkyEast = Color.FromArgb(CInt(lblSkyEastR.Text), CInt(lblSkyEastG.Text), CInt(lblSkyEastB.Text))
            End If

            If Not col_WorldSkyTop = Color.FromArgb(CInt(lblSkyTopR.Text), CInt(lblSkyTopG.Text), CInt(lblSkyTopB.Text)) Then
                Form1.greeterAW.Attributes.WorldSkyTopColor = Color.FromArgb(CInt(lblSkyTopR.Text), CInt(lblSkyTopG.Text), CInt(lblSkyTopB.Text))
                col_WorldSkyTop = Color.FromArgb(CInt(lblSkyTopR.Text), CInt(lblSkyTopG.Text), CInt(lblSkyTopB.Text))
            End If

            If Not col_WorldSkyBottom = Color.FromArgb(CInt(lblSkyBottomR.Text), CInt(lblSkyBottomG.Text), CInt(lblSkyBottomB.Text)) Then
                ' The bottom color is the last of the six sky colors. An exception in any earlier
                ' sky color skips it, along with everything after it.
                Form1.greeterAW.Attributes.WorldSkyBottomColor = Color.FromArgb(CInt(lblSkyBottomR.Text), CInt(lblSkyBottomG.Text), CInt(lblSkyBottomB.Text))
                col_WorldSkyBottom = Color.FromArgb(CInt(lblSkyBottomR.Text), CInt(lblSkyBottomG.Text), CInt(lblSkyBottomB.Text))
            End If

            'Cloud
            If Not str_CloudsLayer1_Texture = Trim(txtLay1Texture.Text) Then
                ' Each of the three cloud layers has its own texture, mask, two speeds, tile and
                ' opacity, and its own cache field for each. Layer 1 is handled first.
                Form1.greeterAW.Attributes.WorldCloudsLayer1Texture = Trim(txtLay1Texture.Text)
                str_CloudsLayer1_Texture = Trim(txtLay1Texture.Text)
            End If

            If Not str_CloudsLayer1_Mask = Trim(txtLay1Mask.Text) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer1Mask = Trim(txtLay1Mask.Text)
                str_CloudsLayer1_Mask = Trim(txtLay1Mask.Text)
            End If

            ' The cloud speeds and tiles are parsed the same way as gravity. A label that will not
            ' convert aborts the rest of the update, including the world change call.
            If Not sng_CloudsLayer1_SpeedX = CSng(Trim(lblLay1SpeedX.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer1SpeedX = CSng(Trim(lblLay1SpeedX.Text))
                sng_CloudsLayer1_SpeedX = CSng(Trim(lblLay1SpeedX.Text))
            End If

            If Not sng_CloudsLayer1_SpeedZ = CSng(Trim(lblLay1SpeedZ.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer1SpeedZ = CSng(Trim(lblLay1SpeedZ.Text))
                sng_CloudsLayer1_SpeedZ = CSng(Trim(lblLay1SpeedZ.Text))
            End If

            If Not sng_CloudsLayer1_Tile = CSng(Trim(lblLay1Tile.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer1Tile = CSng(Trim(lblLay1Tile.Text))
                sng_CloudsLayer1_Tile = CSng(Trim(lblLay1Tile.Text))
            End If

            ' Opacity is assigned as whatever integer the label holds. The handler applies no
            ' clamping of its own.
            If Not int_CloudsLayer1_Opacity = CInt(Trim(lblLay1Opacity.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer1Opacity = CInt(Trim(lblLay1Opacity.Text))
                int_CloudsLayer1_Opacity = CInt(Trim(lblLay1Opacity.Text))
            End If

            ' Layer 2 repeats the layer 1 pattern with separate text boxes, labels and caches. An
            ' edit in one layer never assigns another layer's attributes.
            If Not str_CloudsLayer2_Texture = Trim(txtLay2Texture.Text) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer2Texture = Trim(txtLay2Texture.Text)
                str_CloudsLayer2_Texture = Trim(txtLay2Texture.Text)
            End If

            If Not str_CloudsLayer2_Mask = Trim(txtLay2Mask.Text) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer2Mask = Trim(txtLay2Mask.Text)
                str_CloudsLayer2_Mask = Trim(txtLay2Mask.Text)
            End If

            If Not sng_CloudsLayer2_SpeedX = CSng(Trim(lblLay2SpeedX.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer2SpeedX = CSng(Trim(lblLay2SpeedX.Text))
                sng_CloudsLayer2_SpeedX = CSng(Trim(lblLay2SpeedX.Text))
            End If

            If Not sng_CloudsLayer2_SpeedZ = CSng(Trim(lblLay2SpeedZ.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer2SpeedZ = CSng(Trim(lblLay2SpeedZ.Text))
                sng_CloudsLayer2_SpeedZ = CSng(Trim(lblLay2SpeedZ.Text))
            End If

            If Not sng_CloudsLayer2_Tile = CSng(Trim(lblLay2Tile.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer2Tile = CSng(Trim(lblLay2Tile.Text))
                sng_CloudsLayer2_Tile = CSng(Trim(lblLay2Tile.Text))
            End If

            If Not int_CloudsLayer2_Opacity = CInt(Trim(lblLay2Opacity.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer2Opacity = CInt(Trim(lblLay2Opacity.Text))
                int_CloudsLayer2_Opacity = CInt(Trim(lblLay2Opacity.Text))
            End If

            ' Layer 3 follows the same pattern. Its speeds and tile are parsed with CSng, like the
            ' layers above.
            If Not str_CloudsLayer3_Texture = Trim(txtLay3Texture.Text) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer3Texture = Trim(txtLay3Texture.Text)
                str_CloudsLayer3_Texture = Trim(txtLay3Texture.Text)
            End If

            If Not str_CloudsLayer3_Mask = Trim(txtLay3Mask.Text) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer3Mask = Trim(txtLay3Mask.Text)
                str_CloudsLayer3_Mask = Trim(txtLay3Mask.Text)
            End If


            If Not sng_CloudsLayer3_SpeedX = CSng(Trim(lblLay3SpeedX.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer3SpeedX = CSng(Trim(lblLay3SpeedX.Text))
                sng_CloudsLayer3_SpeedX = CSng(Trim(lblLay3SpeedX.Text))
            End If

            If Not sng_CloudsLayer3_SpeedZ = CSng(Trim(lblLay3SpeedZ.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer3SpeedZ = CSng(Trim(lblLay3SpeedZ.Text))
                sng_CloudsLayer3_SpeedZ = CSng(Trim(lblLay3SpeedZ.Text))
            End If


            If Not sng_CloudsLayer3_Tile = CSng(Trim(lblLay3Tile.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer3Tile = CSng(Trim(lblLay3Tile.Text))
                sng_CloudsLayer3_Tile = CSng(Trim(lblLay3Tile.Text))
            End If

            If Not int_CloudsLayer3_Opacity = CInt(Trim(lblLay3Opacity.Text)) Then
                Form1.greeterAW.Attributes.WorldCloudsLayer3Opacity = CInt(Trim(lblLay3Opacity.Text))
                int_CloudsLayer3_Opacity = CInt(Trim(lblLay3Opacity.Text))
            End If

            'Chat
            If Not str_txtChanName1 = Trim(txtChanName1.Text) Then
                ' Each chat channel has a name and a color that are compared and assigned
                ' separately. Changing a name alone sends only that name.
                Form1.greeterAW.Attributes.WorldChatChannel1Name = Trim(txtChanName1.Text)
                str_txtChanName1 = Trim(txtChanName1.Text)
            End If

            ' FromArgb receives the label strings directly. The implicit conversion from String to
            ' Integer throws on non-numeric text, just as CInt does, and ends the update.
            If Not col_ChatChannel1 = Color.FromArgb(lblChanColorR1.Text, lblChanColorG1.Text, lblChanColorB1.Text) Then
                ' The channel color is rebuilt three times from the same three labels, so the
                ' value cached is the value sent. An unchanged color compares equal on the next
                ' click.
                Form1.greeterAW.Attributes.WorldChatChannel1Color = Color.FromArgb(lblChanColorR1.Text, lblChanColorG1.Text, lblChanColorB1.Text)
                col_ChatChannel1 = Color.FromArgb(lblChanColorR1.Text, lblChanColorG1.Text, lblChanColorB1.Text)
            End If

            If Not str_txtChanName2 = Trim(txtChanName2.Text) Then
                Form1.greeterAW.Attributes.WorldChatChannel2Name = Trim(txtChanName2.Text)
                str_txtChanName2 = Trim(txtChanName2.Text)
            End If

            If Not col_ChatChannel2 = Color.FromArgb(lblChanColorR2.Text, lblChanColorG2.Text, lblChanColorB2.Text) Then
                Form1.greeterAW.Attributes.WorldChatChannel2Color = Color.FromArgb(lblChanColorR2.Text, lblChanColorG2.Text, lblChanColorB2.Text)
                col_ChatChannel2 = Color.FromArgb(lblChanColorR2.Text, lblChanColorG2.Text, lblChanColorB2.Text)
            End If

            If Not str_txtChanName3 = Trim(txtChanName3.Text) Then
                Form1.greeterAW.Attributes.WorldChatChannel3Name = Trim(txtChanName3.Text)
                str_txtChanName3 = Trim(txtChanName3.Text)
            End If

            If Not col_ChatChannel3 = Color.FromArgb(lblChanColorR3.Text, lblChanColorG3.Text, lblChanColorB3.Text) Then
                Form1.greeterAW.Attributes.WorldChatChannel3Color = Color.FromArgb(lblChanColorR3.Text, lblChanColorG3.Text, lblChanColorB3.Text)
                col_ChatChannel3 = Color.FromArgb(lblChanColorR3.Text, lblChanColorG3.Text, lblChanColorB3.Text)
            End If

            If Not str_txtChanName4 = Trim(txtChanName4.Text) Then
                Form1.greeterAW.Attributes.WorldChatChannel4Name = Trim(txtChanName4.Text)
                str_txtChanName4 = Trim(txtChanName4.Text)
            End If

            If Not col_ChatChannel4 = Color.FromArgb(lblChanColorR4.Text, lblChanColorG4.Text, lblChanColorB4.Text) Then
                Form1.greeterAW.Attributes.WorldChatChannel4Color = Color.FromArgb(lblChanColorR4.Text, lblChanColorG4.Text, lblChanColorB4.Text)
                col_ChatChannel4 = Color.FromArgb(lblChanColorR4.Text, lblChanColorG4.Text, lblChanColorB4.Text)
            End If

            If Not str_txtChanName5 = Trim(txtChanName5.Text) Then
                Form1.greeterAW.Attributes.WorldChatChannel5Name = Trim(txtChanName5.Text)
                str_txtChanName5 = Trim(txtChanName5.Text)
            End If

            If Not col_ChatChannel5 = Color.FromArgb(lblChanColorR5.Text, lblChanColorG5.Text, lblChanColorB5.Text) Then
                Form1.greeterAW.Attributes.WorldChatChannel5Color = Color.FromArgb(lblChanColorR5.Text, lblChanColorG5.Text, lblChanColorB5.Text)
                col_ChatChannel5 = Color.FromArgb(lblChanColorR5.Text, lblChanColorG5.Text, lblChanColorB5.Text)
            End If

            'Voip     
            If lblVOIPconference.Text = "Yes" Then
                ' The two VOIP flags use the direct "Yes" to True mapping, each with its own
                ' cache.
                If bol_WorldVoip_Conference = False Then
                    Form1.greeterAW.Attributes.WorldVoipConferenceGlobal = True
                    bol_WorldVoip_Conference = True
                End If
            Else
                If bol_WorldVoip_Conference = True Then
                    Form1.greeterAW.Attributes.WorldVoipConferenceGlobal = False
                    bol_WorldVoip_Conference = False
                End If
            End If

            If lblVOIPmoderated.Text = "Yes" Then
                If bol_WorldVoip_Moderate = False Then
                    Form1.greeterAW.Attributes.WorldVoipModerateGlobal = True
                    bol_WorldVoip_Moderate = True
                End If
            Else
                If bol_WorldVoip_Moderate = True Then
                    Form1.greeterAW.Attributes.WorldVoipModerateGlobal = False
                    bol_WorldVoip_Moderate = False
                End If
            End If
            ' The VOIP host is a trimmed string compared with str_WorldVoip_Host. The port below
            ' is handled in its own protected block.
            If Not str_WorldVoip_Host = Trim(txtVOIPHost.Text) Then
                Form1.greeterAW.Attributes.WorldVoipcastHost = Trim(txtVOIPHost.Text)
                str_WorldVoip_Host = Trim(txtVOIPHost.Text)
            End If


            ' The port has its own Try so that a bad entry does not abort the whole update. CInt
            ' throws on an empty or non-numeric port inside the comparison itself. The Catch then
            ' sends 0 and caches 0.
            Try
                ' For example, with 0 cached and port text "5000", the values differ, so 5000 is
                ' assigned and cached. With 5000 cached and text "5000", nothing is sent.
                If Not int_WorldVoip_Port = CInt(Trim(txtVOIPPort.Text)) Then
                    If Not txtVOIPPort.Text = Nothing Then
                        Form1.greeterAW.Attributes.WorldVoipcastPort = CInt(Trim(txtVOIPPort.Text))
                        ' Both branches cache the same number, because "0" converts to 0. With
                        ' text "0" and 5000 cached, 0 is assigned and 0 is cached.
                        If Not txtVOIPPort.Text = "0" Then
                            int_WorldVoip_Port = CInt(Trim(txtVOIPPort.Text))
                        Else
                            int_WorldVoip_Port = 0
                        End If

                    Else
                        int_WorldVoip_Port = 0
                    End If
                End If
            Catch ex As Exception
                ' Any exception in this block leads here and resets both the attribute and the
                ' cache to 0, including one raised while assigning WorldVoipcastPort.
                Form1.greeterAW.Attributes.WorldVoipcastPort = 0
                ' The Catch assigns without comparing first. Every click made while the port text
                ' is empty or non-numeric therefore assigns 0 again, even when 0 is already
                ' cached.
                int_WorldVoip_Port = 0
            End Try


            'UPDATES ALL OF THE WORLD ATTRIBUTES AT ONCE
            Dim world_result As AW.Result
            ' This one call pushes every world attribute assigned above, and 0 means success.
            ' Codes 444, 445 and 439 get readable messages. Any other code is shown through
            ' AW.Result's ToString, which gives the member name when the enum defines one and the
            ' number otherwise.
            world_result = Form1.greeterAW.WorldAttributesChange()
            ' Universe attributes are compared and assigned only when the world change returns 0.
            ' After a world error they are not touched, so universe edits wait for a later click
            ' whose world change succeeds.
            If world_result <> 0 Then
                ' The result is matched against plain integers, so the Select works on the enum's
                ' underlying numbers. Only these three codes get custom text.
                Select Case world_result
                    ' The universe block below handles the same three codes with the same
                    ' messages.
                    Case 444
                        MsgBox("SDK API has not been initialized", MsgBoxStyle.Critical)
                    Case 445
                        MsgBox("No instance", MsgBoxStyle.Critical)
                    Case 439
                        MsgBox("Connection to the server is down", MsgBoxStyle.Critical)
                    Case Else
                        ' Unlisted codes end up here. MsgBox is modal, so the handler does not
                        ' return until the user dismisses it.
                        MsgBox(world_result.ToString, MsgBoxStyle.Critical)
                End Select
            Else
                'UNIVERSE ATTRIBUTES

                If Not str_UNI_Name = Trim(lblUniName.Text) Then
                    ' The universe name is read from a label, not a text box. It changes only when
                    ' other code rewrites that label's text.
                    Form1.greeterAW.Attributes.UniverseName = Trim(lblUniName.Text)
                    ' This block runs only after the world call returned 0, so the universe name
                    ' is staged only once the world settings have been accepted.
                    str_UNI_Name = Trim(lblUniName.Text)
                End If

                ' A non-numeric build label throws here and ends the update in the outer Catch. By
                ' then the world change has already been sent, so only the universe part is lost.
                If Not int_UNI_BrowserMinimum = CInt(Trim(lblUniMinBrowser.Text)) Then
                    ' The minimum, release and beta browser numbers are compared and assigned
                    ' independently. The handler does not check that they are in any order.
                    Form1.greeterAW.Attributes.UniverseBrowserMinimum = CInt(Trim(lblUniMinBrowser.Text))
                    int_UNI_BrowserMinimum = CInt(Trim(lblUniMinBrowser.Text))
                End If

                If Not int_UNI_BrowserRelease = CInt(Trim(lblUniLatestBrowser.Text)) Then
                    Form1.greeterAW.Attributes.UniverseBrowserRelease = CInt(Trim(lblUniLatestBrowser.Text))
                    int_UNI_BrowserRelease = CInt(Trim(lblUniLatestBrowser.Text))
                End If

                If Not int_UNI_BrowserBeta = CInt(Trim(lblUniBetaBrowser.Text)) Then
                    Form1.greeterAW.Attributes.UniverseBrowserBeta = CInt(Trim(lblUniBetaBrowser.Text))
                    int_UNI_BrowserBeta = CInt(Trim(lblUniBetaBrowser.Text))
                End If

                ' The three world build numbers follow the same pattern as the browser numbers,
                ' each with its own label and cache.
                If Not int_UNI_WorldMinimum = CInt(Trim(lblUniMinWorldBuild.Text)) Then
                    Form1.greeterAW.Attributes.UniverseWorldMinimum = CInt(Trim(lblUniMinWorldBuild.Text))
                    int_UNI_WorldMinimum = CInt(Trim(lblUniMinWorldBuild.Text))
                End If

                If Not int_UNI_WorldRelease = CInt(Trim(lblUniLatestWorldBuild.Text)) Then
                    Form1.greeterAW.Attributes.UniverseWorldRelease = CInt(Trim(lblUniLatestWorldBuild.Text))
                    int_UNI_WorldRelease = CInt(Trim(lblUniLatestWorldBuild.Text))
                End If

                If Not int_UNI_WorldBeta = CInt(Trim(lblUniBetaWorldBuild.Text)) Then
                    Form1.greeterAW.Attributes.UniverseWorldBeta = CInt(Trim(lblUniBetaWorldBuild.Text))
                    int_UNI_WorldBeta = CInt(Trim(lblUniBetaWorldBuild.Text))
                End If

                ' Universe flags follow the same exact "Yes" rule as the world flags, and any
                ' other text counts as No.
                If lblUniAllowTourist.Text = "Yes" Then
                    ' Allowing tourists in the universe is a separate attribute from the two CAV
                    ' permissions that follow. Each has its own "Yes" label and cache.
                    If bol_UNI_AllowTourists = False Then
                        Form1.greeterAW.Attributes.UniverseAllowTourists = True
                        bol_UNI_AllowTourists = True
                    End If
                Else
                    If bol_UNI_AllowTourists = True Then
                        Form1.greeterAW.Attributes.UniverseAllowTourists = False
                        bol_UNI_AllowTourists = False
                    End If
                End If

                If lblUniAllowTouristCAV.Text = "Yes" Then
                    If bol_UNI_AllowTouristsCAV = False Then
                        Form1.greeterAW.Attributes.UniverseAllowTouristsCav = True
                        bol_UNI_AllowTouristsCAV = True
                    End If
                Else
                    If bol_UNI_AllowTouristsCAV = True Then
                        Form1.greeterAW.Attributes.UniverseAllowTouristsCav = False
                        bol_UNI_AllowTouristsCAV = False
                    End If
                End If

                If lblUniAllowBotsCAV.Text = "Yes" Then
                    If bol_UNI_AllowBotsCAV = False Then
                        Form1.greeterAW.Attributes.UniverseAllowBotsCav = True
                        bol_UNI_AllowBotsCAV = True
                    End If
                Else
                    If bol_UNI_AllowBotsCAV = True Then
                        Form1.greeterAW.Attributes.UniverseAllowBotsCav = False
                        bol_UNI_AllowBotsCAV = False
                    End If
                End If

                ' A conversion failure here is swallowed, unlike the other numeric fields. A
                ' non-numeric universe object refresh leaves that setting unsent, and the
                ' remaining universe fields are still processed.
                Try
                    ' For example, a label reading "abc" throws inside the comparison. Nothing is
                    ' assigned, int_UNI_ObjectRefresh keeps its previous value, and control
                    ' resumes with the welcome message below.
                    If Not int_UNI_ObjectRefresh = CInt(Trim(lblUniObjectRefresh.Text)) Then
                        Form1.greeterAW.Attributes.UniverseObjectRefresh = CInt(Trim(lblUniObjectRefresh.Text))
                        int_UNI_ObjectRefresh = CInt(Trim(lblUniObjectRefresh.Text))
                    End If
                Catch ex As Exception

                End Try


                ' Universe strings are trimmed before the comparison and the send, just like the
                ' world strings.
                If Not str_UNI_WelcomeMessage = Trim(txtUniWelcomeMessage.Text) Then
                    ' The universe welcome message is separate from the world welcome message
                    ' handled earlier. Each has its own text box and cache.
                    Form1.greeterAW.Attributes.UniverseWelcomeMessage = Trim(txtUniWelcomeMessage.Text)
                    str_UNI_WelcomeMessage = Trim(txtUniWelcomeMessage.Text)
                End If

                If Not str_UNI_WorldStart = Trim(txtUniDefaultWorld.Text) Then
                    Form1.greeterAW.Attributes.UniverseWorldStart = Trim(txtUniDefaultWorld.Text)
                    str_UNI_WorldStart = Trim(txtUniDefaultWorld.Text)
                End If

                If Not str_UNI_SearchURL = Trim(txtUniSearchTab.Text) Then
                    Form1.greeterAW.Attributes.UniverseSearchUrl = Trim(txtUniSearchTab.Text)
                    str_UNI_SearchURL = Trim(txtUniSearchTab.Text)
                End If

                ' The two CAV paths are independent strings with separate caches. Editing one
                ' assigns only that path.
                If Not str_UNI_CavPath = Trim(txtUniCavPath.Text) Then
                    Form1.greeterAW.Attributes.UniverseCavPath = Trim(txtUniCavPath.Text)
                    str_UNI_CavPath = Trim(txtUniCavPath.Text)
                End If

                If Not str_UNI_CavPath2 = Trim(txtUniCavPath2.Text) Then
                    Form1.greeterAW.Attributes.UniverseCavPath2 = Trim(txtUniCavPath2.Text)
                    str_UNI_CavPath2 = Trim(txtUniCavPath2.Text)
                End If

                ' The notepad URL is the last universe value staged before the user check below.
                If Not str_UNI_NotepadURL = Trim(txtUniNotepad.Text) Then
                    Form1.greeterAW.Attributes.UniverseNotepadUrl = Trim(txtUniNotepad.Text)
                    str_UNI_NotepadURL = Trim(txtUniNotepad.Text)
                End If
                ' The universe values above are assigned and cached whatever happens here.
                ' UniverseAttributesChange is called only when Form1.user equals 1. Otherwise the
                ' values stay in greeterAW.Attributes and are never sent by this click.
                If Form1.user = 1 Then
                    'UPDATES ALL OF THE UNIVERSE ATTRIBUTES
                    Dim uni_result As AW.Result
                    ' This uses the same error handling as the world change. A failure here leaves
                    ' the world change, already accepted, in place.
                    uni_result = Form1.greeterAW.UniverseAttributesChange()
                    ' A universe error shows one message, and the handler then finishes normally.
                    ' The world change has already returned 0 and stays applied.
                    If uni_result <> 0 Then
                        Select Case uni_result
                            Case 444
                                MsgBox("SDK API has not been initialized", MsgBoxStyle.Critical)
                            Case 445
                                MsgBox("No instance", MsgBoxStyle.Critical)
                            Case 439
                                MsgBox("Connection to the server is down", MsgBoxStyle.Critical)
                            Case Else
                                MsgBox(uni_result.ToString, MsgBoxStyle.Critical)
                        End Select
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any conversion failure above jumps here and skips every later assignment and both
            ' change calls. That covers non-numeric label text, a value beyond Int32, or a color
            ' component outside 0 to 255. Values assigned before the failure stay in
            ' greeterAW.Attributes and in their cached fields.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
