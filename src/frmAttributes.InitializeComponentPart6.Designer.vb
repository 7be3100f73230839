Partial Class frmAttributes
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.Label212.TabIndex = 151
        Me.Label212.Text = "Red"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.Location = New System.Drawing.Point(483, 35)
        Me.Label213.Margin = New System.Windows.Forms.Padding(3)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(36, 13)
        Me.Label213.TabIndex = 152
        Me.Label213.Text = "Green"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txtChanName2)
        Me.GroupBox14.Controls.Add(Me.Label194)
        Me.GroupBox14.Controls.Add(Me.lblChanColorB2)
        Me.GroupBox14.Controls.Add(Me.txtChanColor2)
        Me.GroupBox14.Controls.Add(Me.lblChanColorG2)
        Me.GroupBox14.Controls.Add(Me.lblChanColor2)
        Me.GroupBox14.Controls.Add(Me.lblChanColorR2)
        Me.GroupBox14.Controls.Add(Me.Label200)
        Me.GroupBox14.Controls.Add(Me.Label201)
        Me.GroupBox14.Controls.Add(Me.Label202)
        Me.GroupBox14.Controls.Add(Me.Label203)
        Me.GroupBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(6, 101)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(675, 80)
        Me.GroupBox14.TabIndex = 4
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Channel 2"
        '
        'txtChanName2
        '
        Me.txtChanName2.BackColor = System.Drawing.Color.White
        Me.txtChanName2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtChanName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChanName2.ForeColor = System.Drawing.Color.Black
        Me.txtChanName2.Location = New System.Drawing.Point(92, 35)
        Me.txtChanName2.MaxLength = 16
        Me.txtChanName2.Name = "txtChanName2"
        Me.txtChanName2.ReadOnly = True
        Me.txtChanName2.Size = New System.Drawing.Size(219, 13)
        Me.txtChanName2.TabIndex = 159
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(6, 35)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(80, 13)
        Me.Label194.TabIndex = 0
        Me.Label194.Text = "Channel Name:"
        '
        'lblChanColorB2
        '
        Me.lblChanColorB2.AutoSize = True
        Me.lblChanColorB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorB2.Location = New System.Drawing.Point(525, 54)
        Me.lblChanColorB2.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorB2.Name = "lblChanColorB2"
        Me.lblChanColorB2.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorB2.TabIndex = 157
        Me.lblChanColorB2.Text = "000"
        '
        'txtChanColor2
        '
        Me.txtChanColor2.BackColor = System.Drawing.Color.White
        Me.txtChanColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChanColor2.Location = New System.Drawing.Point(556, 16)
        Me.txtChanColor2.Name = "txtChanColor2"
        Me.txtChanColor2.Size = New System.Drawing.Size(100, 51)
        Me.txtChanColor2.TabIndex = 154
        '
        'lblChanColorG2
        '
        Me.lblChanColorG2.AutoSize = True
        Me.lblChanColorG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorG2.Location = New System.Drawing.Point(525, 35)
        Me.lblChanColorG2.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorG2.Name = "lblChanColorG2"
        Me.lblChanColorG2.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorG2.TabIndex = 156
        Me.lblChanColorG2.Text = "000"
        '
        'lblChanColor2
        '
        Me.lblChanColor2.BackColor = System.Drawing.Color.Wheat
        Me.lblChanColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChanColor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColor2.Location = New System.Drawing.Point(552, 12)
        Me.lblChanColor2.Name = "lblChanColor2"
        Me.lblChanColor2.Size = New System.Drawing.Size(108, 59)
        Me.lblChanColor2.TabIndex = 158
        Me.lblChanColor2.Visible = False
        '
        'lblChanColorR2
        '
        Me.lblChanColorR2.AutoSize = True
        Me.lblChanColorR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorR2.Location = New System.Drawing.Point(525, 16)
        Me.lblChanColorR2.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorR2.Name = "lblChanColorR2"
        Me.lblChanColorR2.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorR2.TabIndex = 155
        Me.lblChanColorR2.Text = "000"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.Location = New System.Drawing.Point(377, 35)
        Me.Label200.Margin = New System.Windows.Forms.Padding(3)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(76, 13)
        Me.Label200.TabIndex = 150
        Me.Label200.Text = "Channel Color:"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.Location = New System.Drawing.Point(483, 54)
        Me.Label201.Margin = New System.Windows.Forms.Padding(3)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(28, 13)
        Me.Label201.TabIndex = 153
        Me.Label201.Text = "Blue"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.Location = New System.Drawing.Point(483, 16)
        Me.Label202.Margin = New System.Windows.Forms.Padding(3)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(27, 13)
        Me.Label202.TabIndex = 151
        Me.Label202.Text = "Red"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.Location = New System.Drawing.Point(483, 35)
        Me.Label203.Margin = New System.Windows.Forms.Padding(3)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(36, 13)
        Me.Label203.TabIndex = 152
        Me.Label203.Text = "Green"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.txtChanName1)
        Me.GroupBox13.Controls.Add(Me.Label193)
        Me.GroupBox13.Controls.Add(Me.lblChanColorB1)
        Me.GroupBox13.Controls.Add(Me.txtChanColor1)
        Me.GroupBox13.Controls.Add(Me.lblChanColorG1)
        Me.GroupBox13.Controls.Add(Me.lblChanColor1)
        Me.GroupBox13.Controls.Add(Me.lblChanColorR1)
        Me.GroupBox13.Controls.Add(Me.Label190)
        Me.GroupBox13.Controls.Add(Me.Label187)
        Me.GroupBox13.Controls.Add(Me.Label189)
        Me.GroupBox13.Controls.Add(Me.Label188)
        Me.GroupBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(675, 80)
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Channel 1"
        '
        'txtChanName1
        '
        Me.txtChanName1.BackColor = System.Drawing.Color.White
        Me.txtChanName1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtChanName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChanName1.ForeColor = System.Drawing.Color.Black
        Me.txtChanName1.Location = New System.Drawing.Point(92, 35)
        Me.txtChanName1.MaxLength = 16
        Me.txtChanName1.Name = "txtChanName1"
        Me.txtChanName1.ReadOnly = True
        Me.txtChanName1.Size = New System.Drawing.Size(219, 13)
        Me.txtChanName1.TabIndex = 159
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(6, 35)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(80, 13)
        Me.Label193.TabIndex = 0
        Me.Label193.Text = "Channel Name:"
        '
        'lblChanColorB1
        '
        Me.lblChanColorB1.AutoSize = True
        Me.lblChanColorB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorB1.Location = New System.Drawing.Point(525, 54)
        Me.lblChanColorB1.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorB1.Name = "lblChanColorB1"
        Me.lblChanColorB1.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorB1.TabIndex = 157
        Me.lblChanColorB1.Text = "000"
        '
        'txtChanColor1
        '
        Me.txtChanColor1.BackColor = System.Drawing.Color.White
        Me.txtChanColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChanColor1.Location = New System.Drawing.Point(556, 16)
        Me.txtChanColor1.Name = "txtChanColor1"
        Me.txtChanColor1.Size = New System.Drawing.Size(100, 51)
        Me.txtChanColor1.TabIndex = 154
        '
        'lblChanColorG1
        '
        Me.lblChanColorG1.AutoSize = True
        Me.lblChanColorG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorG1.Location = New System.Drawing.Point(525, 35)
        Me.lblChanColorG1.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorG1.Name = "lblChanColorG1"
        Me.lblChanColorG1.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorG1.TabIndex = 156
        Me.lblChanColorG1.Text = "000"
        '
        'lblChanColor1
        '
        Me.lblChanColor1.BackColor = System.Drawing.Color.Wheat
        Me.lblChanColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChanColor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColor1.Location = New System.Drawing.Point(552, 12)
        Me.lblChanColor1.Name = "lblChanColor1"
        Me.lblChanColor1.Size = New System.Drawing.Size(108, 59)
        Me.lblChanColor1.TabIndex = 158
        Me.lblChanColor1.Visible = False
        '
        'lblChanColorR1
        '
        Me.lblChanColorR1.AutoSize = True
        Me.lblChanColorR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorR1.Location = New System.Drawing.Point(525, 16)
        Me.lblChanColorR1.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorR1.Name = "lblChanColorR1"
        Me.lblChanColorR1.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorR1.TabIndex = 155
        Me.lblChanColorR1.Text = "000"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(377, 35)
        Me.Label190.Margin = New System.Windows.Forms.Padding(3)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(76, 13)
        Me.Label190.TabIndex = 150
        Me.Label190.Text = "Channel Color:"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.Location = New System.Drawing.Point(483, 54)
        Me.Label187.Margin = New System.Windows.Forms.Padding(3)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(28, 13)
        Me.Label187.TabIndex = 153
        Me.Label187.Text = "Blue"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.Location = New System.Drawing.Point(483, 16)
        Me.Label189.Margin = New System.Windows.Forms.Padding(3)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(27, 13)
        Me.Label189.TabIndex = 151
        Me.Label189.Text = "Red"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(483, 35)
        Me.Label188.Margin = New System.Windows.Forms.Padding(3)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(36, 13)
        Me.Label188.TabIndex = 152
        Me.Label188.Text = "Green"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.txtVOIPPort)
        Me.GroupBox11.Controls.Add(Me.txtVOIPHost)
        Me.GroupBox11.Controls.Add(Me.Label183)
        Me.GroupBox11.Controls.Add(Me.Label181)
        Me.GroupBox11.Controls.Add(Me.lblVOIPconference)
        Me.GroupBox11.Controls.Add(Me.Label50)
        Me.GroupBox11.Controls.Add(Me.lblVOIPmoderated)
        Me.GroupBox11.Controls.Add(Me.Label49)
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(19, 475)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(687, 95)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Voice Chat"
        '
        'txtVOIPPort
        '
        Me.txtVOIPPort.BackColor = System.Drawing.Color.White
        Me.txtVOIPPort.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVOIPPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVOIPPort.ForeColor = System.Drawing.Color.Black
        Me.txtVOIPPort.Location = New System.Drawing.Point(169, 76)
        Me.txtVOIPPort.Name = "txtVOIPPort"
        Me.txtVOIPPort.ReadOnly = True
        Me.txtVOIPPort.Size = New System.Drawing.Size(241, 13)
        Me.txtVOIPPort.TabIndex = 122
        '
        'txtVOIPHost
        '
        Me.txtVOIPHost.BackColor = System.Drawing.Color.White
        Me.txtVOIPHost.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVOIPHost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVOIPHost.ForeColor = System.Drawing.Color.Black
        Me.txtVOIPHost.Location = New System.Drawing.Point(169, 57)
        Me.txtVOIPHost.Name = "txtVOIPHost"
        Me.txtVOIPHost.ReadOnly = True
        Me.txtVOIPHost.Size = New System.Drawing.Size(241, 13)
        Me.txtVOIPHost.TabIndex = 121
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(6, 76)
        Me.Label183.Margin = New System.Windows.Forms.Padding(3)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(78, 13)
        Me.Label183.TabIndex = 120
        Me.Label183.Text = "VOIPCast Port:"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(6, 57)
        Me.Label181.Margin = New System.Windows.Forms.Padding(3)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(81, 13)
        Me.Label181.TabIndex = 119
        Me.Label181.Text = "VOIPCast Host:"
        '
        'lblVOIPconference
        '
        Me.lblVOIPconference.AutoSize = True
        Me.lblVOIPconference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVOIPconference.Location = New System.Drawing.Point(166, 19)
        Me.lblVOIPconference.Name = "lblVOIPconference"
        Me.lblVOIPconference.Size = New System.Drawing.Size(39, 13)
        Me.lblVOIPconference.TabIndex = 118
        Me.lblVOIPconference.Text = "Label6"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(6, 19)
        Me.Label50.Margin = New System.Windows.Forms.Padding(3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(92, 13)
        Me.Label50.TabIndex = 117
        Me.Label50.Text = "VOIP conference:"
        '
        'lblVOIPmoderated
        '
        Me.lblVOIPmoderated.AutoSize = True
        Me.lblVOIPmoderated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVOIPmoderated.Location = New System.Drawing.Point(166, 38)
        Me.lblVOIPmoderated.Name = "lblVOIPmoderated"
        Me.lblVOIPmoderated.Size = New System.Drawing.Size(39, 13)
        Me.lblVOIPmoderated.TabIndex = 116
        Me.lblVOIPmoderated.Text = "Label6"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(6, 38)
        Me.Label49.Margin = New System.Windows.Forms.Padding(3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(112, 13)
        Me.Label49.TabIndex = 115
        Me.Label49.Text = "VOIP moderated chat:"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.lblUniObjectRefresh)
        Me.TabPage5.Controls.Add(Me.lblUniBetaWorldBuild)
        Me.TabPage5.Controls.Add(Me.lblUniLatestWorldBuild)
        Me.TabPage5.Controls.Add(Me.lblUniMinWorldBuild)
        Me.TabPage5.Controls.Add(Me.lblUniBetaBrowser)
        Me.TabPage5.Controls.Add(Me.lblUniLatestBrowser)
        Me.TabPage5.Controls.Add(Me.lblUniMinBrowser)
        Me.TabPage5.Controls.Add(Me.lblUniName)
        Me.TabPage5.Controls.Add(Me.txtUniNotepad)
        Me.TabPage5.Controls.Add(Me.Label180)
        Me.TabPage5.Controls.Add(Me.txtUniCavPath2)
        Me.TabPage5.Controls.Add(Me.Label179)
        Me.TabPage5.Controls.Add(Me.txtUniCavPath)
        Me.TabPage5.Controls.Add(Me.Label178)
        Me.TabPage5.Controls.Add(Me.txtUniSearchTab)
        Me.TabPage5.Controls.Add(Me.Label166)
        Me.TabPage5.Controls.Add(Me.lblUniUserList)
        Me.TabPage5.Controls.Add(Me.Label177)
        Me.TabPage5.Controls.Add(Me.Label176)
        Me.TabPage5.Controls.Add(Me.lblUniCitChangesAllowed)
        Me.TabPage5.Controls.Add(Me.Label174)
        Me.TabPage5.Controls.Add(Me.Label170)
        Me.TabPage5.Controls.Add(Me.lblUniAllowBotsCAV)
        Me.TabPage5.Controls.Add(Me.Label172)
        Me.TabPage5.Controls.Add(Me.lblUniAllowTouristCAV)
        Me.TabPage5.Controls.Add(Me.Label168)
        Me.TabPage5.Controls.Add(Me.lblUniAllowTourist)
        Me.TabPage5.Controls.Add(Me.lblUniA)
        Me.TabPage5.Controls.Add(Me.txtUniDefaultWorld)
        Me.TabPage5.Controls.Add(Me.Label158)
        Me.TabPage5.Controls.Add(Me.txtUniWelcomeMessage)
        Me.TabPage5.Controls.Add(Me.Label112)
        Me.TabPage5.Controls.Add(Me.lblUniRegMethod)
        Me.TabPage5.Controls.Add(Me.Label169)
        Me.TabPage5.Controls.Add(Me.lblUniAnnualCharge)
        Me.TabPage5.Controls.Add(Me.Label171)
        Me.TabPage5.Controls.Add(Me.lblUniMonthlyCharge)
        Me.TabPage5.Controls.Add(Me.Label173)
        Me.TabPage5.Controls.Add(Me.lblUniRegRequired)
        Me.TabPage5.Controls.Add(Me.Label175)
        Me.TabPage5.Controls.Add(Me.Label167)
        Me.TabPage5.Controls.Add(Me.Label164)
        Me.TabPage5.Controls.Add(Me.Label153)
        Me.TabPage5.Controls.Add(Me.Label165)
        Me.TabPage5.Controls.Add(Me.Label156)
        Me.TabPage5.Controls.Add(Me.Label145)
        Me.TabPage5.Controls.Add(Me.lblUniBuild)
        Me.TabPage5.Controls.Add(Me.Label133)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(727, 576)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Universe Attributes"
        '
        'lblUniObjectRefresh
        '
        Me.lblUniObjectRefresh.BackColor = System.Drawing.Color.White
        Me.lblUniObjectRefresh.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUniObjectRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUniObjectRefresh.ForeColor = System.Drawing.Color.Black
        Me.lblUniObjectRefresh.Location = New System.Drawing.Point(151, 323)
        Me.lblUniObjectRefresh.Name = "lblUniObjectRefresh"
        Me.lblUniObjectRefresh.ReadOnly = True
        Me.lblUniObjectRefresh.Size = New System.Drawing.Size(48, 13)
        Me.lblUniObjectRefresh.TabIndex = 134
        Me.lblUniObjectRefresh.Text = "fffff"
        '
        'lblUniBetaWorldBuild
        '
        Me.lblUniBetaWorldBuild.BackColor = System.Drawing.Color.White
        Me.lblUniBetaWorldBuild.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUniBetaWorldBuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUniBetaWorldBuild.ForeColor = System.Drawing.Color.Black
        Me.lblUniBetaWorldBuild.Location = New System.Drawing.Point(151, 202)
        Me.lblUniBetaWorldBuild.Name = "lblUniBetaWorldBuild"
        Me.lblUniBetaWorldBuild.ReadOnly = True
        Me.lblUniBetaWorldBuild.Size = New System.Drawing.Size(48, 13)
        Me.lblUniBetaWorldBuild.TabIndex = 133
        Me.lblUniBetaWorldBuild.Text = "fffff"
        '
        'lblUniLatestWorldBuild
        '
        Me.lblUniLatestWorldBuild.BackColor = System.Drawing.Color.White
        Me.lblUniLatestWorldBuild.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUniLatestWorldBuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUniLatestWorldBuild.ForeColor = System.Drawing.Color.Black
        Me.lblUniLatestWorldBuild.Location = New System.Drawing.Point(151, 183)
        Me.lblUniLatestWorldBuild.Name = "lblUniLatestWorldBuild"
        Me.lblUniLatestWorldBuild.ReadOnly = True
        Me.lblUniLatestWorldBuild.Size = New System.Drawing.Size(48, 13)
        Me.lblUniLatestWorldBuild.TabIndex = 132
        Me.lblUniLatestWorldBuild.Text = "fffff"
        '
        'lblUniMinWorldBuild
        '
        Me.lblUniMinWorldBuild.BackColor = System.Drawing.Color.White
        Me.lblUniMinWorldBuild.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUniMinWorldBuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUniMinWorldBuild.ForeColor = System.Drawing.Color.Black
        Me.lblUniMinWorldBuild.Location = New System.Drawing.Point(151, 164)
        Me.lblUniMinWorldBuild.Name = "lblUniMinWorldBuild"
        Me.lblUniMinWorldBuild.ReadOnly = True
        Me.lblUniMinWorldBuild.Size = New System.Drawing.Size(48, 13)
        Me.lblUniMinWorldBuild.TabIndex = 131
        Me.lblUniMinWorldBuild.Text = "fffff"
        '
        'lblUniBetaBrowser
        '
        Me.lblUniBetaBrowser.BackColor = System.Drawing.Color.White
        Me.lblUniBetaBrowser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUniBetaBrowser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUniBetaBrowser.ForeColor = System.Drawing.Color.Black
        Me.lblUniBetaBrowser.Location = New System.Drawing.Point(151, 119)
        Me.lblUniBetaBrowser.Name = "lblUniBetaBrowser"
        Me.lblUniBetaBrowser.ReadOnly = True
        Me.lblUniBetaBrowser.Size = New System.Drawing.Size(48, 13)
        Me.lblUniBetaBrowser.TabIndex = 130
        Me.lblUniBetaBrowser.Text = "fffff"
        '
        'lblUniLatestBrowser
        '
        Me.lblUniLatestBrowser.BackColor = System.Drawing.Color.White
        Me.lblUniLatestBrowser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUniLatestBrowser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUniLatestBrowser.ForeColor = System.Drawing.Color.Black
        Me.lblUniLatestBrowser.Location = New System.Drawing.Point(151, 100)
        Me.lblUniLatestBrowser.Name = "lblUniLatestBrowser"
        Me.lblUniLatestBrowser.ReadOnly = True
        Me.lblUniLatestBrowser.Size = New System.Drawing.Size(48, 13)
        Me.lblUniLatestBrowser.TabIndex = 129
        Me.lblUniLatestBrowser.Text = "fffff"
        '
        'lblUniMinBrowser
        '
        Me.lblUniMinBrowser.BackColor = System.Drawing.Color.White
        Me.lblUniMinBrowser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUniMinBrowser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUniMinBrowser.ForeColor = System.Drawing.Color.Black
        Me.lblUniMinBrowser.Location = New System.Drawing.Point(151, 81)
        Me.lblUniMinBrowser.Name = "lblUniMinBrowser"
        Me.lblUniMinBrowser.ReadOnly = True
        Me.lblUniMinBrowser.Size = New System.Drawing.Size(48, 13)
        Me.lblUniMinBrowser.TabIndex = 128
        Me.lblUniMinBrowser.Text = "fffff"
        '
        'lblUniName
        '
        Me.lblUniName.BackColor = System.Drawing.Color.White
        Me.lblUniName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUniName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUniName.ForeColor = System.Drawing.Color.Black
        Me.lblUniName.Location = New System.Drawing.Point(151, 17)
        Me.lblUniName.Name = "lblUniName"
        Me.lblUniName.ReadOnly = True
        Me.lblUniName.Size = New System.Drawing.Size(71, 13)
        Me.lblUniName.TabIndex = 127
        Me.lblUniName.Text = "fffff"
        '
        'txtUniNotepad
        '
        Me.txtUniNotepad.BackColor = System.Drawing.Color.White
        Me.txtUniNotepad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUniNotepad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniNotepad.ForeColor = System.Drawing.Color.Black
        Me.txtUniNotepad.Location = New System.Drawing.Point(371, 296)
        Me.txtUniNotepad.Name = "txtUniNotepad"
        Me.txtUniNotepad.ReadOnly = True
        Me.txtUniNotepad.Size = New System.Drawing.Size(350, 13)
        Me.txtUniNotepad.TabIndex = 84
        Me.txtUniNotepad.Text = "fffff"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(219, 296)
        Me.Label180.Margin = New System.Windows.Forms.Padding(3)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(121, 13)
        Me.Label180.TabIndex = 83
        Me.Label180.Text = "Universe Notepad URL:"
        '
        'txtUniCavPath2
        '
        Me.txtUniCavPath2.BackColor = System.Drawing.Color.White
        Me.txtUniCavPath2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUniCavPath2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniCavPath2.ForeColor = System.Drawing.Color.Black
        Me.txtUniCavPath2.Location = New System.Drawing.Point(371, 267)
        Me.txtUniCavPath2.Name = "txtUniCavPath2"
        Me.txtUniCavPath2.ReadOnly = True
        Me.txtUniCavPath2.Size = New System.Drawing.Size(350, 13)
        Me.txtUniCavPath2.TabIndex = 82
        Me.txtUniCavPath2.Text = "fffff"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(219, 267)
        Me.Label179.Margin = New System.Windows.Forms.Padding(3)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(110, 13)
        Me.Label179.TabIndex = 81
        Me.Label179.Text = "Universe CAV Path 2:"
        '
        'txtUniCavPath
        '
        Me.txtUniCavPath.BackColor = System.Drawing.Color.White
        Me.txtUniCavPath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUniCavPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniCavPath.ForeColor = System.Drawing.Color.Black
        Me.txtUniCavPath.Location = New System.Drawing.Point(371, 248)
        Me.txtUniCavPath.Name = "txtUniCavPath"
        Me.txtUniCavPath.ReadOnly = True
        Me.txtUniCavPath.Size = New System.Drawing.Size(350, 13)
        Me.txtUniCavPath.TabIndex = 80
        Me.txtUniCavPath.Text = "fffff"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(219, 248)
        Me.Label178.Margin = New System.Windows.Forms.Padding(3)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(101, 13)
        Me.Label178.TabIndex = 79
        Me.Label178.Text = "Universe CAV Path:"
        '
        'txtUniSearchTab
        '
        Me.txtUniSearchTab.BackColor = System.Drawing.Color.White
        Me.txtUniSearchTab.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUniSearchTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniSearchTab.ForeColor = System.Drawing.Color.Black
        Me.txtUniSearchTab.Location = New System.Drawing.Point(371, 216)
        Me.txtUniSearchTab.Name = "txtUniSearchTab"
        Me.txtUniSearchTab.ReadOnly = True
        Me.txtUniSearchTab.Size = New System.Drawing.Size(350, 13)
        Me.txtUniSearchTab.TabIndex = 78
        Me.txtUniSearchTab.Text = "fffff"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(219, 216)
        Me.Label166.Margin = New System.Windows.Forms.Padding(3)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(91, 13)
        Me.Label166.TabIndex = 77
        Me.Label166.Text = "Search Tab URL:"
        '
        'lblUniUserList
        '
        Me.lblUniUserList.AutoSize = True
        Me.lblUniUserList.Location = New System.Drawing.Point(148, 342)
        Me.lblUniUserList.Name = "lblUniUserList"
        Me.lblUniUserList.Size = New System.Drawing.Size(39, 13)
        Me.lblUniUserList.TabIndex = 76
        Me.lblUniUserList.Text = "Label6"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(16, 342)
        Me.Label177.Margin = New System.Windows.Forms.Padding(3)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(137, 13)
        Me.Label177.TabIndex = 75
        Me.Label177.Text = "Universe User List enabled:"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(16, 323)
        Me.Label176.Margin = New System.Windows.Forms.Padding(3)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(126, 13)
        Me.Label176.TabIndex = 73
        Me.Label176.Text = "Universe Object Refresh:"
        '
        'lblUniCitChangesAllowed
        '
        Me.lblUniCitChangesAllowed.AutoSize = True
        Me.lblUniCitChangesAllowed.Location = New System.Drawing.Point(148, 304)
        Me.lblUniCitChangesAllowed.Name = "lblUniCitChangesAllowed"
        Me.lblUniCitChangesAllowed.Size = New System.Drawing.Size(39, 13)
        Me.lblUniCitChangesAllowed.TabIndex = 72
        Me.lblUniCitChangesAllowed.Text = "Label6"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(16, 304)
        Me.Label174.Margin = New System.Windows.Forms.Padding(3)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(126, 13)
        Me.Label174.TabIndex = 71
        Me.Label174.Text = "Citizen Changes Allowed:"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(16, 17)
        Me.Label170.Margin = New System.Windows.Forms.Padding(3)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(83, 13)
        Me.Label170.TabIndex = 69
        Me.Label170.Text = "Universe Name:"
        '
        'lblUniAllowBotsCAV
        '
        Me.lblUniAllowBotsCAV.AutoSize = True
        Me.lblUniAllowBotsCAV.Location = New System.Drawing.Point(148, 285)
        Me.lblUniAllowBotsCAV.Name = "lblUniAllowBotsCAV"
        Me.lblUniAllowBotsCAV.Size = New System.Drawing.Size(39, 13)
        Me.lblUniAllowBotsCAV.TabIndex = 68
        Me.lblUniAllowBotsCAV.Text = "Label6"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(16, 285)
        Me.Label172.Margin = New System.Windows.Forms.Padding(3)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(83, 13)
        Me.Label172.TabIndex = 67
        Me.Label172.Text = "Allow Bots CAV:"
        '
        'lblUniAllowTouristCAV
        '
        Me.lblUniAllowTouristCAV.AutoSize = True
        Me.lblUniAllowTouristCAV.Location = New System.Drawing.Point(148, 266)
        Me.lblUniAllowTouristCAV.Name = "lblUniAllowTouristCAV"
        Me.lblUniAllowTouristCAV.Size = New System.Drawing.Size(39, 13)
        Me.lblUniAllowTouristCAV.TabIndex = 66
        Me.lblUniAllowTouristCAV.Text = "Label6"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(16, 266)
        Me.Label168.Margin = New System.Windows.Forms.Padding(3)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(99, 13)
        Me.Label168.TabIndex = 65
        Me.Label168.Text = "Allow Tourists CAV:"
        '
        'lblUniAllowTourist
        '
        Me.lblUniAllowTourist.AutoSize = True
        Me.lblUniAllowTourist.Location = New System.Drawing.Point(148, 247)
        Me.lblUniAllowTourist.Name = "lblUniAllowTourist"
        Me.lblUniAllowTourist.Size = New System.Drawing.Size(39, 13)
        Me.lblUniAllowTourist.TabIndex = 64
        Me.lblUniAllowTourist.Text = "Label6"
        '
        'lblUniA
        '
        Me.lblUniA.AutoSize = True
        Me.lblUniA.Location = New System.Drawing.Point(16, 247)
        Me.lblUniA.Margin = New System.Windows.Forms.Padding(3)
        Me.lblUniA.Name = "lblUniA"
        Me.lblUniA.Size = New System.Drawing.Size(75, 13)
        Me.lblUniA.TabIndex = 63
        Me.lblUniA.Text = "Allow Tourists:"
        '
        'txtUniDefaultWorld
        '
        Me.txtUniDefaultWorld.BackColor = System.Drawing.Color.White
        Me.txtUniDefaultWorld.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUniDefaultWorld.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniDefaultWorld.ForeColor = System.Drawing.Color.Black
        Me.txtUniDefaultWorld.Location = New System.Drawing.Point(371, 197)
        Me.txtUniDefaultWorld.Name = "txtUniDefaultWorld"
        Me.txtUniDefaultWorld.ReadOnly = True
        Me.txtUniDefaultWorld.Size = New System.Drawing.Size(350, 13)
        Me.txtUniDefaultWorld.TabIndex = 62
        Me.txtUniDefaultWorld.Text = "fffff"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(219, 197)
        Me.Label158.Margin = New System.Windows.Forms.Padding(3)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(100, 13)
        Me.Label158.TabIndex = 60
        Me.Label158.Text = "Default Start World:"
        '
        'txtUniWelcomeMessage
        '
        Me.txtUniWelcomeMessage.BackColor = System.Drawing.Color.White
        Me.txtUniWelcomeMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniWelcomeMessage.ForeColor = System.Drawing.Color.Black
        Me.txtUniWelcomeMessage.Location = New System.Drawing.Point(371, 17)
        Me.txtUniWelcomeMessage.Multiline = True
        Me.txtUniWelcomeMessage.Name = "txtUniWelcomeMessage"
        Me.txtUniWelcomeMessage.ReadOnly = True
        Me.txtUniWelcomeMessage.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtUniWelcomeMessage.Size = New System.Drawing.Size(350, 155)
        Me.txtUniWelcomeMessage.TabIndex = 59
        Me.txtUniWelcomeMessage.Text = "fffff"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(219, 17)
        Me.Label112.Margin = New System.Windows.Forms.Padding(3)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(146, 13)
        Me.Label112.TabIndex = 58
        Me.Label112.Text = "Universe Welcome Message:"
        '
        'lblUniRegMethod
        '
        Me.lblUniRegMethod.AutoSize = True
        Me.lblUniRegMethod.Location = New System.Drawing.Point(148, 524)
        Me.lblUniRegMethod.Name = "lblUniRegMethod"
        Me.lblUniRegMethod.Size = New System.Drawing.Size(39, 13)
        Me.lblUniRegMethod.TabIndex = 39
        Me.lblUniRegMethod.Text = "Label6"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(16, 524)
        Me.Label169.Margin = New System.Windows.Forms.Padding(3)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(88, 13)
        Me.Label169.TabIndex = 38
        Me.Label169.Text = "Register Method:"
        '
        'lblUniAnnualCharge
        '
        Me.lblUniAnnualCharge.AutoSize = True
        Me.lblUniAnnualCharge.Location = New System.Drawing.Point(148, 505)
        Me.lblUniAnnualCharge.Name = "lblUniAnnualCharge"
        Me.lblUniAnnualCharge.Size = New System.Drawing.Size(39, 13)
        Me.lblUniAnnualCharge.TabIndex = 37
        Me.lblUniAnnualCharge.Text = "Label6"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(16, 505)
        Me.Label171.Margin = New System.Windows.Forms.Padding(3)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(80, 13)
        Me.Label171.TabIndex = 36
        Me.Label171.Text = "Annual Charge:"
        '
        'lblUniMonthlyCharge
        '
        Me.lblUniMonthlyCharge.AutoSize = True
        Me.lblUniMonthlyCharge.Location = New System.Drawing.Point(148, 486)
        Me.lblUniMonthlyCharge.Name = "lblUniMonthlyCharge"
        Me.lblUniMonthlyCharge.Size = New System.Drawing.Size(39, 13)
        Me.lblUniMonthlyCharge.TabIndex = 35
        Me.lblUniMonthlyCharge.Text = "Label6"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(16, 486)
        Me.Label173.Margin = New System.Windows.Forms.Padding(3)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(84, 13)
        Me.Label173.TabIndex = 34
        Me.Label173.Text = "Monthly Charge:"
        '
        'lblUniRegRequired
        '
        Me.lblUniRegRequired.AutoSize = True
        Me.lblUniRegRequired.Location = New System.Drawing.Point(148, 467)
        Me.lblUniRegRequired.Name = "lblUniRegRequired"
        Me.lblUniRegRequired.Size = New System.Drawing.Size(39, 13)
        Me.lblUniRegRequired.TabIndex = 33
        Me.lblUniRegRequired.Text = "Label6"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(16, 467)
        Me.Label175.Margin = New System.Windows.Forms.Padding(3)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(112, 13)
        Me.Label175.TabIndex = 32
        Me.Label175.Text = "Registration Required:"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(16, 202)
        Me.Label167.Margin = New System.Windows.Forms.Padding(3)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(89, 13)
        Me.Label167.TabIndex = 30
        Me.Label167.Text = "Beta World Build:"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(16, 183)
        Me.Label164.Margin = New System.Windows.Forms.Padding(3)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(96, 13)
        Me.Label164.TabIndex = 28
        Me.Label164.Text = "Latest World Build:"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(16, 164)
        Me.Label153.Margin = New System.Windows.Forms.Padding(3)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(108, 13)
        Me.Label153.TabIndex = 26
        Me.Label153.Text = "Minimum World Build:"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(16, 119)
        Me.Label165.Margin = New System.Windows.Forms.Padding(3)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(73, 13)
        Me.Label165.TabIndex = 24
        Me.Label165.Text = "Beta Browser:"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(16, 100)
        Me.Label156.Margin = New System.Windows.Forms.Padding(3)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(80, 13)
        Me.Label156.TabIndex = 20
        Me.Label156.Text = "Latest Browser:"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(16, 81)
        Me.Label145.Margin = New System.Windows.Forms.Padding(3)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(92, 13)
        Me.Label145.TabIndex = 18
        Me.Label145.Text = "Minimum Browser:"
        '
        'lblUniBuild
        '
        Me.lblUniBuild.AutoSize = True
        Me.lblUniBuild.Location = New System.Drawing.Point(148, 36)
        Me.lblUniBuild.Name = "lblUniBuild"
        Me.lblUniBuild.Size = New System.Drawing.Size(39, 13)
        Me.lblUniBuild.TabIndex = 17
        Me.lblUniBuild.Text = "Label6"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(16, 36)
        Me.Label133.Margin = New System.Windows.Forms.Padding(3)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(73, 13)
        Me.Label133.TabIndex = 16
        Me.Label133.Text = "Build Number:"
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(567, 641)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(82, 23)
        Me.btnUpdate.TabIndex = 117
        Me.btnUpdate.Text = "Apply"
        Me.btnUpdate.UseVisualStyleBackColor = True
        Me.btnUpdate.Visible = False
        '
        'btnChange
        '
        Me.btnChange.Enabled = False
        Me.btnChange.Location = New System.Drawing.Point(655, 642)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(82, 23)
        Me.btnChange.TabIndex = 118
        Me.btnChange.Text = "Edit Attributes"
        Me.btnChange.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(479, 641)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(82, 23)
        Me.btnOk.TabIndex = 137
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        Me.btnOk.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(655, 641)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(82, 23)
        Me.btnCancel.TabIndex = 138
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.Visible = False
        '
        'ColorDialog1
        '
        Me.ColorDialog1.FullOpen = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveLoadAttributesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(759, 24)
        Me.MenuStrip1.TabIndex = 143
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SaveLoadAttributesToolStripMenuItem
        '
        Me.SaveLoadAttributesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveCurrentWorldAttributesToolStripMenuItem, Me.LoadASavedWorldAttributesToolStripMenuItem})
        Me.SaveLoadAttributesToolStripMenuItem.Name = "SaveLoadAttributesToolStripMenuItem"
        Me.SaveLoadAttributesToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        Me.SaveLoadAttributesToolStripMenuItem.Text = "Save && Load &Attributes"
        '
        'SaveCurrentWorldAttributesToolStripMenuItem
        '
        Me.SaveCurrentWorldAttributesToolStripMenuItem.Name = "SaveCurrentWorldAttributesToolStripMenuItem"
        Me.SaveCurrentWorldAttributesToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.SaveCurrentWorldAttributesToolStripMenuItem.Text = "&Save current World Attributes"
        '
        'LoadASavedWorldAttributesToolStripMenuItem
        '
        Me.LoadASavedWorldAttributesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripCboAttr})
        Me.LoadASavedWorldAttributesToolStripMenuItem.Name = "LoadASavedWorldAttributesToolStripMenuItem"
        Me.LoadASavedWorldAttributesToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.LoadASavedWorldAttributesToolStripMenuItem.Text = "&Load a saved World Attributes"
        '
        'ToolStripCboAttr
        '
        Me.ToolStripCboAttr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripCboAttr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripCboAttr.Name = "ToolStripCboAttr"
        Me.ToolStripCboAttr.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripCboAttr.Sorted = True
        '
        'btnUploadSavedSetting
        '
        Me.btnUploadSavedSetting.Location = New System.Drawing.Point(406, 641)
        Me.btnUploadSavedSetting.Name = "btnUploadSavedSetting"
        Me.btnUploadSavedSetting.Size = New System.Drawing.Size(155, 23)
        Me.btnUploadSavedSetting.TabIndex = 144
        Me.btnUploadSavedSetting.Text = "Apply saved settings"
        Me.btnUploadSavedSetting.UseVisualStyleBackColor = True
        Me.btnUploadSavedSetting.Visible = False
        '
        'btnUploadHelp
        '
        Me.btnUploadHelp.Location = New System.Drawing.Point(576, 641)
        Me.btnUploadHelp.Name = "btnUploadHelp"
        Me.btnUploadHelp.Size = New System.Drawing.Size(23, 23)
        Me.btnUploadHelp.TabIndex = 145
        Me.btnUploadHelp.Text = "?"
        Me.btnUploadHelp.UseVisualStyleBackColor = True
        Me.btnUploadHelp.Visible = False
        '
        'frmAttributes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 677)
        Me.Controls.Add(Me.btnUploadHelp)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.btnUploadSavedSetting)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAttributes"
        Me.Text = "World Attributes"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Groupbox4.ResumeLayout(False)
        Me.Groupbox4.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
