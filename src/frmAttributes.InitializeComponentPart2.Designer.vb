Partial Class frmAttributes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Label45.Location = New System.Drawing.Point(16, 272)
        Me.Label45.Margin = New System.Windows.Forms.Padding(3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(84, 13)
        Me.Label45.TabIndex = 86
        Me.Label45.Text = "Maximum Users:"
        '
        'lblWorldSize
        '
        Me.lblWorldSize.AutoSize = True
        Me.lblWorldSize.Location = New System.Drawing.Point(166, 253)
        Me.lblWorldSize.Name = "lblWorldSize"
        Me.lblWorldSize.Size = New System.Drawing.Size(39, 13)
        Me.lblWorldSize.TabIndex = 85
        Me.lblWorldSize.Text = "Label6"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(16, 253)
        Me.Label44.Margin = New System.Windows.Forms.Padding(3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(61, 13)
        Me.Label44.TabIndex = 84
        Me.Label44.Text = "World Size:"
        '
        'lblWorldExpire
        '
        Me.lblWorldExpire.AutoSize = True
        Me.lblWorldExpire.Location = New System.Drawing.Point(166, 329)
        Me.lblWorldExpire.Name = "lblWorldExpire"
        Me.lblWorldExpire.Size = New System.Drawing.Size(39, 13)
        Me.lblWorldExpire.TabIndex = 83
        Me.lblWorldExpire.Text = "Label6"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(16, 329)
        Me.Label43.Margin = New System.Windows.Forms.Padding(3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(75, 13)
        Me.Label43.TabIndex = 82
        Me.Label43.Text = "World Expires:"
        '
        'lblWorldCreationTime
        '
        Me.lblWorldCreationTime.AutoSize = True
        Me.lblWorldCreationTime.Location = New System.Drawing.Point(166, 310)
        Me.lblWorldCreationTime.Name = "lblWorldCreationTime"
        Me.lblWorldCreationTime.Size = New System.Drawing.Size(39, 13)
        Me.lblWorldCreationTime.TabIndex = 81
        Me.lblWorldCreationTime.Text = "Label6"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(16, 310)
        Me.Label42.Margin = New System.Windows.Forms.Padding(3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(106, 13)
        Me.Label42.TabIndex = 80
        Me.Label42.Text = "World Creation Time:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(16, 169)
        Me.Label41.Margin = New System.Windows.Forms.Padding(3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(90, 13)
        Me.Label41.TabIndex = 78
        Me.Label41.Text = "CAV Object Path:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(16, 557)
        Me.Label40.Margin = New System.Windows.Forms.Padding(3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(105, 13)
        Me.Label40.TabIndex = 76
        Me.Label40.Text = "CAV Object Refresh:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(16, 538)
        Me.Label39.Margin = New System.Windows.Forms.Padding(3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(135, 13)
        Me.Label39.TabIndex = 74
        Me.Label39.Text = "Camera Zoom  (in percent):"
        '
        'lblWorldBuild
        '
        Me.lblWorldBuild.AutoSize = True
        Me.lblWorldBuild.Location = New System.Drawing.Point(166, 234)
        Me.lblWorldBuild.Name = "lblWorldBuild"
        Me.lblWorldBuild.Size = New System.Drawing.Size(39, 13)
        Me.lblWorldBuild.TabIndex = 73
        Me.lblWorldBuild.Text = "Label6"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(16, 234)
        Me.Label38.Margin = New System.Windows.Forms.Padding(3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(104, 13)
        Me.Label38.TabIndex = 72
        Me.Label38.Text = "World Build Number:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(16, 150)
        Me.Label37.Margin = New System.Windows.Forms.Padding(3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(108, 13)
        Me.Label37.TabIndex = 70
        Me.Label37.Text = "Custom avatar (CAV):"
        '
        'lblPAV
        '
        Me.lblPAV.AutoSize = True
        Me.lblPAV.Location = New System.Drawing.Point(682, 253)
        Me.lblPAV.Name = "lblPAV"
        Me.lblPAV.Size = New System.Drawing.Size(39, 13)
        Me.lblPAV.TabIndex = 69
        Me.lblPAV.Text = "Label6"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(522, 253)
        Me.Label36.Margin = New System.Windows.Forms.Padding(3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(155, 13)
        Me.Label36.TabIndex = 68
        Me.Label36.Text = "Personal avatar (PAV) enabled:"
        '
        'lblDisableURLclicks
        '
        Me.lblDisableURLclicks.AutoSize = True
        Me.lblDisableURLclicks.Location = New System.Drawing.Point(682, 348)
        Me.lblDisableURLclicks.Name = "lblDisableURLclicks"
        Me.lblDisableURLclicks.Size = New System.Drawing.Size(39, 13)
        Me.lblDisableURLclicks.TabIndex = 67
        Me.lblDisableURLclicks.Text = "Label6"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(522, 348)
        Me.Label35.Margin = New System.Windows.Forms.Padding(3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(128, 13)
        Me.Label35.TabIndex = 66
        Me.Label35.Text = "Chat URL clicks enabled:"
        '
        'lblSyncEvents
        '
        Me.lblSyncEvents.AutoSize = True
        Me.lblSyncEvents.Location = New System.Drawing.Point(682, 329)
        Me.lblSyncEvents.Name = "lblSyncEvents"
        Me.lblSyncEvents.Size = New System.Drawing.Size(39, 13)
        Me.lblSyncEvents.TabIndex = 65
        Me.lblSyncEvents.Text = "Label6"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(522, 329)
        Me.Label34.Margin = New System.Windows.Forms.Padding(3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(147, 13)
        Me.Label34.TabIndex = 64
        Me.Label34.Text = "Global (sync) events enabled:"
        '
        'lblSendBumpEvents
        '
        Me.lblSendBumpEvents.AutoSize = True
        Me.lblSendBumpEvents.Location = New System.Drawing.Point(682, 310)
        Me.lblSendBumpEvents.Name = "lblSendBumpEvents"
        Me.lblSendBumpEvents.Size = New System.Drawing.Size(39, 13)
        Me.lblSendBumpEvents.TabIndex = 63
        Me.lblSendBumpEvents.Text = "Label6"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(522, 310)
        Me.Label33.Margin = New System.Windows.Forms.Padding(3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(154, 13)
        Me.Label33.TabIndex = 62
        Me.Label33.Text = "Sending bump events enabled:"
        '
        'lblMultipleMedia
        '
        Me.lblMultipleMedia.AutoSize = True
        Me.lblMultipleMedia.Location = New System.Drawing.Point(477, 234)
        Me.lblMultipleMedia.Name = "lblMultipleMedia"
        Me.lblMultipleMedia.Size = New System.Drawing.Size(39, 13)
        Me.lblMultipleMedia.TabIndex = 61
        Me.lblMultipleMedia.Text = "Label6"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(318, 234)
        Me.Label32.Margin = New System.Windows.Forms.Padding(3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(116, 13)
        Me.Label32.TabIndex = 60
        Me.Label32.Text = "Multiple media allowed:"
        '
        'lblBrowserReferer
        '
        Me.lblBrowserReferer.AutoSize = True
        Me.lblBrowserReferer.Location = New System.Drawing.Point(682, 291)
        Me.lblBrowserReferer.Name = "lblBrowserReferer"
        Me.lblBrowserReferer.Size = New System.Drawing.Size(39, 13)
        Me.lblBrowserReferer.TabIndex = 59
        Me.lblBrowserReferer.Text = "Label6"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(522, 291)
        Me.Label31.Margin = New System.Windows.Forms.Padding(3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(122, 13)
        Me.Label31.TabIndex = 58
        Me.Label31.Text = "Browser referer enabled:"
        '
        'lblTouristBuilding
        '
        Me.lblTouristBuilding.AutoSize = True
        Me.lblTouristBuilding.Location = New System.Drawing.Point(682, 272)
        Me.lblTouristBuilding.Name = "lblTouristBuilding"
        Me.lblTouristBuilding.Size = New System.Drawing.Size(39, 13)
        Me.lblTouristBuilding.TabIndex = 57
        Me.lblTouristBuilding.Text = "Label6"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(522, 272)
        Me.Label30.Margin = New System.Windows.Forms.Padding(3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(122, 13)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "Tourist building enabled:"
        '
        'lblDisableAvList
        '
        Me.lblDisableAvList.AutoSize = True
        Me.lblDisableAvList.Location = New System.Drawing.Point(682, 234)
        Me.lblDisableAvList.Name = "lblDisableAvList"
        Me.lblDisableAvList.Size = New System.Drawing.Size(39, 13)
        Me.lblDisableAvList.TabIndex = 55
        Me.lblDisableAvList.Text = "Label6"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(522, 234)
        Me.Label29.Margin = New System.Windows.Forms.Padding(3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(97, 13)
        Me.Label29.TabIndex = 54
        Me.Label29.Text = "Avatar list enabled:"
        '
        'lblAxisRotation
        '
        Me.lblAxisRotation.AutoSize = True
        Me.lblAxisRotation.Location = New System.Drawing.Point(682, 215)
        Me.lblAxisRotation.Name = "lblAxisRotation"
        Me.lblAxisRotation.Size = New System.Drawing.Size(39, 13)
        Me.lblAxisRotation.TabIndex = 53
        Me.lblAxisRotation.Text = "Label6"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(522, 215)
        Me.Label28.Margin = New System.Windows.Forms.Padding(3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(148, 13)
        Me.Label28.TabIndex = 52
        Me.Label28.Text = "3-axis object rotation enabled:"
        '
        'lblAvatarCollision
        '
        Me.lblAvatarCollision.AutoSize = True
        Me.lblAvatarCollision.Location = New System.Drawing.Point(477, 405)
        Me.lblAvatarCollision.Name = "lblAvatarCollision"
        Me.lblAvatarCollision.Size = New System.Drawing.Size(39, 13)
        Me.lblAvatarCollision.TabIndex = 51
        Me.lblAvatarCollision.Text = "Label6"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(318, 405)
        Me.Label27.Margin = New System.Windows.Forms.Padding(3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(122, 13)
        Me.Label27.TabIndex = 50
        Me.Label27.Text = "Avatar collision enabled:"
        '
        'lblAlwaysShowNames
        '
        Me.lblAlwaysShowNames.AutoSize = True
        Me.lblAlwaysShowNames.Location = New System.Drawing.Point(477, 386)
        Me.lblAlwaysShowNames.Name = "lblAlwaysShowNames"
        Me.lblAlwaysShowNames.Size = New System.Drawing.Size(39, 13)
        Me.lblAlwaysShowNames.TabIndex = 49
        Me.lblAlwaysShowNames.Text = "Label6"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(318, 386)
        Me.Label26.Margin = New System.Windows.Forms.Padding(3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(105, 13)
        Me.Label26.TabIndex = 48
        Me.Label26.Text = "Always show names:"
        '
        'lblDisableChat
        '
        Me.lblDisableChat.AutoSize = True
        Me.lblDisableChat.Location = New System.Drawing.Point(477, 367)
        Me.lblDisableChat.Name = "lblDisableChat"
        Me.lblDisableChat.Size = New System.Drawing.Size(39, 13)
        Me.lblDisableChat.TabIndex = 47
        Me.lblDisableChat.Text = "Label6"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(318, 367)
        Me.Label25.Margin = New System.Windows.Forms.Padding(3)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(73, 13)
        Me.Label25.TabIndex = 46
        Me.Label25.Text = "Chat enabled:"
        '
        'lblCitWhisper
        '
        Me.lblCitWhisper.AutoSize = True
        Me.lblCitWhisper.Location = New System.Drawing.Point(477, 348)
        Me.lblCitWhisper.Name = "lblCitWhisper"
        Me.lblCitWhisper.Size = New System.Drawing.Size(39, 13)
        Me.lblCitWhisper.TabIndex = 45
        Me.lblCitWhisper.Text = "Label6"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(318, 348)
        Me.Label24.Margin = New System.Windows.Forms.Padding(3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(121, 13)
        Me.Label24.TabIndex = 44
        Me.Label24.Text = "Citizen whisper enabled:"
        '
        'lblTouristWhisper
        '
        Me.lblTouristWhisper.AutoSize = True
        Me.lblTouristWhisper.Location = New System.Drawing.Point(477, 329)
        Me.lblTouristWhisper.Name = "lblTouristWhisper"
        Me.lblTouristWhisper.Size = New System.Drawing.Size(39, 13)
        Me.lblTouristWhisper.TabIndex = 43
        Me.lblTouristWhisper.Text = "Label6"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(318, 329)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(122, 13)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "Tourist whisper enabled:"
        '
        'lblObjectSelect
        '
        Me.lblObjectSelect.AutoSize = True
        Me.lblObjectSelect.Location = New System.Drawing.Point(477, 310)
        Me.lblObjectSelect.Name = "lblObjectSelect"
        Me.lblObjectSelect.Size = New System.Drawing.Size(39, 13)
        Me.lblObjectSelect.TabIndex = 41
        Me.lblObjectSelect.Text = "Label6"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(318, 310)
        Me.Label22.Margin = New System.Windows.Forms.Padding(3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(127, 13)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "Object selection enabled:"
        '
        'lblTeleports
        '
        Me.lblTeleports.AutoSize = True
        Me.lblTeleports.Location = New System.Drawing.Point(477, 291)
        Me.lblTeleports.Name = "lblTeleports"
        Me.lblTeleports.Size = New System.Drawing.Size(39, 13)
        Me.lblTeleports.TabIndex = 39
        Me.lblTeleports.Text = "Label6"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(318, 291)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 13)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Local teleports enabled:"
        '
        'lblFlying
        '
        Me.lblFlying.AutoSize = True
        Me.lblFlying.Location = New System.Drawing.Point(477, 272)
        Me.lblFlying.Name = "lblFlying"
        Me.lblFlying.Size = New System.Drawing.Size(39, 13)
        Me.lblFlying.TabIndex = 37
        Me.lblFlying.Text = "Label6"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(318, 272)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Flying enabled:"
        '
        'lblPassthru
        '
        Me.lblPassthru.AutoSize = True
        Me.lblPassthru.Location = New System.Drawing.Point(477, 253)
        Me.lblPassthru.Name = "lblPassthru"
        Me.lblPassthru.Size = New System.Drawing.Size(39, 13)
        Me.lblPassthru.TabIndex = 35
        Me.lblPassthru.Text = "Label6"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(318, 253)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(153, 13)
        Me.Label19.TabIndex = 34
        Me.Label19.Text = "Pass through (SHIFT) enabled:"
        '
        'lblCreateURL
        '
        Me.lblCreateURL.AutoSize = True
        Me.lblCreateURL.Location = New System.Drawing.Point(477, 215)
        Me.lblCreateURL.Name = "lblCreateURL"
        Me.lblCreateURL.Size = New System.Drawing.Size(39, 13)
        Me.lblCreateURL.TabIndex = 33
        Me.lblCreateURL.Text = "Label6"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(318, 215)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(157, 13)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "'create url/media/web' enabled:"
        '
        'lblMinVisibility
        '
        Me.lblMinVisibility.AutoSize = True
        Me.lblMinVisibility.Location = New System.Drawing.Point(166, 443)
        Me.lblMinVisibility.Name = "lblMinVisibility"
        Me.lblMinVisibility.Size = New System.Drawing.Size(39, 13)
        Me.lblMinVisibility.TabIndex = 31
        Me.lblMinVisibility.Text = "Label6"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 443)
        Me.Label17.Margin = New System.Windows.Forms.Padding(3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 13)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Minimum Visibility:"
        '
        'lblWorldRating
        '
        Me.lblWorldRating.AutoSize = True
        Me.lblWorldRating.Location = New System.Drawing.Point(166, 424)
        Me.lblWorldRating.Name = "lblWorldRating"
        Me.lblWorldRating.Size = New System.Drawing.Size(39, 13)
        Me.lblWorldRating.TabIndex = 29
        Me.lblWorldRating.Text = "Label6"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 424)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 13)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "World Rating:"
        '
        'lblCellDataLimit
        '
        Me.lblCellDataLimit.AutoSize = True
        Me.lblCellDataLimit.Location = New System.Drawing.Point(166, 405)
        Me.lblCellDataLimit.Name = "lblCellDataLimit"
        Me.lblCellDataLimit.Size = New System.Drawing.Size(39, 13)
        Me.lblCellDataLimit.TabIndex = 27
        Me.lblCellDataLimit.Text = "Label6"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 405)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 13)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Cell Data Limit:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 500)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(140, 13)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Used Mover Reset Timeout:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 481)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(144, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Empty Mover Reset Timeout:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 462)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Avatar Refresh Rate:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 386)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Maximum Light Radius:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 367)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Restricted Radius:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 348)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Object Refresh:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 112)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Botmenu URL:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 131)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Entry Point:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 93)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Search Keywords:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 74)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Welcome Message:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 55)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Home Page:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 36)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Object Path:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Title:"
        '
        'cboWorldRating
        '
        Me.cboWorldRating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWorldRating.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWorldRating.ItemHeight = 12
        Me.cboWorldRating.Items.AddRange(New Object() {"G", "PG", "PG-13", "R", "X"})
        Me.cboWorldRating.Location = New System.Drawing.Point(169, 422)
        Me.cboWorldRating.MaxDropDownItems = 5
        Me.cboWorldRating.Name = "cboWorldRating"
        Me.cboWorldRating.Size = New System.Drawing.Size(81, 20)
        Me.cboWorldRating.TabIndex = 129
        Me.cboWorldRating.Visible = False
        '
        'cboCellDataLimit
        '
        Me.cboCellDataLimit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCellDataLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCellDataLimit.ItemHeight = 12
        Me.cboCellDataLimit.Items.AddRange(New Object() {"1650 (Normal)", "2750 (Large)", "4400 (Huge)", "5500 (Mega)", "11000 (Ultra)"})
        Me.cboCellDataLimit.Location = New System.Drawing.Point(169, 403)
        Me.cboCellDataLimit.MaxDropDownItems = 5
        Me.cboCellDataLimit.Name = "cboCellDataLimit"
        Me.cboCellDataLimit.Size = New System.Drawing.Size(81, 20)
        Me.cboCellDataLimit.TabIndex = 126
        Me.cboCellDataLimit.Visible = False
        '
        'cboMinVisibility
        '
        Me.cboMinVisibility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMinVisibility.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMinVisibility.ItemHeight = 12
        Me.cboMinVisibility.Items.AddRange(New Object() {"30 meters", "40 meters", "50 meters", "60 meters", "70 meters", "80 meters", "90 meters", "100 meters", "110 meters", "120 meters", "130 meters", "140 meters", "150 meters", "160 meters", "170 meters", "180 meters", "190 meters", "200 meters"})
        Me.cboMinVisibility.Location = New System.Drawing.Point(169, 441)
        Me.cboMinVisibility.MaxDropDownItems = 5
        Me.cboMinVisibility.Name = "cboMinVisibility"
        Me.cboMinVisibility.Size = New System.Drawing.Size(81, 20)
        Me.cboMinVisibility.TabIndex = 130
        Me.cboMinVisibility.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(727, 576)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Sound/Physics/Ground"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblTerrainSurfDiffuse)
        Me.GroupBox3.Controls.Add(Me.lblTerrainSurfAmbi)
        Me.GroupBox3.Controls.Add(Me.lblTerrainEleOffset)
        Me.GroupBox3.Controls.Add(Me.lblTerrainEdited)
        Me.GroupBox3.Controls.Add(Me.Label124)
        Me.GroupBox3.Controls.Add(Me.Label67)
        Me.GroupBox3.Controls.Add(Me.Label70)
        Me.GroupBox3.Controls.Add(Me.Label68)
        Me.GroupBox3.Controls.Add(Me.lblEnableTerrain)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.txtGroundObject)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.lblGroundObjectRepeat)
        Me.GroupBox3.Controls.Add(Me.Label61)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(19, 310)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(687, 168)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ground"
        '
        'lblTerrainSurfDiffuse
        '
        Me.lblTerrainSurfDiffuse.BackColor = System.Drawing.Color.White
        Me.lblTerrainSurfDiffuse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTerrainSurfDiffuse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTerrainSurfDiffuse.ForeColor = System.Drawing.Color.Black
        Me.lblTerrainSurfDiffuse.Location = New System.Drawing.Point(137, 114)
        Me.lblTerrainSurfDiffuse.Name = "lblTerrainSurfDiffuse"
        Me.lblTerrainSurfDiffuse.ReadOnly = True
        Me.lblTerrainSurfDiffuse.Size = New System.Drawing.Size(102, 13)
        Me.lblTerrainSurfDiffuse.TabIndex = 133
        Me.lblTerrainSurfDiffuse.Text = "fffff"
        '
        'lblTerrainSurfAmbi
        '
        Me.lblTerrainSurfAmbi.BackColor = System.Drawing.Color.White
        Me.lblTerrainSurfAmbi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTerrainSurfAmbi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTerrainSurfAmbi.ForeColor = System.Drawing.Color.Black
        Me.lblTerrainSurfAmbi.Location = New System.Drawing.Point(137, 95)
        Me.lblTerrainSurfAmbi.Name = "lblTerrainSurfAmbi"
        Me.lblTerrainSurfAmbi.ReadOnly = True
        Me.lblTerrainSurfAmbi.Size = New System.Drawing.Size(102, 13)
        Me.lblTerrainSurfAmbi.TabIndex = 132
        Me.lblTerrainSurfAmbi.Text = "fffff"
        '
        'lblTerrainEleOffset
        '
        Me.lblTerrainEleOffset.BackColor = System.Drawing.Color.White
        Me.lblTerrainEleOffset.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTerrainEleOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTerrainEleOffset.ForeColor = System.Drawing.Color.Black
        Me.lblTerrainEleOffset.Location = New System.Drawing.Point(137, 76)
        Me.lblTerrainEleOffset.Name = "lblTerrainEleOffset"
        Me.lblTerrainEleOffset.ReadOnly = True
        Me.lblTerrainEleOffset.Size = New System.Drawing.Size(102, 13)
        Me.lblTerrainEleOffset.TabIndex = 131
        Me.lblTerrainEleOffset.Text = "fffff"
        '
        'lblTerrainEdited
        '
        Me.lblTerrainEdited.AutoSize = True
        Me.lblTerrainEdited.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTerrainEdited.Location = New System.Drawing.Point(134, 133)
        Me.lblTerrainEdited.Name = "lblTerrainEdited"
        Me.lblTerrainEdited.Size = New System.Drawing.Size(39, 13)
        Me.lblTerrainEdited.TabIndex = 35
        Me.lblTerrainEdited.Text = "Label6"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(6, 133)
        Me.Label124.Margin = New System.Windows.Forms.Padding(3)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(109, 13)
        Me.Label124.TabIndex = 34
        Me.Label124.Text = "Terrain Last Modified:"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(6, 114)
        Me.Label67.Margin = New System.Windows.Forms.Padding(3)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(119, 13)
        Me.Label67.TabIndex = 32
        Me.Label67.Text = "Terrain Surface Diffuse:"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(6, 95)
        Me.Label70.Margin = New System.Windows.Forms.Padding(3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(124, 13)
        Me.Label70.TabIndex = 30
        Me.Label70.Text = "Terrain Surface Ambient:"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(6, 76)
        Me.Label68.Margin = New System.Windows.Forms.Padding(3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(121, 13)
        Me.Label68.TabIndex = 28
        Me.Label68.Text = "Terrain Elevation Offset:"
        '
        'lblEnableTerrain
        '
        Me.lblEnableTerrain.AutoSize = True
        Me.lblEnableTerrain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnableTerrain.Location = New System.Drawing.Point(134, 57)
        Me.lblEnableTerrain.Name = "lblEnableTerrain"
        Me.lblEnableTerrain.Size = New System.Drawing.Size(39, 13)
        Me.lblEnableTerrain.TabIndex = 27
        Me.lblEnableTerrain.Text = "Label6"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(6, 57)
        Me.Label65.Margin = New System.Windows.Forms.Padding(3)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(84, 13)
        Me.Label65.TabIndex = 26
        Me.Label65.Text = "Terrain enabled:"
        '
        'txtGroundObject
        '
        Me.txtGroundObject.BackColor = System.Drawing.Color.White
        Me.txtGroundObject.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGroundObject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroundObject.ForeColor = System.Drawing.Color.Black
        Me.txtGroundObject.Location = New System.Drawing.Point(137, 38)
        Me.txtGroundObject.Name = "txtGroundObject"
        Me.txtGroundObject.ReadOnly = True
        Me.txtGroundObject.Size = New System.Drawing.Size(529, 13)
        Me.txtGroundObject.TabIndex = 25
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(6, 38)
        Me.Label66.Margin = New System.Windows.Forms.Padding(3)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(79, 13)
        Me.Label66.TabIndex = 23
        Me.Label66.Text = "Ground Object:"
        '
        'lblGroundObjectRepeat
        '
        Me.lblGroundObjectRepeat.AutoSize = True
        Me.lblGroundObjectRepeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroundObjectRepeat.Location = New System.Drawing.Point(134, 19)
        Me.lblGroundObjectRepeat.Name = "lblGroundObjectRepeat"
        Me.lblGroundObjectRepeat.Size = New System.Drawing.Size(39, 13)
        Me.lblGroundObjectRepeat.TabIndex = 22
        Me.lblGroundObjectRepeat.Text = "Label6"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(6, 19)
        Me.Label61.Margin = New System.Windows.Forms.Padding(3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(122, 13)
        Me.Label61.TabIndex = 21
        Me.Label61.Text = "Ground Objects Repeat:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblSlopeSlideMax)
        Me.GroupBox2.Controls.Add(Me.lblSlopeSlideMin)
        Me.GroupBox2.Controls.Add(Me.lblUnderwaterFriction)
        Me.GroupBox2.Controls.Add(Me.lblFriction)
        Me.GroupBox2.Controls.Add(Me.lblUnderwaterGravity)
        Me.GroupBox2.Controls.Add(Me.lblGravity)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.lblSlopeSliding)
        Me.GroupBox2.Controls.Add(Me.Label64)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(19, 139)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(687, 165)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Physics"
        '
        'lblSlopeSlideMax
        '
        Me.lblSlopeSlideMax.BackColor = System.Drawing.Color.White
        Me.lblSlopeSlideMax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSlopeSlideMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlopeSlideMax.ForeColor = System.Drawing.Color.Black
        Me.lblSlopeSlideMax.Location = New System.Drawing.Point(127, 133)
        Me.lblSlopeSlideMax.Name = "lblSlopeSlideMax"
        Me.lblSlopeSlideMax.ReadOnly = True
        Me.lblSlopeSlideMax.Size = New System.Drawing.Size(102, 13)
        Me.lblSlopeSlideMax.TabIndex = 131
        Me.lblSlopeSlideMax.Text = "fffff"
        '
        'lblSlopeSlideMin
        '
        Me.lblSlopeSlideMin.BackColor = System.Drawing.Color.White
        Me.lblSlopeSlideMin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSlopeSlideMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlopeSlideMin.ForeColor = System.Drawing.Color.Black
        Me.lblSlopeSlideMin.Location = New System.Drawing.Point(127, 114)
        Me.lblSlopeSlideMin.Name = "lblSlopeSlideMin"
        Me.lblSlopeSlideMin.ReadOnly = True
        Me.lblSlopeSlideMin.Size = New System.Drawing.Size(102, 13)
        Me.lblSlopeSlideMin.TabIndex = 130
        Me.lblSlopeSlideMin.Text = "fffff"
        '
        'lblUnderwaterFriction
        '
        Me.lblUnderwaterFriction.BackColor = System.Drawing.Color.White
        Me.lblUnderwaterFriction.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUnderwaterFriction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnderwaterFriction.ForeColor = System.Drawing.Color.Black
        Me.lblUnderwaterFriction.Location = New System.Drawing.Point(127, 76)
        Me.lblUnderwaterFriction.Name = "lblUnderwaterFriction"
        Me.lblUnderwaterFriction.ReadOnly = True
        Me.lblUnderwaterFriction.Size = New System.Drawing.Size(102, 13)
        Me.lblUnderwaterFriction.TabIndex = 129
        Me.lblUnderwaterFriction.Text = "fffff"
        '
        'lblFriction
        '
        Me.lblFriction.BackColor = System.Drawing.Color.White
        Me.lblFriction.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblFriction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFriction.ForeColor = System.Drawing.Color.Black
        Me.lblFriction.Location = New System.Drawing.Point(127, 57)
        Me.lblFriction.Name = "lblFriction"
        Me.lblFriction.ReadOnly = True
        Me.lblFriction.Size = New System.Drawing.Size(102, 13)
        Me.lblFriction.TabIndex = 128
        Me.lblFriction.Text = "fffff"
        '
        'lblUnderwaterGravity
        '
        Me.lblUnderwaterGravity.BackColor = System.Drawing.Color.White
        Me.lblUnderwaterGravity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUnderwaterGravity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnderwaterGravity.ForeColor = System.Drawing.Color.Black
        Me.lblUnderwaterGravity.Location = New System.Drawing.Point(127, 38)
        Me.lblUnderwaterGravity.Name = "lblUnderwaterGravity"
        Me.lblUnderwaterGravity.ReadOnly = True
        Me.lblUnderwaterGravity.Size = New System.Drawing.Size(102, 13)
        Me.lblUnderwaterGravity.TabIndex = 127
        Me.lblUnderwaterGravity.Text = "fffff"
        '
        'lblGravity
        '
        Me.lblGravity.BackColor = System.Drawing.Color.White
        Me.lblGravity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblGravity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGravity.ForeColor = System.Drawing.Color.Black
        Me.lblGravity.Location = New System.Drawing.Point(127, 19)
        Me.lblGravity.Name = "lblGravity"
        Me.lblGravity.ReadOnly = True
        Me.lblGravity.Size = New System.Drawing.Size(102, 13)
        Me.lblGravity.TabIndex = 126
        Me.lblGravity.Text = "fffff"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(6, 133)
        Me.Label63.Margin = New System.Windows.Forms.Padding(3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(116, 13)
        Me.Label63.TabIndex = 27
        Me.Label63.Text = "Slope Slide Max Angle:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(6, 114)
        Me.Label59.Margin = New System.Windows.Forms.Padding(3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(113, 13)
        Me.Label59.TabIndex = 25
        Me.Label59.Text = "Slope Slide Min Angle:"
        '
        'lblSlopeSliding
        '
        Me.lblSlopeSliding.AutoSize = True
        Me.lblSlopeSliding.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlopeSliding.Location = New System.Drawing.Point(124, 95)
        Me.lblSlopeSliding.Name = "lblSlopeSliding"
        Me.lblSlopeSliding.Size = New System.Drawing.Size(39, 13)
        Me.lblSlopeSliding.TabIndex = 24
        Me.lblSlopeSliding.Text = "Label6"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(6, 95)
        Me.Label64.Margin = New System.Windows.Forms.Padding(3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(112, 13)
        Me.Label64.TabIndex = 23
        Me.Label64.Text = "Slope Sliding enabled:"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(6, 76)
        Me.Label62.Margin = New System.Windows.Forms.Padding(3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(102, 13)
        Me.Label62.TabIndex = 21
        Me.Label62.Text = "Underwater Friction:"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(6, 57)
        Me.Label60.Margin = New System.Windows.Forms.Padding(3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(44, 13)
        Me.Label60.TabIndex = 19
        Me.Label60.Text = "Friction:"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(6, 38)
        Me.Label58.Margin = New System.Windows.Forms.Padding(3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(101, 13)
        Me.Label58.TabIndex = 17
        Me.Label58.Text = "Underwater Gravity:"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(6, 19)
        Me.Label56.Margin = New System.Windows.Forms.Padding(3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(43, 13)
        Me.Label56.TabIndex = 7
        Me.Label56.Text = "Gravity:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtExitWater)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.txtEnterWater)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.txtFootstep)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtGlobalAmbientSound)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(19, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(687, 103)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sound"
        '
        'txtExitWater
        '
        Me.txtExitWater.BackColor = System.Drawing.Color.White
        Me.txtExitWater.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExitWater.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExitWater.ForeColor = System.Drawing.Color.Black
        Me.txtExitWater.Location = New System.Drawing.Point(127, 76)
        Me.txtExitWater.Name = "txtExitWater"
        Me.txtExitWater.ReadOnly = True
        Me.txtExitWater.Size = New System.Drawing.Size(529, 13)
        Me.txtExitWater.TabIndex = 7
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(6, 76)
        Me.Label55.Margin = New System.Windows.Forms.Padding(3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(59, 13)
        Me.Label55.TabIndex = 8
        Me.Label55.Text = "Exit Water:"
        '
        'txtEnterWater
        '
        Me.txtEnterWater.BackColor = System.Drawing.Color.White
        Me.txtEnterWater.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEnterWater.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnterWater.ForeColor = System.Drawing.Color.Black
        Me.txtEnterWater.Location = New System.Drawing.Point(127, 57)
        Me.txtEnterWater.Name = "txtEnterWater"
        Me.txtEnterWater.ReadOnly = True
        Me.txtEnterWater.Size = New System.Drawing.Size(529, 13)
        Me.txtEnterWater.TabIndex = 5
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(6, 57)
        Me.Label54.Margin = New System.Windows.Forms.Padding(3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(67, 13)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "Enter Water:"
        '
        'txtFootstep
        '
        Me.txtFootstep.BackColor = System.Drawing.Color.White
        Me.txtFootstep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFootstep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFootstep.ForeColor = System.Drawing.Color.Black
        Me.txtFootstep.Location = New System.Drawing.Point(127, 38)
        Me.txtFootstep.Name = "txtFootstep"
        Me.txtFootstep.ReadOnly = True
        Me.txtFootstep.Size = New System.Drawing.Size(529, 13)
        Me.txtFootstep.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 38)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Footstep:"
        '
        'txtGlobalAmbientSound
        '
        Me.txtGlobalAmbientSound.BackColor = System.Drawing.Color.White
        Me.txtGlobalAmbientSound.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGlobalAmbientSound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGlobalAmbientSound.ForeColor = System.Drawing.Color.Black
        Me.txtGlobalAmbientSound.Location = New System.Drawing.Point(127, 19)
        Me.txtGlobalAmbientSound.Name = "txtGlobalAmbientSound"
        Me.txtGlobalAmbientSound.ReadOnly = True
        Me.txtGlobalAmbientSound.Size = New System.Drawing.Size(529, 13)
        Me.txtGlobalAmbientSound.TabIndex = 1
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(6, 19)
        Me.Label53.Margin = New System.Windows.Forms.Padding(3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(115, 13)
        Me.Label53.TabIndex = 2
        Me.Label53.Text = "Global Ambient Sound:"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.Groupbox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(727, 576)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Lighting/Water"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblWaterViewDistance)
        Me.GroupBox5.Controls.Add(Me.lblWaterMovementSpeed)
        Me.GroupBox5.Controls.Add(Me.lblWaterSurfaceMovement)
        Me.GroupBox5.Controls.Add(Me.lblWaterWaveMovement)
        Me.GroupBox5.Controls.Add(Me.lblWaterLevel)
        Me.GroupBox5.Controls.Add(Me.lblWaterOpacity)
        Me.GroupBox5.Controls.Add(Me.txtWaterColor)
        Me.GroupBox5.Controls.Add(Me.Label117)
        Me.GroupBox5.Controls.Add(Me.Label115)
        Me.GroupBox5.Controls.Add(Me.Label103)
        Me.GroupBox5.Controls.Add(Me.Label106)
        Me.GroupBox5.Controls.Add(Me.Label108)
        Me.GroupBox5.Controls.Add(Me.lblWaterB)
        Me.GroupBox5.Controls.Add(Me.lblWaterG)
        Me.GroupBox5.Controls.Add(Me.lblWaterR)
        Me.GroupBox5.Controls.Add(Me.Label113)
        Me.GroupBox5.Controls.Add(Me.Label109)
        Me.GroupBox5.Controls.Add(Me.Label107)
        Me.GroupBox5.Controls.Add(Me.Label105)
        Me.GroupBox5.Controls.Add(Me.Label104)
        Me.GroupBox5.Controls.Add(Me.lblWaterUnderTerrain)
        Me.GroupBox5.Controls.Add(Me.Label102)
        Me.GroupBox5.Controls.Add(Me.lblWaterEnabled)
        Me.GroupBox5.Controls.Add(Me.Label100)
        Me.GroupBox5.Controls.Add(Me.txtWaterBottomMask)
        Me.GroupBox5.Controls.Add(Me.Label96)
        Me.GroupBox5.Controls.Add(Me.txtWaterBottomTexture)
        Me.GroupBox5.Controls.Add(Me.Label94)
        Me.GroupBox5.Controls.Add(Me.txtWaterTopMask)
        Me.GroupBox5.Controls.Add(Me.Label92)
        Me.GroupBox5.Controls.Add(Me.txtWaterTopTexture)
        Me.GroupBox5.Controls.Add(Me.Label90)
        Me.GroupBox5.Controls.Add(Me.lblWaterColor)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(19, 352)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(687, 210)
        Me.GroupBox5.TabIndex = 81
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Water"
        '
        'lblWaterViewDistance
        '
        Me.lblWaterViewDistance.BackColor = System.Drawing.Color.White
        Me.lblWaterViewDistance.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaterViewDistance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterViewDistance.ForeColor = System.Drawing.Color.Black
        Me.lblWaterViewDistance.Location = New System.Drawing.Point(521, 190)
        Me.lblWaterViewDistance.Name = "lblWaterViewDistance"
        Me.lblWaterViewDistance.ReadOnly = True
        Me.lblWaterViewDistance.Size = New System.Drawing.Size(102, 13)
        Me.lblWaterViewDistance.TabIndex = 162
        Me.lblWaterViewDistance.Text = "fffff"
        '
        'lblWaterMovementSpeed
        '
        Me.lblWaterMovementSpeed.BackColor = System.Drawing.Color.White
        Me.lblWaterMovementSpeed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaterMovementSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterMovementSpeed.ForeColor = System.Drawing.Color.Black
        Me.lblWaterMovementSpeed.Location = New System.Drawing.Point(521, 171)
        Me.lblWaterMovementSpeed.Name = "lblWaterMovementSpeed"
        Me.lblWaterMovementSpeed.ReadOnly = True
        Me.lblWaterMovementSpeed.Size = New System.Drawing.Size(102, 13)
        Me.lblWaterMovementSpeed.TabIndex = 161
        Me.lblWaterMovementSpeed.Text = "fffff"
        '
        'lblWaterSurfaceMovement
        '
        Me.lblWaterSurfaceMovement.BackColor = System.Drawing.Color.White
        Me.lblWaterSurfaceMovement.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaterSurfaceMovement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterSurfaceMovement.ForeColor = System.Drawing.Color.Black
        Me.lblWaterSurfaceMovement.Location = New System.Drawing.Point(198, 190)
        Me.lblWaterSurfaceMovement.Name = "lblWaterSurfaceMovement"
        Me.lblWaterSurfaceMovement.ReadOnly = True
        Me.lblWaterSurfaceMovement.Size = New System.Drawing.Size(102, 13)
        Me.lblWaterSurfaceMovement.TabIndex = 160
        Me.lblWaterSurfaceMovement.Text = "fffff"
        '
        'lblWaterWaveMovement
        '
        Me.lblWaterWaveMovement.BackColor = System.Drawing.Color.White
        Me.lblWaterWaveMovement.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaterWaveMovement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterWaveMovement.ForeColor = System.Drawing.Color.Black
        Me.lblWaterWaveMovement.Location = New System.Drawing.Point(198, 171)
        Me.lblWaterWaveMovement.Name = "lblWaterWaveMovement"
        Me.lblWaterWaveMovement.ReadOnly = True
        Me.lblWaterWaveMovement.Size = New System.Drawing.Size(102, 13)
        Me.lblWaterWaveMovement.TabIndex = 159
        Me.lblWaterWaveMovement.Text = "fffff"
        '
        'lblWaterLevel
        '
        Me.lblWaterLevel.BackColor = System.Drawing.Color.White
        Me.lblWaterLevel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaterLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterLevel.ForeColor = System.Drawing.Color.Black
        Me.lblWaterLevel.Location = New System.Drawing.Point(198, 152)
        Me.lblWaterLevel.Name = "lblWaterLevel"
        Me.lblWaterLevel.ReadOnly = True
        Me.lblWaterLevel.Size = New System.Drawing.Size(102, 13)
        Me.lblWaterLevel.TabIndex = 158
        Me.lblWaterLevel.Text = "fffff"
        '
        'lblWaterOpacity
        '
        Me.lblWaterOpacity.BackColor = System.Drawing.Color.White
        Me.lblWaterOpacity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaterOpacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterOpacity.ForeColor = System.Drawing.Color.Black
        Me.lblWaterOpacity.Location = New System.Drawing.Point(198, 133)
        Me.lblWaterOpacity.Name = "lblWaterOpacity"
        Me.lblWaterOpacity.ReadOnly = True
        Me.lblWaterOpacity.Size = New System.Drawing.Size(102, 13)
        Me.lblWaterOpacity.TabIndex = 157
        Me.lblWaterOpacity.Text = "fffff"
        '
        'txtWaterColor
        '
        Me.txtWaterColor.BackColor = System.Drawing.Color.White
        Me.txtWaterColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWaterColor.Location = New System.Drawing.Point(550, 95)
        Me.txtWaterColor.Name = "txtWaterColor"
        Me.txtWaterColor.Size = New System.Drawing.Size(100, 51)
        Me.txtWaterColor.TabIndex = 153
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(329, 190)
        Me.Label117.Margin = New System.Windows.Forms.Padding(3)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(136, 13)
        Me.Label117.TabIndex = 83
        Me.Label117.Text = "Underwater View Distance:"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(329, 171)
        Me.Label115.Margin = New System.Windows.Forms.Padding(3)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(94, 13)
        Me.Label115.TabIndex = 81
        Me.Label115.Text = "Movement Speed:"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(477, 133)
        Me.Label103.Margin = New System.Windows.Forms.Padding(3)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(28, 13)
        Me.Label103.TabIndex = 80
        Me.Label103.Text = "Blue"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(477, 114)
        Me.Label106.Margin = New System.Windows.Forms.Padding(3)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(36, 13)
        Me.Label106.TabIndex = 79
        Me.Label106.Text = "Green"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(477, 95)
        Me.Label108.Margin = New System.Windows.Forms.Padding(3)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(27, 13)
        Me.Label108.TabIndex = 78
        Me.Label108.Text = "Red"
    End Sub

End Class
