<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmErrorSearch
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
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.chkShowNames = New System.Windows.Forms.CheckBox()
        Me.chkShowAction = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkSaveSearch = New System.Windows.Forms.CheckBox()
        Me.chkKeepOpen = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.chkNotShow = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(12, 48)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(478, 139)
        Me.TextBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(329, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Add the error messages from the AW browser here." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(No" & _
            "rmal ""chat"" should be ignored so don't worry if that is added also)"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(334, 287)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Search"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(415, 287)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'chkShowNames
        '
        Me.chkShowNames.AutoSize = True
        Me.chkShowNames.Enabled = False
        Me.chkShowNames.Location = New System.Drawing.Point(6, 88)
        Me.chkShowNames.Name = "chkShowNames"
        Me.chkShowNames.Size = New System.Drawing.Size(194, 17)
        Me.chkShowNames.TabIndex = 4
        Me.chkShowNames.Text = "Show the name of the owner (Slow)"
        Me.chkShowNames.UseVisualStyleBackColor = True
        '
        'chkShowAction
        '
        Me.chkShowAction.AutoSize = True
        Me.chkShowAction.Enabled = False
        Me.chkShowAction.Location = New System.Drawing.Point(6, 65)
        Me.chkShowAction.Name = "chkShowAction"
        Me.chkShowAction.Size = New System.Drawing.Size(108, 17)
        Me.chkShowAction.TabIndex = 5
        Me.chkShowAction.Text = "Show Action field"
        Me.chkShowAction.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkNotShow)
        Me.GroupBox1.Controls.Add(Me.chkSaveSearch)
        Me.GroupBox1.Controls.Add(Me.chkShowNames)
        Me.GroupBox1.Controls.Add(Me.chkShowAction)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 193)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(206, 117)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'chkSaveSearch
        '
        Me.chkSaveSearch.AutoSize = True
        Me.chkSaveSearch.Location = New System.Drawing.Point(6, 19)
        Me.chkSaveSearch.Name = "chkSaveSearch"
        Me.chkSaveSearch.Size = New System.Drawing.Size(161, 17)
        Me.chkSaveSearch.TabIndex = 5
        Me.chkSaveSearch.Text = "Save the search to a text file"
        Me.chkSaveSearch.UseVisualStyleBackColor = True
        '
        'chkKeepOpen
        '
        Me.chkKeepOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkKeepOpen.AutoSize = True
        Me.chkKeepOpen.Location = New System.Drawing.Point(354, 18)
        Me.chkKeepOpen.Name = "chkKeepOpen"
        Me.chkKeepOpen.Size = New System.Drawing.Size(136, 17)
        Me.chkKeepOpen.TabIndex = 7
        Me.chkKeepOpen.Text = "Keep this window open"
        Me.chkKeepOpen.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(224, 245)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(134, 20)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "View previous searches"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'lblResult
        '
        Me.lblResult.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblResult.AutoSize = True
        Me.lblResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult.Location = New System.Drawing.Point(218, 225)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(0, 13)
        Me.lblResult.TabIndex = 9
        '
        'chkNotShow
        '
        Me.chkNotShow.AutoSize = True
        Me.chkNotShow.Location = New System.Drawing.Point(33, 42)
        Me.chkNotShow.Name = "chkNotShow"
        Me.chkNotShow.Size = New System.Drawing.Size(140, 17)
        Me.chkNotShow.TabIndex = 6
        Me.chkNotShow.Text = "Show only text file (Fast)"
        Me.chkNotShow.UseVisualStyleBackColor = True
        '
        'frmErrorSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 322)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.chkKeepOpen)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.MinimumSize = New System.Drawing.Size(518, 361)
        Me.Name = "frmErrorSearch"
        Me.Text = "Error Search"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents chkShowNames As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowAction As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSaveSearch As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeepOpen As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents chkNotShow As System.Windows.Forms.CheckBox
End Class
