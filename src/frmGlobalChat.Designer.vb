<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalChat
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkGlobal = New System.Windows.Forms.CheckBox()
        Me.chkChannel1 = New System.Windows.Forms.CheckBox()
        Me.chkChannel2 = New System.Windows.Forms.CheckBox()
        Me.chkChannel3 = New System.Windows.Forms.CheckBox()
        Me.chkChannel4 = New System.Windows.Forms.CheckBox()
        Me.chkChannel5 = New System.Windows.Forms.CheckBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.chkUni = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Listen to Chat channels:"
        '
        'chkGlobal
        '
        Me.chkGlobal.AutoSize = True
        Me.chkGlobal.BackColor = System.Drawing.SystemColors.Control
        Me.chkGlobal.ForeColor = System.Drawing.Color.Sienna
        Me.chkGlobal.Location = New System.Drawing.Point(15, 61)
        Me.chkGlobal.Name = "chkGlobal"
        Me.chkGlobal.Size = New System.Drawing.Size(81, 17)
        Me.chkGlobal.TabIndex = 1
        Me.chkGlobal.Text = "Global Chat"
        Me.chkGlobal.UseVisualStyleBackColor = False
        '
        'chkChannel1
        '
        Me.chkChannel1.AutoSize = True
        Me.chkChannel1.Enabled = False
        Me.chkChannel1.Location = New System.Drawing.Point(15, 84)
        Me.chkChannel1.Name = "chkChannel1"
        Me.chkChannel1.Size = New System.Drawing.Size(32, 17)
        Me.chkChannel1.TabIndex = 2
        Me.chkChannel1.Text = "1"
        Me.chkChannel1.UseVisualStyleBackColor = True
        '
        'chkChannel2
        '
        Me.chkChannel2.AutoSize = True
        Me.chkChannel2.Enabled = False
        Me.chkChannel2.Location = New System.Drawing.Point(15, 107)
        Me.chkChannel2.Name = "chkChannel2"
        Me.chkChannel2.Size = New System.Drawing.Size(32, 17)
        Me.chkChannel2.TabIndex = 3
        Me.chkChannel2.Text = "2"
        Me.chkChannel2.UseVisualStyleBackColor = True
        '
        'chkChannel3
        '
        Me.chkChannel3.AutoSize = True
        Me.chkChannel3.Enabled = False
        Me.chkChannel3.Location = New System.Drawing.Point(15, 130)
        Me.chkChannel3.Name = "chkChannel3"
        Me.chkChannel3.Size = New System.Drawing.Size(32, 17)
        Me.chkChannel3.TabIndex = 4
        Me.chkChannel3.Text = "3"
        Me.chkChannel3.UseVisualStyleBackColor = True
        '
        'chkChannel4
        '
        Me.chkChannel4.AutoSize = True
        Me.chkChannel4.Enabled = False
        Me.chkChannel4.Location = New System.Drawing.Point(15, 153)
        Me.chkChannel4.Name = "chkChannel4"
        Me.chkChannel4.Size = New System.Drawing.Size(32, 17)
        Me.chkChannel4.TabIndex = 5
        Me.chkChannel4.Text = "4"
        Me.chkChannel4.UseVisualStyleBackColor = True
        '
        'chkChannel5
        '
        Me.chkChannel5.AutoSize = True
        Me.chkChannel5.Enabled = False
        Me.chkChannel5.Location = New System.Drawing.Point(15, 176)
        Me.chkChannel5.Name = "chkChannel5"
        Me.chkChannel5.Size = New System.Drawing.Size(32, 17)
        Me.chkChannel5.TabIndex = 6
        Me.chkChannel5.Text = "5"
        Me.chkChannel5.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(139, 204)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 7
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'chkUni
        '
        Me.chkUni.AutoSize = True
        Me.chkUni.BackColor = System.Drawing.SystemColors.Control
        Me.chkUni.Enabled = False
        Me.chkUni.ForeColor = System.Drawing.Color.Black
        Me.chkUni.Location = New System.Drawing.Point(15, 38)
        Me.chkUni.Name = "chkUni"
        Me.chkUni.Size = New System.Drawing.Size(68, 17)
        Me.chkUni.TabIndex = 8
        Me.chkUni.Text = "Universe"
        Me.chkUni.UseVisualStyleBackColor = False
        '
        'frmGlobalChat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(226, 239)
        Me.Controls.Add(Me.chkUni)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.chkChannel5)
        Me.Controls.Add(Me.chkChannel4)
        Me.Controls.Add(Me.chkChannel3)
        Me.Controls.Add(Me.chkChannel2)
        Me.Controls.Add(Me.chkChannel1)
        Me.Controls.Add(Me.chkGlobal)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmGlobalChat"
        Me.Text = "Chat Channels"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkGlobal As System.Windows.Forms.CheckBox
    Friend WithEvents chkChannel1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkChannel2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkChannel3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkChannel4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkChannel5 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents chkUni As System.Windows.Forms.CheckBox
End Class
