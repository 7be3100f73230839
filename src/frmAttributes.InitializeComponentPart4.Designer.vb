Partial Class frmAttributes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label249.Size = New System.Drawing.Size(62, 13)
        Me.Label249.TabIndex = 163
        Me.Label249.Text = "Direction X:"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label250.Location = New System.Drawing.Point(6, 38)
        Me.Label250.Margin = New System.Windows.Forms.Padding(3)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(41, 13)
        Me.Label250.TabIndex = 162
        Me.Label250.Text = "Height:"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label251.Location = New System.Drawing.Point(6, 19)
        Me.Label251.Margin = New System.Windows.Forms.Padding(3)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(41, 13)
        Me.Label251.TabIndex = 161
        Me.Label251.Text = "Speed:"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.lblWaveZ2)
        Me.GroupBox24.Controls.Add(Me.lblWaveX2)
        Me.GroupBox24.Controls.Add(Me.lblWaveHeight2)
        Me.GroupBox24.Controls.Add(Me.lblWaveSpeed2)
        Me.GroupBox24.Controls.Add(Me.Label244)
        Me.GroupBox24.Controls.Add(Me.Label245)
        Me.GroupBox24.Controls.Add(Me.Label246)
        Me.GroupBox24.Controls.Add(Me.Label247)
        Me.GroupBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox24.Location = New System.Drawing.Point(355, 87)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(314, 64)
        Me.GroupBox24.TabIndex = 171
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Wave 2"
        '
        'lblWaveZ2
        '
        Me.lblWaveZ2.BackColor = System.Drawing.Color.White
        Me.lblWaveZ2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveZ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveZ2.ForeColor = System.Drawing.Color.Black
        Me.lblWaveZ2.Location = New System.Drawing.Point(213, 38)
        Me.lblWaveZ2.Name = "lblWaveZ2"
        Me.lblWaveZ2.ReadOnly = True
        Me.lblWaveZ2.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveZ2.TabIndex = 168
        Me.lblWaveZ2.Text = "0"
        '
        'lblWaveX2
        '
        Me.lblWaveX2.BackColor = System.Drawing.Color.White
        Me.lblWaveX2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveX2.ForeColor = System.Drawing.Color.Black
        Me.lblWaveX2.Location = New System.Drawing.Point(213, 19)
        Me.lblWaveX2.Name = "lblWaveX2"
        Me.lblWaveX2.ReadOnly = True
        Me.lblWaveX2.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveX2.TabIndex = 167
        Me.lblWaveX2.Text = "0"
        '
        'lblWaveHeight2
        '
        Me.lblWaveHeight2.BackColor = System.Drawing.Color.White
        Me.lblWaveHeight2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveHeight2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveHeight2.ForeColor = System.Drawing.Color.Black
        Me.lblWaveHeight2.Location = New System.Drawing.Point(74, 38)
        Me.lblWaveHeight2.Name = "lblWaveHeight2"
        Me.lblWaveHeight2.ReadOnly = True
        Me.lblWaveHeight2.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveHeight2.TabIndex = 166
        Me.lblWaveHeight2.Text = "0"
        '
        'lblWaveSpeed2
        '
        Me.lblWaveSpeed2.BackColor = System.Drawing.Color.White
        Me.lblWaveSpeed2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveSpeed2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveSpeed2.ForeColor = System.Drawing.Color.Black
        Me.lblWaveSpeed2.Location = New System.Drawing.Point(74, 19)
        Me.lblWaveSpeed2.Name = "lblWaveSpeed2"
        Me.lblWaveSpeed2.ReadOnly = True
        Me.lblWaveSpeed2.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveSpeed2.TabIndex = 165
        Me.lblWaveSpeed2.Text = "0"
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label244.Location = New System.Drawing.Point(145, 38)
        Me.Label244.Margin = New System.Windows.Forms.Padding(3)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(62, 13)
        Me.Label244.TabIndex = 164
        Me.Label244.Text = "Direction Z:"
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label245.Location = New System.Drawing.Point(145, 19)
        Me.Label245.Margin = New System.Windows.Forms.Padding(3)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(62, 13)
        Me.Label245.TabIndex = 163
        Me.Label245.Text = "Direction X:"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label246.Location = New System.Drawing.Point(6, 38)
        Me.Label246.Margin = New System.Windows.Forms.Padding(3)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(41, 13)
        Me.Label246.TabIndex = 162
        Me.Label246.Text = "Height:"
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label247.Location = New System.Drawing.Point(6, 19)
        Me.Label247.Margin = New System.Windows.Forms.Padding(3)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(41, 13)
        Me.Label247.TabIndex = 161
        Me.Label247.Text = "Speed:"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.lblWaveZ1)
        Me.GroupBox23.Controls.Add(Me.lblWaveX1)
        Me.GroupBox23.Controls.Add(Me.lblWaveHeight1)
        Me.GroupBox23.Controls.Add(Me.lblWaveSpeed1)
        Me.GroupBox23.Controls.Add(Me.Label234)
        Me.GroupBox23.Controls.Add(Me.Label235)
        Me.GroupBox23.Controls.Add(Me.Label236)
        Me.GroupBox23.Controls.Add(Me.Label237)
        Me.GroupBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox23.Location = New System.Drawing.Point(6, 87)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(314, 64)
        Me.GroupBox23.TabIndex = 170
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Wave 1"
        '
        'lblWaveZ1
        '
        Me.lblWaveZ1.BackColor = System.Drawing.Color.White
        Me.lblWaveZ1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveZ1.ForeColor = System.Drawing.Color.Black
        Me.lblWaveZ1.Location = New System.Drawing.Point(213, 38)
        Me.lblWaveZ1.Name = "lblWaveZ1"
        Me.lblWaveZ1.ReadOnly = True
        Me.lblWaveZ1.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveZ1.TabIndex = 168
        Me.lblWaveZ1.Text = "0"
        '
        'lblWaveX1
        '
        Me.lblWaveX1.BackColor = System.Drawing.Color.White
        Me.lblWaveX1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveX1.ForeColor = System.Drawing.Color.Black
        Me.lblWaveX1.Location = New System.Drawing.Point(213, 19)
        Me.lblWaveX1.Name = "lblWaveX1"
        Me.lblWaveX1.ReadOnly = True
        Me.lblWaveX1.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveX1.TabIndex = 167
        Me.lblWaveX1.Text = "0"
        '
        'lblWaveHeight1
        '
        Me.lblWaveHeight1.BackColor = System.Drawing.Color.White
        Me.lblWaveHeight1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveHeight1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveHeight1.ForeColor = System.Drawing.Color.Black
        Me.lblWaveHeight1.Location = New System.Drawing.Point(74, 38)
        Me.lblWaveHeight1.Name = "lblWaveHeight1"
        Me.lblWaveHeight1.ReadOnly = True
        Me.lblWaveHeight1.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveHeight1.TabIndex = 166
        Me.lblWaveHeight1.Text = "0"
        '
        'lblWaveSpeed1
        '
        Me.lblWaveSpeed1.BackColor = System.Drawing.Color.White
        Me.lblWaveSpeed1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveSpeed1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveSpeed1.ForeColor = System.Drawing.Color.Black
        Me.lblWaveSpeed1.Location = New System.Drawing.Point(74, 19)
        Me.lblWaveSpeed1.Name = "lblWaveSpeed1"
        Me.lblWaveSpeed1.ReadOnly = True
        Me.lblWaveSpeed1.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveSpeed1.TabIndex = 165
        Me.lblWaveSpeed1.Text = "0"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label234.Location = New System.Drawing.Point(145, 38)
        Me.Label234.Margin = New System.Windows.Forms.Padding(3)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(62, 13)
        Me.Label234.TabIndex = 164
        Me.Label234.Text = "Direction Z:"
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label235.Location = New System.Drawing.Point(145, 19)
        Me.Label235.Margin = New System.Windows.Forms.Padding(3)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(62, 13)
        Me.Label235.TabIndex = 163
        Me.Label235.Text = "Direction X:"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.Location = New System.Drawing.Point(6, 38)
        Me.Label236.Margin = New System.Windows.Forms.Padding(3)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(41, 13)
        Me.Label236.TabIndex = 162
        Me.Label236.Text = "Height:"
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.Location = New System.Drawing.Point(6, 19)
        Me.Label237.Margin = New System.Windows.Forms.Padding(3)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(41, 13)
        Me.Label237.TabIndex = 161
        Me.Label237.Text = "Speed:"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.lblWaveletsZ)
        Me.GroupBox22.Controls.Add(Me.lblWaveletsX)
        Me.GroupBox22.Controls.Add(Me.lblWaveletsHeight)
        Me.GroupBox22.Controls.Add(Me.lblWaveletsSpeed)
        Me.GroupBox22.Controls.Add(Me.Label238)
        Me.GroupBox22.Controls.Add(Me.Label239)
        Me.GroupBox22.Controls.Add(Me.Label240)
        Me.GroupBox22.Controls.Add(Me.Label241)
        Me.GroupBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox22.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(314, 62)
        Me.GroupBox22.TabIndex = 169
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Wavelets"
        '
        'lblWaveletsZ
        '
        Me.lblWaveletsZ.BackColor = System.Drawing.Color.White
        Me.lblWaveletsZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveletsZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveletsZ.ForeColor = System.Drawing.Color.Black
        Me.lblWaveletsZ.Location = New System.Drawing.Point(213, 38)
        Me.lblWaveletsZ.Name = "lblWaveletsZ"
        Me.lblWaveletsZ.ReadOnly = True
        Me.lblWaveletsZ.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveletsZ.TabIndex = 168
        Me.lblWaveletsZ.Text = "0"
        '
        'lblWaveletsX
        '
        Me.lblWaveletsX.BackColor = System.Drawing.Color.White
        Me.lblWaveletsX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveletsX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveletsX.ForeColor = System.Drawing.Color.Black
        Me.lblWaveletsX.Location = New System.Drawing.Point(213, 19)
        Me.lblWaveletsX.Name = "lblWaveletsX"
        Me.lblWaveletsX.ReadOnly = True
        Me.lblWaveletsX.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveletsX.TabIndex = 167
        Me.lblWaveletsX.Text = "0"
        '
        'lblWaveletsHeight
        '
        Me.lblWaveletsHeight.BackColor = System.Drawing.Color.White
        Me.lblWaveletsHeight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveletsHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveletsHeight.ForeColor = System.Drawing.Color.Black
        Me.lblWaveletsHeight.Location = New System.Drawing.Point(74, 38)
        Me.lblWaveletsHeight.Name = "lblWaveletsHeight"
        Me.lblWaveletsHeight.ReadOnly = True
        Me.lblWaveletsHeight.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveletsHeight.TabIndex = 166
        Me.lblWaveletsHeight.Text = "0"
        '
        'lblWaveletsSpeed
        '
        Me.lblWaveletsSpeed.BackColor = System.Drawing.Color.White
        Me.lblWaveletsSpeed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWaveletsSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaveletsSpeed.ForeColor = System.Drawing.Color.Black
        Me.lblWaveletsSpeed.Location = New System.Drawing.Point(74, 19)
        Me.lblWaveletsSpeed.Name = "lblWaveletsSpeed"
        Me.lblWaveletsSpeed.ReadOnly = True
        Me.lblWaveletsSpeed.Size = New System.Drawing.Size(63, 13)
        Me.lblWaveletsSpeed.TabIndex = 165
        Me.lblWaveletsSpeed.Text = "0"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label238.Location = New System.Drawing.Point(145, 38)
        Me.Label238.Margin = New System.Windows.Forms.Padding(3)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(62, 13)
        Me.Label238.TabIndex = 164
        Me.Label238.Text = "Direction Z:"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label239.Location = New System.Drawing.Point(145, 19)
        Me.Label239.Margin = New System.Windows.Forms.Padding(3)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(62, 13)
        Me.Label239.TabIndex = 163
        Me.Label239.Text = "Direction X:"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label240.Location = New System.Drawing.Point(6, 38)
        Me.Label240.Margin = New System.Windows.Forms.Padding(3)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(41, 13)
        Me.Label240.TabIndex = 162
        Me.Label240.Text = "Height:"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label241.Location = New System.Drawing.Point(6, 19)
        Me.Label241.Margin = New System.Windows.Forms.Padding(3)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(41, 13)
        Me.Label241.TabIndex = 161
        Me.Label241.Text = "Speed:"
        '
        'lblGridscale
        '
        Me.lblGridscale.BackColor = System.Drawing.Color.White
        Me.lblGridscale.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblGridscale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGridscale.ForeColor = System.Drawing.Color.Black
        Me.lblGridscale.Location = New System.Drawing.Point(198, 57)
        Me.lblGridscale.Name = "lblGridscale"
        Me.lblGridscale.ReadOnly = True
        Me.lblGridscale.Size = New System.Drawing.Size(63, 13)
        Me.lblGridscale.TabIndex = 176
        Me.lblGridscale.Text = "0"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.lblShallowDistortion)
        Me.GroupBox19.Controls.Add(Me.lblShallowScale)
        Me.GroupBox19.Controls.Add(Me.lblShallowIntensity)
        Me.GroupBox19.Controls.Add(Me.lblShallowDepth)
        Me.GroupBox19.Controls.Add(Me.Label219)
        Me.GroupBox19.Controls.Add(Me.Label225)
        Me.GroupBox19.Controls.Add(Me.Label226)
        Me.GroupBox19.Controls.Add(Me.Label227)
        Me.GroupBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox19.Location = New System.Drawing.Point(367, 126)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(314, 62)
        Me.GroupBox19.TabIndex = 82
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Shallow Water"
        '
        'lblShallowDistortion
        '
        Me.lblShallowDistortion.BackColor = System.Drawing.Color.White
        Me.lblShallowDistortion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblShallowDistortion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShallowDistortion.ForeColor = System.Drawing.Color.Black
        Me.lblShallowDistortion.Location = New System.Drawing.Point(213, 38)
        Me.lblShallowDistortion.Name = "lblShallowDistortion"
        Me.lblShallowDistortion.ReadOnly = True
        Me.lblShallowDistortion.Size = New System.Drawing.Size(63, 13)
        Me.lblShallowDistortion.TabIndex = 168
        Me.lblShallowDistortion.Text = "0"
        '
        'lblShallowScale
        '
        Me.lblShallowScale.BackColor = System.Drawing.Color.White
        Me.lblShallowScale.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblShallowScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShallowScale.ForeColor = System.Drawing.Color.Black
        Me.lblShallowScale.Location = New System.Drawing.Point(213, 19)
        Me.lblShallowScale.Name = "lblShallowScale"
        Me.lblShallowScale.ReadOnly = True
        Me.lblShallowScale.Size = New System.Drawing.Size(63, 13)
        Me.lblShallowScale.TabIndex = 167
        Me.lblShallowScale.Text = "0"
        '
        'lblShallowIntensity
        '
        Me.lblShallowIntensity.BackColor = System.Drawing.Color.White
        Me.lblShallowIntensity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblShallowIntensity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShallowIntensity.ForeColor = System.Drawing.Color.Black
        Me.lblShallowIntensity.Location = New System.Drawing.Point(74, 38)
        Me.lblShallowIntensity.Name = "lblShallowIntensity"
        Me.lblShallowIntensity.ReadOnly = True
        Me.lblShallowIntensity.Size = New System.Drawing.Size(63, 13)
        Me.lblShallowIntensity.TabIndex = 166
        Me.lblShallowIntensity.Text = "0"
        '
        'lblShallowDepth
        '
        Me.lblShallowDepth.BackColor = System.Drawing.Color.White
        Me.lblShallowDepth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblShallowDepth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShallowDepth.ForeColor = System.Drawing.Color.Black
        Me.lblShallowDepth.Location = New System.Drawing.Point(74, 19)
        Me.lblShallowDepth.Name = "lblShallowDepth"
        Me.lblShallowDepth.ReadOnly = True
        Me.lblShallowDepth.Size = New System.Drawing.Size(63, 13)
        Me.lblShallowDepth.TabIndex = 165
        Me.lblShallowDepth.Text = "0"
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label219.Location = New System.Drawing.Point(145, 38)
        Me.Label219.Margin = New System.Windows.Forms.Padding(3)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(54, 13)
        Me.Label219.TabIndex = 164
        Me.Label219.Text = "Distortion:"
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.Location = New System.Drawing.Point(145, 19)
        Me.Label225.Margin = New System.Windows.Forms.Padding(3)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(37, 13)
        Me.Label225.TabIndex = 163
        Me.Label225.Text = "Scale:"
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.Location = New System.Drawing.Point(6, 38)
        Me.Label226.Margin = New System.Windows.Forms.Padding(3)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(49, 13)
        Me.Label226.TabIndex = 162
        Me.Label226.Text = "Intensity:"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label227.Location = New System.Drawing.Point(6, 19)
        Me.Label227.Margin = New System.Windows.Forms.Padding(3)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(39, 13)
        Me.Label227.TabIndex = 161
        Me.Label227.Text = "Depth:"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.Location = New System.Drawing.Point(6, 57)
        Me.Label197.Margin = New System.Windows.Forms.Padding(3)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(59, 13)
        Me.Label197.TabIndex = 175
        Me.Label197.Text = "Grid Scale:"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.lblCubemapQuality)
        Me.GroupBox20.Controls.Add(Me.Label243)
        Me.GroupBox20.Controls.Add(Me.cboCubemapQuality)
        Me.GroupBox20.Controls.Add(Me.lblUpdateInterval)
        Me.GroupBox20.Controls.Add(Me.Label242)
        Me.GroupBox20.Controls.Add(Me.lblReflectionsObjects)
        Me.GroupBox20.Controls.Add(Me.Label229)
        Me.GroupBox20.Controls.Add(Me.lblReflectionsStaticObjects)
        Me.GroupBox20.Controls.Add(Me.Label216)
        Me.GroupBox20.Controls.Add(Me.lblReflectionsGround)
        Me.GroupBox20.Controls.Add(Me.Label209)
        Me.GroupBox20.Controls.Add(Me.lblReflectionsTerrain)
        Me.GroupBox20.Controls.Add(Me.Label207)
        Me.GroupBox20.Controls.Add(Me.lblReflectionsClouds)
        Me.GroupBox20.Controls.Add(Me.Label196)
        Me.GroupBox20.Controls.Add(Me.lblReflectionsSky)
        Me.GroupBox20.Controls.Add(Me.Label192)
        Me.GroupBox20.Controls.Add(Me.cboUpdateInterval)
        Me.GroupBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox20.Location = New System.Drawing.Point(6, 99)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(314, 120)
        Me.GroupBox20.TabIndex = 174
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Reflections"
        '
        'lblCubemapQuality
        '
        Me.lblCubemapQuality.BackColor = System.Drawing.Color.White
        Me.lblCubemapQuality.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCubemapQuality.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCubemapQuality.ForeColor = System.Drawing.Color.Black
        Me.lblCubemapQuality.Location = New System.Drawing.Point(97, 76)
        Me.lblCubemapQuality.Name = "lblCubemapQuality"
        Me.lblCubemapQuality.ReadOnly = True
        Me.lblCubemapQuality.Size = New System.Drawing.Size(116, 13)
        Me.lblCubemapQuality.TabIndex = 171
        Me.lblCubemapQuality.Text = "0"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label243.Location = New System.Drawing.Point(7, 76)
        Me.Label243.Margin = New System.Windows.Forms.Padding(3)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(90, 13)
        Me.Label243.TabIndex = 170
        Me.Label243.Text = "Cubemap Quality:"
        '
        'cboCubemapQuality
        '
        Me.cboCubemapQuality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCubemapQuality.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCubemapQuality.ItemHeight = 12
        Me.cboCubemapQuality.Items.AddRange(New Object() {"128² px * 6 cube sides", "256² px * 6 cube sides", "512² px * 6 cube sides"})
        Me.cboCubemapQuality.Location = New System.Drawing.Point(97, 73)
        Me.cboCubemapQuality.MaxDropDownItems = 5
        Me.cboCubemapQuality.Name = "cboCubemapQuality"
        Me.cboCubemapQuality.Size = New System.Drawing.Size(116, 20)
        Me.cboCubemapQuality.TabIndex = 169
        Me.cboCubemapQuality.Visible = False
        '
        'lblUpdateInterval
        '
        Me.lblUpdateInterval.BackColor = System.Drawing.Color.White
        Me.lblUpdateInterval.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUpdateInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateInterval.ForeColor = System.Drawing.Color.Black
        Me.lblUpdateInterval.Location = New System.Drawing.Point(97, 99)
        Me.lblUpdateInterval.Name = "lblUpdateInterval"
        Me.lblUpdateInterval.ReadOnly = True
        Me.lblUpdateInterval.Size = New System.Drawing.Size(116, 13)
        Me.lblUpdateInterval.TabIndex = 168
        Me.lblUpdateInterval.Text = "0"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label242.Location = New System.Drawing.Point(6, 99)
        Me.Label242.Margin = New System.Windows.Forms.Padding(3)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(83, 13)
        Me.Label242.TabIndex = 167
        Me.Label242.Text = "Update Interval:"
        '
        'lblReflectionsObjects
        '
        Me.lblReflectionsObjects.AutoSize = True
        Me.lblReflectionsObjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReflectionsObjects.ForeColor = System.Drawing.Color.Red
        Me.lblReflectionsObjects.Location = New System.Drawing.Point(215, 57)
        Me.lblReflectionsObjects.Name = "lblReflectionsObjects"
        Me.lblReflectionsObjects.Size = New System.Drawing.Size(21, 13)
        Me.lblReflectionsObjects.TabIndex = 74
        Me.lblReflectionsObjects.Text = "No"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label229.Location = New System.Drawing.Point(137, 57)
        Me.Label229.Margin = New System.Windows.Forms.Padding(3)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(46, 13)
        Me.Label229.TabIndex = 73
        Me.Label229.Text = "Objects:"
        '
        'lblReflectionsStaticObjects
        '
        Me.lblReflectionsStaticObjects.AutoSize = True
        Me.lblReflectionsStaticObjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReflectionsStaticObjects.ForeColor = System.Drawing.Color.Red
        Me.lblReflectionsStaticObjects.Location = New System.Drawing.Point(215, 38)
        Me.lblReflectionsStaticObjects.Name = "lblReflectionsStaticObjects"
        Me.lblReflectionsStaticObjects.Size = New System.Drawing.Size(21, 13)
        Me.lblReflectionsStaticObjects.TabIndex = 72
        Me.lblReflectionsStaticObjects.Text = "No"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label216.Location = New System.Drawing.Point(137, 38)
        Me.Label216.Margin = New System.Windows.Forms.Padding(3)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(76, 13)
        Me.Label216.TabIndex = 71
        Me.Label216.Text = "Static Objects:"
        '
        'lblReflectionsGround
        '
        Me.lblReflectionsGround.AutoSize = True
        Me.lblReflectionsGround.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReflectionsGround.ForeColor = System.Drawing.Color.Red
        Me.lblReflectionsGround.Location = New System.Drawing.Point(215, 19)
        Me.lblReflectionsGround.Name = "lblReflectionsGround"
        Me.lblReflectionsGround.Size = New System.Drawing.Size(21, 13)
        Me.lblReflectionsGround.TabIndex = 70
        Me.lblReflectionsGround.Text = "No"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.Location = New System.Drawing.Point(137, 19)
        Me.Label209.Margin = New System.Windows.Forms.Padding(3)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(45, 13)
        Me.Label209.TabIndex = 69
        Me.Label209.Text = "Ground:"
        '
        'lblReflectionsTerrain
        '
        Me.lblReflectionsTerrain.AutoSize = True
        Me.lblReflectionsTerrain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReflectionsTerrain.ForeColor = System.Drawing.Color.Red
        Me.lblReflectionsTerrain.Location = New System.Drawing.Point(84, 57)
        Me.lblReflectionsTerrain.Name = "lblReflectionsTerrain"
        Me.lblReflectionsTerrain.Size = New System.Drawing.Size(21, 13)
        Me.lblReflectionsTerrain.TabIndex = 68
        Me.lblReflectionsTerrain.Text = "No"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.Location = New System.Drawing.Point(6, 57)
        Me.Label207.Margin = New System.Windows.Forms.Padding(3)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(43, 13)
        Me.Label207.TabIndex = 67
        Me.Label207.Text = "Terrain:"
        '
        'lblReflectionsClouds
        '
        Me.lblReflectionsClouds.AutoSize = True
        Me.lblReflectionsClouds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReflectionsClouds.ForeColor = System.Drawing.Color.Red
        Me.lblReflectionsClouds.Location = New System.Drawing.Point(84, 38)
        Me.lblReflectionsClouds.Name = "lblReflectionsClouds"
        Me.lblReflectionsClouds.Size = New System.Drawing.Size(21, 13)
        Me.lblReflectionsClouds.TabIndex = 66
        Me.lblReflectionsClouds.Text = "No"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.Location = New System.Drawing.Point(6, 38)
        Me.Label196.Margin = New System.Windows.Forms.Padding(3)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(42, 13)
        Me.Label196.TabIndex = 65
        Me.Label196.Text = "Clouds:"
        '
        'lblReflectionsSky
        '
        Me.lblReflectionsSky.AutoSize = True
        Me.lblReflectionsSky.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReflectionsSky.ForeColor = System.Drawing.Color.Red
        Me.lblReflectionsSky.Location = New System.Drawing.Point(84, 19)
        Me.lblReflectionsSky.Name = "lblReflectionsSky"
        Me.lblReflectionsSky.Size = New System.Drawing.Size(21, 13)
        Me.lblReflectionsSky.TabIndex = 64
        Me.lblReflectionsSky.Text = "No"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.Location = New System.Drawing.Point(6, 19)
        Me.Label192.Margin = New System.Windows.Forms.Padding(3)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(28, 13)
        Me.Label192.TabIndex = 63
        Me.Label192.Text = "Sky:"
        '
        'cboUpdateInterval
        '
        Me.cboUpdateInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUpdateInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUpdateInterval.ItemHeight = 12
        Me.cboUpdateInterval.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "12", "14", "16"})
        Me.cboUpdateInterval.Location = New System.Drawing.Point(97, 95)
        Me.cboUpdateInterval.MaxDropDownItems = 5
        Me.cboUpdateInterval.Name = "cboUpdateInterval"
        Me.cboUpdateInterval.Size = New System.Drawing.Size(116, 20)
        Me.cboUpdateInterval.TabIndex = 172
        Me.cboUpdateInterval.Visible = False
        '
        'lblReflectionHilight
        '
        Me.lblReflectionHilight.BackColor = System.Drawing.Color.White
        Me.lblReflectionHilight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblReflectionHilight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReflectionHilight.ForeColor = System.Drawing.Color.Black
        Me.lblReflectionHilight.Location = New System.Drawing.Point(198, 38)
        Me.lblReflectionHilight.Name = "lblReflectionHilight"
        Me.lblReflectionHilight.ReadOnly = True
        Me.lblReflectionHilight.Size = New System.Drawing.Size(63, 13)
        Me.lblReflectionHilight.TabIndex = 173
        Me.lblReflectionHilight.Text = "0"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.Location = New System.Drawing.Point(6, 38)
        Me.Label186.Margin = New System.Windows.Forms.Padding(3)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(90, 13)
        Me.Label186.TabIndex = 172
        Me.Label186.Text = "Reflection Hilight:"
        '
        'txtUnderwaterTint
        '
        Me.txtUnderwaterTint.BackColor = System.Drawing.Color.Snow
        Me.txtUnderwaterTint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUnderwaterTint.Location = New System.Drawing.Point(605, 30)
        Me.txtUnderwaterTint.Name = "txtUnderwaterTint"
        Me.txtUnderwaterTint.Size = New System.Drawing.Size(30, 30)
        Me.txtUnderwaterTint.TabIndex = 170
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label217.Location = New System.Drawing.Point(513, 38)
        Me.Label217.Margin = New System.Windows.Forms.Padding(3)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(86, 13)
        Me.Label217.TabIndex = 163
        Me.Label217.Text = "Underwater Tint:"
        '
        'lblUnderwaterTint
        '
        Me.lblUnderwaterTint.BackColor = System.Drawing.Color.Wheat
        Me.lblUnderwaterTint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUnderwaterTint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnderwaterTint.Location = New System.Drawing.Point(601, 26)
        Me.lblUnderwaterTint.Name = "lblUnderwaterTint"
        Me.lblUnderwaterTint.Size = New System.Drawing.Size(38, 38)
        Me.lblUnderwaterTint.TabIndex = 171
        Me.lblUnderwaterTint.Visible = False
        '
        'txtSurfaceColor
        '
        Me.txtSurfaceColor.BackColor = System.Drawing.Color.Snow
        Me.txtSurfaceColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSurfaceColor.Location = New System.Drawing.Point(453, 30)
        Me.txtSurfaceColor.Name = "txtSurfaceColor"
        Me.txtSurfaceColor.Size = New System.Drawing.Size(30, 30)
        Me.txtSurfaceColor.TabIndex = 161
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.Location = New System.Drawing.Point(373, 38)
        Me.Label198.Margin = New System.Windows.Forms.Padding(3)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(74, 13)
        Me.Label198.TabIndex = 154
        Me.Label198.Text = "Surface Color:"
        '
        'lblOceanEnabled
        '
        Me.lblOceanEnabled.AutoSize = True
        Me.lblOceanEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOceanEnabled.ForeColor = System.Drawing.Color.Red
        Me.lblOceanEnabled.Location = New System.Drawing.Point(195, 19)
        Me.lblOceanEnabled.Name = "lblOceanEnabled"
        Me.lblOceanEnabled.Size = New System.Drawing.Size(21, 13)
        Me.lblOceanEnabled.TabIndex = 64
        Me.lblOceanEnabled.Text = "No"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.Location = New System.Drawing.Point(6, 19)
        Me.Label184.Margin = New System.Windows.Forms.Padding(3)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(120, 13)
        Me.Label184.TabIndex = 63
        Me.Label184.Text = "Shader Ocean enabled:"
        '
        'lblSurfaceColor
        '
        Me.lblSurfaceColor.BackColor = System.Drawing.Color.Wheat
        Me.lblSurfaceColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSurfaceColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurfaceColor.Location = New System.Drawing.Point(449, 26)
        Me.lblSurfaceColor.Name = "lblSurfaceColor"
        Me.lblSurfaceColor.Size = New System.Drawing.Size(38, 38)
        Me.lblSurfaceColor.TabIndex = 162
        Me.lblSurfaceColor.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(727, 576)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Sky/Clouds"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox10)
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(19, 239)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(687, 331)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Cloud Layers"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.lblLay3Opacity)
        Me.GroupBox10.Controls.Add(Me.lblLay3Tile)
        Me.GroupBox10.Controls.Add(Me.lblLay3SpeedZ)
        Me.GroupBox10.Controls.Add(Me.lblLay3SpeedX)
        Me.GroupBox10.Controls.Add(Me.Label154)
        Me.GroupBox10.Controls.Add(Me.Label157)
        Me.GroupBox10.Controls.Add(Me.Label159)
        Me.GroupBox10.Controls.Add(Me.Label161)
        Me.GroupBox10.Controls.Add(Me.Label162)
        Me.GroupBox10.Controls.Add(Me.txtLay3Texture)
        Me.GroupBox10.Controls.Add(Me.Label163)
        Me.GroupBox10.Controls.Add(Me.txtLay3Mask)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(6, 221)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(675, 95)
        Me.GroupBox10.TabIndex = 11
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Layer 3"
        '
        'lblLay3Opacity
        '
        Me.lblLay3Opacity.BackColor = System.Drawing.Color.White
        Me.lblLay3Opacity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay3Opacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay3Opacity.ForeColor = System.Drawing.Color.Black
        Me.lblLay3Opacity.Location = New System.Drawing.Point(234, 76)
        Me.lblLay3Opacity.Name = "lblLay3Opacity"
        Me.lblLay3Opacity.ReadOnly = True
        Me.lblLay3Opacity.Size = New System.Drawing.Size(81, 13)
        Me.lblLay3Opacity.TabIndex = 135
        Me.lblLay3Opacity.Text = "fffff"
        '
        'lblLay3Tile
        '
        Me.lblLay3Tile.BackColor = System.Drawing.Color.White
        Me.lblLay3Tile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay3Tile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay3Tile.ForeColor = System.Drawing.Color.Black
        Me.lblLay3Tile.Location = New System.Drawing.Point(234, 57)
        Me.lblLay3Tile.Name = "lblLay3Tile"
        Me.lblLay3Tile.ReadOnly = True
        Me.lblLay3Tile.Size = New System.Drawing.Size(81, 13)
        Me.lblLay3Tile.TabIndex = 134
        Me.lblLay3Tile.Text = "fffff"
        '
        'lblLay3SpeedZ
        '
        Me.lblLay3SpeedZ.BackColor = System.Drawing.Color.White
        Me.lblLay3SpeedZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay3SpeedZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay3SpeedZ.ForeColor = System.Drawing.Color.Black
        Me.lblLay3SpeedZ.Location = New System.Drawing.Point(75, 76)
        Me.lblLay3SpeedZ.Name = "lblLay3SpeedZ"
        Me.lblLay3SpeedZ.ReadOnly = True
        Me.lblLay3SpeedZ.Size = New System.Drawing.Size(81, 13)
        Me.lblLay3SpeedZ.TabIndex = 133
        Me.lblLay3SpeedZ.Text = "fffff"
        '
        'lblLay3SpeedX
        '
        Me.lblLay3SpeedX.BackColor = System.Drawing.Color.White
        Me.lblLay3SpeedX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay3SpeedX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay3SpeedX.ForeColor = System.Drawing.Color.Black
        Me.lblLay3SpeedX.Location = New System.Drawing.Point(75, 57)
        Me.lblLay3SpeedX.Name = "lblLay3SpeedX"
        Me.lblLay3SpeedX.ReadOnly = True
        Me.lblLay3SpeedX.Size = New System.Drawing.Size(81, 13)
        Me.lblLay3SpeedX.TabIndex = 132
        Me.lblLay3SpeedX.Text = "fffff"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(165, 76)
        Me.Label154.Margin = New System.Windows.Forms.Padding(3)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(46, 13)
        Me.Label154.TabIndex = 29
        Me.Label154.Text = "Opacity:"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(165, 57)
        Me.Label157.Margin = New System.Windows.Forms.Padding(3)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(27, 13)
        Me.Label157.TabIndex = 27
        Me.Label157.Text = "Tile:"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(6, 76)
        Me.Label159.Margin = New System.Windows.Forms.Padding(3)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(51, 13)
        Me.Label159.TabIndex = 25
        Me.Label159.Text = "Speed Z:"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(6, 57)
        Me.Label161.Margin = New System.Windows.Forms.Padding(3)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(51, 13)
        Me.Label161.TabIndex = 23
        Me.Label161.Text = "Speed X:"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(6, 19)
        Me.Label162.Margin = New System.Windows.Forms.Padding(3)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(46, 13)
        Me.Label162.TabIndex = 2
        Me.Label162.Text = "Texture:"
        '
        'txtLay3Texture
        '
        Me.txtLay3Texture.BackColor = System.Drawing.Color.White
        Me.txtLay3Texture.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLay3Texture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLay3Texture.ForeColor = System.Drawing.Color.Black
        Me.txtLay3Texture.Location = New System.Drawing.Point(75, 19)
        Me.txtLay3Texture.Name = "txtLay3Texture"
        Me.txtLay3Texture.ReadOnly = True
        Me.txtLay3Texture.Size = New System.Drawing.Size(529, 13)
        Me.txtLay3Texture.TabIndex = 1
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(6, 38)
        Me.Label163.Margin = New System.Windows.Forms.Padding(3)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(36, 13)
        Me.Label163.TabIndex = 4
        Me.Label163.Text = "Mask:"
        '
        'txtLay3Mask
        '
        Me.txtLay3Mask.BackColor = System.Drawing.Color.White
        Me.txtLay3Mask.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLay3Mask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLay3Mask.ForeColor = System.Drawing.Color.Black
        Me.txtLay3Mask.Location = New System.Drawing.Point(75, 38)
        Me.txtLay3Mask.Name = "txtLay3Mask"
        Me.txtLay3Mask.ReadOnly = True
        Me.txtLay3Mask.Size = New System.Drawing.Size(529, 13)
        Me.txtLay3Mask.TabIndex = 3
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.lblLay2Opacity)
        Me.GroupBox9.Controls.Add(Me.lblLay2Tile)
        Me.GroupBox9.Controls.Add(Me.lblLay2SpeedZ)
        Me.GroupBox9.Controls.Add(Me.lblLay2SpeedX)
        Me.GroupBox9.Controls.Add(Me.Label114)
        Me.GroupBox9.Controls.Add(Me.Label131)
        Me.GroupBox9.Controls.Add(Me.Label139)
        Me.GroupBox9.Controls.Add(Me.Label146)
        Me.GroupBox9.Controls.Add(Me.Label147)
        Me.GroupBox9.Controls.Add(Me.txtLay2Texture)
        Me.GroupBox9.Controls.Add(Me.Label152)
        Me.GroupBox9.Controls.Add(Me.txtLay2Mask)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(6, 120)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(675, 95)
        Me.GroupBox9.TabIndex = 10
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Layer 2"
        '
        'lblLay2Opacity
        '
        Me.lblLay2Opacity.BackColor = System.Drawing.Color.White
        Me.lblLay2Opacity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay2Opacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay2Opacity.ForeColor = System.Drawing.Color.Black
        Me.lblLay2Opacity.Location = New System.Drawing.Point(234, 76)
        Me.lblLay2Opacity.Name = "lblLay2Opacity"
        Me.lblLay2Opacity.ReadOnly = True
        Me.lblLay2Opacity.Size = New System.Drawing.Size(81, 13)
        Me.lblLay2Opacity.TabIndex = 133
        Me.lblLay2Opacity.Text = "fffff"
        '
        'lblLay2Tile
        '
        Me.lblLay2Tile.BackColor = System.Drawing.Color.White
        Me.lblLay2Tile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay2Tile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay2Tile.ForeColor = System.Drawing.Color.Black
        Me.lblLay2Tile.Location = New System.Drawing.Point(234, 57)
        Me.lblLay2Tile.Name = "lblLay2Tile"
        Me.lblLay2Tile.ReadOnly = True
        Me.lblLay2Tile.Size = New System.Drawing.Size(81, 13)
        Me.lblLay2Tile.TabIndex = 132
        Me.lblLay2Tile.Text = "fffff"
        '
        'lblLay2SpeedZ
        '
        Me.lblLay2SpeedZ.BackColor = System.Drawing.Color.White
        Me.lblLay2SpeedZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay2SpeedZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay2SpeedZ.ForeColor = System.Drawing.Color.Black
        Me.lblLay2SpeedZ.Location = New System.Drawing.Point(75, 76)
        Me.lblLay2SpeedZ.Name = "lblLay2SpeedZ"
        Me.lblLay2SpeedZ.ReadOnly = True
        Me.lblLay2SpeedZ.Size = New System.Drawing.Size(81, 13)
        Me.lblLay2SpeedZ.TabIndex = 131
        Me.lblLay2SpeedZ.Text = "fffff"
        '
        'lblLay2SpeedX
        '
        Me.lblLay2SpeedX.BackColor = System.Drawing.Color.White
        Me.lblLay2SpeedX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLay2SpeedX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLay2SpeedX.ForeColor = System.Drawing.Color.Black
        Me.lblLay2SpeedX.Location = New System.Drawing.Point(75, 57)
        Me.lblLay2SpeedX.Name = "lblLay2SpeedX"
        Me.lblLay2SpeedX.ReadOnly = True
        Me.lblLay2SpeedX.Size = New System.Drawing.Size(81, 13)
        Me.lblLay2SpeedX.TabIndex = 130
        Me.lblLay2SpeedX.Text = "fffff"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(165, 76)
        Me.Label114.Margin = New System.Windows.Forms.Padding(3)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(46, 13)
        Me.Label114.TabIndex = 29
        Me.Label114.Text = "Opacity:"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(165, 57)
        Me.Label131.Margin = New System.Windows.Forms.Padding(3)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(27, 13)
        Me.Label131.TabIndex = 27
        Me.Label131.Text = "Tile:"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(6, 76)
        Me.Label139.Margin = New System.Windows.Forms.Padding(3)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(51, 13)
        Me.Label139.TabIndex = 25
        Me.Label139.Text = "Speed Z:"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(6, 57)
        Me.Label146.Margin = New System.Windows.Forms.Padding(3)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(51, 13)
        Me.Label146.TabIndex = 23
        Me.Label146.Text = "Speed X:"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(6, 19)
        Me.Label147.Margin = New System.Windows.Forms.Padding(3)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(46, 13)
        Me.Label147.TabIndex = 2
        Me.Label147.Text = "Texture:"
        '
        'txtLay2Texture
        '
        Me.txtLay2Texture.BackColor = System.Drawing.Color.White
        Me.txtLay2Texture.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLay2Texture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLay2Texture.ForeColor = System.Drawing.Color.Black
        Me.txtLay2Texture.Location = New System.Drawing.Point(75, 19)
        Me.txtLay2Texture.Name = "txtLay2Texture"
        Me.txtLay2Texture.ReadOnly = True
        Me.txtLay2Texture.Size = New System.Drawing.Size(529, 13)
        Me.txtLay2Texture.TabIndex = 1
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(6, 38)
        Me.Label152.Margin = New System.Windows.Forms.Padding(3)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(36, 13)
        Me.Label152.TabIndex = 4
        Me.Label152.Text = "Mask:"
        '
        'txtLay2Mask
        '
        Me.txtLay2Mask.BackColor = System.Drawing.Color.White
        Me.txtLay2Mask.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLay2Mask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLay2Mask.ForeColor = System.Drawing.Color.Black
        Me.txtLay2Mask.Location = New System.Drawing.Point(75, 38)
        Me.txtLay2Mask.Name = "txtLay2Mask"
        Me.txtLay2Mask.ReadOnly = True
        Me.txtLay2Mask.Size = New System.Drawing.Size(529, 13)
        Me.txtLay2Mask.TabIndex = 3
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblLay1Opacity)
        Me.GroupBox8.Controls.Add(Me.lblLay1Tile)
        Me.GroupBox8.Controls.Add(Me.lblLay1SpeedZ)
        Me.GroupBox8.Controls.Add(Me.lblLay1SpeedX)
        Me.GroupBox8.Controls.Add(Me.Label140)
        Me.GroupBox8.Controls.Add(Me.Label138)
        Me.GroupBox8.Controls.Add(Me.Label132)
        Me.GroupBox8.Controls.Add(Me.Label126)
        Me.GroupBox8.Controls.Add(Me.Label122)
        Me.GroupBox8.Controls.Add(Me.txtLay1Texture)
        Me.GroupBox8.Controls.Add(Me.Label116)
        Me.GroupBox8.Controls.Add(Me.txtLay1Mask)
    End Sub

End Class
