Partial Class frmAttributes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(675, 95)
        Me.GroupBox8.TabIndex = 9
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Layer 1"
        '
        'lblLay1Opacity
        '
        Me.lblLay1Opacity.BackColor = System.Drawing.Color.White
        Me.lblLay1Opacity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay1Opacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay1Opacity.ForeColor = System.Drawing.Color.Black
        Me.lblLay1Opacity.Location = New System.Drawing.Point(234, 76)
        Me.lblLay1Opacity.Name = "lblLay1Opacity"
        Me.lblLay1Opacity.ReadOnly = True
        Me.lblLay1Opacity.Size = New System.Drawing.Size(81, 13)
        Me.lblLay1Opacity.TabIndex = 131
        Me.lblLay1Opacity.Text = "fffff"
        '
        'lblLay1Tile
        '
        Me.lblLay1Tile.BackColor = System.Drawing.Color.White
        Me.lblLay1Tile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay1Tile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay1Tile.ForeColor = System.Drawing.Color.Black
        Me.lblLay1Tile.Location = New System.Drawing.Point(234, 57)
        Me.lblLay1Tile.Name = "lblLay1Tile"
        Me.lblLay1Tile.ReadOnly = True
        Me.lblLay1Tile.Size = New System.Drawing.Size(81, 13)
        Me.lblLay1Tile.TabIndex = 130
        Me.lblLay1Tile.Text = "fffff"
        '
        'lblLay1SpeedZ
        '
        Me.lblLay1SpeedZ.BackColor = System.Drawing.Color.White
        Me.lblLay1SpeedZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay1SpeedZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay1SpeedZ.ForeColor = System.Drawing.Color.Black
        Me.lblLay1SpeedZ.Location = New System.Drawing.Point(75, 76)
        Me.lblLay1SpeedZ.Name = "lblLay1SpeedZ"
        Me.lblLay1SpeedZ.ReadOnly = True
        Me.lblLay1SpeedZ.Size = New System.Drawing.Size(81, 13)
        Me.lblLay1SpeedZ.TabIndex = 129
        Me.lblLay1SpeedZ.Text = "fffff"
        '
        'lblLay1SpeedX
        '
        Me.lblLay1SpeedX.BackColor = System.Drawing.Color.White
        Me.lblLay1SpeedX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay1SpeedX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay1SpeedX.ForeColor = System.Drawing.Color.Black
        Me.lblLay1SpeedX.Location = New System.Drawing.Point(75, 57)
        Me.lblLay1SpeedX.Name = "lblLay1SpeedX"
        Me.lblLay1SpeedX.ReadOnly = True
        Me.lblLay1SpeedX.Size = New System.Drawing.Size(81, 13)
        Me.lblLay1SpeedX.TabIndex = 128
        Me.lblLay1SpeedX.Text = "fffff"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(165, 76)
        Me.Label140.Margin = New System.Windows.Forms.Padding(3)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(46, 13)
        Me.Label140.TabIndex = 29
        Me.Label140.Text = "Opacity:"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(165, 57)
        Me.Label138.Margin = New System.Windows.Forms.Padding(3)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(27, 13)
        Me.Label138.TabIndex = 27
        Me.Label138.Text = "Tile:"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(6, 76)
        Me.Label132.Margin = New System.Windows.Forms.Padding(3)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(51, 13)
        Me.Label132.TabIndex = 25
        Me.Label132.Text = "Speed Z:"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(6, 57)
        Me.Label126.Margin = New System.Windows.Forms.Padding(3)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(51, 13)
        Me.Label126.TabIndex = 23
        Me.Label126.Text = "Speed X:"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(6, 19)
        Me.Label122.Margin = New System.Windows.Forms.Padding(3)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(46, 13)
        Me.Label122.TabIndex = 2
        Me.Label122.Text = "Texture:"
        '
        'txtLay1Texture
        '
        Me.txtLay1Texture.BackColor = System.Drawing.Color.White
        Me.txtLay1Texture.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLay1Texture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLay1Texture.ForeColor = System.Drawing.Color.Black
        Me.txtLay1Texture.Location = New System.Drawing.Point(75, 19)
        Me.txtLay1Texture.Name = "txtLay1Texture"
        Me.txtLay1Texture.ReadOnly = True
        Me.txtLay1Texture.Size = New System.Drawing.Size(529, 13)
        Me.txtLay1Texture.TabIndex = 1
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(6, 38)
        Me.Label116.Margin = New System.Windows.Forms.Padding(3)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(36, 13)
        Me.Label116.TabIndex = 4
        Me.Label116.Text = "Mask:"
        '
        'txtLay1Mask
        '
        Me.txtLay1Mask.BackColor = System.Drawing.Color.White
        Me.txtLay1Mask.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLay1Mask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLay1Mask.ForeColor = System.Drawing.Color.Black
        Me.txtLay1Mask.Location = New System.Drawing.Point(75, 38)
        Me.txtLay1Mask.Name = "txtLay1Mask"
        Me.txtLay1Mask.ReadOnly = True
        Me.txtLay1Mask.Size = New System.Drawing.Size(529, 13)
        Me.txtLay1Mask.TabIndex = 3
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtSkyBottom)
        Me.GroupBox6.Controls.Add(Me.txtSkyTop)
        Me.GroupBox6.Controls.Add(Me.txtSkyEast)
        Me.GroupBox6.Controls.Add(Me.txtSkyWest)
        Me.GroupBox6.Controls.Add(Me.txtSkySouth)
        Me.GroupBox6.Controls.Add(Me.txtSkyNorth)
        Me.GroupBox6.Controls.Add(Me.Label149)
        Me.GroupBox6.Controls.Add(Me.Label150)
        Me.GroupBox6.Controls.Add(Me.Label151)
        Me.GroupBox6.Controls.Add(Me.lblSkyBottomB)
        Me.GroupBox6.Controls.Add(Me.lblSkyBottomG)
        Me.GroupBox6.Controls.Add(Me.lblSkyBottomR)
        Me.GroupBox6.Controls.Add(Me.Label155)
        Me.GroupBox6.Controls.Add(Me.Label142)
        Me.GroupBox6.Controls.Add(Me.Label143)
        Me.GroupBox6.Controls.Add(Me.Label144)
        Me.GroupBox6.Controls.Add(Me.lblSkyWestB)
        Me.GroupBox6.Controls.Add(Me.lblSkyWestG)
        Me.GroupBox6.Controls.Add(Me.lblSkyWestR)
        Me.GroupBox6.Controls.Add(Me.Label148)
        Me.GroupBox6.Controls.Add(Me.Label135)
        Me.GroupBox6.Controls.Add(Me.Label136)
        Me.GroupBox6.Controls.Add(Me.Label137)
        Me.GroupBox6.Controls.Add(Me.lblSkySouthB)
        Me.GroupBox6.Controls.Add(Me.lblSkySouthG)
        Me.GroupBox6.Controls.Add(Me.lblSkySouthR)
        Me.GroupBox6.Controls.Add(Me.Label141)
        Me.GroupBox6.Controls.Add(Me.Label128)
        Me.GroupBox6.Controls.Add(Me.Label129)
        Me.GroupBox6.Controls.Add(Me.Label130)
        Me.GroupBox6.Controls.Add(Me.lblSkyEastB)
        Me.GroupBox6.Controls.Add(Me.lblSkyEastG)
        Me.GroupBox6.Controls.Add(Me.lblSkyEastR)
        Me.GroupBox6.Controls.Add(Me.Label134)
        Me.GroupBox6.Controls.Add(Me.Label119)
        Me.GroupBox6.Controls.Add(Me.Label120)
        Me.GroupBox6.Controls.Add(Me.Label121)
        Me.GroupBox6.Controls.Add(Me.lblSkyNorthB)
        Me.GroupBox6.Controls.Add(Me.lblSkyNorthG)
        Me.GroupBox6.Controls.Add(Me.lblSkyNorthR)
        Me.GroupBox6.Controls.Add(Me.Label127)
        Me.GroupBox6.Controls.Add(Me.Label98)
        Me.GroupBox6.Controls.Add(Me.Label110)
        Me.GroupBox6.Controls.Add(Me.Label111)
        Me.GroupBox6.Controls.Add(Me.lblSkyTopB)
        Me.GroupBox6.Controls.Add(Me.lblSkyTopG)
        Me.GroupBox6.Controls.Add(Me.lblSkyTopR)
        Me.GroupBox6.Controls.Add(Me.Label118)
        Me.GroupBox6.Controls.Add(Me.txtSkySkybox)
        Me.GroupBox6.Controls.Add(Me.txtSkyBackdrop)
        Me.GroupBox6.Controls.Add(Me.Label123)
        Me.GroupBox6.Controls.Add(Me.Label125)
        Me.GroupBox6.Controls.Add(Me.lblSkyNorth)
        Me.GroupBox6.Controls.Add(Me.lblSkySouth)
        Me.GroupBox6.Controls.Add(Me.lblSkyWest)
        Me.GroupBox6.Controls.Add(Me.lblSkyEast)
        Me.GroupBox6.Controls.Add(Me.lblSkyTop)
        Me.GroupBox6.Controls.Add(Me.lblSkyBottom)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(19, 30)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(687, 203)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Sky"
        '
        'txtSkyBottom
        '
        Me.txtSkyBottom.BackColor = System.Drawing.Color.White
        Me.txtSkyBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSkyBottom.Location = New System.Drawing.Point(572, 130)
        Me.txtSkyBottom.Name = "txtSkyBottom"
        Me.txtSkyBottom.Size = New System.Drawing.Size(100, 51)
        Me.txtSkyBottom.TabIndex = 151
        '
        'txtSkyTop
        '
        Me.txtSkyTop.BackColor = System.Drawing.Color.White
        Me.txtSkyTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSkyTop.Location = New System.Drawing.Point(572, 62)
        Me.txtSkyTop.Name = "txtSkyTop"
        Me.txtSkyTop.Size = New System.Drawing.Size(100, 51)
        Me.txtSkyTop.TabIndex = 150
        '
        'txtSkyEast
        '
        Me.txtSkyEast.BackColor = System.Drawing.Color.White
        Me.txtSkyEast.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSkyEast.Location = New System.Drawing.Point(344, 131)
        Me.txtSkyEast.Name = "txtSkyEast"
        Me.txtSkyEast.Size = New System.Drawing.Size(100, 51)
        Me.txtSkyEast.TabIndex = 149
        '
        'txtSkyWest
        '
        Me.txtSkyWest.BackColor = System.Drawing.Color.White
        Me.txtSkyWest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSkyWest.Location = New System.Drawing.Point(344, 62)
        Me.txtSkyWest.Name = "txtSkyWest"
        Me.txtSkyWest.Size = New System.Drawing.Size(100, 51)
        Me.txtSkyWest.TabIndex = 148
        '
        'txtSkySouth
        '
        Me.txtSkySouth.BackColor = System.Drawing.Color.White
        Me.txtSkySouth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSkySouth.Location = New System.Drawing.Point(123, 131)
        Me.txtSkySouth.Name = "txtSkySouth"
        Me.txtSkySouth.Size = New System.Drawing.Size(100, 51)
        Me.txtSkySouth.TabIndex = 147
        '
        'txtSkyNorth
        '
        Me.txtSkyNorth.BackColor = System.Drawing.Color.White
        Me.txtSkyNorth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSkyNorth.Location = New System.Drawing.Point(123, 62)
        Me.txtSkyNorth.Name = "txtSkyNorth"
        Me.txtSkyNorth.Size = New System.Drawing.Size(100, 51)
        Me.txtSkyNorth.TabIndex = 146
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(499, 169)
        Me.Label149.Margin = New System.Windows.Forms.Padding(3)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(28, 13)
        Me.Label149.TabIndex = 117
        Me.Label149.Text = "Blue"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(499, 150)
        Me.Label150.Margin = New System.Windows.Forms.Padding(3)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(36, 13)
        Me.Label150.TabIndex = 116
        Me.Label150.Text = "Green"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(499, 131)
        Me.Label151.Margin = New System.Windows.Forms.Padding(3)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(27, 13)
        Me.Label151.TabIndex = 115
        Me.Label151.Text = "Red"
        '
        'lblSkyBottomB
        '
        Me.lblSkyBottomB.AutoSize = True
        Me.lblSkyBottomB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyBottomB.Location = New System.Drawing.Point(541, 169)
        Me.lblSkyBottomB.Margin = New System.Windows.Forms.Padding(6)
        Me.lblSkyBottomB.Name = "lblSkyBottomB"
        Me.lblSkyBottomB.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyBottomB.TabIndex = 113
        Me.lblSkyBottomB.Text = "000"
        '
        'lblSkyBottomG
        '
        Me.lblSkyBottomG.AutoSize = True
        Me.lblSkyBottomG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyBottomG.Location = New System.Drawing.Point(541, 150)
        Me.lblSkyBottomG.Name = "lblSkyBottomG"
        Me.lblSkyBottomG.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyBottomG.TabIndex = 112
        Me.lblSkyBottomG.Text = "000"
        '
        'lblSkyBottomR
        '
        Me.lblSkyBottomR.AutoSize = True
        Me.lblSkyBottomR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyBottomR.Location = New System.Drawing.Point(541, 131)
        Me.lblSkyBottomR.Name = "lblSkyBottomR"
        Me.lblSkyBottomR.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyBottomR.TabIndex = 111
        Me.lblSkyBottomR.Text = "000"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(450, 150)
        Me.Label155.Margin = New System.Windows.Forms.Padding(3)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(43, 13)
        Me.Label155.TabIndex = 110
        Me.Label155.Text = "Bottom:"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(271, 100)
        Me.Label142.Margin = New System.Windows.Forms.Padding(3)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(28, 13)
        Me.Label142.TabIndex = 109
        Me.Label142.Text = "Blue"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(271, 81)
        Me.Label143.Margin = New System.Windows.Forms.Padding(3)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(36, 13)
        Me.Label143.TabIndex = 108
        Me.Label143.Text = "Green"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(271, 62)
        Me.Label144.Margin = New System.Windows.Forms.Padding(3)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(27, 13)
        Me.Label144.TabIndex = 107
        Me.Label144.Text = "Red"
        '
        'lblSkyWestB
        '
        Me.lblSkyWestB.AutoSize = True
        Me.lblSkyWestB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyWestB.Location = New System.Drawing.Point(313, 100)
        Me.lblSkyWestB.Margin = New System.Windows.Forms.Padding(6)
        Me.lblSkyWestB.Name = "lblSkyWestB"
        Me.lblSkyWestB.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyWestB.TabIndex = 105
        Me.lblSkyWestB.Text = "000"
        '
        'lblSkyWestG
        '
        Me.lblSkyWestG.AutoSize = True
        Me.lblSkyWestG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyWestG.Location = New System.Drawing.Point(313, 81)
        Me.lblSkyWestG.Name = "lblSkyWestG"
        Me.lblSkyWestG.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyWestG.TabIndex = 104
        Me.lblSkyWestG.Text = "000"
        '
        'lblSkyWestR
        '
        Me.lblSkyWestR.AutoSize = True
        Me.lblSkyWestR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyWestR.Location = New System.Drawing.Point(313, 62)
        Me.lblSkyWestR.Name = "lblSkyWestR"
        Me.lblSkyWestR.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyWestR.TabIndex = 103
        Me.lblSkyWestR.Text = "000"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(229, 81)
        Me.Label148.Margin = New System.Windows.Forms.Padding(3)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(35, 13)
        Me.Label148.TabIndex = 102
        Me.Label148.Text = "West:"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(50, 169)
        Me.Label135.Margin = New System.Windows.Forms.Padding(3)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(28, 13)
        Me.Label135.TabIndex = 101
        Me.Label135.Text = "Blue"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(50, 150)
        Me.Label136.Margin = New System.Windows.Forms.Padding(3)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(36, 13)
        Me.Label136.TabIndex = 100
        Me.Label136.Text = "Green"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(50, 131)
        Me.Label137.Margin = New System.Windows.Forms.Padding(3)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(27, 13)
        Me.Label137.TabIndex = 99
        Me.Label137.Text = "Red"
        '
        'lblSkySouthB
        '
        Me.lblSkySouthB.AutoSize = True
        Me.lblSkySouthB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkySouthB.Location = New System.Drawing.Point(92, 169)
        Me.lblSkySouthB.Margin = New System.Windows.Forms.Padding(6)
        Me.lblSkySouthB.Name = "lblSkySouthB"
        Me.lblSkySouthB.Size = New System.Drawing.Size(25, 13)
        Me.lblSkySouthB.TabIndex = 97
        Me.lblSkySouthB.Text = "000"
        '
        'lblSkySouthG
        '
        Me.lblSkySouthG.AutoSize = True
        Me.lblSkySouthG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkySouthG.Location = New System.Drawing.Point(92, 150)
        Me.lblSkySouthG.Name = "lblSkySouthG"
        Me.lblSkySouthG.Size = New System.Drawing.Size(25, 13)
        Me.lblSkySouthG.TabIndex = 96
        Me.lblSkySouthG.Text = "000"
        '
        'lblSkySouthR
        '
        Me.lblSkySouthR.AutoSize = True
        Me.lblSkySouthR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkySouthR.Location = New System.Drawing.Point(92, 131)
        Me.lblSkySouthR.Name = "lblSkySouthR"
        Me.lblSkySouthR.Size = New System.Drawing.Size(25, 13)
        Me.lblSkySouthR.TabIndex = 95
        Me.lblSkySouthR.Text = "000"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(6, 150)
        Me.Label141.Margin = New System.Windows.Forms.Padding(3)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(38, 13)
        Me.Label141.TabIndex = 94
        Me.Label141.Text = "South:"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(271, 169)
        Me.Label128.Margin = New System.Windows.Forms.Padding(3)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(28, 13)
        Me.Label128.TabIndex = 93
        Me.Label128.Text = "Blue"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(271, 150)
        Me.Label129.Margin = New System.Windows.Forms.Padding(3)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(36, 13)
        Me.Label129.TabIndex = 92
        Me.Label129.Text = "Green"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(271, 131)
        Me.Label130.Margin = New System.Windows.Forms.Padding(3)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(27, 13)
        Me.Label130.TabIndex = 91
        Me.Label130.Text = "Red"
        '
        'lblSkyEastB
        '
        Me.lblSkyEastB.AutoSize = True
        Me.lblSkyEastB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyEastB.Location = New System.Drawing.Point(313, 169)
        Me.lblSkyEastB.Margin = New System.Windows.Forms.Padding(6)
        Me.lblSkyEastB.Name = "lblSkyEastB"
        Me.lblSkyEastB.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyEastB.TabIndex = 89
        Me.lblSkyEastB.Text = "000"
        '
        'lblSkyEastG
        '
        Me.lblSkyEastG.AutoSize = True
        Me.lblSkyEastG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyEastG.Location = New System.Drawing.Point(313, 150)
        Me.lblSkyEastG.Name = "lblSkyEastG"
        Me.lblSkyEastG.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyEastG.TabIndex = 88
        Me.lblSkyEastG.Text = "000"
        '
        'lblSkyEastR
        '
        Me.lblSkyEastR.AutoSize = True
        Me.lblSkyEastR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyEastR.Location = New System.Drawing.Point(313, 131)
        Me.lblSkyEastR.Name = "lblSkyEastR"
        Me.lblSkyEastR.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyEastR.TabIndex = 87
        Me.lblSkyEastR.Text = "000"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(229, 150)
        Me.Label134.Margin = New System.Windows.Forms.Padding(3)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(31, 13)
        Me.Label134.TabIndex = 86
        Me.Label134.Text = "East:"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(50, 100)
        Me.Label119.Margin = New System.Windows.Forms.Padding(3)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(28, 13)
        Me.Label119.TabIndex = 85
        Me.Label119.Text = "Blue"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(50, 81)
        Me.Label120.Margin = New System.Windows.Forms.Padding(3)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(36, 13)
        Me.Label120.TabIndex = 84
        Me.Label120.Text = "Green"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(50, 62)
        Me.Label121.Margin = New System.Windows.Forms.Padding(3)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(27, 13)
        Me.Label121.TabIndex = 83
        Me.Label121.Text = "Red"
        '
        'lblSkyNorthB
        '
        Me.lblSkyNorthB.AutoSize = True
        Me.lblSkyNorthB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyNorthB.Location = New System.Drawing.Point(92, 100)
        Me.lblSkyNorthB.Margin = New System.Windows.Forms.Padding(6)
        Me.lblSkyNorthB.Name = "lblSkyNorthB"
        Me.lblSkyNorthB.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyNorthB.TabIndex = 81
        Me.lblSkyNorthB.Text = "000"
        '
        'lblSkyNorthG
        '
        Me.lblSkyNorthG.AutoSize = True
        Me.lblSkyNorthG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyNorthG.Location = New System.Drawing.Point(92, 81)
        Me.lblSkyNorthG.Name = "lblSkyNorthG"
        Me.lblSkyNorthG.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyNorthG.TabIndex = 80
        Me.lblSkyNorthG.Text = "000"
        '
        'lblSkyNorthR
        '
        Me.lblSkyNorthR.AutoSize = True
        Me.lblSkyNorthR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyNorthR.Location = New System.Drawing.Point(92, 62)
        Me.lblSkyNorthR.Name = "lblSkyNorthR"
        Me.lblSkyNorthR.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyNorthR.TabIndex = 79
        Me.lblSkyNorthR.Text = "000"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(8, 81)
        Me.Label127.Margin = New System.Windows.Forms.Padding(3)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(36, 13)
        Me.Label127.TabIndex = 78
        Me.Label127.Text = "North:"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(499, 100)
        Me.Label98.Margin = New System.Windows.Forms.Padding(3)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(28, 13)
        Me.Label98.TabIndex = 77
        Me.Label98.Text = "Blue"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(499, 81)
        Me.Label110.Margin = New System.Windows.Forms.Padding(3)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(36, 13)
        Me.Label110.TabIndex = 76
        Me.Label110.Text = "Green"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(499, 62)
        Me.Label111.Margin = New System.Windows.Forms.Padding(3)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(27, 13)
        Me.Label111.TabIndex = 75
        Me.Label111.Text = "Red"
        '
        'lblSkyTopB
        '
        Me.lblSkyTopB.AutoSize = True
        Me.lblSkyTopB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyTopB.Location = New System.Drawing.Point(541, 100)
        Me.lblSkyTopB.Margin = New System.Windows.Forms.Padding(6)
        Me.lblSkyTopB.Name = "lblSkyTopB"
        Me.lblSkyTopB.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyTopB.TabIndex = 73
        Me.lblSkyTopB.Text = "000"
        '
        'lblSkyTopG
        '
        Me.lblSkyTopG.AutoSize = True
        Me.lblSkyTopG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyTopG.Location = New System.Drawing.Point(541, 81)
        Me.lblSkyTopG.Name = "lblSkyTopG"
        Me.lblSkyTopG.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyTopG.TabIndex = 72
        Me.lblSkyTopG.Text = "000"
        '
        'lblSkyTopR
        '
        Me.lblSkyTopR.AutoSize = True
        Me.lblSkyTopR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyTopR.Location = New System.Drawing.Point(541, 62)
        Me.lblSkyTopR.Name = "lblSkyTopR"
        Me.lblSkyTopR.Size = New System.Drawing.Size(25, 13)
        Me.lblSkyTopR.TabIndex = 71
        Me.lblSkyTopR.Text = "000"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(455, 81)
        Me.Label118.Margin = New System.Windows.Forms.Padding(3)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(29, 13)
        Me.Label118.TabIndex = 70
        Me.Label118.Text = "Top:"
        '
        'txtSkySkybox
        '
        Me.txtSkySkybox.BackColor = System.Drawing.Color.White
        Me.txtSkySkybox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSkySkybox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSkySkybox.ForeColor = System.Drawing.Color.Black
        Me.txtSkySkybox.Location = New System.Drawing.Point(68, 38)
        Me.txtSkySkybox.Name = "txtSkySkybox"
        Me.txtSkySkybox.ReadOnly = True
        Me.txtSkySkybox.Size = New System.Drawing.Size(457, 13)
        Me.txtSkySkybox.TabIndex = 58
        '
        'txtSkyBackdrop
        '
        Me.txtSkyBackdrop.BackColor = System.Drawing.Color.White
        Me.txtSkyBackdrop.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSkyBackdrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSkyBackdrop.ForeColor = System.Drawing.Color.Black
        Me.txtSkyBackdrop.Location = New System.Drawing.Point(68, 19)
        Me.txtSkyBackdrop.Name = "txtSkyBackdrop"
        Me.txtSkyBackdrop.ReadOnly = True
        Me.txtSkyBackdrop.Size = New System.Drawing.Size(457, 13)
        Me.txtSkyBackdrop.TabIndex = 57
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(6, 38)
        Me.Label123.Margin = New System.Windows.Forms.Padding(3)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(45, 13)
        Me.Label123.TabIndex = 17
        Me.Label123.Text = "Skybox:"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(6, 19)
        Me.Label125.Margin = New System.Windows.Forms.Padding(3)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(56, 13)
        Me.Label125.TabIndex = 7
        Me.Label125.Text = "Backdrop:"
        '
        'lblSkyNorth
        '
        Me.lblSkyNorth.BackColor = System.Drawing.Color.Wheat
        Me.lblSkyNorth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSkyNorth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyNorth.Location = New System.Drawing.Point(119, 58)
        Me.lblSkyNorth.Name = "lblSkyNorth"
        Me.lblSkyNorth.Size = New System.Drawing.Size(108, 59)
        Me.lblSkyNorth.TabIndex = 152
        Me.lblSkyNorth.Visible = False
        '
        'lblSkySouth
        '
        Me.lblSkySouth.BackColor = System.Drawing.Color.Wheat
        Me.lblSkySouth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSkySouth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkySouth.Location = New System.Drawing.Point(119, 127)
        Me.lblSkySouth.Name = "lblSkySouth"
        Me.lblSkySouth.Size = New System.Drawing.Size(108, 59)
        Me.lblSkySouth.TabIndex = 153
        Me.lblSkySouth.Visible = False
        '
        'lblSkyWest
        '
        Me.lblSkyWest.BackColor = System.Drawing.Color.Wheat
        Me.lblSkyWest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSkyWest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyWest.Location = New System.Drawing.Point(340, 58)
        Me.lblSkyWest.Name = "lblSkyWest"
        Me.lblSkyWest.Size = New System.Drawing.Size(108, 59)
        Me.lblSkyWest.TabIndex = 154
        Me.lblSkyWest.Visible = False
        '
        'lblSkyEast
        '
        Me.lblSkyEast.BackColor = System.Drawing.Color.Wheat
        Me.lblSkyEast.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSkyEast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyEast.Location = New System.Drawing.Point(340, 127)
        Me.lblSkyEast.Name = "lblSkyEast"
        Me.lblSkyEast.Size = New System.Drawing.Size(108, 59)
        Me.lblSkyEast.TabIndex = 155
        Me.lblSkyEast.Visible = False
        '
        'lblSkyTop
        '
        Me.lblSkyTop.BackColor = System.Drawing.Color.Wheat
        Me.lblSkyTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSkyTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyTop.Location = New System.Drawing.Point(568, 58)
        Me.lblSkyTop.Name = "lblSkyTop"
        Me.lblSkyTop.Size = New System.Drawing.Size(108, 59)
        Me.lblSkyTop.TabIndex = 156
        Me.lblSkyTop.Visible = False
        '
        'lblSkyBottom
        '
        Me.lblSkyBottom.BackColor = System.Drawing.Color.Wheat
        Me.lblSkyBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSkyBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyBottom.Location = New System.Drawing.Point(568, 126)
        Me.lblSkyBottom.Name = "lblSkyBottom"
        Me.lblSkyBottom.Size = New System.Drawing.Size(108, 59)
        Me.lblSkyBottom.TabIndex = 157
        Me.lblSkyBottom.Visible = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox12)
        Me.TabPage6.Controls.Add(Me.GroupBox11)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(727, 576)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "VOIP/Global Chat"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox17)
        Me.GroupBox12.Controls.Add(Me.GroupBox16)
        Me.GroupBox12.Controls.Add(Me.GroupBox15)
        Me.GroupBox12.Controls.Add(Me.GroupBox14)
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(19, 30)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(687, 439)
        Me.GroupBox12.TabIndex = 2
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Global Chat"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.txtChanName5)
        Me.GroupBox17.Controls.Add(Me.Label224)
        Me.GroupBox17.Controls.Add(Me.lblChanColorB5)
        Me.GroupBox17.Controls.Add(Me.txtChanColor5)
        Me.GroupBox17.Controls.Add(Me.lblChanColorG5)
        Me.GroupBox17.Controls.Add(Me.lblChanColor5)
        Me.GroupBox17.Controls.Add(Me.lblChanColorR5)
        Me.GroupBox17.Controls.Add(Me.Label230)
        Me.GroupBox17.Controls.Add(Me.Label231)
        Me.GroupBox17.Controls.Add(Me.Label232)
        Me.GroupBox17.Controls.Add(Me.Label233)
        Me.GroupBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.Location = New System.Drawing.Point(6, 347)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(675, 80)
        Me.GroupBox17.TabIndex = 7
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Channel 5"
        '
        'txtChanName5
        '
        Me.txtChanName5.BackColor = System.Drawing.Color.White
        Me.txtChanName5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtChanName5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChanName5.ForeColor = System.Drawing.Color.Black
        Me.txtChanName5.Location = New System.Drawing.Point(92, 35)
        Me.txtChanName5.MaxLength = 16
        Me.txtChanName5.Name = "txtChanName5"
        Me.txtChanName5.ReadOnly = True
        Me.txtChanName5.Size = New System.Drawing.Size(219, 13)
        Me.txtChanName5.TabIndex = 159
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(6, 35)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(80, 13)
        Me.Label224.TabIndex = 0
        Me.Label224.Text = "Channel Name:"
        '
        'lblChanColorB5
        '
        Me.lblChanColorB5.AutoSize = True
        Me.lblChanColorB5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorB5.Location = New System.Drawing.Point(525, 54)
        Me.lblChanColorB5.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorB5.Name = "lblChanColorB5"
        Me.lblChanColorB5.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorB5.TabIndex = 157
        Me.lblChanColorB5.Text = "000"
        '
        'txtChanColor5
        '
        Me.txtChanColor5.BackColor = System.Drawing.Color.White
        Me.txtChanColor5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChanColor5.Location = New System.Drawing.Point(556, 16)
        Me.txtChanColor5.Name = "txtChanColor5"
        Me.txtChanColor5.Size = New System.Drawing.Size(100, 51)
        Me.txtChanColor5.TabIndex = 154
        '
        'lblChanColorG5
        '
        Me.lblChanColorG5.AutoSize = True
        Me.lblChanColorG5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorG5.Location = New System.Drawing.Point(525, 35)
        Me.lblChanColorG5.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorG5.Name = "lblChanColorG5"
        Me.lblChanColorG5.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorG5.TabIndex = 156
        Me.lblChanColorG5.Text = "000"
        '
        'lblChanColor5
        '
        Me.lblChanColor5.BackColor = System.Drawing.Color.Wheat
        Me.lblChanColor5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChanColor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColor5.Location = New System.Drawing.Point(552, 12)
        Me.lblChanColor5.Name = "lblChanColor5"
        Me.lblChanColor5.Size = New System.Drawing.Size(108, 59)
        Me.lblChanColor5.TabIndex = 158
        Me.lblChanColor5.Visible = False
        '
        'lblChanColorR5
        '
        Me.lblChanColorR5.AutoSize = True
        Me.lblChanColorR5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorR5.Location = New System.Drawing.Point(525, 16)
        Me.lblChanColorR5.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorR5.Name = "lblChanColorR5"
        Me.lblChanColorR5.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorR5.TabIndex = 155
        Me.lblChanColorR5.Text = "000"
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label230.Location = New System.Drawing.Point(377, 35)
        Me.Label230.Margin = New System.Windows.Forms.Padding(3)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(76, 13)
        Me.Label230.TabIndex = 150
        Me.Label230.Text = "Channel Color:"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.Location = New System.Drawing.Point(483, 54)
        Me.Label231.Margin = New System.Windows.Forms.Padding(3)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(28, 13)
        Me.Label231.TabIndex = 153
        Me.Label231.Text = "Blue"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label232.Location = New System.Drawing.Point(483, 16)
        Me.Label232.Margin = New System.Windows.Forms.Padding(3)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(27, 13)
        Me.Label232.TabIndex = 151
        Me.Label232.Text = "Red"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label233.Location = New System.Drawing.Point(483, 35)
        Me.Label233.Margin = New System.Windows.Forms.Padding(3)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(36, 13)
        Me.Label233.TabIndex = 152
        Me.Label233.Text = "Green"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.txtChanName4)
        Me.GroupBox16.Controls.Add(Me.Label214)
        Me.GroupBox16.Controls.Add(Me.lblChanColorB4)
        Me.GroupBox16.Controls.Add(Me.txtChanColor4)
        Me.GroupBox16.Controls.Add(Me.lblChanColorG4)
        Me.GroupBox16.Controls.Add(Me.lblChanColor4)
        Me.GroupBox16.Controls.Add(Me.lblChanColorR4)
        Me.GroupBox16.Controls.Add(Me.Label220)
        Me.GroupBox16.Controls.Add(Me.Label221)
        Me.GroupBox16.Controls.Add(Me.Label222)
        Me.GroupBox16.Controls.Add(Me.Label223)
        Me.GroupBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(6, 265)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(675, 80)
        Me.GroupBox16.TabIndex = 6
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Channel 4"
        '
        'txtChanName4
        '
        Me.txtChanName4.BackColor = System.Drawing.Color.White
        Me.txtChanName4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtChanName4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChanName4.ForeColor = System.Drawing.Color.Black
        Me.txtChanName4.Location = New System.Drawing.Point(92, 35)
        Me.txtChanName4.MaxLength = 16
        Me.txtChanName4.Name = "txtChanName4"
        Me.txtChanName4.ReadOnly = True
        Me.txtChanName4.Size = New System.Drawing.Size(219, 13)
        Me.txtChanName4.TabIndex = 159
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(6, 35)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(80, 13)
        Me.Label214.TabIndex = 0
        Me.Label214.Text = "Channel Name:"
        '
        'lblChanColorB4
        '
        Me.lblChanColorB4.AutoSize = True
        Me.lblChanColorB4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorB4.Location = New System.Drawing.Point(525, 54)
        Me.lblChanColorB4.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorB4.Name = "lblChanColorB4"
        Me.lblChanColorB4.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorB4.TabIndex = 157
        Me.lblChanColorB4.Text = "000"
        '
        'txtChanColor4
        '
        Me.txtChanColor4.BackColor = System.Drawing.Color.White
        Me.txtChanColor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChanColor4.Location = New System.Drawing.Point(556, 16)
        Me.txtChanColor4.Name = "txtChanColor4"
        Me.txtChanColor4.Size = New System.Drawing.Size(100, 51)
        Me.txtChanColor4.TabIndex = 154
        '
        'lblChanColorG4
        '
        Me.lblChanColorG4.AutoSize = True
        Me.lblChanColorG4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorG4.Location = New System.Drawing.Point(525, 35)
        Me.lblChanColorG4.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorG4.Name = "lblChanColorG4"
        Me.lblChanColorG4.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorG4.TabIndex = 156
        Me.lblChanColorG4.Text = "000"
        '
        'lblChanColor4
        '
        Me.lblChanColor4.BackColor = System.Drawing.Color.Wheat
        Me.lblChanColor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChanColor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColor4.Location = New System.Drawing.Point(552, 12)
        Me.lblChanColor4.Name = "lblChanColor4"
        Me.lblChanColor4.Size = New System.Drawing.Size(108, 59)
        Me.lblChanColor4.TabIndex = 158
        Me.lblChanColor4.Visible = False
        '
        'lblChanColorR4
        '
        Me.lblChanColorR4.AutoSize = True
        Me.lblChanColorR4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorR4.Location = New System.Drawing.Point(525, 16)
        Me.lblChanColorR4.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorR4.Name = "lblChanColorR4"
        Me.lblChanColorR4.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorR4.TabIndex = 155
        Me.lblChanColorR4.Text = "000"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.Location = New System.Drawing.Point(377, 35)
        Me.Label220.Margin = New System.Windows.Forms.Padding(3)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(76, 13)
        Me.Label220.TabIndex = 150
        Me.Label220.Text = "Channel Color:"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label221.Location = New System.Drawing.Point(483, 54)
        Me.Label221.Margin = New System.Windows.Forms.Padding(3)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(28, 13)
        Me.Label221.TabIndex = 153
        Me.Label221.Text = "Blue"
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.Location = New System.Drawing.Point(483, 16)
        Me.Label222.Margin = New System.Windows.Forms.Padding(3)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(27, 13)
        Me.Label222.TabIndex = 151
        Me.Label222.Text = "Red"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.Location = New System.Drawing.Point(483, 35)
        Me.Label223.Margin = New System.Windows.Forms.Padding(3)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(36, 13)
        Me.Label223.TabIndex = 152
        Me.Label223.Text = "Green"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.txtChanName3)
        Me.GroupBox15.Controls.Add(Me.Label204)
        Me.GroupBox15.Controls.Add(Me.lblChanColorB3)
        Me.GroupBox15.Controls.Add(Me.txtChanColor3)
        Me.GroupBox15.Controls.Add(Me.lblChanColorG3)
        Me.GroupBox15.Controls.Add(Me.lblChanColor3)
        Me.GroupBox15.Controls.Add(Me.lblChanColorR3)
        Me.GroupBox15.Controls.Add(Me.Label210)
        Me.GroupBox15.Controls.Add(Me.Label211)
        Me.GroupBox15.Controls.Add(Me.Label212)
        Me.GroupBox15.Controls.Add(Me.Label213)
        Me.GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(6, 183)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(675, 80)
        Me.GroupBox15.TabIndex = 5
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Channel 3"
        '
        'txtChanName3
        '
        Me.txtChanName3.BackColor = System.Drawing.Color.White
        Me.txtChanName3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtChanName3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChanName3.ForeColor = System.Drawing.Color.Black
        Me.txtChanName3.Location = New System.Drawing.Point(92, 35)
        Me.txtChanName3.MaxLength = 16
        Me.txtChanName3.Name = "txtChanName3"
        Me.txtChanName3.ReadOnly = True
        Me.txtChanName3.Size = New System.Drawing.Size(219, 13)
        Me.txtChanName3.TabIndex = 159
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(6, 35)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(80, 13)
        Me.Label204.TabIndex = 0
        Me.Label204.Text = "Channel Name:"
        '
        'lblChanColorB3
        '
        Me.lblChanColorB3.AutoSize = True
        Me.lblChanColorB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorB3.Location = New System.Drawing.Point(525, 54)
        Me.lblChanColorB3.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorB3.Name = "lblChanColorB3"
        Me.lblChanColorB3.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorB3.TabIndex = 157
        Me.lblChanColorB3.Text = "000"
        '
        'txtChanColor3
        '
        Me.txtChanColor3.BackColor = System.Drawing.Color.White
        Me.txtChanColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChanColor3.Location = New System.Drawing.Point(556, 16)
        Me.txtChanColor3.Name = "txtChanColor3"
        Me.txtChanColor3.Size = New System.Drawing.Size(100, 51)
        Me.txtChanColor3.TabIndex = 154
        '
        'lblChanColorG3
        '
        Me.lblChanColorG3.AutoSize = True
        Me.lblChanColorG3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorG3.Location = New System.Drawing.Point(525, 35)
        Me.lblChanColorG3.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorG3.Name = "lblChanColorG3"
        Me.lblChanColorG3.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorG3.TabIndex = 156
        Me.lblChanColorG3.Text = "000"
        '
        'lblChanColor3
        '
        Me.lblChanColor3.BackColor = System.Drawing.Color.Wheat
        Me.lblChanColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChanColor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColor3.Location = New System.Drawing.Point(552, 12)
        Me.lblChanColor3.Name = "lblChanColor3"
        Me.lblChanColor3.Size = New System.Drawing.Size(108, 59)
        Me.lblChanColor3.TabIndex = 158
        Me.lblChanColor3.Visible = False
        '
        'lblChanColorR3
        '
        Me.lblChanColorR3.AutoSize = True
        Me.lblChanColorR3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanColorR3.Location = New System.Drawing.Point(525, 16)
        Me.lblChanColorR3.Margin = New System.Windows.Forms.Padding(6)
        Me.lblChanColorR3.Name = "lblChanColorR3"
        Me.lblChanColorR3.Size = New System.Drawing.Size(25, 13)
        Me.lblChanColorR3.TabIndex = 155
        Me.lblChanColorR3.Text = "000"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.Location = New System.Drawing.Point(377, 35)
        Me.Label210.Margin = New System.Windows.Forms.Padding(3)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(76, 13)
        Me.Label210.TabIndex = 150
        Me.Label210.Text = "Channel Color:"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label211.Location = New System.Drawing.Point(483, 54)
        Me.Label211.Margin = New System.Windows.Forms.Padding(3)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(28, 13)
        Me.Label211.TabIndex = 153
        Me.Label211.Text = "Blue"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.Location = New System.Drawing.Point(483, 16)
        Me.Label212.Margin = New System.Windows.Forms.Padding(3)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(27, 13)
    End Sub

End Class
