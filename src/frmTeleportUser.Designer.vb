<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeleportUser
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
        Me.cboEjectName = New System.Windows.Forms.ComboBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnTeleport = New System.Windows.Forms.Button
        Me.cboTeleports = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCoords = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cboEjectName
        '
        Me.cboEjectName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboEjectName.BackColor = System.Drawing.SystemColors.Control
        Me.cboEjectName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEjectName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEjectName.FormattingEnabled = True
        Me.cboEjectName.Location = New System.Drawing.Point(29, 38)
        Me.cboEjectName.Name = "cboEjectName"
        Me.cboEjectName.Size = New System.Drawing.Size(155, 22)
        Me.cboEjectName.Sorted = True
        Me.cboEjectName.TabIndex = 34
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(124, 258)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 35
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnTeleport
        '
        Me.btnTeleport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTeleport.Location = New System.Drawing.Point(29, 258)
        Me.btnTeleport.Name = "btnTeleport"
        Me.btnTeleport.Size = New System.Drawing.Size(75, 23)
        Me.btnTeleport.TabIndex = 36
        Me.btnTeleport.Text = "Teleport"
        Me.btnTeleport.UseVisualStyleBackColor = True
        '
        'cboTeleports
        '
        Me.cboTeleports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeleports.FormattingEnabled = True
        Me.cboTeleports.Location = New System.Drawing.Point(29, 204)
        Me.cboTeleports.Name = "cboTeleports"
        Me.cboTeleports.Size = New System.Drawing.Size(155, 21)
        Me.cboTeleports.Sorted = True
        Me.cboTeleports.TabIndex = 37
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(26, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 26)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "User to teleport:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(26, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 26)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Teleport user to:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCoords
        '
        Me.txtCoords.Location = New System.Drawing.Point(12, 109)
        Me.txtCoords.Name = "txtCoords"
        Me.txtCoords.Size = New System.Drawing.Size(199, 20)
        Me.txtCoords.TabIndex = 40
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(199, 26)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "e.g.  Mars 100N 50E 5a 195"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(26, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(158, 26)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Or choose a saved location:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmTeleportUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(223, 293)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCoords)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboTeleports)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnTeleport)
        Me.Controls.Add(Me.cboEjectName)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(239, 332)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(239, 332)
        Me.Name = "frmTeleportUser"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Teleport User"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboEjectName As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnTeleport As System.Windows.Forms.Button
    Friend WithEvents cboTeleports As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCoords As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
