Partial Class frmAttributes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblCAVobjectRefresh = New System.Windows.Forms.TextBox()
        Me.lblCameraZoom = New System.Windows.Forms.TextBox()
        Me.lblWorldWaitLimit = New System.Windows.Forms.TextBox()
        Me.lblMoverUsed = New System.Windows.Forms.TextBox()
        Me.lblMoverEmpty = New System.Windows.Forms.TextBox()
        Me.lblAvRefreshRate = New System.Windows.Forms.TextBox()
        Me.lblMaxLightRadius = New System.Windows.Forms.TextBox()
        Me.lblRestrictedRadius = New System.Windows.Forms.TextBox()
        Me.lblObjectRefresh = New System.Windows.Forms.TextBox()
        Me.txtCavObjectPassword = New System.Windows.Forms.TextBox()
        Me.lblCavObjectPassword = New System.Windows.Forms.Label()
        Me.chkCavBotWorld = New System.Windows.Forms.CheckBox()
        Me.chkCavTouristWorld = New System.Windows.Forms.CheckBox()
        Me.chkCavCitWorld = New System.Windows.Forms.CheckBox()
        Me.chkCavBotUni = New System.Windows.Forms.CheckBox()
        Me.chkCavTouristUni = New System.Windows.Forms.CheckBox()
        Me.chkCavCitUni = New System.Windows.Forms.CheckBox()
        Me.lblDisableShadows = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.txtCavObjectPath = New System.Windows.Forms.TextBox()
        Me.txtCAV = New System.Windows.Forms.TextBox()
        Me.txtBotmenuURL = New System.Windows.Forms.TextBox()
        Me.txtEntryPoint = New System.Windows.Forms.TextBox()
        Me.txtKeywords = New System.Windows.Forms.TextBox()
        Me.txtWelcomeMessage = New System.Windows.Forms.TextBox()
        Me.txtHomepage = New System.Windows.Forms.TextBox()
        Me.txtObjectPath = New System.Windows.Forms.TextBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblWireframe = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lblCameraCollision = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblObjectCount = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblWorldName = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lblMaxUsers = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblWorldSize = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblWorldExpire = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lblWorldCreationTime = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblWorldBuild = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblPAV = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblDisableURLclicks = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblSyncEvents = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblSendBumpEvents = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblMultipleMedia = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblBrowserReferer = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblTouristBuilding = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblDisableAvList = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblAxisRotation = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblAvatarCollision = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblAlwaysShowNames = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblDisableChat = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblCitWhisper = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblTouristWhisper = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblObjectSelect = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblTeleports = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblFlying = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblPassthru = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblCreateURL = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblMinVisibility = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblWorldRating = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblCellDataLimit = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboWorldRating = New System.Windows.Forms.ComboBox()
        Me.cboCellDataLimit = New System.Windows.Forms.ComboBox()
        Me.cboMinVisibility = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblTerrainSurfDiffuse = New System.Windows.Forms.TextBox()
        Me.lblTerrainSurfAmbi = New System.Windows.Forms.TextBox()
        Me.lblTerrainEleOffset = New System.Windows.Forms.TextBox()
        Me.lblTerrainEdited = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.lblEnableTerrain = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtGroundObject = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.lblGroundObjectRepeat = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblSlopeSlideMax = New System.Windows.Forms.TextBox()
        Me.lblSlopeSlideMin = New System.Windows.Forms.TextBox()
        Me.lblUnderwaterFriction = New System.Windows.Forms.TextBox()
        Me.lblFriction = New System.Windows.Forms.TextBox()
        Me.lblUnderwaterGravity = New System.Windows.Forms.TextBox()
        Me.lblGravity = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lblSlopeSliding = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtExitWater = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtEnterWater = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtFootstep = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGlobalAmbientSound = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblWaterViewDistance = New System.Windows.Forms.TextBox()
        Me.lblWaterMovementSpeed = New System.Windows.Forms.TextBox()
        Me.lblWaterSurfaceMovement = New System.Windows.Forms.TextBox()
        Me.lblWaterWaveMovement = New System.Windows.Forms.TextBox()
        Me.lblWaterLevel = New System.Windows.Forms.TextBox()
        Me.lblWaterOpacity = New System.Windows.Forms.TextBox()
        Me.txtWaterColor = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.lblWaterB = New System.Windows.Forms.Label()
        Me.lblWaterG = New System.Windows.Forms.Label()
        Me.lblWaterR = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.lblWaterUnderTerrain = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.lblWaterEnabled = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.txtWaterBottomMask = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.txtWaterBottomTexture = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txtWaterTopMask = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txtWaterTopTexture = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.lblWaterColor = New System.Windows.Forms.Label()
        Me.Groupbox4 = New System.Windows.Forms.GroupBox()
        Me.txtAlternateColor = New System.Windows.Forms.Label()
        Me.txtDirectLight = New System.Windows.Forms.Label()
        Me.txtAmbiLight = New System.Windows.Forms.Label()
        Me.lblFogColorB = New System.Windows.Forms.Label()
        Me.lblFogColorG = New System.Windows.Forms.Label()
        Me.lblFogColorR = New System.Windows.Forms.Label()
        Me.lblLightSourceSize = New System.Windows.Forms.TextBox()
        Me.lblLightPosZ = New System.Windows.Forms.TextBox()
        Me.lblLightPosY = New System.Windows.Forms.TextBox()
        Me.lblLightPosX = New System.Windows.Forms.TextBox()
        Me.lblFogDistance = New System.Windows.Forms.TextBox()
        Me.lblFogMin = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.lblAltSourceB = New System.Windows.Forms.Label()
        Me.lblAltSourceG = New System.Windows.Forms.Label()
        Me.lblAltSourceR = New System.Windows.Forms.Label()
        Me.lblDirLightB = New System.Windows.Forms.Label()
        Me.lblDirLightG = New System.Windows.Forms.Label()
        Me.lblDirLightR = New System.Windows.Forms.Label()
        Me.lblAmbientLightB = New System.Windows.Forms.Label()
        Me.lblAmbientLightG = New System.Windows.Forms.Label()
        Me.lblAmbientLightR = New System.Windows.Forms.Label()
        Me.txtLightSourceMask = New System.Windows.Forms.TextBox()
        Me.txtLightSourceTexture = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.lblLightAlternate = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.lblLightTextureGlow = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.lblLightInfront = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label = New System.Windows.Forms.Label()
        Me.Lael = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.lblFogTintingEnabled = New System.Windows.Forms.Label()
        Me.lblFogEnabled = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtFogColor = New System.Windows.Forms.Label()
        Me.lblFogColor = New System.Windows.Forms.Label()
        Me.lblAmbiLight = New System.Windows.Forms.Label()
        Me.lblDirectLight = New System.Windows.Forms.Label()
        Me.lblAlternateColor = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.lblWaveZ4 = New System.Windows.Forms.TextBox()
        Me.lblWaveX4 = New System.Windows.Forms.TextBox()
        Me.lblWaveHeight4 = New System.Windows.Forms.TextBox()
        Me.lblWaveSpeed4 = New System.Windows.Forms.TextBox()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.lblWaveZ3 = New System.Windows.Forms.TextBox()
        Me.lblWaveX3 = New System.Windows.Forms.TextBox()
        Me.lblWaveHeight3 = New System.Windows.Forms.TextBox()
        Me.lblWaveSpeed3 = New System.Windows.Forms.TextBox()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.lblWaveZ2 = New System.Windows.Forms.TextBox()
        Me.lblWaveX2 = New System.Windows.Forms.TextBox()
        Me.lblWaveHeight2 = New System.Windows.Forms.TextBox()
        Me.lblWaveSpeed2 = New System.Windows.Forms.TextBox()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.lblWaveZ1 = New System.Windows.Forms.TextBox()
        Me.lblWaveX1 = New System.Windows.Forms.TextBox()
        Me.lblWaveHeight1 = New System.Windows.Forms.TextBox()
        Me.lblWaveSpeed1 = New System.Windows.Forms.TextBox()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.lblWaveletsZ = New System.Windows.Forms.TextBox()
        Me.lblWaveletsX = New System.Windows.Forms.TextBox()
        Me.lblWaveletsHeight = New System.Windows.Forms.TextBox()
        Me.lblWaveletsSpeed = New System.Windows.Forms.TextBox()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.lblGridscale = New System.Windows.Forms.TextBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.lblShallowDistortion = New System.Windows.Forms.TextBox()
        Me.lblShallowScale = New System.Windows.Forms.TextBox()
        Me.lblShallowIntensity = New System.Windows.Forms.TextBox()
        Me.lblShallowDepth = New System.Windows.Forms.TextBox()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.lblCubemapQuality = New System.Windows.Forms.TextBox()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.cboCubemapQuality = New System.Windows.Forms.ComboBox()
        Me.lblUpdateInterval = New System.Windows.Forms.TextBox()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.lblReflectionsObjects = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.lblReflectionsStaticObjects = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.lblReflectionsGround = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.lblReflectionsTerrain = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.lblReflectionsClouds = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.lblReflectionsSky = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.cboUpdateInterval = New System.Windows.Forms.ComboBox()
        Me.lblReflectionHilight = New System.Windows.Forms.TextBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.txtUnderwaterTint = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.lblUnderwaterTint = New System.Windows.Forms.Label()
        Me.txtSurfaceColor = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.lblOceanEnabled = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.lblSurfaceColor = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.lblLay3Opacity = New System.Windows.Forms.TextBox()
        Me.lblLay3Tile = New System.Windows.Forms.TextBox()
        Me.lblLay3SpeedZ = New System.Windows.Forms.TextBox()
        Me.lblLay3SpeedX = New System.Windows.Forms.TextBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.txtLay3Texture = New System.Windows.Forms.TextBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.txtLay3Mask = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.lblLay2Opacity = New System.Windows.Forms.TextBox()
        Me.lblLay2Tile = New System.Windows.Forms.TextBox()
        Me.lblLay2SpeedZ = New System.Windows.Forms.TextBox()
        Me.lblLay2SpeedX = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.txtLay2Texture = New System.Windows.Forms.TextBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.txtLay2Mask = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblLay1Opacity = New System.Windows.Forms.TextBox()
        Me.lblLay1Tile = New System.Windows.Forms.TextBox()
        Me.lblLay1SpeedZ = New System.Windows.Forms.TextBox()
        Me.lblLay1SpeedX = New System.Windows.Forms.TextBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.txtLay1Texture = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.txtLay1Mask = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtSkyBottom = New System.Windows.Forms.Label()
        Me.txtSkyTop = New System.Windows.Forms.Label()
        Me.txtSkyEast = New System.Windows.Forms.Label()
        Me.txtSkyWest = New System.Windows.Forms.Label()
        Me.txtSkySouth = New System.Windows.Forms.Label()
        Me.txtSkyNorth = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.lblSkyBottomB = New System.Windows.Forms.Label()
        Me.lblSkyBottomG = New System.Windows.Forms.Label()
        Me.lblSkyBottomR = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.lblSkyWestB = New System.Windows.Forms.Label()
        Me.lblSkyWestG = New System.Windows.Forms.Label()
        Me.lblSkyWestR = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.lblSkySouthB = New System.Windows.Forms.Label()
        Me.lblSkySouthG = New System.Windows.Forms.Label()
        Me.lblSkySouthR = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.lblSkyEastB = New System.Windows.Forms.Label()
        Me.lblSkyEastG = New System.Windows.Forms.Label()
        Me.lblSkyEastR = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.lblSkyNorthB = New System.Windows.Forms.Label()
        Me.lblSkyNorthG = New System.Windows.Forms.Label()
        Me.lblSkyNorthR = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.lblSkyTopB = New System.Windows.Forms.Label()
        Me.lblSkyTopG = New System.Windows.Forms.Label()
        Me.lblSkyTopR = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.txtSkySkybox = New System.Windows.Forms.TextBox()
        Me.txtSkyBackdrop = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.lblSkyNorth = New System.Windows.Forms.Label()
        Me.lblSkySouth = New System.Windows.Forms.Label()
        Me.lblSkyWest = New System.Windows.Forms.Label()
        Me.lblSkyEast = New System.Windows.Forms.Label()
        Me.lblSkyTop = New System.Windows.Forms.Label()
        Me.lblSkyBottom = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.txtChanName5 = New System.Windows.Forms.TextBox()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.lblChanColorB5 = New System.Windows.Forms.Label()
        Me.txtChanColor5 = New System.Windows.Forms.Label()
        Me.lblChanColorG5 = New System.Windows.Forms.Label()
        Me.lblChanColor5 = New System.Windows.Forms.Label()
        Me.lblChanColorR5 = New System.Windows.Forms.Label()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.txtChanName4 = New System.Windows.Forms.TextBox()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.lblChanColorB4 = New System.Windows.Forms.Label()
        Me.txtChanColor4 = New System.Windows.Forms.Label()
        Me.lblChanColorG4 = New System.Windows.Forms.Label()
        Me.lblChanColor4 = New System.Windows.Forms.Label()
        Me.lblChanColorR4 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.txtChanName3 = New System.Windows.Forms.TextBox()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.lblChanColorB3 = New System.Windows.Forms.Label()
        Me.txtChanColor3 = New System.Windows.Forms.Label()
        Me.lblChanColorG3 = New System.Windows.Forms.Label()
        Me.lblChanColor3 = New System.Windows.Forms.Label()
        Me.lblChanColorR3 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txtChanName2 = New System.Windows.Forms.TextBox()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.lblChanColorB2 = New System.Windows.Forms.Label()
        Me.txtChanColor2 = New System.Windows.Forms.Label()
        Me.lblChanColorG2 = New System.Windows.Forms.Label()
        Me.lblChanColor2 = New System.Windows.Forms.Label()
        Me.lblChanColorR2 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.txtChanName1 = New System.Windows.Forms.TextBox()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.lblChanColorB1 = New System.Windows.Forms.Label()
        Me.txtChanColor1 = New System.Windows.Forms.Label()
        Me.lblChanColorG1 = New System.Windows.Forms.Label()
        Me.lblChanColor1 = New System.Windows.Forms.Label()
        Me.lblChanColorR1 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.txtVOIPPort = New System.Windows.Forms.TextBox()
        Me.txtVOIPHost = New System.Windows.Forms.TextBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.lblVOIPconference = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.lblVOIPmoderated = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lblUniObjectRefresh = New System.Windows.Forms.TextBox()
        Me.lblUniBetaWorldBuild = New System.Windows.Forms.TextBox()
        Me.lblUniLatestWorldBuild = New System.Windows.Forms.TextBox()
        Me.lblUniMinWorldBuild = New System.Windows.Forms.TextBox()
        Me.lblUniBetaBrowser = New System.Windows.Forms.TextBox()
        Me.lblUniLatestBrowser = New System.Windows.Forms.TextBox()
        Me.lblUniMinBrowser = New System.Windows.Forms.TextBox()
        Me.lblUniName = New System.Windows.Forms.TextBox()
        Me.txtUniNotepad = New System.Windows.Forms.TextBox()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.txtUniCavPath2 = New System.Windows.Forms.TextBox()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.txtUniCavPath = New System.Windows.Forms.TextBox()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.txtUniSearchTab = New System.Windows.Forms.TextBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.lblUniUserList = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.lblUniCitChangesAllowed = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.lblUniAllowBotsCAV = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.lblUniAllowTouristCAV = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.lblUniAllowTourist = New System.Windows.Forms.Label()
        Me.lblUniA = New System.Windows.Forms.Label()
        Me.txtUniDefaultWorld = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.txtUniWelcomeMessage = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.lblUniRegMethod = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.lblUniAnnualCharge = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.lblUniMonthlyCharge = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.lblUniRegRequired = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.lblUniBuild = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SaveLoadAttributesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveCurrentWorldAttributesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadASavedWorldAttributesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripCboAttr = New System.Windows.Forms.ToolStripComboBox()
        Me.btnUploadSavedSetting = New System.Windows.Forms.Button()
        Me.btnUploadHelp = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Groupbox4.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 33)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(735, 602)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.lblCAVobjectRefresh)
        Me.TabPage1.Controls.Add(Me.lblCameraZoom)
        Me.TabPage1.Controls.Add(Me.lblWorldWaitLimit)
        Me.TabPage1.Controls.Add(Me.lblMoverUsed)
        Me.TabPage1.Controls.Add(Me.lblMoverEmpty)
        Me.TabPage1.Controls.Add(Me.lblAvRefreshRate)
        Me.TabPage1.Controls.Add(Me.lblMaxLightRadius)
        Me.TabPage1.Controls.Add(Me.lblRestrictedRadius)
        Me.TabPage1.Controls.Add(Me.lblObjectRefresh)
        Me.TabPage1.Controls.Add(Me.txtCavObjectPassword)
        Me.TabPage1.Controls.Add(Me.lblCavObjectPassword)
        Me.TabPage1.Controls.Add(Me.chkCavBotWorld)
        Me.TabPage1.Controls.Add(Me.chkCavTouristWorld)
        Me.TabPage1.Controls.Add(Me.chkCavCitWorld)
        Me.TabPage1.Controls.Add(Me.chkCavBotUni)
        Me.TabPage1.Controls.Add(Me.chkCavTouristUni)
        Me.TabPage1.Controls.Add(Me.chkCavCitUni)
        Me.TabPage1.Controls.Add(Me.lblDisableShadows)
        Me.TabPage1.Controls.Add(Me.Label182)
        Me.TabPage1.Controls.Add(Me.txtCavObjectPath)
        Me.TabPage1.Controls.Add(Me.txtCAV)
        Me.TabPage1.Controls.Add(Me.txtBotmenuURL)
        Me.TabPage1.Controls.Add(Me.txtEntryPoint)
        Me.TabPage1.Controls.Add(Me.txtKeywords)
        Me.TabPage1.Controls.Add(Me.txtWelcomeMessage)
        Me.TabPage1.Controls.Add(Me.txtHomepage)
        Me.TabPage1.Controls.Add(Me.txtObjectPath)
        Me.TabPage1.Controls.Add(Me.txtTitle)
        Me.TabPage1.Controls.Add(Me.lblWireframe)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.lblCameraCollision)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.lblObjectCount)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.lblWorldName)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.lblMaxUsers)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.lblWorldSize)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.lblWorldExpire)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.lblWorldCreationTime)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.lblWorldBuild)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.lblPAV)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.lblDisableURLclicks)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.lblSyncEvents)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.lblSendBumpEvents)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.lblMultipleMedia)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.lblBrowserReferer)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.lblTouristBuilding)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.lblDisableAvList)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.lblAxisRotation)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.lblAvatarCollision)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.lblAlwaysShowNames)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.lblDisableChat)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.lblCitWhisper)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.lblTouristWhisper)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.lblObjectSelect)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.lblTeleports)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.lblFlying)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.lblPassthru)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.lblCreateURL)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.lblMinVisibility)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.lblWorldRating)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.lblCellDataLimit)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cboWorldRating)
        Me.TabPage1.Controls.Add(Me.cboCellDataLimit)
        Me.TabPage1.Controls.Add(Me.cboMinVisibility)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(727, 576)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        '
        'lblCAVobjectRefresh
        '
        Me.lblCAVobjectRefresh.BackColor = System.Drawing.Color.White
        Me.lblCAVobjectRefresh.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCAVobjectRefresh.ForeColor = System.Drawing.Color.Black
        Me.lblCAVobjectRefresh.Location = New System.Drawing.Point(169, 557)
        Me.lblCAVobjectRefresh.Name = "lblCAVobjectRefresh"
        Me.lblCAVobjectRefresh.ReadOnly = True
        Me.lblCAVobjectRefresh.Size = New System.Drawing.Size(102, 13)
        Me.lblCAVobjectRefresh.TabIndex = 136
        Me.lblCAVobjectRefresh.Text = "fffff"
        '
        'lblCameraZoom
        '
        Me.lblCameraZoom.BackColor = System.Drawing.Color.White
        Me.lblCameraZoom.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCameraZoom.ForeColor = System.Drawing.Color.Black
        Me.lblCameraZoom.Location = New System.Drawing.Point(169, 538)
        Me.lblCameraZoom.Name = "lblCameraZoom"
        Me.lblCameraZoom.ReadOnly = True
        Me.lblCameraZoom.Size = New System.Drawing.Size(102, 13)
        Me.lblCameraZoom.TabIndex = 135
        Me.lblCameraZoom.Text = "fffff"
        '
        'lblWorldWaitLimit
        '
        Me.lblWorldWaitLimit.BackColor = System.Drawing.Color.White
        Me.lblWorldWaitLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWorldWaitLimit.ForeColor = System.Drawing.Color.Black
        Me.lblWorldWaitLimit.Location = New System.Drawing.Point(169, 519)
        Me.lblWorldWaitLimit.Name = "lblWorldWaitLimit"
        Me.lblWorldWaitLimit.ReadOnly = True
        Me.lblWorldWaitLimit.Size = New System.Drawing.Size(102, 13)
        Me.lblWorldWaitLimit.TabIndex = 134
        Me.lblWorldWaitLimit.Text = "fffff"
        '
        'lblMoverUsed
        '
        Me.lblMoverUsed.BackColor = System.Drawing.Color.White
        Me.lblMoverUsed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMoverUsed.ForeColor = System.Drawing.Color.Black
        Me.lblMoverUsed.Location = New System.Drawing.Point(169, 500)
        Me.lblMoverUsed.Name = "lblMoverUsed"
        Me.lblMoverUsed.ReadOnly = True
        Me.lblMoverUsed.Size = New System.Drawing.Size(102, 13)
        Me.lblMoverUsed.TabIndex = 133
        Me.lblMoverUsed.Text = "fffff"
        '
        'lblMoverEmpty
        '
        Me.lblMoverEmpty.BackColor = System.Drawing.Color.White
        Me.lblMoverEmpty.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMoverEmpty.ForeColor = System.Drawing.Color.Black
        Me.lblMoverEmpty.Location = New System.Drawing.Point(169, 481)
        Me.lblMoverEmpty.Name = "lblMoverEmpty"
        Me.lblMoverEmpty.ReadOnly = True
        Me.lblMoverEmpty.Size = New System.Drawing.Size(102, 13)
        Me.lblMoverEmpty.TabIndex = 132
        Me.lblMoverEmpty.Text = "fffff"
        '
        'lblAvRefreshRate
        '
        Me.lblAvRefreshRate.BackColor = System.Drawing.Color.White
        Me.lblAvRefreshRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblAvRefreshRate.ForeColor = System.Drawing.Color.Black
        Me.lblAvRefreshRate.Location = New System.Drawing.Point(169, 462)
        Me.lblAvRefreshRate.Name = "lblAvRefreshRate"
        Me.lblAvRefreshRate.ReadOnly = True
        Me.lblAvRefreshRate.Size = New System.Drawing.Size(102, 13)
        Me.lblAvRefreshRate.TabIndex = 131
        Me.lblAvRefreshRate.Text = "fffff"
        '
        'lblMaxLightRadius
        '
        Me.lblMaxLightRadius.BackColor = System.Drawing.Color.White
        Me.lblMaxLightRadius.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMaxLightRadius.ForeColor = System.Drawing.Color.Black
        Me.lblMaxLightRadius.Location = New System.Drawing.Point(169, 386)
        Me.lblMaxLightRadius.Name = "lblMaxLightRadius"
        Me.lblMaxLightRadius.ReadOnly = True
        Me.lblMaxLightRadius.Size = New System.Drawing.Size(102, 13)
        Me.lblMaxLightRadius.TabIndex = 128
        Me.lblMaxLightRadius.Text = "fffff"
        '
        'lblRestrictedRadius
        '
        Me.lblRestrictedRadius.BackColor = System.Drawing.Color.White
        Me.lblRestrictedRadius.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblRestrictedRadius.ForeColor = System.Drawing.Color.Black
        Me.lblRestrictedRadius.Location = New System.Drawing.Point(169, 367)
        Me.lblRestrictedRadius.Name = "lblRestrictedRadius"
        Me.lblRestrictedRadius.ReadOnly = True
        Me.lblRestrictedRadius.Size = New System.Drawing.Size(102, 13)
        Me.lblRestrictedRadius.TabIndex = 127
        Me.lblRestrictedRadius.Text = "fffff"
        '
        'lblObjectRefresh
        '
        Me.lblObjectRefresh.BackColor = System.Drawing.Color.White
        Me.lblObjectRefresh.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblObjectRefresh.ForeColor = System.Drawing.Color.Black
        Me.lblObjectRefresh.Location = New System.Drawing.Point(169, 346)
        Me.lblObjectRefresh.Name = "lblObjectRefresh"
        Me.lblObjectRefresh.ReadOnly = True
        Me.lblObjectRefresh.Size = New System.Drawing.Size(102, 13)
        Me.lblObjectRefresh.TabIndex = 125
        Me.lblObjectRefresh.Text = "fffff"
        '
        'txtCavObjectPassword
        '
        Me.txtCavObjectPassword.BackColor = System.Drawing.Color.White
        Me.txtCavObjectPassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCavObjectPassword.ForeColor = System.Drawing.Color.Black
        Me.txtCavObjectPassword.Location = New System.Drawing.Point(130, 188)
        Me.txtCavObjectPassword.Name = "txtCavObjectPassword"
        Me.txtCavObjectPassword.Size = New System.Drawing.Size(543, 13)
        Me.txtCavObjectPassword.TabIndex = 124
        Me.txtCavObjectPassword.Visible = False
        '
        'lblCavObjectPassword
        '
        Me.lblCavObjectPassword.AutoSize = True
        Me.lblCavObjectPassword.Location = New System.Drawing.Point(16, 188)
        Me.lblCavObjectPassword.Margin = New System.Windows.Forms.Padding(3)
        Me.lblCavObjectPassword.Name = "lblCavObjectPassword"
        Me.lblCavObjectPassword.Size = New System.Drawing.Size(114, 13)
        Me.lblCavObjectPassword.TabIndex = 123
        Me.lblCavObjectPassword.Text = "CAV Object Password:"
        Me.lblCavObjectPassword.Visible = False
        '
        'chkCavBotWorld
        '
        Me.chkCavBotWorld.AutoSize = True
        Me.chkCavBotWorld.BackColor = System.Drawing.Color.Wheat
        Me.chkCavBotWorld.Location = New System.Drawing.Point(614, 149)
        Me.chkCavBotWorld.Name = "chkCavBotWorld"
        Me.chkCavBotWorld.Size = New System.Drawing.Size(78, 17)
        Me.chkCavBotWorld.TabIndex = 122
        Me.chkCavBotWorld.Text = "Bots World"
        Me.chkCavBotWorld.UseVisualStyleBackColor = False
        Me.chkCavBotWorld.Visible = False
        '
        'chkCavTouristWorld
        '
        Me.chkCavTouristWorld.AutoSize = True
        Me.chkCavTouristWorld.BackColor = System.Drawing.Color.Wheat
        Me.chkCavTouristWorld.Location = New System.Drawing.Point(514, 149)
        Me.chkCavTouristWorld.Name = "chkCavTouristWorld"
        Me.chkCavTouristWorld.Size = New System.Drawing.Size(94, 17)
        Me.chkCavTouristWorld.TabIndex = 121
        Me.chkCavTouristWorld.Text = "Tourists World"
        Me.chkCavTouristWorld.UseVisualStyleBackColor = False
        Me.chkCavTouristWorld.Visible = False
        '
        'chkCavCitWorld
        '
        Me.chkCavCitWorld.AutoSize = True
        Me.chkCavCitWorld.BackColor = System.Drawing.Color.Wheat
        Me.chkCavCitWorld.Location = New System.Drawing.Point(415, 149)
        Me.chkCavCitWorld.Name = "chkCavCitWorld"
        Me.chkCavCitWorld.Size = New System.Drawing.Size(93, 17)
        Me.chkCavCitWorld.TabIndex = 120
        Me.chkCavCitWorld.Text = "Citizens World"
        Me.chkCavCitWorld.UseVisualStyleBackColor = False
        Me.chkCavCitWorld.Visible = False
        '
        'chkCavBotUni
        '
        Me.chkCavBotUni.AutoSize = True
        Me.chkCavBotUni.BackColor = System.Drawing.Color.Wheat
        Me.chkCavBotUni.Location = New System.Drawing.Point(305, 149)
        Me.chkCavBotUni.Name = "chkCavBotUni"
        Me.chkCavBotUni.Size = New System.Drawing.Size(66, 17)
        Me.chkCavBotUni.TabIndex = 119
        Me.chkCavBotUni.Text = "Bots Uni"
        Me.chkCavBotUni.UseVisualStyleBackColor = False
        Me.chkCavBotUni.Visible = False
        '
        'chkCavTouristUni
        '
        Me.chkCavTouristUni.AutoSize = True
        Me.chkCavTouristUni.BackColor = System.Drawing.Color.Wheat
        Me.chkCavTouristUni.Location = New System.Drawing.Point(217, 149)
        Me.chkCavTouristUni.Name = "chkCavTouristUni"
        Me.chkCavTouristUni.Size = New System.Drawing.Size(82, 17)
        Me.chkCavTouristUni.TabIndex = 118
        Me.chkCavTouristUni.Text = "Tourists Uni"
        Me.chkCavTouristUni.UseVisualStyleBackColor = False
        Me.chkCavTouristUni.Visible = False
        '
        'chkCavCitUni
        '
        Me.chkCavCitUni.AutoSize = True
        Me.chkCavCitUni.BackColor = System.Drawing.Color.Wheat
        Me.chkCavCitUni.Location = New System.Drawing.Point(130, 149)
        Me.chkCavCitUni.Name = "chkCavCitUni"
        Me.chkCavCitUni.Size = New System.Drawing.Size(81, 17)
        Me.chkCavCitUni.TabIndex = 117
        Me.chkCavCitUni.Text = "Citizens Uni"
        Me.chkCavCitUni.UseVisualStyleBackColor = False
        Me.chkCavCitUni.Visible = False
        '
        'lblDisableShadows
        '
        Me.lblDisableShadows.AutoSize = True
        Me.lblDisableShadows.Location = New System.Drawing.Point(682, 367)
        Me.lblDisableShadows.Name = "lblDisableShadows"
        Me.lblDisableShadows.Size = New System.Drawing.Size(39, 13)
        Me.lblDisableShadows.TabIndex = 112
        Me.lblDisableShadows.Text = "Label6"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(522, 367)
        Me.Label182.Margin = New System.Windows.Forms.Padding(3)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(95, 13)
        Me.Label182.TabIndex = 111
        Me.Label182.Text = "Shadows enabled:"
        '
        'txtCavObjectPath
        '
        Me.txtCavObjectPath.BackColor = System.Drawing.Color.White
        Me.txtCavObjectPath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCavObjectPath.ForeColor = System.Drawing.Color.Black
        Me.txtCavObjectPath.Location = New System.Drawing.Point(130, 169)
        Me.txtCavObjectPath.Name = "txtCavObjectPath"
        Me.txtCavObjectPath.ReadOnly = True
        Me.txtCavObjectPath.Size = New System.Drawing.Size(543, 13)
        Me.txtCavObjectPath.TabIndex = 110
        '
        'txtCAV
        '
        Me.txtCAV.BackColor = System.Drawing.Color.White
        Me.txtCAV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCAV.ForeColor = System.Drawing.Color.Black
        Me.txtCAV.Location = New System.Drawing.Point(130, 150)
        Me.txtCAV.Name = "txtCAV"
        Me.txtCAV.ReadOnly = True
        Me.txtCAV.Size = New System.Drawing.Size(543, 13)
        Me.txtCAV.TabIndex = 109
        '
        'txtBotmenuURL
        '
        Me.txtBotmenuURL.BackColor = System.Drawing.Color.White
        Me.txtBotmenuURL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBotmenuURL.ForeColor = System.Drawing.Color.Black
        Me.txtBotmenuURL.Location = New System.Drawing.Point(130, 112)
        Me.txtBotmenuURL.Name = "txtBotmenuURL"
        Me.txtBotmenuURL.ReadOnly = True
        Me.txtBotmenuURL.Size = New System.Drawing.Size(543, 13)
        Me.txtBotmenuURL.TabIndex = 108
        '
        'txtEntryPoint
        '
        Me.txtEntryPoint.BackColor = System.Drawing.Color.White
        Me.txtEntryPoint.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEntryPoint.ForeColor = System.Drawing.Color.Black
        Me.txtEntryPoint.Location = New System.Drawing.Point(130, 131)
        Me.txtEntryPoint.Name = "txtEntryPoint"
        Me.txtEntryPoint.ReadOnly = True
        Me.txtEntryPoint.Size = New System.Drawing.Size(543, 13)
        Me.txtEntryPoint.TabIndex = 107
        '
        'txtKeywords
        '
        Me.txtKeywords.BackColor = System.Drawing.Color.White
        Me.txtKeywords.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKeywords.ForeColor = System.Drawing.Color.Black
        Me.txtKeywords.Location = New System.Drawing.Point(130, 93)
        Me.txtKeywords.Name = "txtKeywords"
        Me.txtKeywords.ReadOnly = True
        Me.txtKeywords.Size = New System.Drawing.Size(543, 13)
        Me.txtKeywords.TabIndex = 106
        '
        'txtWelcomeMessage
        '
        Me.txtWelcomeMessage.BackColor = System.Drawing.Color.White
        Me.txtWelcomeMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWelcomeMessage.ForeColor = System.Drawing.Color.Black
        Me.txtWelcomeMessage.Location = New System.Drawing.Point(130, 74)
        Me.txtWelcomeMessage.Name = "txtWelcomeMessage"
        Me.txtWelcomeMessage.ReadOnly = True
        Me.txtWelcomeMessage.Size = New System.Drawing.Size(543, 13)
        Me.txtWelcomeMessage.TabIndex = 105
        '
        'txtHomepage
        '
        Me.txtHomepage.BackColor = System.Drawing.Color.White
        Me.txtHomepage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHomepage.ForeColor = System.Drawing.Color.Black
        Me.txtHomepage.Location = New System.Drawing.Point(130, 55)
        Me.txtHomepage.Name = "txtHomepage"
        Me.txtHomepage.ReadOnly = True
        Me.txtHomepage.Size = New System.Drawing.Size(543, 13)
        Me.txtHomepage.TabIndex = 104
        '
        'txtObjectPath
        '
        Me.txtObjectPath.BackColor = System.Drawing.Color.White
        Me.txtObjectPath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtObjectPath.ForeColor = System.Drawing.Color.Black
        Me.txtObjectPath.Location = New System.Drawing.Point(130, 36)
        Me.txtObjectPath.Name = "txtObjectPath"
        Me.txtObjectPath.ReadOnly = True
        Me.txtObjectPath.Size = New System.Drawing.Size(543, 13)
        Me.txtObjectPath.TabIndex = 103
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.Color.White
        Me.txtTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTitle.ForeColor = System.Drawing.Color.Black
        Me.txtTitle.Location = New System.Drawing.Point(130, 17)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.ReadOnly = True
        Me.txtTitle.Size = New System.Drawing.Size(543, 13)
        Me.txtTitle.TabIndex = 102
        '
        'lblWireframe
        '
        Me.lblWireframe.AutoSize = True
        Me.lblWireframe.Location = New System.Drawing.Point(682, 405)
        Me.lblWireframe.Name = "lblWireframe"
        Me.lblWireframe.Size = New System.Drawing.Size(39, 13)
        Me.lblWireframe.TabIndex = 101
        Me.lblWireframe.Text = "Label6"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(522, 405)
        Me.Label52.Margin = New System.Windows.Forms.Padding(3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(99, 13)
        Me.Label52.TabIndex = 100
        Me.Label52.Text = "Wireframe enabled:"
        '
        'lblCameraCollision
        '
        Me.lblCameraCollision.AutoSize = True
        Me.lblCameraCollision.Location = New System.Drawing.Point(682, 386)
        Me.lblCameraCollision.Name = "lblCameraCollision"
        Me.lblCameraCollision.Size = New System.Drawing.Size(39, 13)
        Me.lblCameraCollision.TabIndex = 99
        Me.lblCameraCollision.Text = "Label6"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(522, 386)
        Me.Label51.Margin = New System.Windows.Forms.Padding(3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(127, 13)
        Me.Label51.TabIndex = 98
        Me.Label51.Text = "Camera collision enabled:"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(16, 519)
        Me.Label48.Margin = New System.Windows.Forms.Padding(3)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(149, 13)
        Me.Label48.TabIndex = 92
        Me.Label48.Text = "Wait Time Action Commands :"
        '
        'lblObjectCount
        '
        Me.lblObjectCount.AutoSize = True
        Me.lblObjectCount.Location = New System.Drawing.Point(166, 291)
        Me.lblObjectCount.Name = "lblObjectCount"
        Me.lblObjectCount.Size = New System.Drawing.Size(39, 13)
        Me.lblObjectCount.TabIndex = 91
        Me.lblObjectCount.Text = "Label6"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(16, 291)
        Me.Label47.Margin = New System.Windows.Forms.Padding(3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(72, 13)
        Me.Label47.TabIndex = 90
        Me.Label47.Text = "Object Count:"
        '
        'lblWorldName
        '
        Me.lblWorldName.AutoSize = True
        Me.lblWorldName.Location = New System.Drawing.Point(166, 215)
        Me.lblWorldName.Name = "lblWorldName"
        Me.lblWorldName.Size = New System.Drawing.Size(39, 13)
        Me.lblWorldName.TabIndex = 89
        Me.lblWorldName.Text = "Label6"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(16, 215)
        Me.Label46.Margin = New System.Windows.Forms.Padding(3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 13)
        Me.Label46.TabIndex = 88
        Me.Label46.Text = "World Name:"
        '
        'lblMaxUsers
        '
        Me.lblMaxUsers.AutoSize = True
        Me.lblMaxUsers.Location = New System.Drawing.Point(166, 272)
        Me.lblMaxUsers.Name = "lblMaxUsers"
        Me.lblMaxUsers.Size = New System.Drawing.Size(39, 13)
        Me.lblMaxUsers.TabIndex = 87
        Me.lblMaxUsers.Text = "Label6"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
