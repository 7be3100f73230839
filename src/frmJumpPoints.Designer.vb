<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJumpPoints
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
        Me.chkJumpPoints = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMaxJumps = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtList = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCreate = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDelete = New System.Windows.Forms.TextBox
        Me.lblCreate = New System.Windows.Forms.Label
        Me.lblDelete = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblList = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtRandom = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtInfo = New System.Windows.Forms.TextBox
        Me.btnJumpColor = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.chkJumpBold = New System.Windows.Forms.CheckBox
        Me.chkJumpItalic = New System.Windows.Forms.CheckBox
        Me.chkBotName = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'chkJumpPoints
        '
        Me.chkJumpPoints.AutoSize = True
        Me.chkJumpPoints.Location = New System.Drawing.Point(12, 12)
        Me.chkJumpPoints.Name = "chkJumpPoints"
        Me.chkJumpPoints.Size = New System.Drawing.Size(274, 17)
        Me.chkJumpPoints.TabIndex = 0
        Me.chkJumpPoints.Text = "Enable Jump Points (only available if bot is on global)"
        Me.chkJumpPoints.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 42)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 13)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "Max Jump Points/User:"
        '
        'txtMaxJumps
        '
        Me.txtMaxJumps.Location = New System.Drawing.Point(251, 39)
        Me.txtMaxJumps.MaxLength = 4
        Me.txtMaxJumps.Name = "txtMaxJumps"
        Me.txtMaxJumps.Size = New System.Drawing.Size(35, 20)
        Me.txtMaxJumps.TabIndex = 86
        Me.txtMaxJumps.Text = "100"
        Me.txtMaxJumps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(398, 272)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 88
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(479, 272)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 89
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 68)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 13)
        Me.Label4.TabIndex = 91
        Me.Label4.Text = "Prefix to use with Jump Points:"
        '
        'txtPrefix
        '
        Me.txtPrefix.Location = New System.Drawing.Point(251, 65)
        Me.txtPrefix.MaxLength = 3
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(35, 20)
        Me.txtPrefix.TabIndex = 90
        Me.txtPrefix.Text = "<"
        Me.txtPrefix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 146)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(233, 13)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Command for showing a list of your Jump Points:"
        '
        'txtList
        '
        Me.txtList.Location = New System.Drawing.Point(251, 143)
        Me.txtList.MaxLength = 10
        Me.txtList.Name = "txtList"
        Me.txtList.Size = New System.Drawing.Size(76, 20)
        Me.txtList.TabIndex = 92
        Me.txtList.Text = "<"
        Me.txtList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 94)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(166, 13)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Command to create a Jump Point:"
        '
        'txtCreate
        '
        Me.txtCreate.Location = New System.Drawing.Point(251, 91)
        Me.txtCreate.MaxLength = 10
        Me.txtCreate.Name = "txtCreate"
        Me.txtCreate.Size = New System.Drawing.Size(76, 20)
        Me.txtCreate.TabIndex = 94
        Me.txtCreate.Text = "<"
        Me.txtCreate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 120)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 13)
        Me.Label3.TabIndex = 97
        Me.Label3.Text = "Command to delete a Jump Point:"
        '
        'txtDelete
        '
        Me.txtDelete.Location = New System.Drawing.Point(251, 117)
        Me.txtDelete.MaxLength = 10
        Me.txtDelete.Name = "txtDelete"
        Me.txtDelete.Size = New System.Drawing.Size(76, 20)
        Me.txtDelete.TabIndex = 96
        Me.txtDelete.Text = "<"
        Me.txtDelete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCreate
        '
        Me.lblCreate.AutoSize = True
        Me.lblCreate.Location = New System.Drawing.Point(333, 94)
        Me.lblCreate.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.lblCreate.Name = "lblCreate"
        Me.lblCreate.Size = New System.Drawing.Size(203, 13)
        Me.lblCreate.TabIndex = 98
        Me.lblCreate.Text = "For example: /create [name of jump point]"
        '
        'lblDelete
        '
        Me.lblDelete.AutoSize = True
        Me.lblDelete.Location = New System.Drawing.Point(333, 120)
        Me.lblDelete.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.lblDelete.Name = "lblDelete"
        Me.lblDelete.Size = New System.Drawing.Size(202, 13)
        Me.lblDelete.TabIndex = 99
        Me.lblDelete.Text = "For example: /delete [name of jump point]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(292, 68)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 100
        Me.Label7.Text = "For example: <j"
        '
        'lblList
        '
        Me.lblList.AutoSize = True
        Me.lblList.Location = New System.Drawing.Point(333, 146)
        Me.lblList.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.lblList.Name = "lblList"
        Me.lblList.Size = New System.Drawing.Size(87, 13)
        Me.lblList.TabIndex = 101
        Me.lblList.Text = "For example: /list"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(333, 172)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "For example: /random"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 172)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(215, 13)
        Me.Label6.TabIndex = 103
        Me.Label6.Text = "Command for going to a random Jump Point:"
        '
        'txtRandom
        '
        Me.txtRandom.Location = New System.Drawing.Point(251, 169)
        Me.txtRandom.MaxLength = 10
        Me.txtRandom.Name = "txtRandom"
        Me.txtRandom.Size = New System.Drawing.Size(76, 20)
        Me.txtRandom.TabIndex = 102
        Me.txtRandom.Text = "<"
        Me.txtRandom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(333, 198)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "For example: /info"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 198)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(228, 13)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Command for showing info about a Jump Point:"
        '
        'txtInfo
        '
        Me.txtInfo.Location = New System.Drawing.Point(251, 195)
        Me.txtInfo.MaxLength = 10
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.Size = New System.Drawing.Size(76, 20)
        Me.txtInfo.TabIndex = 105
        Me.txtInfo.Text = "<"
        Me.txtInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnJumpColor
        '
        Me.btnJumpColor.Location = New System.Drawing.Point(251, 218)
        Me.btnJumpColor.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.btnJumpColor.Name = "btnJumpColor"
        Me.btnJumpColor.Size = New System.Drawing.Size(20, 20)
        Me.btnJumpColor.TabIndex = 108
        Me.btnJumpColor.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 222)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(181, 13)
        Me.Label11.TabIndex = 109
        Me.Label11.Text = "Color on bot chat about Jump Points:"
        '
        'chkJumpBold
        '
        Me.chkJumpBold.AutoSize = True
        Me.chkJumpBold.Location = New System.Drawing.Point(18, 241)
        Me.chkJumpBold.Name = "chkJumpBold"
        Me.chkJumpBold.Size = New System.Drawing.Size(68, 17)
        Me.chkJumpBold.TabIndex = 110
        Me.chkJumpBold.Text = "Bold font"
        Me.chkJumpBold.UseVisualStyleBackColor = True
        '
        'chkJumpItalic
        '
        Me.chkJumpItalic.AutoSize = True
        Me.chkJumpItalic.Location = New System.Drawing.Point(18, 264)
        Me.chkJumpItalic.Name = "chkJumpItalic"
        Me.chkJumpItalic.Size = New System.Drawing.Size(69, 17)
        Me.chkJumpItalic.TabIndex = 111
        Me.chkJumpItalic.Text = "Italic font"
        Me.chkJumpItalic.UseVisualStyleBackColor = True
        '
        'chkBotName
        '
        Me.chkBotName.AutoSize = True
        Me.chkBotName.Location = New System.Drawing.Point(18, 287)
        Me.chkBotName.Name = "chkBotName"
        Me.chkBotName.Size = New System.Drawing.Size(100, 17)
        Me.chkBotName.TabIndex = 112
        Me.chkBotName.Text = "Show bot name"
        Me.chkBotName.UseVisualStyleBackColor = True
        '
        'frmJumpPoints
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(566, 307)
        Me.Controls.Add(Me.chkBotName)
        Me.Controls.Add(Me.chkJumpItalic)
        Me.Controls.Add(Me.chkJumpBold)
        Me.Controls.Add(Me.btnJumpColor)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtInfo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtRandom)
        Me.Controls.Add(Me.lblList)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblDelete)
        Me.Controls.Add(Me.lblCreate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDelete)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCreate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtList)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMaxJumps)
        Me.Controls.Add(Me.chkJumpPoints)
        Me.Name = "frmJumpPoints"
        Me.Text = "Jump Points"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkJumpPoints As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMaxJumps As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtList As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCreate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDelete As System.Windows.Forms.TextBox
    Friend WithEvents lblCreate As System.Windows.Forms.Label
    Friend WithEvents lblDelete As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblList As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRandom As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtInfo As System.Windows.Forms.TextBox
    Friend WithEvents btnJumpColor As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents chkJumpBold As System.Windows.Forms.CheckBox
    Friend WithEvents chkJumpItalic As System.Windows.Forms.CheckBox
    Friend WithEvents chkBotName As System.Windows.Forms.CheckBox
End Class
