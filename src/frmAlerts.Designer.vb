<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlerts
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
        Me.dgAlerts = New System.Windows.Forms.DataGridView()
        Me.Category = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Match = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Notes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkExactMatch = New System.Windows.Forms.CheckBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtData = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkAlerts = New System.Windows.Forms.CheckBox()
        Me.chkAlertSound = New System.Windows.Forms.CheckBox()
        Me.chkAlertBalloon = New System.Windows.Forms.CheckBox()
        CType(Me.dgAlerts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgAlerts
        '
        Me.dgAlerts.AllowUserToAddRows = False
        Me.dgAlerts.AllowUserToDeleteRows = False
        Me.dgAlerts.AllowUserToResizeRows = False
        Me.dgAlerts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgAlerts.BackgroundColor = System.Drawing.Color.White
        Me.dgAlerts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAlerts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Category, Me.Data, Me.Match, Me.Notes})
        Me.dgAlerts.Location = New System.Drawing.Point(1, 0)
        Me.dgAlerts.MultiSelect = False
        Me.dgAlerts.Name = "dgAlerts"
        Me.dgAlerts.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgAlerts.RowHeadersVisible = False
        Me.dgAlerts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAlerts.Size = New System.Drawing.Size(464, 341)
        Me.dgAlerts.TabIndex = 0
        '
        'Category
        '
        Me.Category.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Category.HeaderText = "Category"
        Me.Category.MinimumWidth = 100
        Me.Category.Name = "Category"
        '
        'Data
        '
        Me.Data.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Data.FillWeight = 120.0!
        Me.Data.HeaderText = "Data"
        Me.Data.MinimumWidth = 120
        Me.Data.Name = "Data"
        '
        'Match
        '
        Me.Match.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Match.FillWeight = 40.0!
        Me.Match.HeaderText = "Match"
        Me.Match.MinimumWidth = 40
        Me.Match.Name = "Match"
        Me.Match.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Match.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Notes
        '
        Me.Notes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Notes.FillWeight = 200.0!
        Me.Notes.HeaderText = "Notes"
        Me.Notes.MinimumWidth = 200
        Me.Notes.Name = "Notes"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Delete})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 48)
        '
        'Delete
        '
        Me.Delete.Name = "Delete"
        Me.Delete.Size = New System.Drawing.Size(152, 22)
        Me.Delete.Text = "&Delete"
        '
        'cboCategory
        '
        Me.cboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Items.AddRange(New Object() {"Avatar Name", "Chat Text", "Citizen Number", "IP Address"})
        Me.cboCategory.Location = New System.Drawing.Point(82, 13)
        Me.cboCategory.MaxDropDownItems = 4
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(103, 22)
        Me.cboCategory.Sorted = True
        Me.cboCategory.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkExactMatch)
        Me.GroupBox1.Controls.Add(Me.txtNotes)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtData)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboCategory)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 388)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 127)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Add Alert"
        '
        'chkExactMatch
        '
        Me.chkExactMatch.AutoSize = True
        Me.chkExactMatch.Location = New System.Drawing.Point(245, 40)
        Me.chkExactMatch.Name = "chkExactMatch"
        Me.chkExactMatch.Size = New System.Drawing.Size(85, 17)
        Me.chkExactMatch.TabIndex = 9
        Me.chkExactMatch.Text = "Exact match"
        Me.chkExactMatch.UseVisualStyleBackColor = True
        Me.chkExactMatch.Visible = False
        '
        'txtNotes
        '
        Me.txtNotes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(82, 63)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(335, 20)
        Me.txtNotes.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(38, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Notes:"
        '
        'txtData
        '
        Me.txtData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData.Location = New System.Drawing.Point(245, 14)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(172, 20)
        Me.txtData.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(206, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Data:"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(342, 98)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(261, 98)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Category:"
        '
        'chkAlerts
        '
        Me.chkAlerts.AutoSize = True
        Me.chkAlerts.Location = New System.Drawing.Point(53, 365)
        Me.chkAlerts.Name = "chkAlerts"
        Me.chkAlerts.Size = New System.Drawing.Size(88, 17)
        Me.chkAlerts.TabIndex = 3
        Me.chkAlerts.Text = "Enable Alerts"
        Me.chkAlerts.UseVisualStyleBackColor = True
        '
        'chkAlertSound
        '
        Me.chkAlertSound.AutoSize = True
        Me.chkAlertSound.Enabled = False
        Me.chkAlertSound.Location = New System.Drawing.Point(147, 365)
        Me.chkAlertSound.Name = "chkAlertSound"
        Me.chkAlertSound.Size = New System.Drawing.Size(117, 17)
        Me.chkAlertSound.TabIndex = 4
        Me.chkAlertSound.Text = "Enable Alert Sound"
        Me.chkAlertSound.UseVisualStyleBackColor = True
        '
        'chkAlertBalloon
        '
        Me.chkAlertBalloon.AutoSize = True
        Me.chkAlertBalloon.Location = New System.Drawing.Point(270, 365)
        Me.chkAlertBalloon.Name = "chkAlertBalloon"
        Me.chkAlertBalloon.Size = New System.Drawing.Size(178, 17)
        Me.chkAlertBalloon.TabIndex = 5
        Me.chkAlertBalloon.Text = "Show a pop-up balloon on alerts"
        Me.chkAlertBalloon.UseVisualStyleBackColor = True
        '
        'frmAlerts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 529)
        Me.Controls.Add(Me.chkAlertBalloon)
        Me.Controls.Add(Me.chkAlerts)
        Me.Controls.Add(Me.chkAlertSound)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgAlerts)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(490, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(470, 557)
        Me.Name = "frmAlerts"
        Me.Text = "Alerts"
        CType(Me.dgAlerts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgAlerts As System.Windows.Forms.DataGridView
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtData As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkAlerts As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertSound As System.Windows.Forms.CheckBox
    Friend WithEvents chkExactMatch As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertBalloon As System.Windows.Forms.CheckBox
    Friend WithEvents Category As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Match As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Notes As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
