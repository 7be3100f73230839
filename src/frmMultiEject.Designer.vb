<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMultiEject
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
        Me.chkEj2 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboEjectHour2 = New System.Windows.Forms.ComboBox()
        Me.cboEjectMin2 = New System.Windows.Forms.ComboBox()
        Me.cboEjectWorld2 = New System.Windows.Forms.ComboBox()
        Me.txtEjectName2 = New System.Windows.Forms.TextBox()
        Me.txtEjectCitNr2 = New System.Windows.Forms.TextBox()
        Me.txtEjectIP2 = New System.Windows.Forms.TextBox()
        Me.cboEjectReason2 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboEjectHour3 = New System.Windows.Forms.ComboBox()
        Me.cboEjectMin3 = New System.Windows.Forms.ComboBox()
        Me.cboEjectWorld3 = New System.Windows.Forms.ComboBox()
        Me.txtEjectName3 = New System.Windows.Forms.TextBox()
        Me.txtEjectCitNr3 = New System.Windows.Forms.TextBox()
        Me.txtEjectIP3 = New System.Windows.Forms.TextBox()
        Me.cboEjectReason3 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboEjectHour4 = New System.Windows.Forms.ComboBox()
        Me.cboEjectMin4 = New System.Windows.Forms.ComboBox()
        Me.cboEjectWorld4 = New System.Windows.Forms.ComboBox()
        Me.txtEjectName4 = New System.Windows.Forms.TextBox()
        Me.txtEjectCitNr4 = New System.Windows.Forms.TextBox()
        Me.txtEjectIP4 = New System.Windows.Forms.TextBox()
        Me.cboEjectReason4 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboEjectHour5 = New System.Windows.Forms.ComboBox()
        Me.cboEjectMin5 = New System.Windows.Forms.ComboBox()
        Me.cboEjectWorld5 = New System.Windows.Forms.ComboBox()
        Me.txtEjectName5 = New System.Windows.Forms.TextBox()
        Me.txtEjectCitNr5 = New System.Windows.Forms.TextBox()
        Me.txtEjectIP5 = New System.Windows.Forms.TextBox()
        Me.cboEjectReason5 = New System.Windows.Forms.ComboBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkEj2
        '
        Me.chkEj2.AutoSize = True
        Me.chkEj2.Location = New System.Drawing.Point(12, 12)
        Me.chkEj2.Size = New System.Drawing.Size(200, 17)
        Me.chkEj2.Text = "Add these ejects to the report"
        Me.chkEj2.UseVisualStyleBackColor = True
        Me.chkEj2.Name = "chkEj2"
        Me.chkEj2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(70, 43)
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.Text = "Time (VRT)"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(162, 43)
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.Text = "World"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(298, 43)
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.Text = "Name"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(424, 43)
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.Text = "Citizen #"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(500, 43)
        Me.Label5.Size = New System.Drawing.Size(12, 13)
        Me.Label5.Text = "IP"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(606, 43)
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.Text = "Reason"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 71)
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.Text = "Eject 2:"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 7
        '
        'cboEjectHour2
        '
        Me.cboEjectHour2.FormattingEnabled = True
        Me.cboEjectHour2.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cboEjectHour2.MaxDropDownItems = 12
        Me.cboEjectHour2.Location = New System.Drawing.Point(70, 68)
        Me.cboEjectHour2.Size = New System.Drawing.Size(42, 21)
        Me.cboEjectHour2.Name = "cboEjectHour2"
        Me.cboEjectHour2.TabIndex = 8
        '
        'cboEjectMin2
        '
        Me.cboEjectMin2.FormattingEnabled = True
        Me.cboEjectMin2.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cboEjectMin2.MaxDropDownItems = 12
        Me.cboEjectMin2.Location = New System.Drawing.Point(114, 68)
        Me.cboEjectMin2.Size = New System.Drawing.Size(42, 21)
        Me.cboEjectMin2.Name = "cboEjectMin2"
        Me.cboEjectMin2.TabIndex = 9
        '
        'cboEjectWorld2
        '
        Me.cboEjectWorld2.FormattingEnabled = True
        Me.cboEjectWorld2.Location = New System.Drawing.Point(162, 68)
        Me.cboEjectWorld2.Size = New System.Drawing.Size(130, 21)
        Me.cboEjectWorld2.Name = "cboEjectWorld2"
        Me.cboEjectWorld2.TabIndex = 10
        '
        'txtEjectName2
        '
        Me.txtEjectName2.Location = New System.Drawing.Point(298, 68)
        Me.txtEjectName2.Size = New System.Drawing.Size(120, 20)
        Me.txtEjectName2.Name = "txtEjectName2"
        Me.txtEjectName2.TabIndex = 11
        '
        'txtEjectCitNr2
        '
        Me.txtEjectCitNr2.Location = New System.Drawing.Point(424, 68)
        Me.txtEjectCitNr2.Size = New System.Drawing.Size(70, 20)
        Me.txtEjectCitNr2.Name = "txtEjectCitNr2"
        Me.txtEjectCitNr2.TabIndex = 12
        '
        'txtEjectIP2
        '
        Me.txtEjectIP2.Location = New System.Drawing.Point(500, 68)
        Me.txtEjectIP2.Size = New System.Drawing.Size(100, 20)
        Me.txtEjectIP2.Name = "txtEjectIP2"
        Me.txtEjectIP2.TabIndex = 13
        '
        'cboEjectReason2
        '
        Me.cboEjectReason2.FormattingEnabled = True
        Me.cboEjectReason2.Items.AddRange(New Object() {"Harassment", "Spamming / flooding", "Offensive language", "Vandalism / building violation", "Impersonation", "Returning after an eject", "Other"})
        Me.cboEjectReason2.MaxDropDownItems = 12
        Me.cboEjectReason2.Location = New System.Drawing.Point(606, 68)
        Me.cboEjectReason2.Size = New System.Drawing.Size(180, 21)
        Me.cboEjectReason2.Name = "cboEjectReason2"
        Me.cboEjectReason2.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 99)
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.Text = "Eject 3:"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 15
        '
        'cboEjectHour3
        '
        Me.cboEjectHour3.FormattingEnabled = True
        Me.cboEjectHour3.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cboEjectHour3.MaxDropDownItems = 12
        Me.cboEjectHour3.Location = New System.Drawing.Point(70, 96)
        Me.cboEjectHour3.Size = New System.Drawing.Size(42, 21)
        Me.cboEjectHour3.Name = "cboEjectHour3"
        Me.cboEjectHour3.TabIndex = 16
        '
        'cboEjectMin3
        '
        Me.cboEjectMin3.FormattingEnabled = True
        Me.cboEjectMin3.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cboEjectMin3.MaxDropDownItems = 12
        Me.cboEjectMin3.Location = New System.Drawing.Point(114, 96)
        Me.cboEjectMin3.Size = New System.Drawing.Size(42, 21)
        Me.cboEjectMin3.Name = "cboEjectMin3"
        Me.cboEjectMin3.TabIndex = 17
        '
        'cboEjectWorld3
        '
        Me.cboEjectWorld3.FormattingEnabled = True
        Me.cboEjectWorld3.Location = New System.Drawing.Point(162, 96)
        Me.cboEjectWorld3.Size = New System.Drawing.Size(130, 21)
        Me.cboEjectWorld3.Name = "cboEjectWorld3"
        Me.cboEjectWorld3.TabIndex = 18
        '
        'txtEjectName3
        '
        Me.txtEjectName3.Location = New System.Drawing.Point(298, 96)
        Me.txtEjectName3.Size = New System.Drawing.Size(120, 20)
        Me.txtEjectName3.Name = "txtEjectName3"
        Me.txtEjectName3.TabIndex = 19
        '
        'txtEjectCitNr3
        '
        Me.txtEjectCitNr3.Location = New System.Drawing.Point(424, 96)
        Me.txtEjectCitNr3.Size = New System.Drawing.Size(70, 20)
        Me.txtEjectCitNr3.Name = "txtEjectCitNr3"
        Me.txtEjectCitNr3.TabIndex = 20
        '
        'txtEjectIP3
        '
        Me.txtEjectIP3.Location = New System.Drawing.Point(500, 96)
        Me.txtEjectIP3.Size = New System.Drawing.Size(100, 20)
        Me.txtEjectIP3.Name = "txtEjectIP3"
        Me.txtEjectIP3.TabIndex = 21
        '
        'cboEjectReason3
        '
        Me.cboEjectReason3.FormattingEnabled = True
        Me.cboEjectReason3.Items.AddRange(New Object() {"Harassment", "Spamming / flooding", "Offensive language", "Vandalism / building violation", "Impersonation", "Returning after an eject", "Other"})
        Me.cboEjectReason3.MaxDropDownItems = 12
        Me.cboEjectReason3.Location = New System.Drawing.Point(606, 96)
        Me.cboEjectReason3.Size = New System.Drawing.Size(180, 21)
        Me.cboEjectReason3.Name = "cboEjectReason3"
        Me.cboEjectReason3.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 127)
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.Text = "Eject 4:"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 23
        '
        'cboEjectHour4
        '
        Me.cboEjectHour4.FormattingEnabled = True
        Me.cboEjectHour4.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cboEjectHour4.MaxDropDownItems = 12
        Me.cboEjectHour4.Location = New System.Drawing.Point(70, 124)
        Me.cboEjectHour4.Size = New System.Drawing.Size(42, 21)
        Me.cboEjectHour4.Name = "cboEjectHour4"
        Me.cboEjectHour4.TabIndex = 24
        '
        'cboEjectMin4
        '
        Me.cboEjectMin4.FormattingEnabled = True
        Me.cboEjectMin4.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cboEjectMin4.MaxDropDownItems = 12
        Me.cboEjectMin4.Location = New System.Drawing.Point(114, 124)
        Me.cboEjectMin4.Size = New System.Drawing.Size(42, 21)
        Me.cboEjectMin4.Name = "cboEjectMin4"
        Me.cboEjectMin4.TabIndex = 25
        '
        'cboEjectWorld4
        '
        Me.cboEjectWorld4.FormattingEnabled = True
        Me.cboEjectWorld4.Location = New System.Drawing.Point(162, 124)
        Me.cboEjectWorld4.Size = New System.Drawing.Size(130, 21)
        Me.cboEjectWorld4.Name = "cboEjectWorld4"
        Me.cboEjectWorld4.TabIndex = 26
        '
        'txtEjectName4
        '
        Me.txtEjectName4.Location = New System.Drawing.Point(298, 124)
        Me.txtEjectName4.Size = New System.Drawing.Size(120, 20)
        Me.txtEjectName4.Name = "txtEjectName4"
        Me.txtEjectName4.TabIndex = 27
        '
        'txtEjectCitNr4
        '
        Me.txtEjectCitNr4.Location = New System.Drawing.Point(424, 124)
        Me.txtEjectCitNr4.Size = New System.Drawing.Size(70, 20)
        Me.txtEjectCitNr4.Name = "txtEjectCitNr4"
        Me.txtEjectCitNr4.TabIndex = 28
        '
        'txtEjectIP4
        '
        Me.txtEjectIP4.Location = New System.Drawing.Point(500, 124)
        Me.txtEjectIP4.Size = New System.Drawing.Size(100, 20)
        Me.txtEjectIP4.Name = "txtEjectIP4"
        Me.txtEjectIP4.TabIndex = 29
        '
        'cboEjectReason4
        '
        Me.cboEjectReason4.FormattingEnabled = True
        Me.cboEjectReason4.Items.AddRange(New Object() {"Harassment", "Spamming / flooding", "Offensive language", "Vandalism / building violation", "Impersonation", "Returning after an eject", "Other"})
        Me.cboEjectReason4.MaxDropDownItems = 12
        Me.cboEjectReason4.Location = New System.Drawing.Point(606, 124)
        Me.cboEjectReason4.Size = New System.Drawing.Size(180, 21)
        Me.cboEjectReason4.Name = "cboEjectReason4"
        Me.cboEjectReason4.TabIndex = 30
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 155)
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.Text = "Eject 5:"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 31
        '
        'cboEjectHour5
        '
        Me.cboEjectHour5.FormattingEnabled = True
        Me.cboEjectHour5.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cboEjectHour5.MaxDropDownItems = 12
        Me.cboEjectHour5.Location = New System.Drawing.Point(70, 152)
        Me.cboEjectHour5.Size = New System.Drawing.Size(42, 21)
        Me.cboEjectHour5.Name = "cboEjectHour5"
        Me.cboEjectHour5.TabIndex = 32
        '
        'cboEjectMin5
        '
        Me.cboEjectMin5.FormattingEnabled = True
        Me.cboEjectMin5.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cboEjectMin5.MaxDropDownItems = 12
        Me.cboEjectMin5.Location = New System.Drawing.Point(114, 152)
        Me.cboEjectMin5.Size = New System.Drawing.Size(42, 21)
        Me.cboEjectMin5.Name = "cboEjectMin5"
        Me.cboEjectMin5.TabIndex = 33
        '
        'cboEjectWorld5
        '
        Me.cboEjectWorld5.FormattingEnabled = True
        Me.cboEjectWorld5.Location = New System.Drawing.Point(162, 152)
        Me.cboEjectWorld5.Size = New System.Drawing.Size(130, 21)
        Me.cboEjectWorld5.Name = "cboEjectWorld5"
        Me.cboEjectWorld5.TabIndex = 34
        '
        'txtEjectName5
        '
        Me.txtEjectName5.Location = New System.Drawing.Point(298, 152)
        Me.txtEjectName5.Size = New System.Drawing.Size(120, 20)
        Me.txtEjectName5.Name = "txtEjectName5"
        Me.txtEjectName5.TabIndex = 35
        '
        'txtEjectCitNr5
        '
        Me.txtEjectCitNr5.Location = New System.Drawing.Point(424, 152)
        Me.txtEjectCitNr5.Size = New System.Drawing.Size(70, 20)
        Me.txtEjectCitNr5.Name = "txtEjectCitNr5"
        Me.txtEjectCitNr5.TabIndex = 36
        '
        'txtEjectIP5
        '
        Me.txtEjectIP5.Location = New System.Drawing.Point(500, 152)
        Me.txtEjectIP5.Size = New System.Drawing.Size(100, 20)
        Me.txtEjectIP5.Name = "txtEjectIP5"
        Me.txtEjectIP5.TabIndex = 37
        '
        'cboEjectReason5
        '
        Me.cboEjectReason5.FormattingEnabled = True
        Me.cboEjectReason5.Items.AddRange(New Object() {"Harassment", "Spamming / flooding", "Offensive language", "Vandalism / building violation", "Impersonation", "Returning after an eject", "Other"})
        Me.cboEjectReason5.MaxDropDownItems = 12
        Me.cboEjectReason5.Location = New System.Drawing.Point(606, 152)
        Me.cboEjectReason5.Size = New System.Drawing.Size(180, 21)
        Me.cboEjectReason5.Name = "cboEjectReason5"
        Me.cboEjectReason5.TabIndex = 38
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(711, 188)
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 39
        '
        'frmMultiEject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 223)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Text = "More Ejects"
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cboEjectReason5)
        Me.Controls.Add(Me.txtEjectIP5)
        Me.Controls.Add(Me.txtEjectCitNr5)
        Me.Controls.Add(Me.txtEjectName5)
        Me.Controls.Add(Me.cboEjectWorld5)
        Me.Controls.Add(Me.cboEjectMin5)
        Me.Controls.Add(Me.cboEjectHour5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cboEjectReason4)
        Me.Controls.Add(Me.txtEjectIP4)
        Me.Controls.Add(Me.txtEjectCitNr4)
        Me.Controls.Add(Me.txtEjectName4)
        Me.Controls.Add(Me.cboEjectWorld4)
        Me.Controls.Add(Me.cboEjectMin4)
        Me.Controls.Add(Me.cboEjectHour4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cboEjectReason3)
        Me.Controls.Add(Me.txtEjectIP3)
        Me.Controls.Add(Me.txtEjectCitNr3)
        Me.Controls.Add(Me.txtEjectName3)
        Me.Controls.Add(Me.cboEjectWorld3)
        Me.Controls.Add(Me.cboEjectMin3)
        Me.Controls.Add(Me.cboEjectHour3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboEjectReason2)
        Me.Controls.Add(Me.txtEjectIP2)
        Me.Controls.Add(Me.txtEjectCitNr2)
        Me.Controls.Add(Me.txtEjectName2)
        Me.Controls.Add(Me.cboEjectWorld2)
        Me.Controls.Add(Me.cboEjectMin2)
        Me.Controls.Add(Me.cboEjectHour2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkEj2)
        Me.Name = "frmMultiEject"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkEj2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboEjectHour2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboEjectMin2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboEjectWorld2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtEjectName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEjectCitNr2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEjectIP2 As System.Windows.Forms.TextBox
    Friend WithEvents cboEjectReason2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboEjectHour3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboEjectMin3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboEjectWorld3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtEjectName3 As System.Windows.Forms.TextBox
    Friend WithEvents txtEjectCitNr3 As System.Windows.Forms.TextBox
    Friend WithEvents txtEjectIP3 As System.Windows.Forms.TextBox
    Friend WithEvents cboEjectReason3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboEjectHour4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboEjectMin4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboEjectWorld4 As System.Windows.Forms.ComboBox
    Friend WithEvents txtEjectName4 As System.Windows.Forms.TextBox
    Friend WithEvents txtEjectCitNr4 As System.Windows.Forms.TextBox
    Friend WithEvents txtEjectIP4 As System.Windows.Forms.TextBox
    Friend WithEvents cboEjectReason4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboEjectHour5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboEjectMin5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboEjectWorld5 As System.Windows.Forms.ComboBox
    Friend WithEvents txtEjectName5 As System.Windows.Forms.TextBox
    Friend WithEvents txtEjectCitNr5 As System.Windows.Forms.TextBox
    Friend WithEvents txtEjectIP5 As System.Windows.Forms.TextBox
    Friend WithEvents cboEjectReason5 As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
