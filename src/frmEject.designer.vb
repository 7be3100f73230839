<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEject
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtEjectUser = New System.Windows.Forms.TextBox()
        Me.chkEjectUser = New System.Windows.Forms.RadioButton()
        Me.chkEjectWeek = New System.Windows.Forms.RadioButton()
        Me.chkEjectDay = New System.Windows.Forms.RadioButton()
        Me.chkEjectHour = New System.Windows.Forms.RadioButton()
        Me.chkEject5mins = New System.Windows.Forms.RadioButton()
        Me.btnEject = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cboEjectName = New System.Windows.Forms.ComboBox()
        Me.txtEjectCitNum = New System.Windows.Forms.Label()
        Me.txtEjectPrivs = New System.Windows.Forms.Label()
        Me.txtEjectIP = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Cit #:"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(122, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Privs:"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "IP:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtEjectUser)
        Me.GroupBox1.Controls.Add(Me.chkEjectUser)
        Me.GroupBox1.Controls.Add(Me.chkEjectWeek)
        Me.GroupBox1.Controls.Add(Me.chkEjectDay)
        Me.GroupBox1.Controls.Add(Me.chkEjectHour)
        Me.GroupBox1.Controls.Add(Me.chkEject5mins)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(170, 150)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Eject endurance"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(85, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "minutes"
        '
        'txtEjectUser
        '
        Me.txtEjectUser.Enabled = False
        Me.txtEjectUser.Location = New System.Drawing.Point(44, 116)
        Me.txtEjectUser.Name = "txtEjectUser"
        Me.txtEjectUser.Size = New System.Drawing.Size(35, 20)
        Me.txtEjectUser.TabIndex = 5
        Me.txtEjectUser.Text = "0"
        Me.txtEjectUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkEjectUser
        '
        Me.chkEjectUser.AutoSize = True
        Me.chkEjectUser.Location = New System.Drawing.Point(44, 95)
        Me.chkEjectUser.Margin = New System.Windows.Forms.Padding(1)
        Me.chkEjectUser.Name = "chkEjectUser"
        Me.chkEjectUser.Size = New System.Drawing.Size(87, 17)
        Me.chkEjectUser.TabIndex = 4
        Me.chkEjectUser.Text = "User Defined"
        Me.chkEjectUser.UseVisualStyleBackColor = True
        '
        'chkEjectWeek
        '
        Me.chkEjectWeek.AutoSize = True
        Me.chkEjectWeek.Location = New System.Drawing.Point(44, 76)
        Me.chkEjectWeek.Margin = New System.Windows.Forms.Padding(1)
        Me.chkEjectWeek.Name = "chkEjectWeek"
        Me.chkEjectWeek.Size = New System.Drawing.Size(77, 17)
        Me.chkEjectWeek.TabIndex = 3
        Me.chkEjectWeek.Text = "One Week"
        Me.chkEjectWeek.UseVisualStyleBackColor = True
        '
        'chkEjectDay
        '
        Me.chkEjectDay.AutoSize = True
        Me.chkEjectDay.Location = New System.Drawing.Point(44, 57)
        Me.chkEjectDay.Margin = New System.Windows.Forms.Padding(1)
        Me.chkEjectDay.Name = "chkEjectDay"
        Me.chkEjectDay.Size = New System.Drawing.Size(67, 17)
        Me.chkEjectDay.TabIndex = 2
        Me.chkEjectDay.Text = "One Day"
        Me.chkEjectDay.UseVisualStyleBackColor = True
        '
        'chkEjectHour
        '
        Me.chkEjectHour.AutoSize = True
        Me.chkEjectHour.Location = New System.Drawing.Point(44, 38)
        Me.chkEjectHour.Margin = New System.Windows.Forms.Padding(1)
        Me.chkEjectHour.Name = "chkEjectHour"
        Me.chkEjectHour.Size = New System.Drawing.Size(71, 17)
        Me.chkEjectHour.TabIndex = 1
        Me.chkEjectHour.Text = "One Hour"
        Me.chkEjectHour.UseVisualStyleBackColor = True
        '
        'chkEject5mins
        '
        Me.chkEject5mins.AutoSize = True
        Me.chkEject5mins.Checked = True
        Me.chkEject5mins.Location = New System.Drawing.Point(44, 19)
        Me.chkEject5mins.Margin = New System.Windows.Forms.Padding(1)
        Me.chkEject5mins.Name = "chkEject5mins"
        Me.chkEject5mins.Size = New System.Drawing.Size(85, 17)
        Me.chkEject5mins.TabIndex = 0
        Me.chkEject5mins.TabStop = True
        Me.chkEject5mins.Text = "Five Minutes"
        Me.chkEject5mins.UseVisualStyleBackColor = True
        '
        'btnEject
        '
        Me.btnEject.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEject.Location = New System.Drawing.Point(27, 260)
        Me.btnEject.MaximumSize = New System.Drawing.Size(75, 23)
        Me.btnEject.MinimumSize = New System.Drawing.Size(75, 23)
        Me.btnEject.Name = "btnEject"
        Me.btnEject.Size = New System.Drawing.Size(75, 23)
        Me.btnEject.TabIndex = 6
        Me.btnEject.Text = "Eject"
        Me.btnEject.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(122, 260)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cboEjectName
        '
        Me.cboEjectName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboEjectName.BackColor = System.Drawing.SystemColors.Control
        Me.cboEjectName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEjectName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEjectName.FormattingEnabled = True
        Me.cboEjectName.Location = New System.Drawing.Point(56, 24)
        Me.cboEjectName.Name = "cboEjectName"
        Me.cboEjectName.Size = New System.Drawing.Size(155, 22)
        Me.cboEjectName.TabIndex = 33
        '
        'txtEjectCitNum
        '
        Me.txtEjectCitNum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtEjectCitNum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEjectCitNum.Location = New System.Drawing.Point(56, 52)
        Me.txtEjectCitNum.Margin = New System.Windows.Forms.Padding(3)
        Me.txtEjectCitNum.Name = "txtEjectCitNum"
        Me.txtEjectCitNum.Size = New System.Drawing.Size(50, 20)
        Me.txtEjectCitNum.TabIndex = 34
        Me.txtEjectCitNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEjectPrivs
        '
        Me.txtEjectPrivs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtEjectPrivs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEjectPrivs.Location = New System.Drawing.Point(161, 52)
        Me.txtEjectPrivs.Margin = New System.Windows.Forms.Padding(3)
        Me.txtEjectPrivs.Name = "txtEjectPrivs"
        Me.txtEjectPrivs.Size = New System.Drawing.Size(50, 20)
        Me.txtEjectPrivs.TabIndex = 35
        Me.txtEjectPrivs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEjectIP
        '
        Me.txtEjectIP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtEjectIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEjectIP.Location = New System.Drawing.Point(56, 78)
        Me.txtEjectIP.Margin = New System.Windows.Forms.Padding(3)
        Me.txtEjectIP.Name = "txtEjectIP"
        Me.txtEjectIP.Size = New System.Drawing.Size(155, 20)
        Me.txtEjectIP.TabIndex = 36
        Me.txtEjectIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(103, 26)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'frmEject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(223, 293)
        Me.Controls.Add(Me.txtEjectIP)
        Me.Controls.Add(Me.txtEjectPrivs)
        Me.Controls.Add(Me.txtEjectCitNum)
        Me.Controls.Add(Me.cboEjectName)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnEject)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(239, 332)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(239, 332)
        Me.Name = "frmEject"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Eject User"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkEject5mins As System.Windows.Forms.RadioButton
    Friend WithEvents chkEjectUser As System.Windows.Forms.RadioButton
    Friend WithEvents chkEjectWeek As System.Windows.Forms.RadioButton
    Friend WithEvents chkEjectDay As System.Windows.Forms.RadioButton
    Friend WithEvents chkEjectHour As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtEjectUser As System.Windows.Forms.TextBox
    Friend WithEvents btnEject As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cboEjectName As System.Windows.Forms.ComboBox
    Friend WithEvents txtEjectCitNum As System.Windows.Forms.Label
    Friend WithEvents txtEjectPrivs As System.Windows.Forms.Label
    Friend WithEvents txtEjectIP As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
