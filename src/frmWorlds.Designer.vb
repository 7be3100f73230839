<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorlds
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
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblRecords As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ImportADBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyIPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyCitizenNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyTheEntireRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dataName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Users As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rating As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.dg = New System.Windows.Forms.DataGridView()
		Me.dataName = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Users = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Rating = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.txtSearch = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.lblRecords = New System.Windows.Forms.Label()
		Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.CopyIPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.CopyCitizenNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.CopyTheEntireRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
		Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
		Me.ImportADBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.Button2 = New System.Windows.Forms.Button()
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ContextMenuStrip1.SuspendLayout()
		Me.MenuStrip1.SuspendLayout()
		Me.SuspendLayout()
		'
		'dg
		'
		Me.dg.AllowUserToAddRows = False
		Me.dg.AllowUserToDeleteRows = False
		Me.dg.AllowUserToResizeColumns = False
		Me.dg.AllowUserToResizeRows = False
		Me.dg.BackgroundColor = System.Drawing.Color.White
		Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.dg.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
		Me.dg.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
		Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dataName, Me.Users, Me.Rating, Me.Status})
		Me.dg.EnableHeadersVisualStyles = False
		Me.dg.Location = New System.Drawing.Point(12, 32)
		Me.dg.Name = "dg"
		Me.dg.ReadOnly = True
		Me.dg.RowHeadersVisible = False
		Me.dg.RowTemplate.ReadOnly = True
		Me.dg.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dg.Size = New System.Drawing.Size(491, 400)
		Me.dg.TabIndex = 1
		'
		'dataName
		'
		Me.dataName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dataName.DefaultCellStyle = DataGridViewCellStyle1
		Me.dataName.FillWeight = 130.0!
		Me.dataName.HeaderText = "Name"
		Me.dataName.MinimumWidth = 130
		Me.dataName.Name = "dataName"
		Me.dataName.ReadOnly = True
		Me.dataName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		'
		'Users
		'
		Me.Users.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Users.DefaultCellStyle = DataGridViewCellStyle2
		Me.Users.FillWeight = 130.0!
		Me.Users.HeaderText = "Users"
		Me.Users.MinimumWidth = 130
		Me.Users.Name = "Users"
		Me.Users.ReadOnly = True
		Me.Users.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		'
		'Rating
		'
		Me.Rating.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Rating.DefaultCellStyle = DataGridViewCellStyle3
		Me.Rating.FillWeight = 80.0!
		Me.Rating.HeaderText = "Rating"
		Me.Rating.MinimumWidth = 80
		Me.Rating.Name = "Rating"
		Me.Rating.ReadOnly = True
		Me.Rating.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		'
		'Status
		'
		Me.Status.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle4.NullValue = Nothing
		DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Status.DefaultCellStyle = DataGridViewCellStyle4
		Me.Status.FillWeight = 150.0!
		Me.Status.HeaderText = "Status"
		Me.Status.MinimumWidth = 150
		Me.Status.Name = "Status"
		Me.Status.ReadOnly = True
		Me.Status.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		'
		'txtSearch
		'
		Me.txtSearch.Location = New System.Drawing.Point(359, 438)
		Me.txtSearch.Name = "txtSearch"
		Me.txtSearch.Size = New System.Drawing.Size(108, 20)
		Me.txtSearch.TabIndex = 2
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(227, 441)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(126, 13)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Find Records Containing:"
		'
		'lblRecords
		'
		Me.lblRecords.AutoSize = True
		Me.lblRecords.Location = New System.Drawing.Point(12, 441)
		Me.lblRecords.Name = "lblRecords"
		Me.lblRecords.Size = New System.Drawing.Size(0, 13)
		Me.lblRecords.TabIndex = 4
		'
		'ContextMenuStrip1
		'
		Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.CopyIPToolStripMenuItem, Me.CopyCitizenNumberToolStripMenuItem, Me.CopyTheEntireRowToolStripMenuItem, Me.ToolStripMenuItem1, Me.DeleteToolStripMenuItem})
		Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
		Me.ContextMenuStrip1.Size = New System.Drawing.Size(189, 120)
		'
		'CopyToolStripMenuItem
		'
		Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
		Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
		Me.CopyToolStripMenuItem.Text = "Copy &Name"
		'
		'CopyIPToolStripMenuItem
		'
		Me.CopyIPToolStripMenuItem.Name = "CopyIPToolStripMenuItem"
		Me.CopyIPToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
		Me.CopyIPToolStripMenuItem.Text = "Copy &IP"
		'
		'CopyCitizenNumberToolStripMenuItem
		'
		Me.CopyCitizenNumberToolStripMenuItem.Name = "CopyCitizenNumberToolStripMenuItem"
		Me.CopyCitizenNumberToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
		Me.CopyCitizenNumberToolStripMenuItem.Text = "Copy &Citizen Number"
		'
		'CopyTheEntireRowToolStripMenuItem
		'
		Me.CopyTheEntireRowToolStripMenuItem.Name = "CopyTheEntireRowToolStripMenuItem"
		Me.CopyTheEntireRowToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
		Me.CopyTheEntireRowToolStripMenuItem.Text = "Copy The &Entire Row"
		'
		'ToolStripMenuItem1
		'
		Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
		Me.ToolStripMenuItem1.Size = New System.Drawing.Size(185, 6)
		'
		'DeleteToolStripMenuItem
		'
		Me.DeleteToolStripMenuItem.Enabled = False
		Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
		Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
		Me.DeleteToolStripMenuItem.Text = "&Delete"
		'
		'Button1
		'
		Me.Button1.Location = New System.Drawing.Point(473, 436)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(31, 23)
		Me.Button1.TabIndex = 6
		Me.Button1.Text = "Ok"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'MenuStrip1
		'
		Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportADBToolStripMenuItem})
		Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip1.Name = "MenuStrip1"
		Me.MenuStrip1.Size = New System.Drawing.Size(516, 24)
		Me.MenuStrip1.TabIndex = 7
		Me.MenuStrip1.Text = "MenuStrip1"
		'
		'ImportADBToolStripMenuItem
		'
		Me.ImportADBToolStripMenuItem.Name = "ImportADBToolStripMenuItem"
		Me.ImportADBToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
		Me.ImportADBToolStripMenuItem.Text = "Import a DB"
		Me.ImportADBToolStripMenuItem.ToolTipText = "Import a database from another bot, and remove the duplicate records"
		Me.ImportADBToolStripMenuItem.Visible = False
		'
		'Button2
		'
		Me.Button2.Location = New System.Drawing.Point(61, 438)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(75, 23)
		Me.Button2.TabIndex = 8
		Me.Button2.Text = "Button2"
		Me.Button2.UseVisualStyleBackColor = True
		'
		'Timer1
		'
		Me.Timer1.Interval = 10000
		'
		'frmWorlds
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(516, 471)
		Me.Controls.Add(Me.Button2)
		Me.Controls.Add(Me.MenuStrip1)
		Me.Controls.Add(Me.lblRecords)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.dg)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.txtSearch)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmWorlds"
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.Text = "Users Database"
		CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ContextMenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
