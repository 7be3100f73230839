<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessages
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
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.chkSendMessBotName = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSendMessColor = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.radSendMessReg = New System.Windows.Forms.RadioButton()
        Me.radSendMessBold = New System.Windows.Forms.RadioButton()
        Me.radSendMessSpeak = New System.Windows.Forms.RadioButton()
        Me.radSendMessWhisper = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtMinutes = New System.Windows.Forms.TextBox()
        Me.chkSendMess = New System.Windows.Forms.CheckBox()
        Me.txtSendMess = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkGreetBotName = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnColor = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.radGlobReg = New System.Windows.Forms.RadioButton()
        Me.radGlobBold = New System.Windows.Forms.RadioButton()
        Me.txtGreetMess2 = New System.Windows.Forms.TextBox()
        Me.radGreetSpeak = New System.Windows.Forms.RadioButton()
        Me.radGreetWhisper = New System.Windows.Forms.RadioButton()
        Me.chkGreet = New System.Windows.Forms.CheckBox()
        Me.txtGreetMess = New System.Windows.Forms.TextBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chkSendMessBotName)
        Me.GroupBox8.Controls.Add(Me.Panel2)
        Me.GroupBox8.Controls.Add(Me.radSendMessSpeak)
        Me.GroupBox8.Controls.Add(Me.radSendMessWhisper)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.txtMinutes)
        Me.GroupBox8.Controls.Add(Me.chkSendMess)
        Me.GroupBox8.Controls.Add(Me.txtSendMess)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 170)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(480, 150)
        Me.GroupBox8.TabIndex = 10
        Me.GroupBox8.TabStop = False
        '
        'chkSendMessBotName
        '
        Me.chkSendMessBotName.AutoSize = true
        Me.chkSendMessBotName.Location = New System.Drawing.Point(256, 117)
        Me.chkSendMessBotName.Name = "chkSendMessBotName"
        Me.chkSendMessBotName.Size = New System.Drawing.Size(108, 17)
        Me.chkSendMessBotName.TabIndex = 2
        Me.chkSendMessBotName.Text = "Include bot name"
        Me.chkSendMessBotName.UseVisualStyleBackColor = true
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnSendMessColor)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.radSendMessReg)
        Me.Panel2.Controls.Add(Me.radSendMessBold)
        Me.Panel2.Location = New System.Drawing.Point(6, 103)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(241, 36)
        Me.Panel2.TabIndex = 6
        '
        'btnSendMessColor
        '
        Me.btnSendMessColor.BackColor = System.Drawing.Color.Brown
        Me.btnSendMessColor.Location = New System.Drawing.Point(218, 11)
        Me.btnSendMessColor.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSendMessColor.Name = "btnSendMessColor"
        Me.btnSendMessColor.Size = New System.Drawing.Size(21, 21)
        Me.btnSendMessColor.TabIndex = 3
        Me.btnSendMessColor.UseVisualStyleBackColor = false
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.Location = New System.Drawing.Point(0, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(130, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "If bot on Global show text:"
        '
        'radSendMessReg
        '
        Me.radSendMessReg.AutoSize = true
        Me.radSendMessReg.Checked = true
        Me.radSendMessReg.Location = New System.Drawing.Point(140, 3)
        Me.radSendMessReg.Name = "radSendMessReg"
        Me.radSendMessReg.Size = New System.Drawing.Size(62, 17)
        Me.radSendMessReg.TabIndex = 1
        Me.radSendMessReg.TabStop = true
        Me.radSendMessReg.Text = "Regular"
        Me.radSendMessReg.UseVisualStyleBackColor = true
        '
        'radSendMessBold
        '
        Me.radSendMessBold.AutoSize = true
        Me.radSendMessBold.Location = New System.Drawing.Point(140, 21)
        Me.radSendMessBold.Name = "radSendMessBold"
        Me.radSendMessBold.Size = New System.Drawing.Size(46, 17)
        Me.radSendMessBold.TabIndex = 2
        Me.radSendMessBold.Text = "Bold"
        Me.radSendMessBold.UseVisualStyleBackColor = true
        '
        'radSendMessSpeak
        '
        Me.radSendMessSpeak.AutoSize = true
        Me.radSendMessSpeak.Checked = true
        Me.radSendMessSpeak.Location = New System.Drawing.Point(146, 57)
        Me.radSendMessSpeak.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.radSendMessSpeak.Name = "radSendMessSpeak"
        Me.radSendMessSpeak.Size = New System.Drawing.Size(56, 17)
        Me.radSendMessSpeak.TabIndex = 4
        Me.radSendMessSpeak.TabStop = true
        Me.radSendMessSpeak.Text = "Speak"
        Me.radSendMessSpeak.UseVisualStyleBackColor = true
        Me.radSendMessSpeak.Visible = false
        '
        'radSendMessWhisper
        '
        Me.radSendMessWhisper.AutoSize = true
        Me.radSendMessWhisper.Location = New System.Drawing.Point(146, 40)
        Me.radSendMessWhisper.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.radSendMessWhisper.Name = "radSendMessWhisper"
        Me.radSendMessWhisper.Size = New System.Drawing.Size(104, 17)
        Me.radSendMessWhisper.TabIndex = 3
        Me.radSendMessWhisper.Text = "Whisper to users"
        Me.radSendMessWhisper.UseVisualStyleBackColor = true
        Me.radSendMessWhisper.Visible = false
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Location = New System.Drawing.Point(166, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(128, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "minutes to all near the bot"
        '
        'txtMinutes
        '
        Me.txtMinutes.Location = New System.Drawing.Point(143, 17)
        Me.txtMinutes.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtMinutes.Name = "txtMinutes"
        Me.txtMinutes.Size = New System.Drawing.Size(20, 20)
        Me.txtMinutes.TabIndex = 1
        Me.txtMinutes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkSendMess
        '
        Me.chkSendMess.AutoSize = true
        Me.chkSendMess.Location = New System.Drawing.Point(6, 19)
        Me.chkSendMess.Name = "chkSendMess"
        Me.chkSendMess.Size = New System.Drawing.Size(134, 17)
        Me.chkSendMess.TabIndex = 0
        Me.chkSendMess.Text = "Send a message every"
        Me.chkSendMess.UseVisualStyleBackColor = true
        '
        'txtSendMess
        '
        Me.txtSendMess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtSendMess.Location = New System.Drawing.Point(6, 77)
        Me.txtSendMess.MaxLength = 255
        Me.txtSendMess.Name = "txtSendMess"
        Me.txtSendMess.Size = New System.Drawing.Size(468, 20)
        Me.txtSendMess.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkGreetBotName)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.txtGreetMess2)
        Me.GroupBox2.Controls.Add(Me.radGreetSpeak)
        Me.GroupBox2.Controls.Add(Me.radGreetWhisper)
        Me.GroupBox2.Controls.Add(Me.chkGreet)
        Me.GroupBox2.Controls.Add(Me.txtGreetMess)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(480, 158)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'chkGreetBotName
        '
        Me.chkGreetBotName.AutoSize = true
        Me.chkGreetBotName.Location = New System.Drawing.Point(256, 113)
        Me.chkGreetBotName.Name = "chkGreetBotName"
        Me.chkGreetBotName.Size = New System.Drawing.Size(108, 17)
        Me.chkGreetBotName.TabIndex = 1
        Me.chkGreetBotName.Text = "Include bot name"
        Me.chkGreetBotName.UseVisualStyleBackColor = true
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnColor)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.radGlobReg)
        Me.Panel1.Controls.Add(Me.radGlobBold)
        Me.Panel1.Location = New System.Drawing.Point(6, 99)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(244, 38)
        Me.Panel1.TabIndex = 6
        '
        'btnColor
        '
        Me.btnColor.BackColor = System.Drawing.Color.Brown
        Me.btnColor.Location = New System.Drawing.Point(218, 11)
        Me.btnColor.Margin = New System.Windows.Forms.Padding(1)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(21, 21)
        Me.btnColor.TabIndex = 3
        Me.btnColor.UseVisualStyleBackColor = false
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(0, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "If bot on Global show text:"
        '
        'radGlobReg
        '
        Me.radGlobReg.AutoSize = true
        Me.radGlobReg.Checked = true
        Me.radGlobReg.Location = New System.Drawing.Point(140, 3)
        Me.radGlobReg.Name = "radGlobReg"
        Me.radGlobReg.Size = New System.Drawing.Size(62, 17)
        Me.radGlobReg.TabIndex = 1
        Me.radGlobReg.TabStop = true
        Me.radGlobReg.Text = "Regular"
        Me.radGlobReg.UseVisualStyleBackColor = true
        '
        'radGlobBold
        '
        Me.radGlobBold.AutoSize = true
        Me.radGlobBold.Location = New System.Drawing.Point(140, 21)
        Me.radGlobBold.Name = "radGlobBold"
        Me.radGlobBold.Size = New System.Drawing.Size(46, 17)
        Me.radGlobBold.TabIndex = 2
        Me.radGlobBold.Text = "Bold"
        Me.radGlobBold.UseVisualStyleBackColor = true
        '
        'txtGreetMess2
        '
        Me.txtGreetMess2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtGreetMess2.Location = New System.Drawing.Point(6, 73)
        Me.txtGreetMess2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.txtGreetMess2.MaxLength = 255
        Me.txtGreetMess2.Name = "txtGreetMess2"
        Me.txtGreetMess2.Size = New System.Drawing.Size(468, 20)
        Me.txtGreetMess2.TabIndex = 5
        '
        'radGreetSpeak
        '
        Me.radGreetSpeak.AutoSize = true
        Me.radGreetSpeak.Location = New System.Drawing.Point(146, 26)
        Me.radGreetSpeak.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.radGreetSpeak.Name = "radGreetSpeak"
        Me.radGreetSpeak.Size = New System.Drawing.Size(56, 17)
        Me.radGreetSpeak.TabIndex = 3
        Me.radGreetSpeak.TabStop = true
        Me.radGreetSpeak.Text = "Speak"
        Me.radGreetSpeak.UseVisualStyleBackColor = true
        '
        'radGreetWhisper
        '
        Me.radGreetWhisper.AutoSize = true
        Me.radGreetWhisper.Checked = true
        Me.radGreetWhisper.Location = New System.Drawing.Point(146, 9)
        Me.radGreetWhisper.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.radGreetWhisper.Name = "radGreetWhisper"
        Me.radGreetWhisper.Size = New System.Drawing.Size(99, 17)
        Me.radGreetWhisper.TabIndex = 2
        Me.radGreetWhisper.TabStop = true
        Me.radGreetWhisper.Text = "Whisper to user"
        Me.radGreetWhisper.UseVisualStyleBackColor = true
        '
        'chkGreet
        '
        Me.chkGreet.AutoSize = true
        Me.chkGreet.Location = New System.Drawing.Point(6, 19)
        Me.chkGreet.Name = "chkGreet"
        Me.chkGreet.Size = New System.Drawing.Size(116, 17)
        Me.chkGreet.TabIndex = 0
        Me.chkGreet.Text = "Greet user on entry"
        Me.chkGreet.UseVisualStyleBackColor = true
        '
        'txtGreetMess
        '
        Me.txtGreetMess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtGreetMess.Location = New System.Drawing.Point(6, 46)
        Me.txtGreetMess.MaxLength = 255
        Me.txtGreetMess.Name = "txtGreetMess"
        Me.txtGreetMess.Size = New System.Drawing.Size(468, 20)
        Me.txtGreetMess.TabIndex = 4
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(255, 331)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 13
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = true
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnApply.Location = New System.Drawing.Point(336, 331)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 12
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = true
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(417, 331)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = true
        '
        'frmMessages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 366)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "frmMessages"
        Me.Text = "Messages"
        Me.GroupBox8.ResumeLayout(false)
        Me.GroupBox8.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSendMessBotName As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnSendMessColor As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents radSendMessReg As System.Windows.Forms.RadioButton
    Friend WithEvents radSendMessBold As System.Windows.Forms.RadioButton
    Friend WithEvents radSendMessSpeak As System.Windows.Forms.RadioButton
    Friend WithEvents radSendMessWhisper As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtMinutes As System.Windows.Forms.TextBox
    Friend WithEvents chkSendMess As System.Windows.Forms.CheckBox
    Friend WithEvents txtSendMess As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkGreetBotName As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents radGlobReg As System.Windows.Forms.RadioButton
    Friend WithEvents radGlobBold As System.Windows.Forms.RadioButton
    Friend WithEvents txtGreetMess2 As System.Windows.Forms.TextBox
    Friend WithEvents radGreetSpeak As System.Windows.Forms.RadioButton
    Friend WithEvents radGreetWhisper As System.Windows.Forms.RadioButton
    Friend WithEvents chkGreet As System.Windows.Forms.CheckBox
    Friend WithEvents txtGreetMess As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
