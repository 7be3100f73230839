<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkAvSpeakGlobal = New System.Windows.Forms.CheckBox()
        Me.chkAvWhisper = New System.Windows.Forms.CheckBox()
        Me.chkAvSpeak = New System.Windows.Forms.CheckBox()
        Me.chkAvExit = New System.Windows.Forms.CheckBox()
        Me.chkAvEnter = New System.Windows.Forms.CheckBox()
        Me.chkAlertSound = New System.Windows.Forms.CheckBox()
        Me.chkAlerts = New System.Windows.Forms.CheckBox()
        Me.txtCitName = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.chkIP = New System.Windows.Forms.CheckBox()
        Me.txtAvatar = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAvatar2 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkExitBold = New System.Windows.Forms.CheckBox()
        Me.chkEnterBold = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnAvExit = New System.Windows.Forms.Button()
        Me.btnAvEnter = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnAddPKcitname = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtSeedObject = New System.Windows.Forms.TextBox()
        Me.chkHUD = New System.Windows.Forms.CheckBox()
        Me.chkLogUserInfo = New System.Windows.Forms.CheckBox()
        Me.chkAlertBalloon = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnColorTranslations = New System.Windows.Forms.Button()
        Me.cboTranslation = New System.Windows.Forms.ComboBox()
        Me.chkDB = New System.Windows.Forms.CheckBox()
        Me.chkShowEntExit = New System.Windows.Forms.CheckBox()
        Me.chkShowChat = New System.Windows.Forms.CheckBox()
        Me.chkSaveLog = New System.Windows.Forms.CheckBox()
        Me.chkVRT = New System.Windows.Forms.CheckBox()
        Me.chkWhisperOwner = New System.Windows.Forms.CheckBox()
        Me.btnHUDColor = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkHUDBold = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtHUDTime = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtHUDsize = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnHUDBackColor = New System.Windows.Forms.Button()
        Me.chkHUDBackColor = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkNameDB = New System.Windows.Forms.CheckBox()
        Me.chkNameDBShare = New System.Windows.Forms.CheckBox()
        Me.chkWhisperHUD = New System.Windows.Forms.CheckBox()
        Me.chkNameDBUpdate = New System.Windows.Forms.CheckBox()
        Me.radNameDBAlert = New System.Windows.Forms.RadioButton()
        Me.radNameDBDownload = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNameDBDays = New System.Windows.Forms.TextBox()
        Me.chkGeoIP = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkSpeechWhisper = New System.Windows.Forms.CheckBox()
        Me.chkSpeechSpeakGlobal = New System.Windows.Forms.CheckBox()
        Me.chkSpeechSpeak = New System.Windows.Forms.CheckBox()
        Me.chkSpeechExit = New System.Windows.Forms.CheckBox()
        Me.chkSpeechEnter = New System.Windows.Forms.CheckBox()
        Me.lblRate = New System.Windows.Forms.Label()
        Me.lblSpeechVolume = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.sldSpeechRate = New System.Windows.Forms.TrackBar()
        Me.sldSpeechVolume = New System.Windows.Forms.TrackBar()
        Me.cmbSpeech = New System.Windows.Forms.ComboBox()
        Me.GroupPeacekeeper = New System.Windows.Forms.GroupBox()
        Me.lblPKinfo = New System.Windows.Forms.Label()
        Me.chkAvatarClickPK = New System.Windows.Forms.CheckBox()
        Me.chkIPWhisperPK = New System.Windows.Forms.CheckBox()
        Me.chkWhisperPK = New System.Windows.Forms.CheckBox()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.sldSpeechRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldSpeechVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPeacekeeper.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(457, 597)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(519, 597)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 23)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkAvSpeakGlobal)
        Me.GroupBox3.Controls.Add(Me.chkAvWhisper)
        Me.GroupBox3.Controls.Add(Me.chkAvSpeak)
        Me.GroupBox3.Controls.Add(Me.chkAvExit)
        Me.GroupBox3.Controls.Add(Me.chkAvEnter)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(147, 133)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Play Sounds"
        '
        'chkAvSpeakGlobal
        '
        Me.chkAvSpeakGlobal.AutoSize = True
        Me.chkAvSpeakGlobal.Location = New System.Drawing.Point(6, 85)
        Me.chkAvSpeakGlobal.Margin = New System.Windows.Forms.Padding(1)
        Me.chkAvSpeakGlobal.Name = "chkAvSpeakGlobal"
        Me.chkAvSpeakGlobal.Size = New System.Drawing.Size(139, 17)
        Me.chkAvSpeakGlobal.TabIndex = 6
        Me.chkAvSpeakGlobal.Text = "Avatar Speak on Global"
        Me.chkAvSpeakGlobal.UseVisualStyleBackColor = True
        '
        'chkAvWhisper
        '
        Me.chkAvWhisper.AutoSize = True
        Me.chkAvWhisper.Location = New System.Drawing.Point(6, 106)
        Me.chkAvWhisper.Name = "chkAvWhisper"
        Me.chkAvWhisper.Size = New System.Drawing.Size(120, 17)
        Me.chkAvWhisper.TabIndex = 3
        Me.chkAvWhisper.Text = "Avatar/Bot Whisper"
        Me.chkAvWhisper.UseVisualStyleBackColor = True
        '
        'chkAvSpeak
        '
        Me.chkAvSpeak.AutoSize = True
        Me.chkAvSpeak.Location = New System.Drawing.Point(6, 64)
        Me.chkAvSpeak.Name = "chkAvSpeak"
        Me.chkAvSpeak.Size = New System.Drawing.Size(91, 17)
        Me.chkAvSpeak.TabIndex = 2
        Me.chkAvSpeak.Text = "Avatar Speak"
        Me.chkAvSpeak.UseVisualStyleBackColor = True
        '
        'chkAvExit
        '
        Me.chkAvExit.AutoSize = True
        Me.chkAvExit.Location = New System.Drawing.Point(6, 42)
        Me.chkAvExit.Name = "chkAvExit"
        Me.chkAvExit.Size = New System.Drawing.Size(77, 17)
        Me.chkAvExit.TabIndex = 1
        Me.chkAvExit.Text = "Avatar Exit"
        Me.chkAvExit.UseVisualStyleBackColor = True
        '
        'chkAvEnter
        '
        Me.chkAvEnter.AutoSize = True
        Me.chkAvEnter.Location = New System.Drawing.Point(6, 19)
        Me.chkAvEnter.Name = "chkAvEnter"
        Me.chkAvEnter.Size = New System.Drawing.Size(85, 17)
        Me.chkAvEnter.TabIndex = 0
        Me.chkAvEnter.Text = "Avatar Enter"
        Me.chkAvEnter.UseVisualStyleBackColor = True
        '
        'chkAlertSound
        '
        Me.chkAlertSound.AutoSize = True
        Me.chkAlertSound.Location = New System.Drawing.Point(122, 14)
        Me.chkAlertSound.Name = "chkAlertSound"
        Me.chkAlertSound.Size = New System.Drawing.Size(96, 17)
        Me.chkAlertSound.TabIndex = 16
        Me.chkAlertSound.Text = "chkAlertSound"
        Me.chkAlertSound.UseVisualStyleBackColor = True
        Me.chkAlertSound.Visible = False
        '
        'chkAlerts
        '
        Me.chkAlerts.AutoSize = True
        Me.chkAlerts.Location = New System.Drawing.Point(122, 1)
        Me.chkAlerts.Name = "chkAlerts"
        Me.chkAlerts.Size = New System.Drawing.Size(70, 17)
        Me.chkAlerts.TabIndex = 15
        Me.chkAlerts.Text = "chkAlerts"
        Me.chkAlerts.UseVisualStyleBackColor = True
        Me.chkAlerts.Visible = False
        '
        'txtCitName
        '
        Me.txtCitName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCitName.Location = New System.Drawing.Point(172, 350)
        Me.txtCitName.MaxLength = 18
        Me.txtCitName.Name = "txtCitName"
        Me.txtCitName.Size = New System.Drawing.Size(108, 20)
        Me.txtCitName.TabIndex = 13
        Me.txtCitName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCitName.Visible = False
        Me.txtCitName.WordWrap = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'chkIP
        '
        Me.chkIP.AutoSize = True
        Me.chkIP.Location = New System.Drawing.Point(12, 393)
        Me.chkIP.Margin = New System.Windows.Forms.Padding(1)
        Me.chkIP.Name = "chkIP"
        Me.chkIP.Size = New System.Drawing.Size(261, 17)
        Me.chkIP.TabIndex = 18
        Me.chkIP.Text = "Show IP on avatar entry in bot window (if allowed)"
        Me.chkIP.UseVisualStyleBackColor = True
        '
        'txtAvatar
        '
        Me.txtAvatar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvatar.Location = New System.Drawing.Point(59, 450)
        Me.txtAvatar.Margin = New System.Windows.Forms.Padding(1)
        Me.txtAvatar.MaxLength = 3
        Me.txtAvatar.Name = "txtAvatar"
        Me.txtAvatar.Size = New System.Drawing.Size(25, 20)
        Me.txtAvatar.TabIndex = 19
        Me.txtAvatar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 453)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Avatar:"
        '
        'txtAvatar2
        '
        Me.txtAvatar2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvatar2.Location = New System.Drawing.Point(101, 450)
        Me.txtAvatar2.Name = "txtAvatar2"
        Me.txtAvatar2.Size = New System.Drawing.Size(24, 20)
        Me.txtAvatar2.TabIndex = 21
        Me.txtAvatar2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAvatar2.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkExitBold)
        Me.GroupBox2.Controls.Add(Me.chkEnterBold)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.btnAvExit)
        Me.GroupBox2.Controls.Add(Me.btnAvEnter)
        Me.GroupBox2.Location = New System.Drawing.Point(167, 12)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(175, 95)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Colors:"
        '
        'chkExitBold
        '
        Me.chkExitBold.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkExitBold.AutoSize = True
        Me.chkExitBold.Location = New System.Drawing.Point(114, 42)
        Me.chkExitBold.Margin = New System.Windows.Forms.Padding(1)
        Me.chkExitBold.MaximumSize = New System.Drawing.Size(21, 21)
        Me.chkExitBold.MinimumSize = New System.Drawing.Size(21, 21)
        Me.chkExitBold.Name = "chkExitBold"
        Me.chkExitBold.Size = New System.Drawing.Size(21, 21)
        Me.chkExitBold.TabIndex = 32
        Me.chkExitBold.Text = "B"
        Me.chkExitBold.UseVisualStyleBackColor = True
        '
        'chkEnterBold
        '
        Me.chkEnterBold.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkEnterBold.AutoSize = True
        Me.chkEnterBold.Location = New System.Drawing.Point(114, 17)
        Me.chkEnterBold.Margin = New System.Windows.Forms.Padding(1)
        Me.chkEnterBold.MaximumSize = New System.Drawing.Size(21, 21)
        Me.chkEnterBold.MinimumSize = New System.Drawing.Size(21, 21)
        Me.chkEnterBold.Name = "chkEnterBold"
        Me.chkEnterBold.Size = New System.Drawing.Size(21, 21)
        Me.chkEnterBold.TabIndex = 31
        Me.chkEnterBold.Text = "B"
        Me.chkEnterBold.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(6, 69)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(106, 20)
        Me.Button4.TabIndex = 29
        Me.Button4.Text = "Reset Colors"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Avatar Exit:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Avatar Enter:"
        '
        'btnAvExit
        '
        Me.btnAvExit.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.btnAvExit.Location = New System.Drawing.Point(91, 42)
        Me.btnAvExit.Name = "btnAvExit"
        Me.btnAvExit.Size = New System.Drawing.Size(21, 21)
        Me.btnAvExit.TabIndex = 26
        Me.btnAvExit.UseVisualStyleBackColor = False
        '
        'btnAvEnter
        '
        Me.btnAvEnter.BackColor = System.Drawing.Color.Brown
        Me.btnAvEnter.Location = New System.Drawing.Point(91, 17)
        Me.btnAvEnter.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAvEnter.Name = "btnAvEnter"
        Me.btnAvEnter.Size = New System.Drawing.Size(21, 21)
        Me.btnAvEnter.TabIndex = 25
        Me.btnAvEnter.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'BtnAddPKcitname
        '
        Me.BtnAddPKcitname.Location = New System.Drawing.Point(9, 85)
        Me.BtnAddPKcitname.Name = "BtnAddPKcitname"
        Me.BtnAddPKcitname.Size = New System.Drawing.Size(120, 23)
        Me.BtnAddPKcitname.TabIndex = 58
        Me.BtnAddPKcitname.Text = "Add PK info"
        Me.ToolTip1.SetToolTip(Me.BtnAddPKcitname, "This is the same as the unlock codes from GZMon")
        Me.BtnAddPKcitname.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtSeedObject)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 147)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(145, 54)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Object to seed:"
        '
        'txtSeedObject
        '
        Me.txtSeedObject.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeedObject.Location = New System.Drawing.Point(13, 19)
        Me.txtSeedObject.Name = "txtSeedObject"
        Me.txtSeedObject.Size = New System.Drawing.Size(120, 20)
        Me.txtSeedObject.TabIndex = 26
        '
        'chkHUD
        '
        Me.chkHUD.AutoSize = True
        Me.chkHUD.Location = New System.Drawing.Point(6, 17)
        Me.chkHUD.Margin = New System.Windows.Forms.Padding(1)
        Me.chkHUD.Name = "chkHUD"
        Me.chkHUD.Size = New System.Drawing.Size(233, 17)
        Me.chkHUD.TabIndex = 42
        Me.chkHUD.Text = "Show events on a HUD (Heads Up Display)"
        Me.chkHUD.UseVisualStyleBackColor = True
        '
        'chkLogUserInfo
        '
        Me.chkLogUserInfo.AutoSize = True
        Me.chkLogUserInfo.Checked = True
        Me.chkLogUserInfo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLogUserInfo.Location = New System.Drawing.Point(12, 241)
        Me.chkLogUserInfo.Margin = New System.Windows.Forms.Padding(1)
        Me.chkLogUserInfo.Name = "chkLogUserInfo"
        Me.chkLogUserInfo.Size = New System.Drawing.Size(126, 17)
        Me.chkLogUserInfo.TabIndex = 29
        Me.chkLogUserInfo.Text = "Save User Info to log"
        Me.chkLogUserInfo.UseVisualStyleBackColor = True
        '
        'chkAlertBalloon
        '
        Me.chkAlertBalloon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAlertBalloon.AutoSize = True
        Me.chkAlertBalloon.Location = New System.Drawing.Point(12, 588)
        Me.chkAlertBalloon.Name = "chkAlertBalloon"
        Me.chkAlertBalloon.Size = New System.Drawing.Size(82, 17)
        Me.chkAlertBalloon.TabIndex = 33
        Me.chkAlertBalloon.Text = "AlertBalloon"
        Me.chkAlertBalloon.UseVisualStyleBackColor = True
        Me.chkAlertBalloon.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.btnColorTranslations)
        Me.GroupBox5.Controls.Add(Me.cboTranslation)
        Me.GroupBox5.Location = New System.Drawing.Point(167, 111)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(175, 90)
        Me.GroupBox5.TabIndex = 34
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Language to translate text to:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(166, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Color for translated text on Global:"
        '
        'btnColorTranslations
        '
        Me.btnColorTranslations.BackColor = System.Drawing.Color.Blue
        Me.btnColorTranslations.Location = New System.Drawing.Point(72, 59)
        Me.btnColorTranslations.Name = "btnColorTranslations"
        Me.btnColorTranslations.Size = New System.Drawing.Size(21, 21)
        Me.btnColorTranslations.TabIndex = 36
        Me.btnColorTranslations.UseVisualStyleBackColor = False
        '
        'cboTranslation
        '
        Me.cboTranslation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTranslation.FormattingEnabled = True
        Me.cboTranslation.Items.AddRange(New Object() {"Afrikaans", "Arabic", "Bangla", "Bosnian (Latin)", "Bulgarian", "Catalan", "Chinese Simplified", "Chinese Traditional", "Cantonese (Traditional)", "Croatian", "Czech", "Danish", "Dutch", "English", "Estonian", "Fijian", "Filipino", "Finnish", "French", "German", "Greek", "Haitian Creole", "Hebrew", "Hindi", "Hmong Daw", "Hungarian", "Indonesian", "Italian", "Japanese", "Kiswahili", "Klingon", "Klingon (pIqaD)", "Korean", "Latvian", "Lithuanian", "Malagasy", "Malay", "Maltese", "Yucatec Maya", "Norwegian", "Querétaro Otomi", "Persian", "Polish", "Portuguese", "Romanian", "Russian", "Samoan", "Serbian (Cyrillic)", "Serbian (Latin)", "Slovak", "Slovenian", "Spanish", "Swedish", "Tahitian", "Tamil", "Thai", "Tongan", "Turkish", "Ukrainian", "Urdu", "Vietnamese", "Welsh"})
        Me.cboTranslation.Location = New System.Drawing.Point(23, 19)
        Me.cboTranslation.Name = "cboTranslation"
        Me.cboTranslation.Size = New System.Drawing.Size(126, 21)
        Me.cboTranslation.TabIndex = 35
        '
        'chkDB
        '
        Me.chkDB.AutoSize = True
        Me.chkDB.Location = New System.Drawing.Point(12, 222)
        Me.chkDB.Margin = New System.Windows.Forms.Padding(1)
        Me.chkDB.Name = "chkDB"
        Me.chkDB.Size = New System.Drawing.Size(255, 17)
        Me.chkDB.TabIndex = 35
        Me.chkDB.Text = "Save User encounters to a searchable database"
        Me.chkDB.UseVisualStyleBackColor = True
        '
        'chkShowEntExit
        '
        Me.chkShowEntExit.AutoSize = True
        Me.chkShowEntExit.Checked = True
        Me.chkShowEntExit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowEntExit.Location = New System.Drawing.Point(258, 244)
        Me.chkShowEntExit.Margin = New System.Windows.Forms.Padding(1)
        Me.chkShowEntExit.Name = "chkShowEntExit"
        Me.chkShowEntExit.Size = New System.Drawing.Size(103, 17)
        Me.chkShowEntExit.TabIndex = 37
        Me.chkShowEntExit.Text = "Show Enter/Exit"
        Me.chkShowEntExit.UseVisualStyleBackColor = True
        Me.chkShowEntExit.Visible = False
        '
        'chkShowChat
        '
        Me.chkShowChat.AutoSize = True
        Me.chkShowChat.Checked = True
        Me.chkShowChat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowChat.Location = New System.Drawing.Point(258, 263)
        Me.chkShowChat.Margin = New System.Windows.Forms.Padding(1)
        Me.chkShowChat.Name = "chkShowChat"
        Me.chkShowChat.Size = New System.Drawing.Size(78, 17)
        Me.chkShowChat.TabIndex = 38
        Me.chkShowChat.Text = "Show Chat"
        Me.chkShowChat.UseVisualStyleBackColor = True
        Me.chkShowChat.Visible = False
        '
        'chkSaveLog
        '
        Me.chkSaveLog.AutoSize = True
        Me.chkSaveLog.Location = New System.Drawing.Point(12, 203)
        Me.chkSaveLog.Margin = New System.Windows.Forms.Padding(1)
        Me.chkSaveLog.Name = "chkSaveLog"
        Me.chkSaveLog.Size = New System.Drawing.Size(72, 17)
        Me.chkSaveLog.TabIndex = 39
        Me.chkSaveLog.Text = "Save Log"
        Me.chkSaveLog.UseVisualStyleBackColor = True
        '
        'chkVRT
        '
        Me.chkVRT.AutoSize = True
        Me.chkVRT.Location = New System.Drawing.Point(87, 203)
        Me.chkVRT.Margin = New System.Windows.Forms.Padding(1)
        Me.chkVRT.Name = "chkVRT"
        Me.chkVRT.Size = New System.Drawing.Size(128, 17)
        Me.chkVRT.TabIndex = 40
        Me.chkVRT.Text = "Show VRT time in log"
        Me.chkVRT.UseVisualStyleBackColor = True
        '
        'chkWhisperOwner
        '
        Me.chkWhisperOwner.AutoSize = True
        Me.chkWhisperOwner.Location = New System.Drawing.Point(12, 412)
        Me.chkWhisperOwner.Margin = New System.Windows.Forms.Padding(1)
        Me.chkWhisperOwner.Name = "chkWhisperOwner"
        Me.chkWhisperOwner.Size = New System.Drawing.Size(248, 17)
        Me.chkWhisperOwner.TabIndex = 41
        Me.chkWhisperOwner.Text = "Whisper to owner when a user enters or leaves"
        Me.chkWhisperOwner.UseVisualStyleBackColor = True
        '
        'btnHUDColor
        '
        Me.btnHUDColor.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.btnHUDColor.Location = New System.Drawing.Point(70, 35)
        Me.btnHUDColor.Name = "btnHUDColor"
        Me.btnHUDColor.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColor.TabIndex = 43
        Me.btnHUDColor.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkHUDBold)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtHUDTime)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtHUDsize)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.btnHUDBackColor)
        Me.GroupBox1.Controls.Add(Me.chkHUDBackColor)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.chkHUD)
        Me.GroupBox1.Controls.Add(Me.btnHUDColor)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 474)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 113)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        '
        'chkHUDBold
        '
        Me.chkHUDBold.AutoSize = True
        Me.chkHUDBold.Location = New System.Drawing.Point(110, 61)
        Me.chkHUDBold.Margin = New System.Windows.Forms.Padding(1)
        Me.chkHUDBold.Name = "chkHUDBold"
        Me.chkHUDBold.Size = New System.Drawing.Size(67, 17)
        Me.chkHUDBold.TabIndex = 53
        Me.chkHUDBold.Text = "Bold text"
        Me.chkHUDBold.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(160, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "seconds"
        '
        'txtHUDTime
        '
        Me.txtHUDTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtHUDTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHUDTime.Location = New System.Drawing.Point(130, 82)
        Me.txtHUDTime.MaxLength = 2
        Me.txtHUDTime.Name = "txtHUDTime"
        Me.txtHUDTime.Size = New System.Drawing.Size(24, 20)
        Me.txtHUDTime.TabIndex = 51
        Me.txtHUDTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(118, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "HUD's are displayed for"
        '
        'txtHUDsize
        '
        Me.txtHUDsize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtHUDsize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHUDsize.Location = New System.Drawing.Point(66, 59)
        Me.txtHUDsize.MaxLength = 2
        Me.txtHUDsize.Name = "txtHUDsize"
        Me.txtHUDsize.Size = New System.Drawing.Size(24, 20)
        Me.txtHUDsize.TabIndex = 49
        Me.txtHUDsize.Text = "10"
        Me.txtHUDsize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Font Size:"
        '
        'btnHUDBackColor
        '
        Me.btnHUDBackColor.BackColor = System.Drawing.SystemColors.Control
        Me.btnHUDBackColor.Location = New System.Drawing.Point(258, 35)
        Me.btnHUDBackColor.Name = "btnHUDBackColor"
        Me.btnHUDBackColor.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDBackColor.TabIndex = 47
        Me.btnHUDBackColor.UseVisualStyleBackColor = False
        '
        'chkHUDBackColor
        '
        Me.chkHUDBackColor.AutoSize = True
        Me.chkHUDBackColor.Location = New System.Drawing.Point(110, 38)
        Me.chkHUDBackColor.Margin = New System.Windows.Forms.Padding(1)
        Me.chkHUDBackColor.Name = "chkHUDBackColor"
        Me.chkHUDBackColor.Size = New System.Drawing.Size(144, 17)
        Me.chkHUDBackColor.TabIndex = 46
        Me.chkHUDBackColor.Text = "Show Background Color:"
        Me.chkHUDBackColor.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Text Color:"
        '
        'chkNameDB
        '
        Me.chkNameDB.AutoSize = True
        Me.chkNameDB.Location = New System.Drawing.Point(12, 260)
        Me.chkNameDB.Margin = New System.Windows.Forms.Padding(1)
        Me.chkNameDB.Name = "chkNameDB"
        Me.chkNameDB.Size = New System.Drawing.Size(169, 17)
        Me.chkNameDB.TabIndex = 45
        Me.chkNameDB.Text = "Use a Citnum/Name database"
        Me.chkNameDB.UseVisualStyleBackColor = True
        '
        'chkNameDBShare
        '
        Me.chkNameDBShare.AutoSize = True
        Me.chkNameDBShare.Location = New System.Drawing.Point(25, 354)
        Me.chkNameDBShare.Margin = New System.Windows.Forms.Padding(1)
        Me.chkNameDBShare.Name = "chkNameDBShare"
        Me.chkNameDBShare.Size = New System.Drawing.Size(229, 17)
        Me.chkNameDBShare.TabIndex = 46
        Me.chkNameDBShare.Text = "Help improving the Citnum/Name database"
        Me.chkNameDBShare.UseVisualStyleBackColor = True
        '
        'chkWhisperHUD
        '
        Me.chkWhisperHUD.AutoSize = True
        Me.chkWhisperHUD.Location = New System.Drawing.Point(12, 431)
        Me.chkWhisperHUD.Margin = New System.Windows.Forms.Padding(1)
        Me.chkWhisperHUD.Name = "chkWhisperHUD"
        Me.chkWhisperHUD.Size = New System.Drawing.Size(139, 17)
        Me.chkWhisperHUD.TabIndex = 47
        Me.chkWhisperHUD.Text = "Show whispers on HUD"
        Me.chkWhisperHUD.UseVisualStyleBackColor = True
        '
        'chkNameDBUpdate
        '
        Me.chkNameDBUpdate.AutoSize = True
        Me.chkNameDBUpdate.Location = New System.Drawing.Point(25, 279)
        Me.chkNameDBUpdate.Margin = New System.Windows.Forms.Padding(1)
        Me.chkNameDBUpdate.Name = "chkNameDBUpdate"
        Me.chkNameDBUpdate.Size = New System.Drawing.Size(282, 17)
        Me.chkNameDBUpdate.TabIndex = 49
        Me.chkNameDBUpdate.Text = "Check for new versions of the Citnum/Name database"
        Me.chkNameDBUpdate.UseVisualStyleBackColor = True
        '
        'radNameDBAlert
        '
        Me.radNameDBAlert.AutoSize = True
        Me.radNameDBAlert.Location = New System.Drawing.Point(46, 336)
        Me.radNameDBAlert.Margin = New System.Windows.Forms.Padding(0)
        Me.radNameDBAlert.Name = "radNameDBAlert"
        Me.radNameDBAlert.Size = New System.Drawing.Size(158, 17)
        Me.radNameDBAlert.TabIndex = 50
        Me.radNameDBAlert.TabStop = True
        Me.radNameDBAlert.Text = "Alert me about new versions"
        Me.radNameDBAlert.UseVisualStyleBackColor = True
        '
        'radNameDBDownload
        '
        Me.radNameDBDownload.AutoSize = True
        Me.radNameDBDownload.Location = New System.Drawing.Point(46, 319)
        Me.radNameDBDownload.Margin = New System.Windows.Forms.Padding(0)
        Me.radNameDBDownload.Name = "radNameDBDownload"
        Me.radNameDBDownload.Size = New System.Drawing.Size(138, 17)
        Me.radNameDBDownload.TabIndex = 51
        Me.radNameDBDownload.TabStop = True
        Me.radNameDBDownload.Text = "Download new versions"
        Me.radNameDBDownload.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(75, 301)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(190, 13)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "days between looking for new versions"
        '
        'txtNameDBDays
        '
        Me.txtNameDBDays.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameDBDays.Location = New System.Drawing.Point(46, 298)
        Me.txtNameDBDays.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNameDBDays.MaxLength = 3
        Me.txtNameDBDays.Name = "txtNameDBDays"
        Me.txtNameDBDays.Size = New System.Drawing.Size(25, 20)
        Me.txtNameDBDays.TabIndex = 53
        Me.txtNameDBDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkGeoIP
        '
        Me.chkGeoIP.AutoSize = True
        Me.chkGeoIP.Location = New System.Drawing.Point(12, 374)
        Me.chkGeoIP.Margin = New System.Windows.Forms.Padding(1)
        Me.chkGeoIP.Name = "chkGeoIP"
        Me.chkGeoIP.Size = New System.Drawing.Size(275, 17)
        Me.chkGeoIP.TabIndex = 54
        Me.chkGeoIP.Text = "Use external IP information (recommended if allowed)"
        Me.chkGeoIP.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkSpeechWhisper)
        Me.GroupBox6.Controls.Add(Me.chkSpeechSpeakGlobal)
        Me.GroupBox6.Controls.Add(Me.chkSpeechSpeak)
        Me.GroupBox6.Controls.Add(Me.chkSpeechExit)
        Me.GroupBox6.Controls.Add(Me.chkSpeechEnter)
        Me.GroupBox6.Controls.Add(Me.lblRate)
        Me.GroupBox6.Controls.Add(Me.lblSpeechVolume)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.sldSpeechRate)
        Me.GroupBox6.Controls.Add(Me.sldSpeechVolume)
        Me.GroupBox6.Controls.Add(Me.cmbSpeech)
        Me.GroupBox6.Location = New System.Drawing.Point(346, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(234, 284)
        Me.GroupBox6.TabIndex = 57
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Speech Synthesizer"
        '
        'chkSpeechWhisper
        '
        Me.chkSpeechWhisper.AutoSize = True
        Me.chkSpeechWhisper.Location = New System.Drawing.Point(9, 260)
        Me.chkSpeechWhisper.Name = "chkSpeechWhisper"
        Me.chkSpeechWhisper.Size = New System.Drawing.Size(120, 17)
        Me.chkSpeechWhisper.TabIndex = 20
        Me.chkSpeechWhisper.Text = "Avatar/Bot Whisper"
        Me.chkSpeechWhisper.UseVisualStyleBackColor = True
        '
        'chkSpeechSpeakGlobal
        '
        Me.chkSpeechSpeakGlobal.AutoSize = True
        Me.chkSpeechSpeakGlobal.Location = New System.Drawing.Point(9, 239)
        Me.chkSpeechSpeakGlobal.Margin = New System.Windows.Forms.Padding(1)
        Me.chkSpeechSpeakGlobal.Name = "chkSpeechSpeakGlobal"
        Me.chkSpeechSpeakGlobal.Size = New System.Drawing.Size(139, 17)
        Me.chkSpeechSpeakGlobal.TabIndex = 19
        Me.chkSpeechSpeakGlobal.Text = "Avatar Speak on Global"
        Me.chkSpeechSpeakGlobal.UseVisualStyleBackColor = True
        '
        'chkSpeechSpeak
        '
        Me.chkSpeechSpeak.AutoSize = True
        Me.chkSpeechSpeak.Location = New System.Drawing.Point(9, 218)
        Me.chkSpeechSpeak.Name = "chkSpeechSpeak"
        Me.chkSpeechSpeak.Size = New System.Drawing.Size(91, 17)
        Me.chkSpeechSpeak.TabIndex = 18
        Me.chkSpeechSpeak.Text = "Avatar Speak"
        Me.chkSpeechSpeak.UseVisualStyleBackColor = True
        '
        'chkSpeechExit
        '
        Me.chkSpeechExit.AutoSize = True
        Me.chkSpeechExit.Location = New System.Drawing.Point(9, 195)
        Me.chkSpeechExit.Name = "chkSpeechExit"
        Me.chkSpeechExit.Size = New System.Drawing.Size(77, 17)
        Me.chkSpeechExit.TabIndex = 17
        Me.chkSpeechExit.Text = "Avatar Exit"
        Me.chkSpeechExit.UseVisualStyleBackColor = True
        '
        'chkSpeechEnter
        '
        Me.chkSpeechEnter.AutoSize = True
        Me.chkSpeechEnter.Location = New System.Drawing.Point(9, 172)
        Me.chkSpeechEnter.Name = "chkSpeechEnter"
        Me.chkSpeechEnter.Size = New System.Drawing.Size(85, 17)
        Me.chkSpeechEnter.TabIndex = 16
        Me.chkSpeechEnter.Text = "Avatar Enter"
        Me.chkSpeechEnter.UseVisualStyleBackColor = True
        '
        'lblRate
        '
        Me.lblRate.AutoSize = True
        Me.lblRate.Location = New System.Drawing.Point(166, 142)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(33, 13)
        Me.lblRate.TabIndex = 15
        Me.lblRate.Text = "100%"
        '
        'lblSpeechVolume
        '
        Me.lblSpeechVolume.AutoSize = True
        Me.lblSpeechVolume.Location = New System.Drawing.Point(166, 76)
        Me.lblSpeechVolume.Name = "lblSpeechVolume"
        Me.lblSpeechVolume.Size = New System.Drawing.Size(33, 13)
        Me.lblSpeechVolume.TabIndex = 14
        Me.lblSpeechVolume.Text = "100%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 121)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Rate"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Volume"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Installed voices"
        '
        'sldSpeechRate
        '
        Me.sldSpeechRate.Location = New System.Drawing.Point(6, 137)
        Me.sldSpeechRate.Minimum = -10
        Me.sldSpeechRate.Name = "sldSpeechRate"
        Me.sldSpeechRate.Size = New System.Drawing.Size(157, 45)
        Me.sldSpeechRate.TabIndex = 10
        Me.sldSpeechRate.Value = 1
        '
        'sldSpeechVolume
        '
        Me.sldSpeechVolume.Location = New System.Drawing.Point(6, 73)
        Me.sldSpeechVolume.Maximum = 100
        Me.sldSpeechVolume.Name = "sldSpeechVolume"
        Me.sldSpeechVolume.Size = New System.Drawing.Size(157, 45)
        Me.sldSpeechVolume.TabIndex = 9
        Me.sldSpeechVolume.Value = 80
        '
        'cmbSpeech
        '
        Me.cmbSpeech.FormattingEnabled = True
        Me.cmbSpeech.Location = New System.Drawing.Point(6, 33)
        Me.cmbSpeech.Name = "cmbSpeech"
        Me.cmbSpeech.Size = New System.Drawing.Size(188, 21)
        Me.cmbSpeech.TabIndex = 7
        '
        'GroupPeacekeeper
        '
        Me.GroupPeacekeeper.Controls.Add(Me.lblPKinfo)
        Me.GroupPeacekeeper.Controls.Add(Me.BtnAddPKcitname)
        Me.GroupPeacekeeper.Controls.Add(Me.chkAvatarClickPK)
        Me.GroupPeacekeeper.Controls.Add(Me.chkIPWhisperPK)
        Me.GroupPeacekeeper.Controls.Add(Me.chkWhisperPK)
        Me.GroupPeacekeeper.Location = New System.Drawing.Point(346, 302)
        Me.GroupPeacekeeper.Name = "GroupPeacekeeper"
        Me.GroupPeacekeeper.Size = New System.Drawing.Size(234, 160)
        Me.GroupPeacekeeper.TabIndex = 21
        Me.GroupPeacekeeper.TabStop = False
        Me.GroupPeacekeeper.Text = "Peacekeepers"
        '
        'lblPKinfo
        '
        Me.lblPKinfo.Location = New System.Drawing.Point(6, 114)
        Me.lblPKinfo.Name = "lblPKinfo"
        Me.lblPKinfo.Size = New System.Drawing.Size(222, 23)
        Me.lblPKinfo.TabIndex = 59
        Me.lblPKinfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAvatarClickPK
        '
        Me.chkAvatarClickPK.AutoSize = True
        Me.chkAvatarClickPK.Location = New System.Drawing.Point(9, 64)
        Me.chkAvatarClickPK.Margin = New System.Windows.Forms.Padding(1)
        Me.chkAvatarClickPK.Name = "chkAvatarClickPK"
        Me.chkAvatarClickPK.Size = New System.Drawing.Size(170, 17)
        Me.chkAvatarClickPK.TabIndex = 29
        Me.chkAvatarClickPK.Text = "Click on avatar to get user info"
        Me.chkAvatarClickPK.UseVisualStyleBackColor = True
        '
        'chkIPWhisperPK
        '
        Me.chkIPWhisperPK.AutoSize = True
        Me.chkIPWhisperPK.Location = New System.Drawing.Point(9, 45)
        Me.chkIPWhisperPK.Margin = New System.Windows.Forms.Padding(1)
        Me.chkIPWhisperPK.Name = "chkIPWhisperPK"
        Me.chkIPWhisperPK.Size = New System.Drawing.Size(152, 17)
        Me.chkIPWhisperPK.TabIndex = 28
        Me.chkIPWhisperPK.Text = "Whisper IP on avatar entry"
        Me.chkIPWhisperPK.UseVisualStyleBackColor = True
        '
        'chkWhisperPK
        '
        Me.chkWhisperPK.AutoSize = True
        Me.chkWhisperPK.Location = New System.Drawing.Point(9, 25)
        Me.chkWhisperPK.Margin = New System.Windows.Forms.Padding(1)
        Me.chkWhisperPK.Name = "chkWhisperPK"
        Me.chkWhisperPK.Size = New System.Drawing.Size(224, 17)
        Me.chkWhisperPK.TabIndex = 15
        Me.chkWhisperPK.Text = "Whisper to owner on avatar enter and exit"
        Me.chkWhisperPK.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(587, 632)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupPeacekeeper)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.chkGeoIP)
        Me.Controls.Add(Me.txtNameDBDays)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.radNameDBDownload)
        Me.Controls.Add(Me.radNameDBAlert)
        Me.Controls.Add(Me.chkNameDBUpdate)
        Me.Controls.Add(Me.chkWhisperHUD)
        Me.Controls.Add(Me.chkNameDBShare)
        Me.Controls.Add(Me.chkNameDB)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkWhisperOwner)
        Me.Controls.Add(Me.chkVRT)
        Me.Controls.Add(Me.chkSaveLog)
        Me.Controls.Add(Me.chkShowChat)
        Me.Controls.Add(Me.chkShowEntExit)
        Me.Controls.Add(Me.chkDB)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.chkAlertBalloon)
        Me.Controls.Add(Me.chkLogUserInfo)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtAvatar2)
        Me.Controls.Add(Me.chkAlertSound)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAvatar)
        Me.Controls.Add(Me.chkAlerts)
        Me.Controls.Add(Me.chkIP)
        Me.Controls.Add(Me.txtCitName)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.Text = "Settings"
        Me.TopMost = True
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.sldSpeechRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldSpeechVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPeacekeeper.ResumeLayout(False)
        Me.GroupPeacekeeper.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAvSpeak As System.Windows.Forms.CheckBox
    Friend WithEvents chkAvExit As System.Windows.Forms.CheckBox
    Friend WithEvents chkAvEnter As System.Windows.Forms.CheckBox
    Friend WithEvents txtCitName As System.Windows.Forms.TextBox
    Friend WithEvents chkAlerts As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertSound As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkIP As System.Windows.Forms.CheckBox
    Friend WithEvents txtAvatar As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAvatar2 As System.Windows.Forms.TextBox
    Friend WithEvents chkAvWhisper As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAvEnter As System.Windows.Forms.Button
    Friend WithEvents btnAvExit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkEnterBold As System.Windows.Forms.CheckBox
    Friend WithEvents chkExitBold As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSeedObject As System.Windows.Forms.TextBox
    Friend WithEvents chkLogUserInfo As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertBalloon As System.Windows.Forms.CheckBox
    Friend WithEvents chkAvSpeakGlobal As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cboTranslation As System.Windows.Forms.ComboBox
    Friend WithEvents chkDB As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowEntExit As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowChat As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveLog As System.Windows.Forms.CheckBox
    Friend WithEvents chkVRT As System.Windows.Forms.CheckBox
    Friend WithEvents chkWhisperOwner As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnColorTranslations As System.Windows.Forms.Button
    Friend WithEvents chkHUD As System.Windows.Forms.CheckBox
    Friend WithEvents btnHUDColor As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkHUDBackColor As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtHUDsize As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnHUDBackColor As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtHUDTime As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkHUDBold As System.Windows.Forms.CheckBox
    Friend WithEvents chkNameDB As System.Windows.Forms.CheckBox
    Friend WithEvents chkNameDBShare As System.Windows.Forms.CheckBox
    Friend WithEvents chkWhisperHUD As System.Windows.Forms.CheckBox
    Friend WithEvents chkNameDBUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents radNameDBAlert As System.Windows.Forms.RadioButton
    Friend WithEvents radNameDBDownload As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNameDBDays As System.Windows.Forms.TextBox
    Friend WithEvents chkGeoIP As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents lblSpeechVolume As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents sldSpeechRate As System.Windows.Forms.TrackBar
    Friend WithEvents sldSpeechVolume As System.Windows.Forms.TrackBar
    Friend WithEvents cmbSpeech As System.Windows.Forms.ComboBox
    Friend WithEvents chkSpeechWhisper As System.Windows.Forms.CheckBox
    Friend WithEvents chkSpeechSpeakGlobal As System.Windows.Forms.CheckBox
    Friend WithEvents chkSpeechSpeak As System.Windows.Forms.CheckBox
    Friend WithEvents chkSpeechExit As System.Windows.Forms.CheckBox
    Friend WithEvents chkSpeechEnter As System.Windows.Forms.CheckBox
    Friend WithEvents GroupPeacekeeper As System.Windows.Forms.GroupBox
    Friend WithEvents chkAvatarClickPK As System.Windows.Forms.CheckBox
    Friend WithEvents chkIPWhisperPK As System.Windows.Forms.CheckBox
    Friend WithEvents chkWhisperPK As System.Windows.Forms.CheckBox
    Friend WithEvents BtnAddPKcitname As System.Windows.Forms.Button
    Friend WithEvents lblPKinfo As System.Windows.Forms.Label
End Class
