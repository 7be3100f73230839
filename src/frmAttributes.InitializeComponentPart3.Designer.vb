Partial Class frmAttributes
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.lblWaterB.AutoSize = True
        Me.lblWaterB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterB.Location = New System.Drawing.Point(519, 133)
        Me.lblWaterB.Margin = New System.Windows.Forms.Padding(6)
        Me.lblWaterB.Name = "lblWaterB"
        Me.lblWaterB.Size = New System.Drawing.Size(25, 13)
        Me.lblWaterB.TabIndex = 76
        Me.lblWaterB.Text = "000"
        'lblWaterG
        Me.lblWaterG.AutoSize = True
        Me.lblWaterG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterG.Location = New System.Drawing.Point(519, 114)
        Me.lblWaterG.Name = "lblWaterG"
        Me.lblWaterG.Size = New System.Drawing.Size(25, 13)
        Me.lblWaterG.TabIndex = 75
        Me.lblWaterG.Text = "000"
        'lblWaterR
        Me.lblWaterR.AutoSize = True
        Me.lblWaterR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterR.Location = New System.Drawing.Point(519, 95)
        Me.lblWaterR.Name = "lblWaterR"
        Me.lblWaterR.Size = New System.Drawing.Size(25, 13)
        Me.lblWaterR.TabIndex = 74
        Me.lblWaterR.Text = "000"
        'Label113
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(329, 114)
        Me.Label113.Margin = New System.Windows.Forms.Padding(3)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(34, 13)
        Me.Label113.TabIndex = 73
        Me.Label113.Text = "Color:"
        'Label109
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(6, 190)
        Me.Label109.Margin = New System.Windows.Forms.Padding(3)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(100, 13)
        Me.Label109.TabIndex = 71
        Me.Label109.Text = "Surface Movement:"
        'Label107
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(6, 171)
        Me.Label107.Margin = New System.Windows.Forms.Padding(3)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(92, 13)
        Me.Label107.TabIndex = 69
        Me.Label107.Text = "Wave Movement:"
        'Label105
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(6, 152)
        Me.Label105.Margin = New System.Windows.Forms.Padding(3)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(68, 13)
        Me.Label105.TabIndex = 67
        Me.Label105.Text = "Water Level:"
        'Label104
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(6, 133)
        Me.Label104.Margin = New System.Windows.Forms.Padding(3)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(46, 13)
        Me.Label104.TabIndex = 65
        Me.Label104.Text = "Opacity:"
        'lblWaterUnderTerrain
        Me.lblWaterUnderTerrain.AutoSize = True
        Me.lblWaterUnderTerrain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterUnderTerrain.Location = New System.Drawing.Point(195, 114)
        Me.lblWaterUnderTerrain.Name = "lblWaterUnderTerrain"
        Me.lblWaterUnderTerrain.Size = New System.Drawing.Size(39, 13)
        Me.lblWaterUnderTerrain.TabIndex = 64
        Me.lblWaterUnderTerrain.Text = "Label6"
        'Label102
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(6, 114)
        Me.Label102.Margin = New System.Windows.Forms.Padding(3)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(178, 13)
        Me.Label102.TabIndex = 63
        Me.Label102.Text = "Show Water Under Terrain enabled:"
        'lblWaterEnabled
        Me.lblWaterEnabled.AutoSize = True
        Me.lblWaterEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterEnabled.Location = New System.Drawing.Point(195, 95)
        Me.lblWaterEnabled.Name = "lblWaterEnabled"
        Me.lblWaterEnabled.Size = New System.Drawing.Size(39, 13)
        Me.lblWaterEnabled.TabIndex = 62
        Me.lblWaterEnabled.Text = "Label6"
        'Label100
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(6, 95)
        Me.Label100.Margin = New System.Windows.Forms.Padding(3)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(80, 13)
        Me.Label100.TabIndex = 61
        Me.Label100.Text = "Water enabled:"
        'txtWaterBottomMask
        Me.txtWaterBottomMask.BackColor = System.Drawing.Color.White
        Me.txtWaterBottomMask.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWaterBottomMask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaterBottomMask.ForeColor = System.Drawing.Color.Black
        Me.txtWaterBottomMask.Location = New System.Drawing.Point(198, 76)
        Me.txtWaterBottomMask.Name = "txtWaterBottomMask"
        Me.txtWaterBottomMask.ReadOnly = True
        Me.txtWaterBottomMask.Size = New System.Drawing.Size(457, 13)
        Me.txtWaterBottomMask.TabIndex = 60
        'Label96
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(6, 76)
        Me.Label96.Margin = New System.Windows.Forms.Padding(3)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(72, 13)
        Me.Label96.TabIndex = 59
        Me.Label96.Text = "Bottom Mask:"
        'txtWaterBottomTexture
        Me.txtWaterBottomTexture.BackColor = System.Drawing.Color.White
        Me.txtWaterBottomTexture.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWaterBottomTexture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaterBottomTexture.ForeColor = System.Drawing.Color.Black
        Me.txtWaterBottomTexture.Location = New System.Drawing.Point(198, 57)
        Me.txtWaterBottomTexture.Name = "txtWaterBottomTexture"
        Me.txtWaterBottomTexture.ReadOnly = True
        Me.txtWaterBottomTexture.Size = New System.Drawing.Size(457, 13)
        Me.txtWaterBottomTexture.TabIndex = 58
        'Label94
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(6, 57)
        Me.Label94.Margin = New System.Windows.Forms.Padding(3)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(82, 13)
        Me.Label94.TabIndex = 57
        Me.Label94.Text = "Bottom Texture:"
        'txtWaterTopMask
        Me.txtWaterTopMask.BackColor = System.Drawing.Color.White
        Me.txtWaterTopMask.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWaterTopMask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaterTopMask.ForeColor = System.Drawing.Color.Black
        Me.txtWaterTopMask.Location = New System.Drawing.Point(198, 38)
        Me.txtWaterTopMask.Name = "txtWaterTopMask"
        Me.txtWaterTopMask.ReadOnly = True
        Me.txtWaterTopMask.Size = New System.Drawing.Size(457, 13)
        Me.txtWaterTopMask.TabIndex = 56
        'Label92
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(6, 38)
        Me.Label92.Margin = New System.Windows.Forms.Padding(3)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(58, 13)
        Me.Label92.TabIndex = 55
        Me.Label92.Text = "Top Mask:"
        'txtWaterTopTexture
        Me.txtWaterTopTexture.BackColor = System.Drawing.Color.White
        Me.txtWaterTopTexture.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWaterTopTexture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaterTopTexture.ForeColor = System.Drawing.Color.Black
        Me.txtWaterTopTexture.Location = New System.Drawing.Point(198, 19)
        Me.txtWaterTopTexture.Name = "txtWaterTopTexture"
        Me.txtWaterTopTexture.ReadOnly = True
        Me.txtWaterTopTexture.Size = New System.Drawing.Size(457, 13)
        Me.txtWaterTopTexture.TabIndex = 54
        'Label90
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(6, 19)
        Me.Label90.Margin = New System.Windows.Forms.Padding(3)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(68, 13)
        Me.Label90.TabIndex = 53
        Me.Label90.Text = "Top Texture:"
        'lblWaterColor
        Me.lblWaterColor.BackColor = System.Drawing.Color.Wheat
        Me.lblWaterColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaterColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaterColor.Location = New System.Drawing.Point(546, 91)
        Me.lblWaterColor.Name = "lblWaterColor"
        Me.lblWaterColor.Size = New System.Drawing.Size(108, 59)
        Me.lblWaterColor.TabIndex = 156
        Me.lblWaterColor.Visible = False
        'Groupbox4
        Me.Groupbox4.Controls.Add(Me.txtAlternateColor)
        Me.Groupbox4.Controls.Add(Me.txtDirectLight)
        Me.Groupbox4.Controls.Add(Me.txtAmbiLight)
        Me.Groupbox4.Controls.Add(Me.lblFogColorB)
        Me.Groupbox4.Controls.Add(Me.lblFogColorG)
        Me.Groupbox4.Controls.Add(Me.lblFogColorR)
        Me.Groupbox4.Controls.Add(Me.lblLightSourceSize)
        Me.Groupbox4.Controls.Add(Me.lblLightPosZ)
        Me.Groupbox4.Controls.Add(Me.lblLightPosY)
        Me.Groupbox4.Controls.Add(Me.lblLightPosX)
        Me.Groupbox4.Controls.Add(Me.lblFogDistance)
        Me.Groupbox4.Controls.Add(Me.lblFogMin)
        Me.Groupbox4.Controls.Add(Me.Label86)
        Me.Groupbox4.Controls.Add(Me.Label87)
        Me.Groupbox4.Controls.Add(Me.Label88)
        Me.Groupbox4.Controls.Add(Me.Label82)
        Me.Groupbox4.Controls.Add(Me.Label84)
        Me.Groupbox4.Controls.Add(Me.Label85)
        Me.Groupbox4.Controls.Add(Me.Label76)
        Me.Groupbox4.Controls.Add(Me.Label78)
        Me.Groupbox4.Controls.Add(Me.Label80)
        Me.Groupbox4.Controls.Add(Me.Label75)
        Me.Groupbox4.Controls.Add(Me.Label74)
        Me.Groupbox4.Controls.Add(Me.Label73)
        Me.Groupbox4.Controls.Add(Me.lblAltSourceB)
        Me.Groupbox4.Controls.Add(Me.lblAltSourceG)
        Me.Groupbox4.Controls.Add(Me.lblAltSourceR)
        Me.Groupbox4.Controls.Add(Me.lblDirLightB)
        Me.Groupbox4.Controls.Add(Me.lblDirLightG)
        Me.Groupbox4.Controls.Add(Me.lblDirLightR)
        Me.Groupbox4.Controls.Add(Me.lblAmbientLightB)
        Me.Groupbox4.Controls.Add(Me.lblAmbientLightG)
        Me.Groupbox4.Controls.Add(Me.lblAmbientLightR)
        Me.Groupbox4.Controls.Add(Me.txtLightSourceMask)
        Me.Groupbox4.Controls.Add(Me.txtLightSourceTexture)
        Me.Groupbox4.Controls.Add(Me.Label101)
        Me.Groupbox4.Controls.Add(Me.lblLightAlternate)
        Me.Groupbox4.Controls.Add(Me.Label99)
        Me.Groupbox4.Controls.Add(Me.lblLightTextureGlow)
        Me.Groupbox4.Controls.Add(Me.Label97)
        Me.Groupbox4.Controls.Add(Me.lblLightInfront)
        Me.Groupbox4.Controls.Add(Me.Label95)
        Me.Groupbox4.Controls.Add(Me.Label93)
        Me.Groupbox4.Controls.Add(Me.Label91)
        Me.Groupbox4.Controls.Add(Me.Label89)
        Me.Groupbox4.Controls.Add(Me.Label)
        Me.Groupbox4.Controls.Add(Me.Lael)
        Me.Groupbox4.Controls.Add(Me.Label83)
        Me.Groupbox4.Controls.Add(Me.Label81)
        Me.Groupbox4.Controls.Add(Me.Label79)
        Me.Groupbox4.Controls.Add(Me.Label77)
        Me.Groupbox4.Controls.Add(Me.lblFogTintingEnabled)
        Me.Groupbox4.Controls.Add(Me.lblFogEnabled)
        Me.Groupbox4.Controls.Add(Me.Label57)
        Me.Groupbox4.Controls.Add(Me.Label69)
        Me.Groupbox4.Controls.Add(Me.Label71)
        Me.Groupbox4.Controls.Add(Me.Label72)
        Me.Groupbox4.Controls.Add(Me.txtFogColor)
        Me.Groupbox4.Controls.Add(Me.lblFogColor)
        Me.Groupbox4.Controls.Add(Me.lblAmbiLight)
        Me.Groupbox4.Controls.Add(Me.lblDirectLight)
        Me.Groupbox4.Controls.Add(Me.lblAlternateColor)
        Me.Groupbox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Groupbox4.Location = New System.Drawing.Point(19, 30)
        Me.Groupbox4.Name = "Groupbox4"
        Me.Groupbox4.Size = New System.Drawing.Size(687, 316)
        Me.Groupbox4.TabIndex = 1
        Me.Groupbox4.TabStop = False
        Me.Groupbox4.Text = "Lighting"
        'txtAlternateColor
        Me.txtAlternateColor.BackColor = System.Drawing.Color.White
        Me.txtAlternateColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAlternateColor.Location = New System.Drawing.Point(550, 247)
        Me.txtAlternateColor.Name = "txtAlternateColor"
        Me.txtAlternateColor.Size = New System.Drawing.Size(100, 51)
        Me.txtAlternateColor.TabIndex = 152
        'txtDirectLight
        Me.txtDirectLight.BackColor = System.Drawing.Color.White
        Me.txtDirectLight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDirectLight.Location = New System.Drawing.Point(550, 183)
        Me.txtDirectLight.Name = "txtDirectLight"
        Me.txtDirectLight.Size = New System.Drawing.Size(100, 51)
        Me.txtDirectLight.TabIndex = 151
        'txtAmbiLight
        Me.txtAmbiLight.BackColor = System.Drawing.Color.White
        Me.txtAmbiLight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAmbiLight.Location = New System.Drawing.Point(550, 120)
        Me.txtAmbiLight.Name = "txtAmbiLight"
        Me.txtAmbiLight.Size = New System.Drawing.Size(100, 51)
        Me.txtAmbiLight.TabIndex = 150
        'lblFogColorB
        Me.lblFogColorB.AutoSize = True
        Me.lblFogColorB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFogColorB.Location = New System.Drawing.Point(519, 95)
        Me.lblFogColorB.Margin = New System.Windows.Forms.Padding(6)
        Me.lblFogColorB.Name = "lblFogColorB"
        Me.lblFogColorB.Size = New System.Drawing.Size(25, 13)
        Me.lblFogColorB.TabIndex = 148
        Me.lblFogColorB.Text = "000"
        'lblFogColorG
        Me.lblFogColorG.AutoSize = True
        Me.lblFogColorG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFogColorG.Location = New System.Drawing.Point(519, 76)
        Me.lblFogColorG.Margin = New System.Windows.Forms.Padding(6)
        Me.lblFogColorG.Name = "lblFogColorG"
        Me.lblFogColorG.Size = New System.Drawing.Size(25, 13)
        Me.lblFogColorG.TabIndex = 147
        Me.lblFogColorG.Text = "000"
        'lblFogColorR
        Me.lblFogColorR.AutoSize = True
        Me.lblFogColorR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFogColorR.Location = New System.Drawing.Point(519, 57)
        Me.lblFogColorR.Margin = New System.Windows.Forms.Padding(6)
        Me.lblFogColorR.Name = "lblFogColorR"
        Me.lblFogColorR.Size = New System.Drawing.Size(25, 13)
        Me.lblFogColorR.TabIndex = 146
        Me.lblFogColorR.Text = "000"
        'lblLightSourceSize
        Me.lblLightSourceSize.BackColor = System.Drawing.Color.White
        Me.lblLightSourceSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLightSourceSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLightSourceSize.ForeColor = System.Drawing.Color.Black
        Me.lblLightSourceSize.Location = New System.Drawing.Point(198, 190)
        Me.lblLightSourceSize.Name = "lblLightSourceSize"
        Me.lblLightSourceSize.ReadOnly = True
        Me.lblLightSourceSize.Size = New System.Drawing.Size(102, 13)
        Me.lblLightSourceSize.TabIndex = 132
        Me.lblLightSourceSize.Text = "fffff"
        'lblLightPosZ
        Me.lblLightPosZ.BackColor = System.Drawing.Color.White
        Me.lblLightPosZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLightPosZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLightPosZ.ForeColor = System.Drawing.Color.Black
        Me.lblLightPosZ.Location = New System.Drawing.Point(198, 171)
        Me.lblLightPosZ.Name = "lblLightPosZ"
        Me.lblLightPosZ.ReadOnly = True
        Me.lblLightPosZ.Size = New System.Drawing.Size(102, 13)
        Me.lblLightPosZ.TabIndex = 131
        Me.lblLightPosZ.Text = "fffff"
        'lblLightPosY
        Me.lblLightPosY.BackColor = System.Drawing.Color.White
        Me.lblLightPosY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLightPosY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLightPosY.ForeColor = System.Drawing.Color.Black
        Me.lblLightPosY.Location = New System.Drawing.Point(198, 152)
        Me.lblLightPosY.Name = "lblLightPosY"
        Me.lblLightPosY.ReadOnly = True
        Me.lblLightPosY.Size = New System.Drawing.Size(102, 13)
        Me.lblLightPosY.TabIndex = 130
        Me.lblLightPosY.Text = "fffff"
        'lblLightPosX
        Me.lblLightPosX.BackColor = System.Drawing.Color.White
        Me.lblLightPosX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLightPosX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLightPosX.ForeColor = System.Drawing.Color.Black
        Me.lblLightPosX.Location = New System.Drawing.Point(198, 133)
        Me.lblLightPosX.Name = "lblLightPosX"
        Me.lblLightPosX.ReadOnly = True
        Me.lblLightPosX.Size = New System.Drawing.Size(102, 13)
        Me.lblLightPosX.TabIndex = 129
        Me.lblLightPosX.Text = "fffff"
        'lblFogDistance
        Me.lblFogDistance.BackColor = System.Drawing.Color.White
        Me.lblFogDistance.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblFogDistance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFogDistance.ForeColor = System.Drawing.Color.Black
        Me.lblFogDistance.Location = New System.Drawing.Point(198, 114)
        Me.lblFogDistance.Name = "lblFogDistance"
        Me.lblFogDistance.ReadOnly = True
        Me.lblFogDistance.Size = New System.Drawing.Size(102, 13)
        Me.lblFogDistance.TabIndex = 128
        Me.lblFogDistance.Text = "fffff"
        'lblFogMin
        Me.lblFogMin.BackColor = System.Drawing.Color.White
        Me.lblFogMin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblFogMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFogMin.ForeColor = System.Drawing.Color.Black
        Me.lblFogMin.Location = New System.Drawing.Point(198, 95)
        Me.lblFogMin.Name = "lblFogMin"
        Me.lblFogMin.ReadOnly = True
        Me.lblFogMin.Size = New System.Drawing.Size(102, 13)
        Me.lblFogMin.TabIndex = 127
        Me.lblFogMin.Text = "fffff"
        'Label86
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(477, 284)
        Me.Label86.Margin = New System.Windows.Forms.Padding(3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(28, 13)
        Me.Label86.TabIndex = 78
        Me.Label86.Text = "Blue"
        'Label87
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(477, 265)
        Me.Label87.Margin = New System.Windows.Forms.Padding(3)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(36, 13)
        Me.Label87.TabIndex = 77
        Me.Label87.Text = "Green"
        'Label88
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(477, 246)
        Me.Label88.Margin = New System.Windows.Forms.Padding(3)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(27, 13)
        Me.Label88.TabIndex = 76
        Me.Label88.Text = "Red"
        'Label82
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(477, 221)
        Me.Label82.Margin = New System.Windows.Forms.Padding(3)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(28, 13)
        Me.Label82.TabIndex = 75
        Me.Label82.Text = "Blue"
        'Label84
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(477, 202)
        Me.Label84.Margin = New System.Windows.Forms.Padding(3)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(36, 13)
        Me.Label84.TabIndex = 74
        Me.Label84.Text = "Green"
        'Label85
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(477, 183)
        Me.Label85.Margin = New System.Windows.Forms.Padding(3)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(27, 13)
        Me.Label85.TabIndex = 73
        Me.Label85.Text = "Red"
        'Label76
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(477, 158)
        Me.Label76.Margin = New System.Windows.Forms.Padding(3)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(28, 13)
        Me.Label76.TabIndex = 72
        Me.Label76.Text = "Blue"
        'Label78
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(477, 139)
        Me.Label78.Margin = New System.Windows.Forms.Padding(3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(36, 13)
        Me.Label78.TabIndex = 71
        Me.Label78.Text = "Green"
        'Label80
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(477, 120)
        Me.Label80.Margin = New System.Windows.Forms.Padding(3)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(27, 13)
        Me.Label80.TabIndex = 70
        Me.Label80.Text = "Red"
        'Label75
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(477, 95)
        Me.Label75.Margin = New System.Windows.Forms.Padding(3)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(28, 13)
        Me.Label75.TabIndex = 69
        Me.Label75.Text = "Blue"
        'Label74
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(477, 76)
        Me.Label74.Margin = New System.Windows.Forms.Padding(3)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(36, 13)
        Me.Label74.TabIndex = 68
        Me.Label74.Text = "Green"
        'Label73
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(477, 57)
        Me.Label73.Margin = New System.Windows.Forms.Padding(3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(27, 13)
        Me.Label73.TabIndex = 67
        Me.Label73.Text = "Red"
        'lblAltSourceB
        Me.lblAltSourceB.AutoSize = True
        Me.lblAltSourceB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltSourceB.Location = New System.Drawing.Point(519, 284)
        Me.lblAltSourceB.Name = "lblAltSourceB"
        Me.lblAltSourceB.Size = New System.Drawing.Size(25, 13)
        Me.lblAltSourceB.TabIndex = 62
        Me.lblAltSourceB.Text = "000"
        'lblAltSourceG
        Me.lblAltSourceG.AutoSize = True
        Me.lblAltSourceG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltSourceG.Location = New System.Drawing.Point(519, 265)
        Me.lblAltSourceG.Name = "lblAltSourceG"
        Me.lblAltSourceG.Size = New System.Drawing.Size(25, 13)
        Me.lblAltSourceG.TabIndex = 61
        Me.lblAltSourceG.Text = "000"
        'lblAltSourceR
        Me.lblAltSourceR.AutoSize = True
        Me.lblAltSourceR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltSourceR.Location = New System.Drawing.Point(519, 246)
        Me.lblAltSourceR.Margin = New System.Windows.Forms.Padding(6)
        Me.lblAltSourceR.Name = "lblAltSourceR"
        Me.lblAltSourceR.Size = New System.Drawing.Size(25, 13)
        Me.lblAltSourceR.TabIndex = 60
        Me.lblAltSourceR.Text = "000"
        'lblDirLightB
        Me.lblDirLightB.AutoSize = True
        Me.lblDirLightB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirLightB.Location = New System.Drawing.Point(519, 221)
        Me.lblDirLightB.Margin = New System.Windows.Forms.Padding(6)
        Me.lblDirLightB.Name = "lblDirLightB"
        Me.lblDirLightB.Size = New System.Drawing.Size(25, 13)
        Me.lblDirLightB.TabIndex = 59
        Me.lblDirLightB.Text = "000"
        'lblDirLightG
        Me.lblDirLightG.AutoSize = True
        Me.lblDirLightG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirLightG.Location = New System.Drawing.Point(519, 202)
        Me.lblDirLightG.Name = "lblDirLightG"
        Me.lblDirLightG.Size = New System.Drawing.Size(25, 13)
        Me.lblDirLightG.TabIndex = 58
        Me.lblDirLightG.Text = "000"
        'lblDirLightR
        Me.lblDirLightR.AutoSize = True
        Me.lblDirLightR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirLightR.Location = New System.Drawing.Point(519, 183)
        Me.lblDirLightR.Margin = New System.Windows.Forms.Padding(6)
        Me.lblDirLightR.Name = "lblDirLightR"
        Me.lblDirLightR.Size = New System.Drawing.Size(25, 13)
        Me.lblDirLightR.TabIndex = 57
        Me.lblDirLightR.Text = "000"
        'lblAmbientLightB
        Me.lblAmbientLightB.AutoSize = True
        Me.lblAmbientLightB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbientLightB.Location = New System.Drawing.Point(519, 158)
        Me.lblAmbientLightB.Margin = New System.Windows.Forms.Padding(6)
        Me.lblAmbientLightB.Name = "lblAmbientLightB"
        Me.lblAmbientLightB.Size = New System.Drawing.Size(25, 13)
        Me.lblAmbientLightB.TabIndex = 56
        Me.lblAmbientLightB.Text = "000"
        'lblAmbientLightG
        Me.lblAmbientLightG.AutoSize = True
        Me.lblAmbientLightG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbientLightG.Location = New System.Drawing.Point(519, 139)
        Me.lblAmbientLightG.Name = "lblAmbientLightG"
        Me.lblAmbientLightG.Size = New System.Drawing.Size(25, 13)
        Me.lblAmbientLightG.TabIndex = 55
        Me.lblAmbientLightG.Text = "000"
        'lblAmbientLightR
        Me.lblAmbientLightR.AutoSize = True
        Me.lblAmbientLightR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbientLightR.Location = New System.Drawing.Point(519, 120)
        Me.lblAmbientLightR.Margin = New System.Windows.Forms.Padding(6)
        Me.lblAmbientLightR.Name = "lblAmbientLightR"
        Me.lblAmbientLightR.Size = New System.Drawing.Size(25, 13)
        Me.lblAmbientLightR.TabIndex = 54
        Me.lblAmbientLightR.Text = "000"
        'txtLightSourceMask
        Me.txtLightSourceMask.BackColor = System.Drawing.Color.White
        Me.txtLightSourceMask.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLightSourceMask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLightSourceMask.ForeColor = System.Drawing.Color.Black
        Me.txtLightSourceMask.Location = New System.Drawing.Point(198, 38)
        Me.txtLightSourceMask.Name = "txtLightSourceMask"
        Me.txtLightSourceMask.ReadOnly = True
        Me.txtLightSourceMask.Size = New System.Drawing.Size(457, 13)
        Me.txtLightSourceMask.TabIndex = 53
        'txtLightSourceTexture
        Me.txtLightSourceTexture.BackColor = System.Drawing.Color.White
        Me.txtLightSourceTexture.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLightSourceTexture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLightSourceTexture.ForeColor = System.Drawing.Color.Black
        Me.txtLightSourceTexture.Location = New System.Drawing.Point(198, 19)
        Me.txtLightSourceTexture.Name = "txtLightSourceTexture"
        Me.txtLightSourceTexture.ReadOnly = True
        Me.txtLightSourceTexture.Size = New System.Drawing.Size(457, 13)
        Me.txtLightSourceTexture.TabIndex = 52
        'Label101
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(329, 265)
        Me.Label101.Margin = New System.Windows.Forms.Padding(3)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(133, 13)
        Me.Label101.TabIndex = 48
        Me.Label101.Text = "Sun/Moon Alternate Color:"
        'lblLightAlternate
        Me.lblLightAlternate.AutoSize = True
        Me.lblLightAlternate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLightAlternate.Location = New System.Drawing.Point(195, 247)
        Me.lblLightAlternate.Name = "lblLightAlternate"
        Me.lblLightAlternate.Size = New System.Drawing.Size(39, 13)
        Me.lblLightAlternate.TabIndex = 47
        Me.lblLightAlternate.Text = "Label6"
        'Label99
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(6, 247)
        Me.Label99.Margin = New System.Windows.Forms.Padding(3)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(155, 13)
        Me.Label99.TabIndex = 46
        Me.Label99.Text = "Use Sun/Moon Alternate Color:"
        'lblLightTextureGlow
        Me.lblLightTextureGlow.AutoSize = True
        Me.lblLightTextureGlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLightTextureGlow.Location = New System.Drawing.Point(195, 228)
        Me.lblLightTextureGlow.Name = "lblLightTextureGlow"
        Me.lblLightTextureGlow.Size = New System.Drawing.Size(39, 13)
        Me.lblLightTextureGlow.TabIndex = 45
        Me.lblLightTextureGlow.Text = "Label6"
        'Label97
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(6, 228)
        Me.Label97.Margin = New System.Windows.Forms.Padding(3)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(168, 13)
        Me.Label97.TabIndex = 44
        Me.Label97.Text = "Sun/Moon Texture Glow enabled:"
        'lblLightInfront
        Me.lblLightInfront.AutoSize = True
        Me.lblLightInfront.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLightInfront.Location = New System.Drawing.Point(195, 209)
        Me.lblLightInfront.Name = "lblLightInfront"
        Me.lblLightInfront.Size = New System.Drawing.Size(39, 13)
        Me.lblLightInfront.TabIndex = 43
        Me.lblLightInfront.Text = "Label6"
        'Label95
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(6, 209)
        Me.Label95.Margin = New System.Windows.Forms.Padding(3)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(170, 13)
        Me.Label95.TabIndex = 42
        Me.Label95.Text = "Draw Sun/Moon in front of clouds:"
        'Label93
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(6, 190)
        Me.Label93.Margin = New System.Windows.Forms.Padding(3)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(84, 13)
        Me.Label93.TabIndex = 40
        Me.Label93.Text = "Sun/Moon Size:"
        'Label91
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(6, 38)
        Me.Label91.Margin = New System.Windows.Forms.Padding(3)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(87, 13)
        Me.Label91.TabIndex = 38
        Me.Label91.Text = "Sun/Moon Mask"
        'Label89
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(6, 19)
        Me.Label89.Margin = New System.Windows.Forms.Padding(3)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(97, 13)
        Me.Label89.TabIndex = 36
        Me.Label89.Text = "Sun/Moon Texture"
        'Label
        Me.Label.AutoSize = True
        Me.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label.Location = New System.Drawing.Point(6, 171)
        Me.Label.Margin = New System.Windows.Forms.Padding(3)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(138, 13)
        Me.Label.TabIndex = 34
        Me.Label.Text = "Sun/Moon Position Z (N-S):"
        'Lael
        Me.Lael.AutoSize = True
        Me.Lael.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lael.Location = New System.Drawing.Point(6, 152)
        Me.Lael.Margin = New System.Windows.Forms.Padding(3)
        Me.Lael.Name = "Lael"
        Me.Lael.Size = New System.Drawing.Size(165, 13)
        Me.Lael.TabIndex = 32
        Me.Lael.Text = "Sun/Moon Position Y (Up-Down):"
        'Label83
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(6, 133)
        Me.Label83.Margin = New System.Windows.Forms.Padding(3)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(141, 13)
        Me.Label83.TabIndex = 30
        Me.Label83.Text = "Sun/Moon Position X (W-E):"
        'Label81
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(329, 202)
        Me.Label81.Margin = New System.Windows.Forms.Padding(3)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(137, 13)
        Me.Label81.TabIndex = 28
        Me.Label81.Text = "Sun Ray Color (Directional):"
        'Label79
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(329, 139)
        Me.Label79.Margin = New System.Windows.Forms.Padding(3)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(115, 13)
        Me.Label79.TabIndex = 26
        Me.Label79.Text = "Shade Color (Ambient):"
        'Label77
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(6, 114)
        Me.Label77.Margin = New System.Windows.Forms.Padding(3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(124, 13)
        Me.Label77.TabIndex = 24
        Me.Label77.Text = "Max View/Fog Distance:"
        'lblFogTintingEnabled
        Me.lblFogTintingEnabled.AutoSize = True
        Me.lblFogTintingEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFogTintingEnabled.Location = New System.Drawing.Point(195, 76)
        Me.lblFogTintingEnabled.Name = "lblFogTintingEnabled"
        Me.lblFogTintingEnabled.Size = New System.Drawing.Size(39, 13)
        Me.lblFogTintingEnabled.TabIndex = 22
        Me.lblFogTintingEnabled.Text = "Label6"
        'lblFogEnabled
        Me.lblFogEnabled.AutoSize = True
        Me.lblFogEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFogEnabled.Location = New System.Drawing.Point(195, 57)
        Me.lblFogEnabled.Name = "lblFogEnabled"
        Me.lblFogEnabled.Size = New System.Drawing.Size(39, 13)
        Me.lblFogEnabled.TabIndex = 21
        Me.lblFogEnabled.Text = "Label6"
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(6, 95)
        Me.Label57.Margin = New System.Windows.Forms.Padding(3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(72, 13)
        Me.Label57.TabIndex = 8
        Me.Label57.Text = "Fog Minimum:"
        'Label69
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(329, 76)
        Me.Label69.Margin = New System.Windows.Forms.Padding(3)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(55, 13)
        Me.Label69.TabIndex = 6
        Me.Label69.Text = "Fog Color:"
        'Label71
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(6, 76)
        Me.Label71.Margin = New System.Windows.Forms.Padding(3)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(104, 13)
        Me.Label71.TabIndex = 4
        Me.Label71.Text = "Fog Tinting enabled:"
        'Label72
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(6, 57)
        Me.Label72.Margin = New System.Windows.Forms.Padding(3)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(69, 13)
        Me.Label72.TabIndex = 2
        Me.Label72.Text = "Fog enabled:"
        'txtFogColor
        Me.txtFogColor.BackColor = System.Drawing.Color.White
        Me.txtFogColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFogColor.Location = New System.Drawing.Point(550, 57)
        Me.txtFogColor.Name = "txtFogColor"
        Me.txtFogColor.Size = New System.Drawing.Size(100, 51)
        Me.txtFogColor.TabIndex = 145
        'lblFogColor
        Me.lblFogColor.BackColor = System.Drawing.Color.Wheat
        Me.lblFogColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFogColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFogColor.Location = New System.Drawing.Point(546, 53)
        Me.lblFogColor.Name = "lblFogColor"
        Me.lblFogColor.Size = New System.Drawing.Size(108, 59)
        Me.lblFogColor.TabIndex = 149
        Me.lblFogColor.Visible = False
        'lblAmbiLight
        Me.lblAmbiLight.BackColor = System.Drawing.Color.Wheat
        Me.lblAmbiLight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAmbiLight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbiLight.Location = New System.Drawing.Point(546, 116)
        Me.lblAmbiLight.Name = "lblAmbiLight"
        Me.lblAmbiLight.Size = New System.Drawing.Size(108, 59)
        Me.lblAmbiLight.TabIndex = 153
        Me.lblAmbiLight.Visible = False
        'lblDirectLight
        Me.lblDirectLight.BackColor = System.Drawing.Color.Wheat
        Me.lblDirectLight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDirectLight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirectLight.Location = New System.Drawing.Point(546, 179)
        Me.lblDirectLight.Name = "lblDirectLight"
        Me.lblDirectLight.Size = New System.Drawing.Size(108, 59)
        Me.lblDirectLight.TabIndex = 154
        Me.lblDirectLight.Visible = False
        'lblAlternateColor
        Me.lblAlternateColor.BackColor = System.Drawing.Color.Wheat
        Me.lblAlternateColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlternateColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlternateColor.Location = New System.Drawing.Point(546, 243)
        Me.lblAlternateColor.Name = "lblAlternateColor"
        Me.lblAlternateColor.Size = New System.Drawing.Size(108, 59)
        Me.lblAlternateColor.TabIndex = 155
        Me.lblAlternateColor.Visible = False
        'TabPage7
        Me.TabPage7.Controls.Add(Me.GroupBox18)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(727, 576)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Ocean Shader"
        Me.TabPage7.UseVisualStyleBackColor = True
        'GroupBox18
        Me.GroupBox18.Controls.Add(Me.GroupBox21)
        Me.GroupBox18.Controls.Add(Me.lblGridscale)
        Me.GroupBox18.Controls.Add(Me.GroupBox19)
        Me.GroupBox18.Controls.Add(Me.Label197)
        Me.GroupBox18.Controls.Add(Me.GroupBox20)
        Me.GroupBox18.Controls.Add(Me.lblReflectionHilight)
        Me.GroupBox18.Controls.Add(Me.Label186)
        Me.GroupBox18.Controls.Add(Me.txtUnderwaterTint)
        Me.GroupBox18.Controls.Add(Me.Label217)
        Me.GroupBox18.Controls.Add(Me.lblUnderwaterTint)
        Me.GroupBox18.Controls.Add(Me.txtSurfaceColor)
        Me.GroupBox18.Controls.Add(Me.Label198)
        Me.GroupBox18.Controls.Add(Me.lblOceanEnabled)
        Me.GroupBox18.Controls.Add(Me.Label184)
        Me.GroupBox18.Controls.Add(Me.lblSurfaceColor)
        Me.GroupBox18.Enabled = False
        Me.GroupBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(19, 30)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(687, 471)
        Me.GroupBox18.TabIndex = 81
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Ocean Shader Options"
        'GroupBox21
        Me.GroupBox21.Controls.Add(Me.GroupBox26)
        Me.GroupBox21.Controls.Add(Me.GroupBox25)
        Me.GroupBox21.Controls.Add(Me.GroupBox24)
        Me.GroupBox21.Controls.Add(Me.GroupBox23)
        Me.GroupBox21.Controls.Add(Me.GroupBox22)
        Me.GroupBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox21.Location = New System.Drawing.Point(6, 225)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(675, 236)
        Me.GroupBox21.TabIndex = 177
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Waveforms"
        'GroupBox26
        Me.GroupBox26.Controls.Add(Me.lblWaveZ4)
        Me.GroupBox26.Controls.Add(Me.lblWaveX4)
        Me.GroupBox26.Controls.Add(Me.lblWaveHeight4)
        Me.GroupBox26.Controls.Add(Me.lblWaveSpeed4)
        Me.GroupBox26.Controls.Add(Me.Label252)
        Me.GroupBox26.Controls.Add(Me.Label253)
        Me.GroupBox26.Controls.Add(Me.Label254)
        Me.GroupBox26.Controls.Add(Me.Label255)
        Me.GroupBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox26.Location = New System.Drawing.Point(355, 157)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(314, 64)
        Me.GroupBox26.TabIndex = 173
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Wave 4"
        'lblWaveZ4
        Me.lblWaveZ4.BackColor = System.Drawing.Color.White
        Me.lblWaveZ4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveZ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveZ4.ForeColor = System.Drawing.Color.Black
        Me.lblWaveZ4.Location = New System.Drawing.Point(213, 38)
        Me.lblWaveZ4.Name = "lblWaveZ4"
        Me.lblWaveZ4.ReadOnly = True
        Me.lblWaveZ4.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveZ4.TabIndex = 168
        Me.lblWaveZ4.Text = "0"
        'lblWaveX4
        Me.lblWaveX4.BackColor = System.Drawing.Color.White
        Me.lblWaveX4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveX4.ForeColor = System.Drawing.Color.Black
        Me.lblWaveX4.Location = New System.Drawing.Point(213, 19)
        Me.lblWaveX4.Name = "lblWaveX4"
        Me.lblWaveX4.ReadOnly = True
        Me.lblWaveX4.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveX4.TabIndex = 167
        Me.lblWaveX4.Text = "0"
        'lblWaveHeight4
        Me.lblWaveHeight4.BackColor = System.Drawing.Color.White
        Me.lblWaveHeight4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveHeight4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveHeight4.ForeColor = System.Drawing.Color.Black
        Me.lblWaveHeight4.Location = New System.Drawing.Point(74, 38)
        Me.lblWaveHeight4.Name = "lblWaveHeight4"
        Me.lblWaveHeight4.ReadOnly = True
        Me.lblWaveHeight4.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveHeight4.TabIndex = 166
        Me.lblWaveHeight4.Text = "0"
        'lblWaveSpeed4
        Me.lblWaveSpeed4.BackColor = System.Drawing.Color.White
        Me.lblWaveSpeed4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveSpeed4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveSpeed4.ForeColor = System.Drawing.Color.Black
        Me.lblWaveSpeed4.Location = New System.Drawing.Point(74, 19)
        Me.lblWaveSpeed4.Name = "lblWaveSpeed4"
        Me.lblWaveSpeed4.ReadOnly = True
        Me.lblWaveSpeed4.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveSpeed4.TabIndex = 165
        Me.lblWaveSpeed4.Text = "0"
        'Label252
        Me.Label252.AutoSize = True
        Me.Label252.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label252.Location = New System.Drawing.Point(145, 38)
        Me.Label252.Margin = New System.Windows.Forms.Padding(3)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(62, 13)
        Me.Label252.TabIndex = 164
        Me.Label252.Text = "Direction Z:"
        'Label253
        Me.Label253.AutoSize = True
        Me.Label253.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label253.Location = New System.Drawing.Point(145, 19)
        Me.Label253.Margin = New System.Windows.Forms.Padding(3)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(62, 13)
        Me.Label253.TabIndex = 163
        Me.Label253.Text = "Direction X:"
        'Label254
        Me.Label254.AutoSize = True
        Me.Label254.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label254.Location = New System.Drawing.Point(6, 38)
        Me.Label254.Margin = New System.Windows.Forms.Padding(3)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(41, 13)
        Me.Label254.TabIndex = 162
        Me.Label254.Text = "Height:"
        'Label255
        Me.Label255.AutoSize = True
        Me.Label255.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label255.Location = New System.Drawing.Point(6, 19)
        Me.Label255.Margin = New System.Windows.Forms.Padding(3)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(41, 13)
        Me.Label255.TabIndex = 161
        Me.Label255.Text = "Speed:"
        'GroupBox25
        Me.GroupBox25.Controls.Add(Me.lblWaveZ3)
        Me.GroupBox25.Controls.Add(Me.lblWaveX3)
        Me.GroupBox25.Controls.Add(Me.lblWaveHeight3)
        Me.GroupBox25.Controls.Add(Me.lblWaveSpeed3)
        Me.GroupBox25.Controls.Add(Me.Label248)
        Me.GroupBox25.Controls.Add(Me.Label249)
        Me.GroupBox25.Controls.Add(Me.Label250)
        Me.GroupBox25.Controls.Add(Me.Label251)
        Me.GroupBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox25.Location = New System.Drawing.Point(6, 157)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(314, 64)
        Me.GroupBox25.TabIndex = 172
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Wave 3"
        'lblWaveZ3
        Me.lblWaveZ3.BackColor = System.Drawing.Color.White
        Me.lblWaveZ3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveZ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveZ3.ForeColor = System.Drawing.Color.Black
        Me.lblWaveZ3.Location = New System.Drawing.Point(213, 38)
        Me.lblWaveZ3.Name = "lblWaveZ3"
        Me.lblWaveZ3.ReadOnly = True
        Me.lblWaveZ3.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveZ3.TabIndex = 168
        Me.lblWaveZ3.Text = "0"
        'lblWaveX3
        Me.lblWaveX3.BackColor = System.Drawing.Color.White
        Me.lblWaveX3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveX3.ForeColor = System.Drawing.Color.Black
        Me.lblWaveX3.Location = New System.Drawing.Point(213, 19)
        Me.lblWaveX3.Name = "lblWaveX3"
        Me.lblWaveX3.ReadOnly = True
        Me.lblWaveX3.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveX3.TabIndex = 167
        Me.lblWaveX3.Text = "0"
        'lblWaveHeight3
        Me.lblWaveHeight3.BackColor = System.Drawing.Color.White
        Me.lblWaveHeight3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveHeight3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveHeight3.ForeColor = System.Drawing.Color.Black
        Me.lblWaveHeight3.Location = New System.Drawing.Point(74, 38)
        Me.lblWaveHeight3.Name = "lblWaveHeight3"
        Me.lblWaveHeight3.ReadOnly = True
        Me.lblWaveHeight3.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveHeight3.TabIndex = 166
        Me.lblWaveHeight3.Text = "0"
        'lblWaveSpeed3
        Me.lblWaveSpeed3.BackColor = System.Drawing.Color.White
        Me.lblWaveSpeed3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveSpeed3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveSpeed3.ForeColor = System.Drawing.Color.Black
        Me.lblWaveSpeed3.Location = New System.Drawing.Point(74, 19)
        Me.lblWaveSpeed3.Name = "lblWaveSpeed3"
        Me.lblWaveSpeed3.ReadOnly = True
        Me.lblWaveSpeed3.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveSpeed3.TabIndex = 165
        Me.lblWaveSpeed3.Text = "0"
        'Label248
        Me.Label248.AutoSize = True
        Me.Label248.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label248.Location = New System.Drawing.Point(145, 38)
        Me.Label248.Margin = New System.Windows.Forms.Padding(3)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(62, 13)
        Me.Label248.TabIndex = 164
        Me.Label248.Text = "Direction Z:"
        'Label249
        Me.Label249.AutoSize = True
        Me.Label249.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label249.Location = New System.Drawing.Point(145, 19)
        Me.Label249.Margin = New System.Windows.Forms.Padding(3)
        Me.Label249.Name = "Label249"
    End Sub
End Class
