<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEjectReport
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtEjectDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboEjectHour = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboEjectMin = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboEjectWorld = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtEjectPkNum = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEjectName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtEjectCitNr = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtEjectIP = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboEjectReason = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtEjectComments = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnCopyAW = New System.Windows.Forms.Button()
        Me.txtEjectTranscript = New System.Windows.Forms.TextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(524, 25)
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.TabIndex = 0
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton1.Text = "Preview"
        Me.ToolStripButton1.ToolTipText = "Preview and save the report"
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripButton2.Text = "More ejects"
        Me.ToolStripButton2.ToolTipText = "Add ejects 2 to 5 to this report"
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 39)
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.Text = "Date:"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        '
        'dtEjectDate
        '
        Me.dtEjectDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtEjectDate.Location = New System.Drawing.Point(80, 36)
        Me.dtEjectDate.Size = New System.Drawing.Size(100, 20)
        Me.dtEjectDate.Name = "dtEjectDate"
        Me.dtEjectDate.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(270, 39)
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.Text = "Time (VRT):"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        '
        'cboEjectHour
        '
        Me.cboEjectHour.FormattingEnabled = True
        Me.cboEjectHour.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cboEjectHour.MaxDropDownItems = 12
        Me.cboEjectHour.Location = New System.Drawing.Point(340, 36)
        Me.cboEjectHour.Size = New System.Drawing.Size(45, 21)
        Me.cboEjectHour.Name = "cboEjectHour"
        Me.cboEjectHour.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(387, 39)
        Me.Label3.Size = New System.Drawing.Size(6, 13)
        Me.Label3.Text = ":"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        '
        'cboEjectMin
        '
        Me.cboEjectMin.FormattingEnabled = True
        Me.cboEjectMin.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cboEjectMin.MaxDropDownItems = 12
        Me.cboEjectMin.Location = New System.Drawing.Point(397, 36)
        Me.cboEjectMin.Size = New System.Drawing.Size(45, 21)
        Me.cboEjectMin.Name = "cboEjectMin"
        Me.cboEjectMin.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 67)
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.Text = "World:"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        '
        'cboEjectWorld
        '
        Me.cboEjectWorld.FormattingEnabled = True
        Me.cboEjectWorld.Location = New System.Drawing.Point(80, 64)
        Me.cboEjectWorld.Size = New System.Drawing.Size(160, 21)
        Me.cboEjectWorld.Name = "cboEjectWorld"
        Me.cboEjectWorld.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(270, 67)
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.Text = "PK #:"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        '
        'txtEjectPkNum
        '
        Me.txtEjectPkNum.Location = New System.Drawing.Point(340, 64)
        Me.txtEjectPkNum.Size = New System.Drawing.Size(60, 20)
        Me.txtEjectPkNum.Name = "txtEjectPkNum"
        Me.txtEjectPkNum.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 95)
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.Text = "Name:"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 11
        '
        'txtEjectName
        '
        Me.txtEjectName.Location = New System.Drawing.Point(80, 92)
        Me.txtEjectName.Size = New System.Drawing.Size(160, 20)
        Me.txtEjectName.Name = "txtEjectName"
        Me.txtEjectName.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(270, 95)
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.Text = "Citizen #:"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 13
        '
        'txtEjectCitNr
        '
        Me.txtEjectCitNr.Location = New System.Drawing.Point(340, 92)
        Me.txtEjectCitNr.Size = New System.Drawing.Size(100, 20)
        Me.txtEjectCitNr.Name = "txtEjectCitNr"
        Me.txtEjectCitNr.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 123)
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.Text = "IP:"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 15
        '
        'txtEjectIP
        '
        Me.txtEjectIP.Location = New System.Drawing.Point(80, 120)
        Me.txtEjectIP.Size = New System.Drawing.Size(160, 20)
        Me.txtEjectIP.Name = "txtEjectIP"
        Me.txtEjectIP.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 151)
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.Text = "Reason:"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 17
        '
        'cboEjectReason
        '
        Me.cboEjectReason.FormattingEnabled = True
        Me.cboEjectReason.Items.AddRange(New Object() {"Harassment", "Spamming / flooding", "Offensive language", "Vandalism / building violation", "Impersonation", "Returning after an eject", "Other"})
        Me.cboEjectReason.MaxDropDownItems = 12
        Me.cboEjectReason.Location = New System.Drawing.Point(80, 148)
        Me.cboEjectReason.Size = New System.Drawing.Size(360, 21)
        Me.cboEjectReason.Name = "cboEjectReason"
        Me.cboEjectReason.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 179)
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.Text = "Comments:"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 19
        '
        'txtEjectComments
        '
        Me.txtEjectComments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEjectComments.Location = New System.Drawing.Point(80, 176)
        Me.txtEjectComments.Multiline = True
        Me.txtEjectComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEjectComments.Size = New System.Drawing.Size(430, 60)
        Me.txtEjectComments.Name = "txtEjectComments"
        Me.txtEjectComments.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 249)
        Me.Label11.Size = New System.Drawing.Size(66, 13)
        Me.Label11.Text = "Transcript:"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 21
        '
        'btnCopyAW
        '
        Me.btnCopyAW.Location = New System.Drawing.Point(80, 246)
        Me.btnCopyAW.Size = New System.Drawing.Size(150, 23)
        Me.btnCopyAW.Text = "Copy selected chat"
        Me.btnCopyAW.UseVisualStyleBackColor = True
        Me.btnCopyAW.Name = "btnCopyAW"
        Me.btnCopyAW.TabIndex = 22
        '
        'txtEjectTranscript
        '
        Me.txtEjectTranscript.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEjectTranscript.Location = New System.Drawing.Point(12, 274)
        Me.txtEjectTranscript.Multiline = True
        Me.txtEjectTranscript.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEjectTranscript.Size = New System.Drawing.Size(498, 200)
        Me.txtEjectTranscript.Name = "txtEjectTranscript"
        Me.txtEjectTranscript.TabIndex = 23
        '
        'frmEjectReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 486)
        Me.MinimumSize = New System.Drawing.Size(540, 480)
        Me.Text = "Eject Report"
        Me.Controls.Add(Me.txtEjectTranscript)
        Me.Controls.Add(Me.btnCopyAW)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtEjectComments)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cboEjectReason)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtEjectIP)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtEjectCitNr)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtEjectName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtEjectPkNum)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboEjectWorld)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboEjectMin)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboEjectHour)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtEjectDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmEjectReport"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtEjectDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboEjectHour As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboEjectMin As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboEjectWorld As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtEjectPkNum As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEjectName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtEjectCitNr As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtEjectIP As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboEjectReason As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtEjectComments As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnCopyAW As System.Windows.Forms.Button
    Friend WithEvents txtEjectTranscript As System.Windows.Forms.TextBox
End Class
