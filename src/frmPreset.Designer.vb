<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreset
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
        Me.chkInvisible = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCoords = New System.Windows.Forms.TextBox()
        Me.txtWorld = New System.Windows.Forms.TextBox()
        Me.chkGlobal = New System.Windows.Forms.CheckBox()
        Me.txtBotName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCitNR = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPW = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSavePreset = New System.Windows.Forms.Button()
        Me.btnDeletePreset = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkInvisible
        '
        Me.chkInvisible.AutoSize = True
        Me.chkInvisible.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInvisible.Enabled = False
        Me.chkInvisible.Location = New System.Drawing.Point(147, 164)
        Me.chkInvisible.Name = "chkInvisible"
        Me.chkInvisible.Size = New System.Drawing.Size(64, 17)
        Me.chkInvisible.TabIndex = 28
        Me.chkInvisible.Text = "Invisible"
        Me.chkInvisible.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(98, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 13)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "e.g. 100.50n 100w 10a"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 23)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Coordinates:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 23)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "World:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCoords
        '
        Me.txtCoords.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtCoords.Location = New System.Drawing.Point(117, 122)
        Me.txtCoords.MaxLength = 0
        Me.txtCoords.Name = "txtCoords"
        Me.txtCoords.Size = New System.Drawing.Size(166, 20)
        Me.txtCoords.TabIndex = 24
        Me.txtCoords.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWorld
        '
        Me.txtWorld.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtWorld.Location = New System.Drawing.Point(117, 96)
        Me.txtWorld.MaxLength = 20
        Me.txtWorld.Name = "txtWorld"
        Me.txtWorld.Size = New System.Drawing.Size(98, 20)
        Me.txtWorld.TabIndex = 23
        Me.txtWorld.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkGlobal
        '
        Me.chkGlobal.AutoSize = True
        Me.chkGlobal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGlobal.Location = New System.Drawing.Point(55, 164)
        Me.chkGlobal.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.chkGlobal.Name = "chkGlobal"
        Me.chkGlobal.Size = New System.Drawing.Size(86, 17)
        Me.chkGlobal.TabIndex = 19
        Me.chkGlobal.Text = "Global Mode"
        Me.chkGlobal.UseVisualStyleBackColor = True
        '
        'txtBotName
        '
        Me.txtBotName.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtBotName.Location = New System.Drawing.Point(117, 70)
        Me.txtBotName.MaxLength = 20
        Me.txtBotName.Name = "txtBotName"
        Me.txtBotName.Size = New System.Drawing.Size(98, 20)
        Me.txtBotName.TabIndex = 18
        Me.txtBotName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 23)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Bot Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCitNR
        '
        Me.txtCitNR.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtCitNR.Location = New System.Drawing.Point(117, 17)
        Me.txtCitNR.Name = "txtCitNR"
        Me.txtCitNR.Size = New System.Drawing.Size(98, 20)
        Me.txtCitNR.TabIndex = 16
        Me.txtCitNR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AccessibleName = "1"
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 23)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Citizen Number:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPW
        '
        Me.txtPW.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtPW.Location = New System.Drawing.Point(117, 44)
        Me.txtPW.Name = "txtPW"
        Me.txtPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPW.Size = New System.Drawing.Size(98, 20)
        Me.txtPW.TabIndex = 17
        Me.txtPW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(6, 42)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(105, 23)
        Me.PasswordLabel.TabIndex = 21
        Me.PasswordLabel.Text = "Privilege Password:"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtDescription.Location = New System.Drawing.Point(132, 11)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(166, 20)
        Me.txtDescription.TabIndex = 29
        Me.txtDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AccessibleName = "1"
        Me.Label6.Location = New System.Drawing.Point(21, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 23)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Description:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCitNR)
        Me.GroupBox1.Controls.Add(Me.PasswordLabel)
        Me.GroupBox1.Controls.Add(Me.txtPW)
        Me.GroupBox1.Controls.Add(Me.chkInvisible)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtBotName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.chkGlobal)
        Me.GroupBox1.Controls.Add(Me.txtCoords)
        Me.GroupBox1.Controls.Add(Me.txtWorld)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 192)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Details:"
        '
        'btnSavePreset
        '
        Me.btnSavePreset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSavePreset.Location = New System.Drawing.Point(214, 249)
        Me.btnSavePreset.Name = "btnSavePreset"
        Me.btnSavePreset.Size = New System.Drawing.Size(86, 23)
        Me.btnSavePreset.TabIndex = 33
        Me.btnSavePreset.Text = "Save preset"
        Me.btnSavePreset.UseVisualStyleBackColor = True
        '
        'btnDeletePreset
        '
        Me.btnDeletePreset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeletePreset.Location = New System.Drawing.Point(110, 249)
        Me.btnDeletePreset.Name = "btnDeletePreset"
        Me.btnDeletePreset.Size = New System.Drawing.Size(86, 23)
        Me.btnDeletePreset.TabIndex = 34
        Me.btnDeletePreset.Text = "Delete preset"
        Me.btnDeletePreset.UseVisualStyleBackColor = True
        Me.btnDeletePreset.Visible = False
        '
        'frmPreset
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(328, 282)
        Me.Controls.Add(Me.btnDeletePreset)
        Me.Controls.Add(Me.btnSavePreset)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.Label6)
        Me.Name = "frmPreset"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preset"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkInvisible As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCoords As System.Windows.Forms.TextBox
    Friend WithEvents txtWorld As System.Windows.Forms.TextBox
    Friend WithEvents chkGlobal As System.Windows.Forms.CheckBox
    Friend WithEvents txtBotName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCitNR As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPW As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSavePreset As System.Windows.Forms.Button
    Friend WithEvents btnDeletePreset As System.Windows.Forms.Button
End Class
