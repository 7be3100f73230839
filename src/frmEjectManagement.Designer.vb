<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEjectManagement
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
        Me.lvEjects = New System.Windows.Forms.ListView()
        Me.colWho = New System.Windows.Forms.ColumnHeader()
        Me.colUntil = New System.Windows.Forms.ColumnHeader()
        Me.colCreated = New System.Windows.Forms.ColumnHeader()
        Me.colWhy = New System.Windows.Forms.ColumnHeader()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnLift = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lvEjects
        '
        Me.lvEjects.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvEjects.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colWho, Me.colUntil, Me.colCreated, Me.colWhy})
        Me.lvEjects.FullRowSelect = True
        Me.lvEjects.GridLines = True
        Me.lvEjects.HideSelection = False
        Me.lvEjects.Location = New System.Drawing.Point(12, 12)
        Me.lvEjects.MultiSelect = False
        Me.lvEjects.Name = "lvEjects"
        Me.lvEjects.Size = New System.Drawing.Size(560, 250)
        Me.lvEjects.TabIndex = 0
        Me.lvEjects.UseCompatibleStateImageBehavior = False
        Me.lvEjects.View = System.Windows.Forms.View.Details
        '
        'colWho
        '
        Me.colWho.Text = "Who (IP)"
        Me.colWho.Width = 110
        '
        'colUntil
        '
        Me.colUntil.Text = "Until"
        Me.colUntil.Width = 130
        '
        'colCreated
        '
        Me.colCreated.Text = "Ejected on"
        Me.colCreated.Width = 130
        '
        'colWhy
        '
        Me.colWhy.Text = "Why"
        Me.colWhy.Width = 180
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Location = New System.Drawing.Point(12, 272)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnLift
        '
        Me.btnLift.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLift.Location = New System.Drawing.Point(93, 272)
        Me.btnLift.Name = "btnLift"
        Me.btnLift.Size = New System.Drawing.Size(75, 23)
        Me.btnLift.TabIndex = 2
        Me.btnLift.Text = "Lift Eject"
        Me.btnLift.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(497, 272)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblCount
        '
        Me.lblCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(180, 277)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(0, 13)
        Me.lblCount.TabIndex = 4
        '
        'frmEjectManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 307)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnLift)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.lvEjects)
        Me.MinimumSize = New System.Drawing.Size(400, 200)
        Me.Name = "frmEjectManagement"
        Me.Text = "Eject Management"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvEjects As System.Windows.Forms.ListView
    Friend WithEvents colWho As System.Windows.Forms.ColumnHeader
    Friend WithEvents colUntil As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCreated As System.Windows.Forms.ColumnHeader
    Friend WithEvents colWhy As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnLift As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblCount As System.Windows.Forms.Label
End Class
