Partial Class frmQuery
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.txtWorld = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCoords = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnErrorSearch = New System.Windows.Forms.Button()
        Me.lblStatus2 = New System.Windows.Forms.Label()
        Me.lblPercent = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkSort = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chk5x5 = New System.Windows.Forms.RadioButton()
        Me.chk3x3 = New System.Windows.Forms.RadioButton()
        Me.txtOwner = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAction = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtModel = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.lblStop = New System.Windows.Forms.Label()
        Me.btnLoadDump = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyCoordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyModelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyDescriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyActionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyOwnerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyBuildTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyObjectIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.LookupCitizenNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditObjectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteObjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.CoordsNS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Model = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Action = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OwnerID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Built = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ObjID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnBuild = New System.Windows.Forms.Button()
        Me.chkSafeDump = New System.Windows.Forms.CheckBox()
        Me.chkDumpShow = New System.Windows.Forms.CheckBox()
        Me.chkDump = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyObjectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(193, 42)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 20)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Start Query"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(284, 45)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 15)
        Me.lblStatus.TabIndex = 2
        '
        'txtWorld
        '
        Me.txtWorld.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorld.Location = New System.Drawing.Point(56, 12)
        Me.txtWorld.Name = "txtWorld"
        Me.txtWorld.Size = New System.Drawing.Size(54, 20)
        Me.txtWorld.TabIndex = 4
        Me.txtWorld.Text = "AW"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "World:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCoords
        '
        Me.txtCoords.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoords.Location = New System.Drawing.Point(188, 12)
        Me.txtCoords.Name = "txtCoords"
        Me.txtCoords.Size = New System.Drawing.Size(130, 20)
        Me.txtCoords.TabIndex = 7
        Me.txtCoords.Text = "23905.8N 23979.2E 0.0a 196"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnReset)
        Me.GroupBox1.Controls.Add(Me.btnErrorSearch)
        Me.GroupBox1.Controls.Add(Me.lblStatus2)
        Me.GroupBox1.Controls.Add(Me.lblPercent)
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.chkSort)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.chk5x5)
        Me.GroupBox1.Controls.Add(Me.chk3x3)
        Me.GroupBox1.Controls.Add(Me.txtOwner)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtAction)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtDescription)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtModel)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblStatus)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.btnStop)
        Me.GroupBox1.Controls.Add(Me.lblStop)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(848, 107)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search for:"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(754, 40)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 20)
        Me.btnReset.TabIndex = 26
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        Me.btnReset.Visible = False
        '
        'btnErrorSearch
        '
        Me.btnErrorSearch.Enabled = False
        Me.btnErrorSearch.Location = New System.Drawing.Point(754, 14)
        Me.btnErrorSearch.Name = "btnErrorSearch"
        Me.btnErrorSearch.Size = New System.Drawing.Size(75, 20)
        Me.btnErrorSearch.TabIndex = 21
        Me.btnErrorSearch.Text = "Error Search"
        Me.btnErrorSearch.UseVisualStyleBackColor = True
        '
        'lblStatus2
        '
        Me.lblStatus2.AutoSize = True
        Me.lblStatus2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus2.Location = New System.Drawing.Point(284, 65)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(0, 15)
        Me.lblStatus2.TabIndex = 25
        '
        'lblPercent
        '
        Me.lblPercent.AutoSize = True
        Me.lblPercent.Location = New System.Drawing.Point(421, 65)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(0, 13)
        Me.lblPercent.TabIndex = 23
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(287, 63)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(128, 15)
        Me.ProgressBar1.TabIndex = 22
        Me.ProgressBar1.Visible = False
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(736, 87)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(106, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Unknown Data Type"
        '
        'chkSort
        '
        Me.chkSort.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkSort.AutoSize = True
        Me.chkSort.Location = New System.Drawing.Point(18, 87)
        Me.chkSort.Name = "chkSort"
        Me.chkSort.Size = New System.Drawing.Size(338, 17)
        Me.chkSort.TabIndex = 18
        Me.chkSort.Text = "Sort the list after completed events (query, object added / deleted)"
        Me.chkSort.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Yellow
        Me.Label13.Location = New System.Drawing.Point(699, 87)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Cloth"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.SpringGreen
        Me.Label12.Location = New System.Drawing.Point(486, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Zone"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Pink
        Me.Label11.Location = New System.Drawing.Point(524, 87)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Particle Emitter"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label10.Location = New System.Drawing.Point(607, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Mover"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Turquoise
        Me.Label1.Location = New System.Drawing.Point(650, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Camera"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(15, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 23)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Area to search within:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk5x5
        '
        Me.chk5x5.AutoSize = True
        Me.chk5x5.Location = New System.Drawing.Point(145, 53)
        Me.chk5x5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chk5x5.Name = "chk5x5"
        Me.chk5x5.Size = New System.Drawing.Size(42, 17)
        Me.chk5x5.TabIndex = 9
        Me.chk5x5.Text = "5x5"
        Me.chk5x5.UseVisualStyleBackColor = True
        '
        'chk3x3
        '
        Me.chk3x3.AutoSize = True
        Me.chk3x3.Checked = True
        Me.chk3x3.Location = New System.Drawing.Point(145, 36)
        Me.chk3x3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chk3x3.Name = "chk3x3"
        Me.chk3x3.Size = New System.Drawing.Size(42, 17)
        Me.chk3x3.TabIndex = 8
        Me.chk3x3.TabStop = True
        Me.chk3x3.Text = "3x3"
        Me.chk3x3.UseVisualStyleBackColor = True
        '
        'txtOwner
        '
        Me.txtOwner.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOwner.Location = New System.Drawing.Point(633, 15)
        Me.txtOwner.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.txtOwner.Name = "txtOwner"
        Me.txtOwner.Size = New System.Drawing.Size(100, 20)
        Me.txtOwner.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(558, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 16)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Owner:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAction
        '
        Me.txtAction.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAction.Location = New System.Drawing.Point(452, 15)
        Me.txtAction.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.txtAction.Name = "txtAction"
        Me.txtAction.Size = New System.Drawing.Size(100, 20)
        Me.txtAction.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(377, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Action:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(271, 15)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(100, 20)
        Me.txtDescription.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(196, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Description:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtModel
        '
        Me.txtModel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModel.Location = New System.Drawing.Point(90, 15)
        Me.txtModel.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(100, 20)
        Me.txtModel.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(15, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Model:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(193, 42)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(85, 20)
        Me.btnStop.TabIndex = 11
        Me.btnStop.Text = "Stop Query"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'lblStop
        '
        Me.lblStop.AutoSize = True
        Me.lblStop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStop.Location = New System.Drawing.Point(284, 45)
        Me.lblStop.Name = "lblStop"
        Me.lblStop.Size = New System.Drawing.Size(0, 15)
        Me.lblStop.TabIndex = 17
        '
        'btnLoadDump
        '
        Me.btnLoadDump.Location = New System.Drawing.Point(240, 30)
        Me.btnLoadDump.Name = "btnLoadDump"
        Me.btnLoadDump.Size = New System.Drawing.Size(99, 23)
        Me.btnLoadDump.TabIndex = 21
        Me.btnLoadDump.Text = "View a Propdump"
        Me.btnLoadDump.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(116, 15)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Coordinates:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(188, 36)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "e.g. 100.50n 100w"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(324, 11)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(76, 20)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Get bot's"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyCoordsToolStripMenuItem, Me.CopyModelToolStripMenuItem, Me.CopyDescriptionToolStripMenuItem, Me.CopyActionToolStripMenuItem, Me.CopyOwnerToolStripMenuItem, Me.CopyBuildTimeToolStripMenuItem, Me.CopyObjectIDToolStripMenuItem, Me.ToolStripMenuItem1, Me.CopyToolStripMenuItem, Me.ToolStripMenuItem2, Me.LookupCitizenNameToolStripMenuItem, Me.ToolStripMenuItem3, Me.ToolStripMenuItem5, Me.ToolStripMenuItem4, Me.EditObjectsToolStripMenuItem, Me.DeleteObjectToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(189, 276)
        '
        'CopyCoordsToolStripMenuItem
        '
        Me.CopyCoordsToolStripMenuItem.Name = "CopyCoordsToolStripMenuItem"
        Me.CopyCoordsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CopyCoordsToolStripMenuItem.Text = "Copy &Coords"
        '
        'CopyModelToolStripMenuItem
        '
        Me.CopyModelToolStripMenuItem.Name = "CopyModelToolStripMenuItem"
        Me.CopyModelToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CopyModelToolStripMenuItem.Text = "Copy &Model"
        '
        'CopyDescriptionToolStripMenuItem
        '
        Me.CopyDescriptionToolStripMenuItem.Name = "CopyDescriptionToolStripMenuItem"
        Me.CopyDescriptionToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CopyDescriptionToolStripMenuItem.Text = "Copy &Description"
        '
        'CopyActionToolStripMenuItem
        '
        Me.CopyActionToolStripMenuItem.Name = "CopyActionToolStripMenuItem"
        Me.CopyActionToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CopyActionToolStripMenuItem.Text = "Copy &Action"
        '
        'CopyOwnerToolStripMenuItem
        '
        Me.CopyOwnerToolStripMenuItem.Name = "CopyOwnerToolStripMenuItem"
        Me.CopyOwnerToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CopyOwnerToolStripMenuItem.Text = "Copy &Owner"
        '
        'CopyBuildTimeToolStripMenuItem
        '
        Me.CopyBuildTimeToolStripMenuItem.Name = "CopyBuildTimeToolStripMenuItem"
        Me.CopyBuildTimeToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CopyBuildTimeToolStripMenuItem.Text = "Copy &Build Time"
        '
        'CopyObjectIDToolStripMenuItem
        '
        Me.CopyObjectIDToolStripMenuItem.Name = "CopyObjectIDToolStripMenuItem"
        Me.CopyObjectIDToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CopyObjectIDToolStripMenuItem.Text = "Copy Object &ID"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(185, 6)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CopyToolStripMenuItem.Text = "Copy The Entire &Row"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(185, 6)
        '
        'LookupCitizenNameToolStripMenuItem
        '
        Me.LookupCitizenNameToolStripMenuItem.Name = "LookupCitizenNameToolStripMenuItem"
        Me.LookupCitizenNameToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.LookupCitizenNameToolStripMenuItem.Text = "Lookup Citizen Name"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(185, 6)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(185, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(185, 6)
        '
        'EditObjectsToolStripMenuItem
        '
        Me.EditObjectsToolStripMenuItem.Enabled = False
        Me.EditObjectsToolStripMenuItem.Name = "EditObjectsToolStripMenuItem"
        Me.EditObjectsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.EditObjectsToolStripMenuItem.Text = "Edit Objects"
        '
        'DeleteObjectToolStripMenuItem
        '
        Me.DeleteObjectToolStripMenuItem.Name = "DeleteObjectToolStripMenuItem"
        Me.DeleteObjectToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.DeleteObjectToolStripMenuItem.Text = "Delete Object"
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dg.BackgroundColor = System.Drawing.Color.White
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CoordsNS, Me.Model, Me.Desc, Me.Action, Me.OwnerID, Me.Built, Me.ObjID})
        Me.dg.Cursor = System.Windows.Forms.Cursors.Default
        Me.dg.Location = New System.Drawing.Point(15, 168)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dg.RowHeadersVisible = False
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(845, 182)
        Me.dg.TabIndex = 15
        '
        'CoordsNS
        '
        Me.CoordsNS.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CoordsNS.FillWeight = 140.0!
        Me.CoordsNS.HeaderText = "Coords"
        Me.CoordsNS.MinimumWidth = 140
        Me.CoordsNS.Name = "CoordsNS"
        Me.CoordsNS.ReadOnly = True
        '
        'Model
        '
        Me.Model.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Model.FillWeight = 110.0!
        Me.Model.HeaderText = "Model"
        Me.Model.MinimumWidth = 110
        Me.Model.Name = "Model"
        Me.Model.ReadOnly = True
        '
        'Desc
        '
        Me.Desc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Desc.FillWeight = 140.0!
        Me.Desc.HeaderText = "Description"
        Me.Desc.MinimumWidth = 140
        Me.Desc.Name = "Desc"
        Me.Desc.ReadOnly = True
        '
        'Action
        '
        Me.Action.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Action.FillWeight = 140.0!
        Me.Action.HeaderText = "Action"
        Me.Action.MinimumWidth = 140
        Me.Action.Name = "Action"
        Me.Action.ReadOnly = True
        '
        'OwnerID
        '
        Me.OwnerID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.OwnerID.HeaderText = "Owner"
        Me.OwnerID.MinimumWidth = 66
        Me.OwnerID.Name = "OwnerID"
        Me.OwnerID.ReadOnly = True
        '
        'Built
        '
        Me.Built.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Format = "G"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Built.DefaultCellStyle = DataGridViewCellStyle2
        Me.Built.FillWeight = 140.0!
        Me.Built.HeaderText = "Built (In VRT)"
        Me.Built.MinimumWidth = 120
        Me.Built.Name = "Built"
        Me.Built.ReadOnly = True
        '
        'ObjID
        '
        Me.ObjID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.ObjID.DefaultCellStyle = DataGridViewCellStyle3
        Me.ObjID.HeaderText = "Object ID"
        Me.ObjID.MinimumWidth = 75
        Me.ObjID.Name = "ObjID"
        Me.ObjID.ReadOnly = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnBuild)
        Me.GroupBox2.Controls.Add(Me.chkSafeDump)
        Me.GroupBox2.Controls.Add(Me.btnLoadDump)
        Me.GroupBox2.Controls.Add(Me.chkDumpShow)
        Me.GroupBox2.Controls.Add(Me.chkDump)
        Me.GroupBox2.Location = New System.Drawing.Point(406, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(454, 55)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        '
        'btnBuild
        '
        Me.btnBuild.Location = New System.Drawing.Point(345, 30)
        Me.btnBuild.Name = "btnBuild"
        Me.btnBuild.Size = New System.Drawing.Size(99, 23)
        Me.btnBuild.TabIndex = 22
        Me.btnBuild.Text = "Build a Propdump"
        Me.btnBuild.UseVisualStyleBackColor = True
        '
        'chkSafeDump
        '
        Me.chkSafeDump.AutoSize = True
        Me.chkSafeDump.Location = New System.Drawing.Point(240, 12)
        Me.chkSafeDump.Name = "chkSafeDump"
        Me.chkSafeDump.Size = New System.Drawing.Size(88, 17)
        Me.chkSafeDump.TabIndex = 20
        Me.chkSafeDump.Text = "Allow resume"
        Me.chkSafeDump.UseVisualStyleBackColor = True
        Me.chkSafeDump.Visible = False
        '
        'chkDumpShow
        '
        Me.chkDumpShow.AutoSize = True
        Me.chkDumpShow.Enabled = False
        Me.chkDumpShow.Location = New System.Drawing.Point(6, 36)
        Me.chkDumpShow.Name = "chkDumpShow"
        Me.chkDumpShow.Size = New System.Drawing.Size(222, 17)
        Me.chkDumpShow.TabIndex = 21
        Me.chkDumpShow.Text = "Show the objects added to the Propdump"
        Me.chkDumpShow.UseVisualStyleBackColor = True
        '
        'chkDump
        '
        Me.chkDump.AutoSize = True
        Me.chkDump.Location = New System.Drawing.Point(6, 13)
        Me.chkDump.Name = "chkDump"
        Me.chkDump.Size = New System.Drawing.Size(204, 17)
        Me.chkDump.TabIndex = 21
        Me.chkDump.Text = "Create a Propdump of the entire world"
        Me.chkDump.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyObjectsToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(144, 26)
        '
        'CopyObjectsToolStripMenuItem
        '
        Me.CopyObjectsToolStripMenuItem.Name = "CopyObjectsToolStripMenuItem"
        Me.CopyObjectsToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.CopyObjectsToolStripMenuItem.Text = "&Copy objects"
        '
        'frmQuery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(872, 362)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtCoords)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtWorld)
        Me.MinimumSize = New System.Drawing.Size(888, 400)
        Me.Name = "frmQuery"
        Me.Text = "Object Queries"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
