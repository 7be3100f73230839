<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm1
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
  Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
  Friend WithEvents PasswordLabel As System.Windows.Forms.Label
  Friend WithEvents txtPW As System.Windows.Forms.TextBox
  Friend WithEvents OK As System.Windows.Forms.Button
  Friend WithEvents Cancel As System.Windows.Forms.Button

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Me.LogoPictureBox = New System.Windows.Forms.PictureBox
    Me.PasswordLabel = New System.Windows.Forms.Label
    Me.txtPW = New System.Windows.Forms.TextBox
    Me.OK = New System.Windows.Forms.Button
    Me.Cancel = New System.Windows.Forms.Button
    Me.cboTeleports = New System.Windows.Forms.ComboBox
    Me.txtCitNR = New System.Windows.Forms.TextBox
    Me.Label1 = New System.Windows.Forms.Label
    Me.txtBotName = New System.Windows.Forms.TextBox
    Me.Label2 = New System.Windows.Forms.Label
    Me.chkGlobal = New System.Windows.Forms.CheckBox
    Me.txtWorld = New System.Windows.Forms.TextBox
    Me.txtCoords = New System.Windows.Forms.TextBox
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
    Me.Label5 = New System.Windows.Forms.Label
    Me.chkInvisible = New System.Windows.Forms.CheckBox
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.cboUNI = New System.Windows.Forms.ComboBox
    Me.btnEditUNI = New System.Windows.Forms.Button
    Me.btnAddUNI = New System.Windows.Forms.Button
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.btnEditPresets = New System.Windows.Forms.Button
    Me.btnSavePreset = New System.Windows.Forms.Button
    Me.cboPreset = New System.Windows.Forms.ComboBox
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.lblVersion = New System.Windows.Forms.Label
    CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.SuspendLayout()
    '
    'LogoPictureBox
    '
    Me.LogoPictureBox.BackgroundImage = My.Resources.coollogo
    Me.LogoPictureBox.Location = New System.Drawing.Point(5, 9)
    Me.LogoPictureBox.Name = "LogoPictureBox"
    Me.LogoPictureBox.Size = New System.Drawing.Size(160, 160)
    Me.LogoPictureBox.TabIndex = 0
    Me.LogoPictureBox.TabStop = False
    '
    'PasswordLabel
    '
    Me.PasswordLabel.Location = New System.Drawing.Point(175, 113)
    Me.PasswordLabel.Name = "PasswordLabel"
    Me.PasswordLabel.Size = New System.Drawing.Size(105, 23)
    Me.PasswordLabel.TabIndex = 8
    Me.PasswordLabel.Text = "Privilege Password:"
    Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'txtPW
    '
    Me.txtPW.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.txtPW.Location = New System.Drawing.Point(286, 115)
    Me.txtPW.Name = "txtPW"
    Me.txtPW.PasswordChar = "*"c
    Me.txtPW.Size = New System.Drawing.Size(98, 20)
    Me.txtPW.TabIndex = 2
    Me.txtPW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'OK
    '
    Me.OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.OK.Location = New System.Drawing.Point(204, 258)
    Me.OK.Name = "OK"
    Me.OK.Size = New System.Drawing.Size(94, 23)
    Me.OK.TabIndex = 5
    Me.OK.Text = "&Login"
    '
    'Cancel
    '
    Me.Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Cancel.Location = New System.Drawing.Point(304, 258)
    Me.Cancel.Name = "Cancel"
    Me.Cancel.Size = New System.Drawing.Size(94, 23)
    Me.Cancel.TabIndex = 6
    Me.Cancel.Text = "&Cancel"
    '
    'cboTeleports
    '
    Me.cboTeleports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboTeleports.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.cboTeleports.FormattingEnabled = True
    Me.cboTeleports.Location = New System.Drawing.Point(31, 260)
    Me.cboTeleports.Name = "cboTeleports"
    Me.cboTeleports.Size = New System.Drawing.Size(121, 22)
    Me.cboTeleports.Sorted = True
    Me.cboTeleports.TabIndex = 0
    Me.cboTeleports.Visible = False
    '
    'txtCitNR
    '
    Me.txtCitNR.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.txtCitNR.Location = New System.Drawing.Point(286, 88)
    Me.txtCitNR.Name = "txtCitNR"
    Me.txtCitNR.Size = New System.Drawing.Size(98, 20)
    Me.txtCitNR.TabIndex = 1
    Me.txtCitNR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label1
    '
    Me.Label1.AccessibleName = "1"
    Me.Label1.Location = New System.Drawing.Point(175, 87)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(105, 23)
    Me.Label1.TabIndex = 7
    Me.Label1.Text = "Citizen Number:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'txtBotName
    '
    Me.txtBotName.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.txtBotName.Location = New System.Drawing.Point(286, 141)
    Me.txtBotName.MaxLength = 20
    Me.txtBotName.Name = "txtBotName"
    Me.txtBotName.Size = New System.Drawing.Size(98, 20)
    Me.txtBotName.TabIndex = 3
    Me.txtBotName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label2
    '
    Me.Label2.Location = New System.Drawing.Point(175, 139)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(105, 23)
    Me.Label2.TabIndex = 9
    Me.Label2.Text = "Bot Name:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'chkGlobal
    '
    Me.chkGlobal.AutoSize = True
    Me.chkGlobal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkGlobal.Location = New System.Drawing.Point(224, 235)
    Me.chkGlobal.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
    Me.chkGlobal.Name = "chkGlobal"
    Me.chkGlobal.Size = New System.Drawing.Size(86, 17)
    Me.chkGlobal.TabIndex = 4
    Me.chkGlobal.Text = "Global Mode"
    Me.chkGlobal.UseVisualStyleBackColor = True
    '
    'txtWorld
    '
    Me.txtWorld.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.txtWorld.Location = New System.Drawing.Point(286, 167)
    Me.txtWorld.MaxLength = 20
    Me.txtWorld.Name = "txtWorld"
    Me.txtWorld.Size = New System.Drawing.Size(98, 20)
    Me.txtWorld.TabIndex = 10
    Me.txtWorld.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtCoords
    '
    Me.txtCoords.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.txtCoords.Location = New System.Drawing.Point(286, 193)
    Me.txtCoords.MaxLength = 0
    Me.txtCoords.Name = "txtCoords"
    Me.txtCoords.Size = New System.Drawing.Size(98, 20)
    Me.txtCoords.TabIndex = 11
    Me.txtCoords.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label3
    '
    Me.Label3.Location = New System.Drawing.Point(175, 165)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(105, 23)
    Me.Label3.TabIndex = 12
    Me.Label3.Text = "World:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label4
    '
    Me.Label4.Location = New System.Drawing.Point(175, 191)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(105, 23)
    Me.Label4.TabIndex = 13
    Me.Label4.Text = "Coordinates:"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'ErrorProvider1
    '
    Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.AlwaysBlink
    Me.ErrorProvider1.ContainerControl = Me
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(267, 216)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(117, 13)
    Me.Label5.TabIndex = 14
    Me.Label5.Text = "e.g. 100.50n 100w 10a"
    '
    'chkInvisible
    '
    Me.chkInvisible.AutoSize = True
    Me.chkInvisible.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkInvisible.Enabled = False
    Me.chkInvisible.Location = New System.Drawing.Point(316, 235)
    Me.chkInvisible.Name = "chkInvisible"
    Me.chkInvisible.Size = New System.Drawing.Size(64, 17)
    Me.chkInvisible.TabIndex = 15
    Me.chkInvisible.Text = "Invisible"
    Me.chkInvisible.UseVisualStyleBackColor = True
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.cboUNI)
    Me.GroupBox1.Controls.Add(Me.btnEditUNI)
    Me.GroupBox1.Controls.Add(Me.btnAddUNI)
    Me.GroupBox1.Location = New System.Drawing.Point(12, 182)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(157, 70)
    Me.GroupBox1.TabIndex = 16
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Universe"
    '
    'cboUNI
    '
    Me.cboUNI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboUNI.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.cboUNI.FormattingEnabled = True
    Me.cboUNI.Location = New System.Drawing.Point(6, 16)
    Me.cboUNI.Name = "cboUNI"
    Me.cboUNI.Size = New System.Drawing.Size(145, 22)
    Me.cboUNI.Sorted = True
    Me.cboUNI.TabIndex = 4
    '
    'btnEditUNI
    '
    Me.btnEditUNI.Location = New System.Drawing.Point(81, 44)
    Me.btnEditUNI.Name = "btnEditUNI"
    Me.btnEditUNI.Size = New System.Drawing.Size(70, 20)
    Me.btnEditUNI.TabIndex = 3
    Me.btnEditUNI.Text = "Edit UNI"
    Me.btnEditUNI.UseVisualStyleBackColor = True
    '
    'btnAddUNI
    '
    Me.btnAddUNI.Location = New System.Drawing.Point(6, 44)
    Me.btnAddUNI.Name = "btnAddUNI"
    Me.btnAddUNI.Size = New System.Drawing.Size(70, 20)
    Me.btnAddUNI.TabIndex = 2
    Me.btnAddUNI.Text = "Add UNI"
    Me.btnAddUNI.UseVisualStyleBackColor = True
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.btnEditPresets)
    Me.GroupBox2.Controls.Add(Me.btnSavePreset)
    Me.GroupBox2.Controls.Add(Me.cboPreset)
    Me.GroupBox2.Location = New System.Drawing.Point(178, 8)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(212, 70)
    Me.GroupBox2.TabIndex = 5
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Preset"
    '
    'btnEditPresets
    '
    Me.btnEditPresets.Location = New System.Drawing.Point(26, 41)
    Me.btnEditPresets.Name = "btnEditPresets"
    Me.btnEditPresets.Size = New System.Drawing.Size(75, 20)
    Me.btnEditPresets.TabIndex = 7
    Me.btnEditPresets.Text = "Edit Preset"
    Me.btnEditPresets.UseVisualStyleBackColor = True
    '
    'btnSavePreset
    '
    Me.btnSavePreset.Location = New System.Drawing.Point(105, 41)
    Me.btnSavePreset.Name = "btnSavePreset"
    Me.btnSavePreset.Size = New System.Drawing.Size(86, 20)
    Me.btnSavePreset.TabIndex = 6
    Me.btnSavePreset.Text = "Save current"
    Me.btnSavePreset.TextAlign = System.Drawing.ContentAlignment.TopCenter
    Me.btnSavePreset.UseVisualStyleBackColor = True
    '
    'cboPreset
    '
    Me.cboPreset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboPreset.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.cboPreset.FormattingEnabled = True
    Me.cboPreset.Location = New System.Drawing.Point(26, 13)
    Me.cboPreset.Name = "cboPreset"
    Me.cboPreset.Size = New System.Drawing.Size(165, 22)
    Me.cboPreset.Sorted = True
    Me.cboPreset.TabIndex = 5
    '
    'lblVersion
    '
    Me.lblVersion.AutoSize = True
    Me.lblVersion.BackColor = System.Drawing.Color.Transparent
    Me.lblVersion.ForeColor = System.Drawing.Color.Transparent
    Me.lblVersion.Location = New System.Drawing.Point(80, 149)
    Me.lblVersion.Name = "lblVersion"
    Me.lblVersion.Size = New System.Drawing.Size(39, 13)
    Me.lblVersion.TabIndex = 17
    Me.lblVersion.Text = "Label6"
    Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'LoginForm1
    '
    Me.AcceptButton = Me.OK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSize = True
    Me.ClientSize = New System.Drawing.Size(402, 290)
    Me.ControlBox = False
    Me.Controls.Add(Me.lblVersion)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.chkInvisible)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.txtCoords)
    Me.Controls.Add(Me.txtWorld)
    Me.Controls.Add(Me.cboTeleports)
    Me.Controls.Add(Me.chkGlobal)
    Me.Controls.Add(Me.txtBotName)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.txtCitNR)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Cancel)
    Me.Controls.Add(Me.OK)
    Me.Controls.Add(Me.txtPW)
    Me.Controls.Add(Me.PasswordLabel)
    Me.Controls.Add(Me.LogoPictureBox)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "LoginForm1"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Login"
    CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox2.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents cboTeleports As System.Windows.Forms.ComboBox
  Friend WithEvents txtCitNR As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txtBotName As System.Windows.Forms.TextBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents chkGlobal As System.Windows.Forms.CheckBox
  Friend WithEvents txtWorld As System.Windows.Forms.TextBox
  Friend WithEvents txtCoords As System.Windows.Forms.TextBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
  Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkInvisible As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddUNI As System.Windows.Forms.Button
    Friend WithEvents btnEditUNI As System.Windows.Forms.Button
    Friend WithEvents cboUNI As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEditPresets As System.Windows.Forms.Button
    Friend WithEvents btnSavePreset As System.Windows.Forms.Button
    Friend WithEvents cboPreset As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents lblVersion As System.Windows.Forms.Label
End Class
