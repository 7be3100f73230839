<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorldRights
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEject = New System.Windows.Forms.TextBox()
        Me.txtBots = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBuild = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtED = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEnter = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPS = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSpeak = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSpecialCommands = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSpecialObjects = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtV4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtVoice = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.radNumber = New System.Windows.Forms.RadioButton()
        Me.radNames = New System.Windows.Forms.RadioButton()
        Me.lblNames = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtTerrain = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSpecialCmdList = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnEditRights = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Eject:"
        '
        'txtEject
        '
        Me.txtEject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEject.BackColor = System.Drawing.Color.White
        Me.txtEject.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEject.Location = New System.Drawing.Point(118, 95)
        Me.txtEject.Name = "txtEject"
        Me.txtEject.ReadOnly = True
        Me.txtEject.Size = New System.Drawing.Size(555, 20)
        Me.txtEject.TabIndex = 4
        '
        'txtBots
        '
        Me.txtBots.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBots.BackColor = System.Drawing.Color.White
        Me.txtBots.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBots.Location = New System.Drawing.Point(118, 43)
        Me.txtBots.Name = "txtBots"
        Me.txtBots.ReadOnly = True
        Me.txtBots.Size = New System.Drawing.Size(555, 20)
        Me.txtBots.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Bots:"
        '
        'txtBuild
        '
        Me.txtBuild.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBuild.BackColor = System.Drawing.Color.White
        Me.txtBuild.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuild.Location = New System.Drawing.Point(118, 69)
        Me.txtBuild.Name = "txtBuild"
        Me.txtBuild.ReadOnly = True
        Me.txtBuild.Size = New System.Drawing.Size(555, 20)
        Me.txtBuild.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Build"
        '
        'txtED
        '
        Me.txtED.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtED.BackColor = System.Drawing.Color.White
        Me.txtED.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtED.Location = New System.Drawing.Point(118, 121)
        Me.txtED.Name = "txtED"
        Me.txtED.ReadOnly = True
        Me.txtED.Size = New System.Drawing.Size(555, 20)
        Me.txtED.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Eminent Domain:"
        '
        'txtEnter
        '
        Me.txtEnter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEnter.BackColor = System.Drawing.Color.White
        Me.txtEnter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnter.Location = New System.Drawing.Point(118, 147)
        Me.txtEnter.Name = "txtEnter"
        Me.txtEnter.ReadOnly = True
        Me.txtEnter.Size = New System.Drawing.Size(555, 20)
        Me.txtEnter.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Enter:"
        '
        'txtPS
        '
        Me.txtPS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPS.BackColor = System.Drawing.Color.White
        Me.txtPS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPS.Location = New System.Drawing.Point(118, 173)
        Me.txtPS.Name = "txtPS"
        Me.txtPS.ReadOnly = True
        Me.txtPS.Size = New System.Drawing.Size(555, 20)
        Me.txtPS.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Public Speaker:"
        '
        'txtSpeak
        '
        Me.txtSpeak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpeak.BackColor = System.Drawing.Color.White
        Me.txtSpeak.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpeak.Location = New System.Drawing.Point(118, 199)
        Me.txtSpeak.Name = "txtSpeak"
        Me.txtSpeak.ReadOnly = True
        Me.txtSpeak.Size = New System.Drawing.Size(555, 20)
        Me.txtSpeak.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 202)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Speak:"
        '
        'txtSpecialCommands
        '
        Me.txtSpecialCommands.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpecialCommands.BackColor = System.Drawing.Color.White
        Me.txtSpecialCommands.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecialCommands.Location = New System.Drawing.Point(118, 225)
        Me.txtSpecialCommands.Name = "txtSpecialCommands"
        Me.txtSpecialCommands.ReadOnly = True
        Me.txtSpecialCommands.Size = New System.Drawing.Size(555, 20)
        Me.txtSpecialCommands.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Special Commands:"
        '
        'txtSpecialObjects
        '
        Me.txtSpecialObjects.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpecialObjects.BackColor = System.Drawing.Color.White
        Me.txtSpecialObjects.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecialObjects.Location = New System.Drawing.Point(118, 277)
        Me.txtSpecialObjects.Name = "txtSpecialObjects"
        Me.txtSpecialObjects.ReadOnly = True
        Me.txtSpecialObjects.Size = New System.Drawing.Size(555, 20)
        Me.txtSpecialObjects.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 280)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Special Objects:"
        '
        'txtV4
        '
        Me.txtV4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtV4.BackColor = System.Drawing.Color.White
        Me.txtV4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV4.Location = New System.Drawing.Point(118, 329)
        Me.txtV4.Name = "txtV4"
        Me.txtV4.ReadOnly = True
        Me.txtV4.Size = New System.Drawing.Size(555, 20)
        Me.txtV4.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 332)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "V4 Objects:"
        '
        'txtVoice
        '
        Me.txtVoice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVoice.BackColor = System.Drawing.Color.White
        Me.txtVoice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoice.Location = New System.Drawing.Point(118, 355)
        Me.txtVoice.Name = "txtVoice"
        Me.txtVoice.ReadOnly = True
        Me.txtVoice.Size = New System.Drawing.Size(555, 20)
        Me.txtVoice.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 358)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Voice Chat:"
        '
        'radNumber
        '
        Me.radNumber.AutoSize = True
        Me.radNumber.Checked = True
        Me.radNumber.Location = New System.Drawing.Point(15, 12)
        Me.radNumber.Name = "radNumber"
        Me.radNumber.Size = New System.Drawing.Size(97, 17)
        Me.radNumber.TabIndex = 0
        Me.radNumber.TabStop = True
        Me.radNumber.Text = "Show Numbers"
        Me.radNumber.UseVisualStyleBackColor = True
        '
        'radNames
        '
        Me.radNames.AutoSize = True
        Me.radNames.Location = New System.Drawing.Point(118, 12)
        Me.radNames.Name = "radNames"
        Me.radNames.Size = New System.Drawing.Size(88, 17)
        Me.radNames.TabIndex = 1
        Me.radNames.Text = "Show Names"
        Me.radNames.UseVisualStyleBackColor = True
        '
        'lblNames
        '
        Me.lblNames.AutoSize = True
        Me.lblNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNames.Location = New System.Drawing.Point(212, 12)
        Me.lblNames.Name = "lblNames"
        Me.lblNames.Size = New System.Drawing.Size(0, 15)
        Me.lblNames.TabIndex = 24
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.AlwaysBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'txtTerrain
        '
        Me.txtTerrain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTerrain.BackColor = System.Drawing.Color.White
        Me.txtTerrain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTerrain.Location = New System.Drawing.Point(118, 303)
        Me.txtTerrain.Name = "txtTerrain"
        Me.txtTerrain.ReadOnly = True
        Me.txtTerrain.Size = New System.Drawing.Size(555, 20)
        Me.txtTerrain.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 306)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Terrain:"
        '
        'txtSpecialCmdList
        '
        Me.txtSpecialCmdList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpecialCmdList.BackColor = System.Drawing.Color.White
        Me.txtSpecialCmdList.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecialCmdList.Location = New System.Drawing.Point(118, 251)
        Me.txtSpecialCmdList.Name = "txtSpecialCmdList"
        Me.txtSpecialCmdList.ReadOnly = True
        Me.txtSpecialCmdList.Size = New System.Drawing.Size(555, 20)
        Me.txtSpecialCmdList.TabIndex = 27
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 254)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 13)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Special Cmd List:"
        '
        'btnEditRights
        '
        Me.btnEditRights.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditRights.Location = New System.Drawing.Point(598, 388)
        Me.btnEditRights.Name = "btnEditRights"
        Me.btnEditRights.Size = New System.Drawing.Size(75, 23)
        Me.btnEditRights.TabIndex = 29
        Me.btnEditRights.Text = "Edit Rights"
        Me.btnEditRights.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(517, 388)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 30
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        Me.btnOk.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(598, 388)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 31
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.Visible = False
        '
        'frmWorldRights
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 423)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnEditRights)
        Me.Controls.Add(Me.txtSpecialCmdList)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtTerrain)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblNames)
        Me.Controls.Add(Me.radNames)
        Me.Controls.Add(Me.radNumber)
        Me.Controls.Add(Me.txtVoice)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtV4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtSpecialObjects)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtSpecialCommands)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtSpeak)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtPS)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtEnter)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtED)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtBuild)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtBots)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtEject)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmWorldRights"
        Me.Text = "World Rights"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEject As System.Windows.Forms.TextBox
    Friend WithEvents txtBots As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBuild As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtED As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEnter As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPS As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSpeak As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSpecialCommands As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSpecialObjects As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtV4 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtVoice As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents radNumber As System.Windows.Forms.RadioButton
    Friend WithEvents radNames As System.Windows.Forms.RadioButton
    Friend WithEvents lblNames As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtTerrain As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSpecialCmdList As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnEditRights As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button

End Class
