Partial Class frmHUD
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.chkHudWarn = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtHUDShow = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.radHUDText = New System.Windows.Forms.RadioButton
        Me.radHUDImages = New System.Windows.Forms.RadioButton
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblTranspShow = New System.Windows.Forms.Label
        Me.trkTranspHUDShow = New System.Windows.Forms.TrackBar
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblTransp10 = New System.Windows.Forms.Label
        Me.trkTranspHUD10 = New System.Windows.Forms.TrackBar
        Me.lblTransp9 = New System.Windows.Forms.Label
        Me.trkTranspHUD9 = New System.Windows.Forms.TrackBar
        Me.lblTransp8 = New System.Windows.Forms.Label
        Me.trkTranspHUD8 = New System.Windows.Forms.TrackBar
        Me.Label43 = New System.Windows.Forms.Label
        Me.lblTransp7 = New System.Windows.Forms.Label
        Me.trkTranspHUD7 = New System.Windows.Forms.TrackBar
        Me.lblTransp6 = New System.Windows.Forms.Label
        Me.txtPicHUDHideH = New System.Windows.Forms.TextBox
        Me.trkTranspHUD6 = New System.Windows.Forms.TrackBar
        Me.txtPicHUDHideW = New System.Windows.Forms.TextBox
        Me.lblTransp5 = New System.Windows.Forms.Label
        Me.trkTranspHUD5 = New System.Windows.Forms.TrackBar
        Me.lblTransp4 = New System.Windows.Forms.Label
        Me.trkTranspHUD4 = New System.Windows.Forms.TrackBar
        Me.lblTransp3 = New System.Windows.Forms.Label
        Me.trkTranspHUD3 = New System.Windows.Forms.TrackBar
        Me.lblTransp2 = New System.Windows.Forms.Label
        Me.trkTranspHUD2 = New System.Windows.Forms.TrackBar
        Me.lblTransp1 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.trkTranspHUD1 = New System.Windows.Forms.TrackBar
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboPreset = New System.Windows.Forms.ComboBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.btnDeletePreset = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboAnchorOpen = New System.Windows.Forms.ComboBox
        Me.cboAnchor10 = New System.Windows.Forms.ComboBox
        Me.cboAnchor9 = New System.Windows.Forms.ComboBox
        Me.cboAnchor8 = New System.Windows.Forms.ComboBox
        Me.cboAnchor7 = New System.Windows.Forms.ComboBox
        Me.cboAnchor6 = New System.Windows.Forms.ComboBox
        Me.cboAnchor5 = New System.Windows.Forms.ComboBox
        Me.cboAnchor4 = New System.Windows.Forms.ComboBox
        Me.cboAnchor3 = New System.Windows.Forms.ComboBox
        Me.cboAnchor2 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboAnchor1 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnBackColorShow = New System.Windows.Forms.Button
        Me.txtZorder10 = New System.Windows.Forms.TextBox
        Me.txtZorder9 = New System.Windows.Forms.TextBox
        Me.txtZorder8 = New System.Windows.Forms.TextBox
        Me.txtZorder7 = New System.Windows.Forms.TextBox
        Me.txtZorder6 = New System.Windows.Forms.TextBox
        Me.txtZorder5 = New System.Windows.Forms.TextBox
        Me.txtZorder4 = New System.Windows.Forms.TextBox
        Me.txtZorder3 = New System.Windows.Forms.TextBox
        Me.txtZorder2 = New System.Windows.Forms.TextBox
        Me.txtZorder1 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.btnBackColor10 = New System.Windows.Forms.Button
        Me.btnBackColor9 = New System.Windows.Forms.Button
        Me.btnBackColor8 = New System.Windows.Forms.Button
        Me.btnBackColor7 = New System.Windows.Forms.Button
        Me.btnBackColor6 = New System.Windows.Forms.Button
        Me.btnBackColor5 = New System.Windows.Forms.Button
        Me.btnBackColor4 = New System.Windows.Forms.Button
        Me.btnBackColor3 = New System.Windows.Forms.Button
        Me.btnBackColor2 = New System.Windows.Forms.Button
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnBackColor1 = New System.Windows.Forms.Button
        Me.txtPicHUDOpenOffsetRL = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPicHUDOpenOffsetUD = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPicHUDOffsetRL10 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetRL9 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetRL8 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetRL7 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetRL6 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetRL5 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetRL4 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetRL3 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetRL2 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetRL1 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtPicHUDOffsetUD10 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetUD9 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetUD8 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetUD7 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetUD6 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetUD5 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetUD4 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetUD3 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetUD2 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOffsetUD1 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtPicHUDcoords10 = New System.Windows.Forms.TextBox
        Me.txtPicHUDcoords9 = New System.Windows.Forms.TextBox
        Me.txtPicHUDcoords8 = New System.Windows.Forms.TextBox
        Me.txtPicHUDcoords1 = New System.Windows.Forms.TextBox
        Me.txtPicHUDcoords2 = New System.Windows.Forms.TextBox
        Me.txtPicHUDcoords3 = New System.Windows.Forms.TextBox
        Me.txtPicHUDcoords4 = New System.Windows.Forms.TextBox
        Me.txtPicHUDcoords5 = New System.Windows.Forms.TextBox
        Me.txtPicHUDcoords6 = New System.Windows.Forms.TextBox
        Me.txtPicHUDcoords7 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtPicHUDWidth10 = New System.Windows.Forms.TextBox
        Me.txtPicHUDHeight10 = New System.Windows.Forms.TextBox
        Me.txtPicHUDWidth9 = New System.Windows.Forms.TextBox
        Me.txtPicHUDHeight9 = New System.Windows.Forms.TextBox
        Me.chkFlashPic10 = New System.Windows.Forms.CheckBox
        Me.chkOpen10 = New System.Windows.Forms.CheckBox
        Me.chkWarpPic10 = New System.Windows.Forms.CheckBox
        Me.txtPicHUD10 = New System.Windows.Forms.TextBox
        Me.chkFlashPic9 = New System.Windows.Forms.CheckBox
        Me.chkOpen9 = New System.Windows.Forms.CheckBox
        Me.chkWarpPic9 = New System.Windows.Forms.CheckBox
        Me.txtPicHUD9 = New System.Windows.Forms.TextBox
        Me.chkPicHUDShowFlash = New System.Windows.Forms.CheckBox
        Me.chkFlashPic8 = New System.Windows.Forms.CheckBox
        Me.chkFlashPic7 = New System.Windows.Forms.CheckBox
        Me.chkFlashPic6 = New System.Windows.Forms.CheckBox
        Me.chkFlashPic5 = New System.Windows.Forms.CheckBox
        Me.chkFlashPic4 = New System.Windows.Forms.CheckBox
        Me.chkFlashPic3 = New System.Windows.Forms.CheckBox
        Me.chkFlashPic2 = New System.Windows.Forms.CheckBox
        Me.txtPicHUDWidth8 = New System.Windows.Forms.TextBox
        Me.txtPicHUDHeight8 = New System.Windows.Forms.TextBox
        Me.txtPicHUDWidth7 = New System.Windows.Forms.TextBox
        Me.txtPicHUDHeight7 = New System.Windows.Forms.TextBox
        Me.txtPicHUDWidth6 = New System.Windows.Forms.TextBox
        Me.txtPicHUDHeight6 = New System.Windows.Forms.TextBox
        Me.txtPicHUDWidth5 = New System.Windows.Forms.TextBox
        Me.txtPicHUDHeight5 = New System.Windows.Forms.TextBox
        Me.txtPicHUDWidth4 = New System.Windows.Forms.TextBox
        Me.txtPicHUDHeight4 = New System.Windows.Forms.TextBox
        Me.txtPicHUDWidth2 = New System.Windows.Forms.TextBox
        Me.txtPicHUDHeight2 = New System.Windows.Forms.TextBox
        Me.txtPicHUDOpenW = New System.Windows.Forms.TextBox
        Me.txtPicHUDOpenH = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.chkOpen8 = New System.Windows.Forms.CheckBox
        Me.chkOpen7 = New System.Windows.Forms.CheckBox
        Me.chkOpen6 = New System.Windows.Forms.CheckBox
        Me.chkOpen5 = New System.Windows.Forms.CheckBox
        Me.chkOpen4 = New System.Windows.Forms.CheckBox
        Me.chkOpen3 = New System.Windows.Forms.CheckBox
        Me.chkOpen2 = New System.Windows.Forms.CheckBox
        Me.chkOpen1 = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPicHUDShow = New System.Windows.Forms.TextBox
        Me.chkWarpPic8 = New System.Windows.Forms.CheckBox
        Me.txtPicHUD8 = New System.Windows.Forms.TextBox
        Me.chkWarpPic7 = New System.Windows.Forms.CheckBox
        Me.txtPicHUD7 = New System.Windows.Forms.TextBox
        Me.chkWarpPic6 = New System.Windows.Forms.CheckBox
        Me.txtPicHUD6 = New System.Windows.Forms.TextBox
        Me.chkWarpPic5 = New System.Windows.Forms.CheckBox
        Me.txtPicHUD5 = New System.Windows.Forms.TextBox
        Me.chkWarpPic4 = New System.Windows.Forms.CheckBox
        Me.txtPicHUD4 = New System.Windows.Forms.TextBox
        Me.chkWarpPic3 = New System.Windows.Forms.CheckBox
        Me.txtPicHUD3 = New System.Windows.Forms.TextBox
        Me.chkWarpPic2 = New System.Windows.Forms.CheckBox
        Me.txtPicHUD2 = New System.Windows.Forms.TextBox
        Me.txtPicHUD1 = New System.Windows.Forms.TextBox
        Me.txtPicHUDWidth3 = New System.Windows.Forms.TextBox
        Me.txtPicHUDHeight3 = New System.Windows.Forms.TextBox
        Me.txtPicHUDWidth1 = New System.Windows.Forms.TextBox
        Me.txtPicHUDHeight1 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.chkWarpPic1 = New System.Windows.Forms.CheckBox
        Me.chkFlashPic1 = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboTextSize = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtSpaceText = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtOffsetText = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.lblTranspText = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.chkWarp10 = New System.Windows.Forms.CheckBox
        Me.chkWarp9 = New System.Windows.Forms.CheckBox
        Me.chkWarp8 = New System.Windows.Forms.CheckBox
        Me.chkWarp7 = New System.Windows.Forms.CheckBox
        Me.chkWarp6 = New System.Windows.Forms.CheckBox
        Me.chkWarp5 = New System.Windows.Forms.CheckBox
        Me.chkWarp4 = New System.Windows.Forms.CheckBox
        Me.chkWarp3 = New System.Windows.Forms.CheckBox
        Me.chkWarp2 = New System.Windows.Forms.CheckBox
        Me.chkWarp1 = New System.Windows.Forms.CheckBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.btnHUDColorHide = New System.Windows.Forms.Button
        Me.chkHUD10 = New System.Windows.Forms.CheckBox
        Me.chkHUD9 = New System.Windows.Forms.CheckBox
        Me.chkHUD8 = New System.Windows.Forms.CheckBox
        Me.chkHUD7 = New System.Windows.Forms.CheckBox
        Me.chkHUD6 = New System.Windows.Forms.CheckBox
        Me.chkHUD5 = New System.Windows.Forms.CheckBox
        Me.chkHUD4 = New System.Windows.Forms.CheckBox
        Me.chkHUD3 = New System.Windows.Forms.CheckBox
        Me.chkHUD2 = New System.Windows.Forms.CheckBox
        Me.txtHUDcoords10 = New System.Windows.Forms.TextBox
        Me.txtHUDcoords9 = New System.Windows.Forms.TextBox
        Me.txtHUDcoords8 = New System.Windows.Forms.TextBox
        Me.txtHUDcoords7 = New System.Windows.Forms.TextBox
        Me.txtHUDcoords6 = New System.Windows.Forms.TextBox
        Me.txtHUDcoords5 = New System.Windows.Forms.TextBox
        Me.txtHUDcoords4 = New System.Windows.Forms.TextBox
        Me.txtHUDcoords3 = New System.Windows.Forms.TextBox
        Me.txtHUDcoords2 = New System.Windows.Forms.TextBox
        Me.txtHUDcoords1 = New System.Windows.Forms.TextBox
        Me.chkHUD1 = New System.Windows.Forms.CheckBox
        Me.btnHUDColor10 = New System.Windows.Forms.Button
        Me.btnHUDColor9 = New System.Windows.Forms.Button
        Me.btnHUDColor8 = New System.Windows.Forms.Button
        Me.btnHUDColor7 = New System.Windows.Forms.Button
        Me.btnHUDColor6 = New System.Windows.Forms.Button
        Me.btnHUDColor5 = New System.Windows.Forms.Button
        Me.btnHUDColor4 = New System.Windows.Forms.Button
        Me.btnHUDColor3 = New System.Windows.Forms.Button
        Me.btnHUDColor2 = New System.Windows.Forms.Button
        Me.btnHUDColor1 = New System.Windows.Forms.Button
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtHUD10 = New System.Windows.Forms.TextBox
        Me.txtHUD9 = New System.Windows.Forms.TextBox
        Me.txtHUD8 = New System.Windows.Forms.TextBox
        Me.txtHUD7 = New System.Windows.Forms.TextBox
        Me.txtHUD6 = New System.Windows.Forms.TextBox
        Me.txtHUD5 = New System.Windows.Forms.TextBox
        Me.txtHUD4 = New System.Windows.Forms.TextBox
        Me.txtHUD3 = New System.Windows.Forms.TextBox
        Me.txtHUD2 = New System.Windows.Forms.TextBox
        Me.txtHUD1 = New System.Windows.Forms.TextBox
        Me.chkHUDenable = New System.Windows.Forms.CheckBox
        Me.btnApply = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.GroupBox2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.trkTranspHUDShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkTranspHUD10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkTranspHUD9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkTranspHUD8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkTranspHUD7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkTranspHUD6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkTranspHUD5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkTranspHUD4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkTranspHUD3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkTranspHUD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkTranspHUD1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.chkHudWarn)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtHUDShow)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.radHUDText)
        Me.GroupBox2.Controls.Add(Me.radHUDImages)
        Me.GroupBox2.Controls.Add(Me.TabControl2)
        Me.GroupBox2.Controls.Add(Me.chkHUDenable)
        Me.GroupBox2.Controls.Add(Me.btnApply)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(967, 517)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Heads Up Display"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(882, 488)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 186
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chkHudWarn
        '
        Me.chkHudWarn.AutoSize = True
        Me.chkHudWarn.Location = New System.Drawing.Point(670, 19)
        Me.chkHudWarn.Name = "chkHudWarn"
        Me.chkHudWarn.Size = New System.Drawing.Size(221, 17)
        Me.chkHudWarn.TabIndex = 3
        Me.chkHudWarn.Text = "Warn if HUD's are enabled on bot startup"
        Me.chkHudWarn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(503, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 185
        Me.Label1.Text = "(Set to ""0"" to disable)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtHUDShow
        '
        Me.txtHUDShow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtHUDShow.Location = New System.Drawing.Point(467, 17)
        Me.txtHUDShow.MaxLength = 3
        Me.txtHUDShow.Name = "txtHUDShow"
        Me.txtHUDShow.Size = New System.Drawing.Size(30, 20)
        Me.txtHUDShow.TabIndex = 184
        Me.txtHUDShow.Text = "7"
        Me.txtHUDShow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(292, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(169, 13)
        Me.Label20.TabIndex = 183
        Me.Label20.Text = "Days to save the HUD's to ""hide"":"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radHUDText
        '
        Me.radHUDText.AutoSize = True
        Me.radHUDText.Location = New System.Drawing.Point(194, 18)
        Me.radHUDText.Name = "radHUDText"
        Me.radHUDText.Size = New System.Drawing.Size(46, 17)
        Me.radHUDText.TabIndex = 181
        Me.radHUDText.TabStop = True
        Me.radHUDText.Text = "Text"
        Me.radHUDText.UseVisualStyleBackColor = True
        '
        'radHUDImages
        '
        Me.radHUDImages.AutoSize = True
        Me.radHUDImages.Checked = True
        Me.radHUDImages.Location = New System.Drawing.Point(129, 18)
        Me.radHUDImages.Name = "radHUDImages"
        Me.radHUDImages.Size = New System.Drawing.Size(59, 17)
        Me.radHUDImages.TabIndex = 179
        Me.radHUDImages.TabStop = True
        Me.radHUDImages.Text = "Images"
        Me.radHUDImages.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Location = New System.Drawing.Point(6, 42)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(955, 440)
        Me.TabControl2.TabIndex = 180
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.lblTranspShow)
        Me.TabPage4.Controls.Add(Me.trkTranspHUDShow)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.lblTransp10)
        Me.TabPage4.Controls.Add(Me.trkTranspHUD10)
        Me.TabPage4.Controls.Add(Me.lblTransp9)
        Me.TabPage4.Controls.Add(Me.trkTranspHUD9)
        Me.TabPage4.Controls.Add(Me.lblTransp8)
        Me.TabPage4.Controls.Add(Me.trkTranspHUD8)
        Me.TabPage4.Controls.Add(Me.Label43)
        Me.TabPage4.Controls.Add(Me.lblTransp7)
        Me.TabPage4.Controls.Add(Me.trkTranspHUD7)
        Me.TabPage4.Controls.Add(Me.lblTransp6)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHideH)
        Me.TabPage4.Controls.Add(Me.trkTranspHUD6)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHideW)
        Me.TabPage4.Controls.Add(Me.lblTransp5)
        Me.TabPage4.Controls.Add(Me.trkTranspHUD5)
        Me.TabPage4.Controls.Add(Me.lblTransp4)
        Me.TabPage4.Controls.Add(Me.trkTranspHUD4)
        Me.TabPage4.Controls.Add(Me.lblTransp3)
        Me.TabPage4.Controls.Add(Me.trkTranspHUD3)
        Me.TabPage4.Controls.Add(Me.lblTransp2)
        Me.TabPage4.Controls.Add(Me.trkTranspHUD2)
        Me.TabPage4.Controls.Add(Me.lblTransp1)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.trkTranspHUD1)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.cboPreset)
        Me.TabPage4.Controls.Add(Me.Button4)
        Me.TabPage4.Controls.Add(Me.btnDeletePreset)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.cboAnchorOpen)
        Me.TabPage4.Controls.Add(Me.cboAnchor10)
        Me.TabPage4.Controls.Add(Me.cboAnchor9)
        Me.TabPage4.Controls.Add(Me.cboAnchor8)
        Me.TabPage4.Controls.Add(Me.cboAnchor7)
        Me.TabPage4.Controls.Add(Me.cboAnchor6)
        Me.TabPage4.Controls.Add(Me.cboAnchor5)
        Me.TabPage4.Controls.Add(Me.cboAnchor4)
        Me.TabPage4.Controls.Add(Me.cboAnchor3)
        Me.TabPage4.Controls.Add(Me.cboAnchor2)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.cboAnchor1)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.btnBackColorShow)
        Me.TabPage4.Controls.Add(Me.txtZorder10)
        Me.TabPage4.Controls.Add(Me.txtZorder9)
        Me.TabPage4.Controls.Add(Me.txtZorder8)
        Me.TabPage4.Controls.Add(Me.txtZorder7)
        Me.TabPage4.Controls.Add(Me.txtZorder6)
        Me.TabPage4.Controls.Add(Me.txtZorder5)
        Me.TabPage4.Controls.Add(Me.txtZorder4)
        Me.TabPage4.Controls.Add(Me.txtZorder3)
        Me.TabPage4.Controls.Add(Me.txtZorder2)
        Me.TabPage4.Controls.Add(Me.txtZorder1)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.btnBackColor10)
        Me.TabPage4.Controls.Add(Me.btnBackColor9)
        Me.TabPage4.Controls.Add(Me.btnBackColor8)
        Me.TabPage4.Controls.Add(Me.btnBackColor7)
        Me.TabPage4.Controls.Add(Me.btnBackColor6)
        Me.TabPage4.Controls.Add(Me.btnBackColor5)
        Me.TabPage4.Controls.Add(Me.btnBackColor4)
        Me.TabPage4.Controls.Add(Me.btnBackColor3)
        Me.TabPage4.Controls.Add(Me.btnBackColor2)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.btnBackColor1)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOpenOffsetRL)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOpenOffsetUD)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetRL10)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetRL9)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetRL8)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetRL7)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetRL6)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetRL5)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetRL4)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetRL3)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetRL2)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetRL1)
        Me.TabPage4.Controls.Add(Me.Label54)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetUD10)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetUD9)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetUD8)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetUD7)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetUD6)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetUD5)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetUD4)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetUD3)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetUD2)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOffsetUD1)
        Me.TabPage4.Controls.Add(Me.Label44)
        Me.TabPage4.Controls.Add(Me.txtPicHUDcoords10)
        Me.TabPage4.Controls.Add(Me.txtPicHUDcoords9)
        Me.TabPage4.Controls.Add(Me.txtPicHUDcoords8)
        Me.TabPage4.Controls.Add(Me.txtPicHUDcoords1)
        Me.TabPage4.Controls.Add(Me.txtPicHUDcoords2)
        Me.TabPage4.Controls.Add(Me.txtPicHUDcoords3)
        Me.TabPage4.Controls.Add(Me.txtPicHUDcoords4)
        Me.TabPage4.Controls.Add(Me.txtPicHUDcoords5)
        Me.TabPage4.Controls.Add(Me.txtPicHUDcoords6)
        Me.TabPage4.Controls.Add(Me.txtPicHUDcoords7)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.Label39)
        Me.TabPage4.Controls.Add(Me.txtPicHUDWidth10)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHeight10)
        Me.TabPage4.Controls.Add(Me.txtPicHUDWidth9)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHeight9)
        Me.TabPage4.Controls.Add(Me.chkFlashPic10)
        Me.TabPage4.Controls.Add(Me.chkOpen10)
        Me.TabPage4.Controls.Add(Me.chkWarpPic10)
        Me.TabPage4.Controls.Add(Me.txtPicHUD10)
        Me.TabPage4.Controls.Add(Me.chkFlashPic9)
        Me.TabPage4.Controls.Add(Me.chkOpen9)
        Me.TabPage4.Controls.Add(Me.chkWarpPic9)
        Me.TabPage4.Controls.Add(Me.txtPicHUD9)
        Me.TabPage4.Controls.Add(Me.chkPicHUDShowFlash)
        Me.TabPage4.Controls.Add(Me.chkFlashPic8)
        Me.TabPage4.Controls.Add(Me.chkFlashPic7)
        Me.TabPage4.Controls.Add(Me.chkFlashPic6)
        Me.TabPage4.Controls.Add(Me.chkFlashPic5)
        Me.TabPage4.Controls.Add(Me.chkFlashPic4)
        Me.TabPage4.Controls.Add(Me.chkFlashPic3)
        Me.TabPage4.Controls.Add(Me.chkFlashPic2)
        Me.TabPage4.Controls.Add(Me.txtPicHUDWidth8)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHeight8)
        Me.TabPage4.Controls.Add(Me.txtPicHUDWidth7)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHeight7)
        Me.TabPage4.Controls.Add(Me.txtPicHUDWidth6)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHeight6)
        Me.TabPage4.Controls.Add(Me.txtPicHUDWidth5)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHeight5)
        Me.TabPage4.Controls.Add(Me.txtPicHUDWidth4)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHeight4)
        Me.TabPage4.Controls.Add(Me.txtPicHUDWidth2)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHeight2)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOpenW)
        Me.TabPage4.Controls.Add(Me.txtPicHUDOpenH)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.chkOpen8)
        Me.TabPage4.Controls.Add(Me.chkOpen7)
        Me.TabPage4.Controls.Add(Me.chkOpen6)
        Me.TabPage4.Controls.Add(Me.chkOpen5)
        Me.TabPage4.Controls.Add(Me.chkOpen4)
        Me.TabPage4.Controls.Add(Me.chkOpen3)
        Me.TabPage4.Controls.Add(Me.chkOpen2)
        Me.TabPage4.Controls.Add(Me.chkOpen1)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.txtPicHUDShow)
        Me.TabPage4.Controls.Add(Me.chkWarpPic8)
        Me.TabPage4.Controls.Add(Me.txtPicHUD8)
        Me.TabPage4.Controls.Add(Me.chkWarpPic7)
        Me.TabPage4.Controls.Add(Me.txtPicHUD7)
        Me.TabPage4.Controls.Add(Me.chkWarpPic6)
        Me.TabPage4.Controls.Add(Me.txtPicHUD6)
        Me.TabPage4.Controls.Add(Me.chkWarpPic5)
        Me.TabPage4.Controls.Add(Me.txtPicHUD5)
        Me.TabPage4.Controls.Add(Me.chkWarpPic4)
        Me.TabPage4.Controls.Add(Me.txtPicHUD4)
        Me.TabPage4.Controls.Add(Me.chkWarpPic3)
        Me.TabPage4.Controls.Add(Me.txtPicHUD3)
        Me.TabPage4.Controls.Add(Me.chkWarpPic2)
        Me.TabPage4.Controls.Add(Me.txtPicHUD2)
        Me.TabPage4.Controls.Add(Me.txtPicHUD1)
        Me.TabPage4.Controls.Add(Me.txtPicHUDWidth3)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHeight3)
        Me.TabPage4.Controls.Add(Me.txtPicHUDWidth1)
        Me.TabPage4.Controls.Add(Me.txtPicHUDHeight1)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.chkWarpPic1)
        Me.TabPage4.Controls.Add(Me.chkFlashPic1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(947, 414)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Images"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(357, 307)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 13)
        Me.Label21.TabIndex = 290
        Me.Label21.Text = "Transparency"
        '
        'lblTranspShow
        '
        Me.lblTranspShow.AutoSize = True
        Me.lblTranspShow.Location = New System.Drawing.Point(418, 326)
        Me.lblTranspShow.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTranspShow.Name = "lblTranspShow"
        Me.lblTranspShow.Size = New System.Drawing.Size(33, 13)
        Me.lblTranspShow.TabIndex = 289
        Me.lblTranspShow.Text = "100%"
        '
        'trkTranspHUDShow
        '
        Me.trkTranspHUDShow.AutoSize = False
        Me.trkTranspHUDShow.Location = New System.Drawing.Point(353, 323)
        Me.trkTranspHUDShow.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.trkTranspHUDShow.Maximum = 100
        Me.trkTranspHUDShow.Name = "trkTranspHUDShow"
        Me.trkTranspHUDShow.Size = New System.Drawing.Size(65, 20)
        Me.trkTranspHUDShow.TabIndex = 288
        Me.trkTranspHUDShow.TickFrequency = 10
        Me.trkTranspHUDShow.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkTranspHUDShow.Value = 50
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(574, 307)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 13)
        Me.Label18.TabIndex = 287
        Me.Label18.Text = "Flash"
        '
        'lblTransp10
        '
        Me.lblTransp10.AutoSize = True
        Me.lblTransp10.Location = New System.Drawing.Point(418, 269)
        Me.lblTransp10.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTransp10.Name = "lblTransp10"
        Me.lblTransp10.Size = New System.Drawing.Size(33, 13)
        Me.lblTransp10.TabIndex = 286
        Me.lblTransp10.Text = "100%"
        '
        'trkTranspHUD10
        '
        Me.trkTranspHUD10.AutoSize = False
        Me.trkTranspHUD10.Location = New System.Drawing.Point(353, 266)
        Me.trkTranspHUD10.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.trkTranspHUD10.Maximum = 100
        Me.trkTranspHUD10.Name = "trkTranspHUD10"
        Me.trkTranspHUD10.Size = New System.Drawing.Size(65, 20)
        Me.trkTranspHUD10.TabIndex = 285
        Me.trkTranspHUD10.TickFrequency = 10
        Me.trkTranspHUD10.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkTranspHUD10.Value = 50
        '
        'lblTransp9
        '
        Me.lblTransp9.AutoSize = True
        Me.lblTransp9.Location = New System.Drawing.Point(418, 243)
        Me.lblTransp9.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTransp9.Name = "lblTransp9"
        Me.lblTransp9.Size = New System.Drawing.Size(33, 13)
        Me.lblTransp9.TabIndex = 284
        Me.lblTransp9.Text = "100%"
        '
        'trkTranspHUD9
        '
        Me.trkTranspHUD9.AutoSize = False
        Me.trkTranspHUD9.Location = New System.Drawing.Point(353, 240)
        Me.trkTranspHUD9.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.trkTranspHUD9.Maximum = 100
        Me.trkTranspHUD9.Name = "trkTranspHUD9"
        Me.trkTranspHUD9.Size = New System.Drawing.Size(65, 20)
        Me.trkTranspHUD9.TabIndex = 283
        Me.trkTranspHUD9.TickFrequency = 10
        Me.trkTranspHUD9.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkTranspHUD9.Value = 50
        '
        'lblTransp8
        '
        Me.lblTransp8.AutoSize = True
        Me.lblTransp8.Location = New System.Drawing.Point(418, 217)
        Me.lblTransp8.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTransp8.Name = "lblTransp8"
        Me.lblTransp8.Size = New System.Drawing.Size(33, 13)
        Me.lblTransp8.TabIndex = 282
        Me.lblTransp8.Text = "100%"
        '
        'trkTranspHUD8
        '
        Me.trkTranspHUD8.AutoSize = False
        Me.trkTranspHUD8.Location = New System.Drawing.Point(353, 214)
        Me.trkTranspHUD8.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.trkTranspHUD8.Maximum = 100
        Me.trkTranspHUD8.Name = "trkTranspHUD8"
        Me.trkTranspHUD8.Size = New System.Drawing.Size(65, 20)
        Me.trkTranspHUD8.TabIndex = 281
        Me.trkTranspHUD8.TickFrequency = 10
        Me.trkTranspHUD8.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkTranspHUD8.Value = 50
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(72, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(70, 13)
        Me.Label43.TabIndex = 174
        Me.Label43.Text = "Anchor point:"
        Me.Label43.Visible = False
        '
        'lblTransp7
        '
        Me.lblTransp7.AutoSize = True
        Me.lblTransp7.Location = New System.Drawing.Point(418, 191)
        Me.lblTransp7.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTransp7.Name = "lblTransp7"
        Me.lblTransp7.Size = New System.Drawing.Size(33, 13)
        Me.lblTransp7.TabIndex = 280
        Me.lblTransp7.Text = "100%"
        '
        'trkTranspHUD7
        '
        Me.trkTranspHUD7.AutoSize = False
        Me.trkTranspHUD7.Location = New System.Drawing.Point(353, 188)
        Me.trkTranspHUD7.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.trkTranspHUD7.Maximum = 100
        Me.trkTranspHUD7.Name = "trkTranspHUD7"
        Me.trkTranspHUD7.Size = New System.Drawing.Size(65, 20)
        Me.trkTranspHUD7.TabIndex = 279
        Me.trkTranspHUD7.TickFrequency = 10
        Me.trkTranspHUD7.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkTranspHUD7.Value = 50
        '
        'lblTransp6
        '
        Me.lblTransp6.AutoSize = True
        Me.lblTransp6.Location = New System.Drawing.Point(418, 165)
        Me.lblTransp6.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTransp6.Name = "lblTransp6"
        Me.lblTransp6.Size = New System.Drawing.Size(33, 13)
        Me.lblTransp6.TabIndex = 278
        Me.lblTransp6.Text = "100%"
        '
        'txtPicHUDHideH
        '
        Me.txtPicHUDHideH.Location = New System.Drawing.Point(546, -8)
        Me.txtPicHUDHideH.Name = "txtPicHUDHideH"
        Me.txtPicHUDHideH.Size = New System.Drawing.Size(27, 20)
        Me.txtPicHUDHideH.TabIndex = 220
        Me.txtPicHUDHideH.Visible = False
        '
        'trkTranspHUD6
        '
        Me.trkTranspHUD6.AutoSize = False
        Me.trkTranspHUD6.Location = New System.Drawing.Point(353, 162)
        Me.trkTranspHUD6.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.trkTranspHUD6.Maximum = 100
        Me.trkTranspHUD6.Name = "trkTranspHUD6"
        Me.trkTranspHUD6.Size = New System.Drawing.Size(65, 20)
        Me.trkTranspHUD6.TabIndex = 277
        Me.trkTranspHUD6.TickFrequency = 10
        Me.trkTranspHUD6.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkTranspHUD6.Value = 50
        '
        'txtPicHUDHideW
        '
        Me.txtPicHUDHideW.Location = New System.Drawing.Point(589, -8)
        Me.txtPicHUDHideW.Name = "txtPicHUDHideW"
        Me.txtPicHUDHideW.Size = New System.Drawing.Size(27, 20)
        Me.txtPicHUDHideW.TabIndex = 221
        Me.txtPicHUDHideW.Visible = False
        '
        'lblTransp5
        '
        Me.lblTransp5.AutoSize = True
        Me.lblTransp5.Location = New System.Drawing.Point(418, 139)
        Me.lblTransp5.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTransp5.Name = "lblTransp5"
        Me.lblTransp5.Size = New System.Drawing.Size(33, 13)
        Me.lblTransp5.TabIndex = 276
        Me.lblTransp5.Text = "100%"
        '
        'trkTranspHUD5
        '
        Me.trkTranspHUD5.AutoSize = False
        Me.trkTranspHUD5.Location = New System.Drawing.Point(353, 136)
        Me.trkTranspHUD5.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.trkTranspHUD5.Maximum = 100
        Me.trkTranspHUD5.Name = "trkTranspHUD5"
        Me.trkTranspHUD5.Size = New System.Drawing.Size(65, 20)
        Me.trkTranspHUD5.TabIndex = 275
        Me.trkTranspHUD5.TickFrequency = 10
        Me.trkTranspHUD5.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkTranspHUD5.Value = 50
        '
        'lblTransp4
        '
        Me.lblTransp4.AutoSize = True
        Me.lblTransp4.Location = New System.Drawing.Point(418, 113)
        Me.lblTransp4.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTransp4.Name = "lblTransp4"
        Me.lblTransp4.Size = New System.Drawing.Size(33, 13)
        Me.lblTransp4.TabIndex = 274
        Me.lblTransp4.Text = "100%"
        '
        'trkTranspHUD4
        '
        Me.trkTranspHUD4.AutoSize = False
        Me.trkTranspHUD4.Location = New System.Drawing.Point(353, 110)
        Me.trkTranspHUD4.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.trkTranspHUD4.Maximum = 100
        Me.trkTranspHUD4.Name = "trkTranspHUD4"
        Me.trkTranspHUD4.Size = New System.Drawing.Size(65, 20)
        Me.trkTranspHUD4.TabIndex = 273
        Me.trkTranspHUD4.TickFrequency = 10
        Me.trkTranspHUD4.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkTranspHUD4.Value = 50
        '
        'lblTransp3
        '
        Me.lblTransp3.AutoSize = True
        Me.lblTransp3.Location = New System.Drawing.Point(418, 87)
        Me.lblTransp3.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTransp3.Name = "lblTransp3"
        Me.lblTransp3.Size = New System.Drawing.Size(33, 13)
        Me.lblTransp3.TabIndex = 272
        Me.lblTransp3.Text = "100%"
        '
        'trkTranspHUD3
        '
        Me.trkTranspHUD3.AutoSize = False
        Me.trkTranspHUD3.Location = New System.Drawing.Point(353, 84)
        Me.trkTranspHUD3.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.trkTranspHUD3.Maximum = 100
        Me.trkTranspHUD3.Name = "trkTranspHUD3"
        Me.trkTranspHUD3.Size = New System.Drawing.Size(65, 20)
        Me.trkTranspHUD3.TabIndex = 271
        Me.trkTranspHUD3.TickFrequency = 10
        Me.trkTranspHUD3.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkTranspHUD3.Value = 50
        '
        'lblTransp2
        '
        Me.lblTransp2.AutoSize = True
        Me.lblTransp2.Location = New System.Drawing.Point(418, 60)
        Me.lblTransp2.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTransp2.Name = "lblTransp2"
        Me.lblTransp2.Size = New System.Drawing.Size(33, 13)
        Me.lblTransp2.TabIndex = 270
        Me.lblTransp2.Text = "100%"
        '
        'trkTranspHUD2
        '
        Me.trkTranspHUD2.AutoSize = False
        Me.trkTranspHUD2.Location = New System.Drawing.Point(353, 57)
        Me.trkTranspHUD2.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.trkTranspHUD2.Maximum = 100
        Me.trkTranspHUD2.Name = "trkTranspHUD2"
        Me.trkTranspHUD2.Size = New System.Drawing.Size(65, 20)
        Me.trkTranspHUD2.TabIndex = 269
        Me.trkTranspHUD2.TickFrequency = 10
        Me.trkTranspHUD2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkTranspHUD2.Value = 50
        '
        'lblTransp1
        '
        Me.lblTransp1.AutoSize = True
        Me.lblTransp1.Location = New System.Drawing.Point(418, 33)
        Me.lblTransp1.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTransp1.Name = "lblTransp1"
        Me.lblTransp1.Size = New System.Drawing.Size(33, 13)
        Me.lblTransp1.TabIndex = 268
        Me.lblTransp1.Text = "100%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(357, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 13)
        Me.Label17.TabIndex = 267
        Me.Label17.Text = "Transparency"
        '
        'trkTranspHUD1
        '
        Me.trkTranspHUD1.AutoSize = False
        Me.trkTranspHUD1.Location = New System.Drawing.Point(353, 30)
        Me.trkTranspHUD1.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.trkTranspHUD1.Maximum = 100
        Me.trkTranspHUD1.Name = "trkTranspHUD1"
        Me.trkTranspHUD1.Size = New System.Drawing.Size(65, 20)
        Me.trkTranspHUD1.TabIndex = 266
        Me.trkTranspHUD1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkTranspHUD1.Value = 50
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 364)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 13)
        Me.Label16.TabIndex = 265
        Me.Label16.Text = "Load a preset:"
        '
        'cboPreset
        '
        Me.cboPreset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPreset.FormattingEnabled = True
        Me.cboPreset.Location = New System.Drawing.Point(90, 361)
        Me.cboPreset.Name = "cboPreset"
        Me.cboPreset.Size = New System.Drawing.Size(121, 21)
        Me.cboPreset.TabIndex = 264
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(249, 359)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(138, 23)
        Me.Button4.TabIndex = 263
        Me.Button4.Text = "Save current settings"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'btnDeletePreset
        '
        Me.btnDeletePreset.Location = New System.Drawing.Point(393, 359)
        Me.btnDeletePreset.Name = "btnDeletePreset"
        Me.btnDeletePreset.Size = New System.Drawing.Size(138, 23)
        Me.btnDeletePreset.TabIndex = 262
        Me.btnDeletePreset.Text = "Delete selected preset"
        Me.btnDeletePreset.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(17, 307)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 261
        Me.Label15.Text = "Anchor point"
        '
        'cboAnchorOpen
        '
        Me.cboAnchorOpen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnchorOpen.FormattingEnabled = True
        Me.cboAnchorOpen.Items.AddRange(New Object() {"Top Left", "Top", "Top Right", "Left", "Center", "Right", "Bottom Left", "Bottom", "Bottom Right"})
        Me.cboAnchorOpen.Location = New System.Drawing.Point(8, 323)
        Me.cboAnchorOpen.Name = "cboAnchorOpen"
        Me.cboAnchorOpen.Size = New System.Drawing.Size(86, 21)
        Me.cboAnchorOpen.TabIndex = 260
        '
        'cboAnchor10
        '
        Me.cboAnchor10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnchor10.FormattingEnabled = True
        Me.cboAnchor10.Items.AddRange(New Object() {"Top Left", "Top", "Top Right", "Left", "Center", "Right", "Bottom Left", "Bottom", "Bottom Right"})
        Me.cboAnchor10.Location = New System.Drawing.Point(8, 266)
        Me.cboAnchor10.Name = "cboAnchor10"
        Me.cboAnchor10.Size = New System.Drawing.Size(86, 21)
        Me.cboAnchor10.TabIndex = 259
        '
        'cboAnchor9
        '
        Me.cboAnchor9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnchor9.FormattingEnabled = True
        Me.cboAnchor9.Items.AddRange(New Object() {"Top Left", "Top", "Top Right", "Left", "Center", "Right", "Bottom Left", "Bottom", "Bottom Right"})
        Me.cboAnchor9.Location = New System.Drawing.Point(8, 240)
        Me.cboAnchor9.Name = "cboAnchor9"
        Me.cboAnchor9.Size = New System.Drawing.Size(86, 21)
        Me.cboAnchor9.TabIndex = 258
        '
        'cboAnchor8
        '
        Me.cboAnchor8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnchor8.FormattingEnabled = True
        Me.cboAnchor8.Items.AddRange(New Object() {"Top Left", "Top", "Top Right", "Left", "Center", "Right", "Bottom Left", "Bottom", "Bottom Right"})
        Me.cboAnchor8.Location = New System.Drawing.Point(8, 214)
        Me.cboAnchor8.Name = "cboAnchor8"
        Me.cboAnchor8.Size = New System.Drawing.Size(86, 21)
        Me.cboAnchor8.TabIndex = 257
        '
        'cboAnchor7
        '
        Me.cboAnchor7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnchor7.FormattingEnabled = True
        Me.cboAnchor7.Items.AddRange(New Object() {"Top Left", "Top", "Top Right", "Left", "Center", "Right", "Bottom Left", "Bottom", "Bottom Right"})
        Me.cboAnchor7.Location = New System.Drawing.Point(8, 188)
        Me.cboAnchor7.Name = "cboAnchor7"
        Me.cboAnchor7.Size = New System.Drawing.Size(86, 21)
        Me.cboAnchor7.TabIndex = 256
        '
        'cboAnchor6
        '
        Me.cboAnchor6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnchor6.FormattingEnabled = True
        Me.cboAnchor6.Items.AddRange(New Object() {"Top Left", "Top", "Top Right", "Left", "Center", "Right", "Bottom Left", "Bottom", "Bottom Right"})
        Me.cboAnchor6.Location = New System.Drawing.Point(8, 162)
        Me.cboAnchor6.Name = "cboAnchor6"
        Me.cboAnchor6.Size = New System.Drawing.Size(86, 21)
        Me.cboAnchor6.TabIndex = 255
        '
        'cboAnchor5
        '
        Me.cboAnchor5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnchor5.FormattingEnabled = True
        Me.cboAnchor5.Items.AddRange(New Object() {"Top Left", "Top", "Top Right", "Left", "Center", "Right", "Bottom Left", "Bottom", "Bottom Right"})
        Me.cboAnchor5.Location = New System.Drawing.Point(8, 136)
        Me.cboAnchor5.Name = "cboAnchor5"
        Me.cboAnchor5.Size = New System.Drawing.Size(86, 21)
        Me.cboAnchor5.TabIndex = 254
        '
        'cboAnchor4
        '
        Me.cboAnchor4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnchor4.FormattingEnabled = True
        Me.cboAnchor4.Items.AddRange(New Object() {"Top Left", "Top", "Top Right", "Left", "Center", "Right", "Bottom Left", "Bottom", "Bottom Right"})
        Me.cboAnchor4.Location = New System.Drawing.Point(8, 110)
        Me.cboAnchor4.Name = "cboAnchor4"
        Me.cboAnchor4.Size = New System.Drawing.Size(86, 21)
        Me.cboAnchor4.TabIndex = 253
        '
        'cboAnchor3
        '
        Me.cboAnchor3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnchor3.FormattingEnabled = True
        Me.cboAnchor3.Items.AddRange(New Object() {"Top Left", "Top", "Top Right", "Left", "Center", "Right", "Bottom Left", "Bottom", "Bottom Right"})
        Me.cboAnchor3.Location = New System.Drawing.Point(8, 84)
        Me.cboAnchor3.Name = "cboAnchor3"
        Me.cboAnchor3.Size = New System.Drawing.Size(86, 21)
        Me.cboAnchor3.TabIndex = 252
        '
        'cboAnchor2
        '
        Me.cboAnchor2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnchor2.FormattingEnabled = True
        Me.cboAnchor2.Items.AddRange(New Object() {"Top Left", "Top", "Top Right", "Left", "Center", "Right", "Bottom Left", "Bottom", "Bottom Right"})
        Me.cboAnchor2.Location = New System.Drawing.Point(8, 57)
        Me.cboAnchor2.Name = "cboAnchor2"
        Me.cboAnchor2.Size = New System.Drawing.Size(86, 21)
        Me.cboAnchor2.TabIndex = 251
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 13)
        Me.Label14.TabIndex = 250
        Me.Label14.Text = "Anchor point"
        '
        'cboAnchor1
        '
        Me.cboAnchor1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnchor1.FormattingEnabled = True
        Me.cboAnchor1.Items.AddRange(New Object() {"Top Left", "Top", "Top Right", "Left", "Center", "Right", "Bottom Left", "Bottom", "Bottom Right"})
        Me.cboAnchor1.Location = New System.Drawing.Point(8, 30)
        Me.cboAnchor1.Name = "cboAnchor1"
        Me.cboAnchor1.Size = New System.Drawing.Size(86, 21)
        Me.cboAnchor1.TabIndex = 249
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(612, 307)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 13)
        Me.Label13.TabIndex = 248
        Me.Label13.Text = "Back Color"
        '
        'btnBackColorShow
        '
        Me.btnBackColorShow.BackColor = System.Drawing.Color.White
        Me.btnBackColorShow.Location = New System.Drawing.Point(632, 323)
        Me.btnBackColorShow.Name = "btnBackColorShow"
        Me.btnBackColorShow.Size = New System.Drawing.Size(20, 20)
        Me.btnBackColorShow.TabIndex = 247
        Me.btnBackColorShow.UseVisualStyleBackColor = False
        '
        'txtZorder10
        '
        Me.txtZorder10.Location = New System.Drawing.Point(898, 266)
        Me.txtZorder10.Margin = New System.Windows.Forms.Padding(0)
        Me.txtZorder10.MaxLength = 2
        Me.txtZorder10.Name = "txtZorder10"
        Me.txtZorder10.Size = New System.Drawing.Size(27, 20)
        Me.txtZorder10.TabIndex = 246
        Me.txtZorder10.Text = "0"
        Me.txtZorder10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZorder9
        '
        Me.txtZorder9.Location = New System.Drawing.Point(898, 240)
        Me.txtZorder9.Margin = New System.Windows.Forms.Padding(0)
        Me.txtZorder9.MaxLength = 2
        Me.txtZorder9.Name = "txtZorder9"
        Me.txtZorder9.Size = New System.Drawing.Size(27, 20)
        Me.txtZorder9.TabIndex = 245
        Me.txtZorder9.Text = "0"
        Me.txtZorder9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZorder8
        '
        Me.txtZorder8.Location = New System.Drawing.Point(898, 214)
        Me.txtZorder8.Margin = New System.Windows.Forms.Padding(0)
        Me.txtZorder8.MaxLength = 2
        Me.txtZorder8.Name = "txtZorder8"
        Me.txtZorder8.Size = New System.Drawing.Size(27, 20)
        Me.txtZorder8.TabIndex = 244
        Me.txtZorder8.Text = "0"
        Me.txtZorder8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZorder7
        '
        Me.txtZorder7.Location = New System.Drawing.Point(898, 188)
        Me.txtZorder7.Margin = New System.Windows.Forms.Padding(0)
        Me.txtZorder7.MaxLength = 2
        Me.txtZorder7.Name = "txtZorder7"
        Me.txtZorder7.Size = New System.Drawing.Size(27, 20)
        Me.txtZorder7.TabIndex = 243
        Me.txtZorder7.Text = "0"
        Me.txtZorder7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZorder6
        '
        Me.txtZorder6.Location = New System.Drawing.Point(898, 162)
        Me.txtZorder6.Margin = New System.Windows.Forms.Padding(0)
        Me.txtZorder6.MaxLength = 2
        Me.txtZorder6.Name = "txtZorder6"
        Me.txtZorder6.Size = New System.Drawing.Size(27, 20)
        Me.txtZorder6.TabIndex = 242
        Me.txtZorder6.Text = "0"
        Me.txtZorder6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZorder5
        '
        Me.txtZorder5.Location = New System.Drawing.Point(898, 136)
        Me.txtZorder5.Margin = New System.Windows.Forms.Padding(0)
        Me.txtZorder5.MaxLength = 2
        Me.txtZorder5.Name = "txtZorder5"
        Me.txtZorder5.Size = New System.Drawing.Size(27, 20)
        Me.txtZorder5.TabIndex = 241
        Me.txtZorder5.Text = "0"
        Me.txtZorder5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZorder4
        '
        Me.txtZorder4.Location = New System.Drawing.Point(898, 110)
        Me.txtZorder4.Margin = New System.Windows.Forms.Padding(0)
        Me.txtZorder4.MaxLength = 2
        Me.txtZorder4.Name = "txtZorder4"
        Me.txtZorder4.Size = New System.Drawing.Size(27, 20)
        Me.txtZorder4.TabIndex = 240
        Me.txtZorder4.Text = "0"
        Me.txtZorder4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZorder3
        '
        Me.txtZorder3.Location = New System.Drawing.Point(898, 84)
        Me.txtZorder3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtZorder3.MaxLength = 2
        Me.txtZorder3.Name = "txtZorder3"
        Me.txtZorder3.Size = New System.Drawing.Size(27, 20)
        Me.txtZorder3.TabIndex = 239
        Me.txtZorder3.Text = "0"
        Me.txtZorder3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZorder2
        '
        Me.txtZorder2.Location = New System.Drawing.Point(898, 57)
        Me.txtZorder2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtZorder2.MaxLength = 2
        Me.txtZorder2.Name = "txtZorder2"
        Me.txtZorder2.Size = New System.Drawing.Size(27, 20)
        Me.txtZorder2.TabIndex = 238
        Me.txtZorder2.Text = "0"
        Me.txtZorder2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZorder1
        '
        Me.txtZorder1.Location = New System.Drawing.Point(898, 30)
        Me.txtZorder1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtZorder1.MaxLength = 2
        Me.txtZorder1.Name = "txtZorder1"
        Me.txtZorder1.Size = New System.Drawing.Size(27, 20)
        Me.txtZorder1.TabIndex = 237
        Me.txtZorder1.Text = "0"
        Me.txtZorder1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(885, 12)
        Me.Label64.Margin = New System.Windows.Forms.Padding(3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(51, 13)
        Me.Label64.TabIndex = 236
        Me.Label64.Text = """Z"" order"
        '
        'btnBackColor10
        '
        Me.btnBackColor10.BackColor = System.Drawing.Color.White
        Me.btnBackColor10.Location = New System.Drawing.Point(838, 266)
        Me.btnBackColor10.Name = "btnBackColor10"
        Me.btnBackColor10.Size = New System.Drawing.Size(20, 20)
        Me.btnBackColor10.TabIndex = 235
        Me.btnBackColor10.UseVisualStyleBackColor = False
        '
        'btnBackColor9
        '
        Me.btnBackColor9.BackColor = System.Drawing.Color.White
        Me.btnBackColor9.Location = New System.Drawing.Point(838, 240)
        Me.btnBackColor9.Name = "btnBackColor9"
        Me.btnBackColor9.Size = New System.Drawing.Size(20, 20)
        Me.btnBackColor9.TabIndex = 234
        Me.btnBackColor9.UseVisualStyleBackColor = False
        '
        'btnBackColor8
        '
        Me.btnBackColor8.BackColor = System.Drawing.Color.White
        Me.btnBackColor8.Location = New System.Drawing.Point(838, 214)
        Me.btnBackColor8.Name = "btnBackColor8"
        Me.btnBackColor8.Size = New System.Drawing.Size(20, 20)
        Me.btnBackColor8.TabIndex = 233
        Me.btnBackColor8.UseVisualStyleBackColor = False
        '
        'btnBackColor7
        '
        Me.btnBackColor7.BackColor = System.Drawing.Color.White
        Me.btnBackColor7.Location = New System.Drawing.Point(838, 188)
        Me.btnBackColor7.Name = "btnBackColor7"
        Me.btnBackColor7.Size = New System.Drawing.Size(20, 20)
        Me.btnBackColor7.TabIndex = 232
        Me.btnBackColor7.UseVisualStyleBackColor = False
        '
        'btnBackColor6
        '
        Me.btnBackColor6.BackColor = System.Drawing.Color.White
        Me.btnBackColor6.Location = New System.Drawing.Point(838, 162)
        Me.btnBackColor6.Name = "btnBackColor6"
        Me.btnBackColor6.Size = New System.Drawing.Size(20, 20)
        Me.btnBackColor6.TabIndex = 231
        Me.btnBackColor6.UseVisualStyleBackColor = False
        '
        'btnBackColor5
        '
        Me.btnBackColor5.BackColor = System.Drawing.Color.White
        Me.btnBackColor5.Location = New System.Drawing.Point(838, 136)
        Me.btnBackColor5.Name = "btnBackColor5"
        Me.btnBackColor5.Size = New System.Drawing.Size(20, 20)
        Me.btnBackColor5.TabIndex = 230
        Me.btnBackColor5.UseVisualStyleBackColor = False
        '
        'btnBackColor4
        '
        Me.btnBackColor4.BackColor = System.Drawing.Color.White
        Me.btnBackColor4.Location = New System.Drawing.Point(838, 110)
        Me.btnBackColor4.Name = "btnBackColor4"
        Me.btnBackColor4.Size = New System.Drawing.Size(20, 20)
        Me.btnBackColor4.TabIndex = 229
        Me.btnBackColor4.UseVisualStyleBackColor = False
        '
        'btnBackColor3
        '
        Me.btnBackColor3.BackColor = System.Drawing.Color.White
        Me.btnBackColor3.Location = New System.Drawing.Point(838, 84)
        Me.btnBackColor3.Name = "btnBackColor3"
        Me.btnBackColor3.Size = New System.Drawing.Size(20, 20)
        Me.btnBackColor3.TabIndex = 228
        Me.btnBackColor3.UseVisualStyleBackColor = False
        '
        'btnBackColor2
        '
        Me.btnBackColor2.BackColor = System.Drawing.Color.White
        Me.btnBackColor2.Location = New System.Drawing.Point(838, 57)
        Me.btnBackColor2.Name = "btnBackColor2"
        Me.btnBackColor2.Size = New System.Drawing.Size(20, 20)
        Me.btnBackColor2.TabIndex = 227
        Me.btnBackColor2.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(820, 12)
        Me.Label33.Margin = New System.Windows.Forms.Padding(3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(59, 13)
        Me.Label33.TabIndex = 226
        Me.Label33.Text = "Back Color"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(781, 12)
        Me.Label32.Margin = New System.Windows.Forms.Padding(3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(33, 13)
        Me.Label32.TabIndex = 225
        Me.Label32.Text = "Warp"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(574, 12)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 224
        Me.Label5.Text = "Flash"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(95, 12)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 223
        Me.Label4.Text = """Hide"""
        '
        'btnBackColor1
        '
        Me.btnBackColor1.BackColor = System.Drawing.Color.White
        Me.btnBackColor1.Location = New System.Drawing.Point(838, 30)
        Me.btnBackColor1.Name = "btnBackColor1"
        Me.btnBackColor1.Size = New System.Drawing.Size(20, 20)
        Me.btnBackColor1.TabIndex = 222
        Me.btnBackColor1.UseVisualStyleBackColor = False
        '
        'txtPicHUDOpenOffsetRL
        '
        Me.txtPicHUDOpenOffsetRL.Location = New System.Drawing.Point(521, 323)
        Me.txtPicHUDOpenOffsetRL.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOpenOffsetRL.MaxLength = 4
        Me.txtPicHUDOpenOffsetRL.Name = "txtPicHUDOpenOffsetRL"
        Me.txtPicHUDOpenOffsetRL.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOpenOffsetRL.TabIndex = 219
        Me.txtPicHUDOpenOffsetRL.Text = "0"
        Me.txtPicHUDOpenOffsetRL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(514, 307)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 218
        Me.Label8.Text = "Offset R/L"
        '
        'txtPicHUDOpenOffsetUD
        '
        Me.txtPicHUDOpenOffsetUD.Location = New System.Drawing.Point(461, 323)
        Me.txtPicHUDOpenOffsetUD.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOpenOffsetUD.MaxLength = 4
        Me.txtPicHUDOpenOffsetUD.Name = "txtPicHUDOpenOffsetUD"
        Me.txtPicHUDOpenOffsetUD.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOpenOffsetUD.TabIndex = 217
        Me.txtPicHUDOpenOffsetUD.Text = "0"
        Me.txtPicHUDOpenOffsetUD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(452, 307)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 216
        Me.Label9.Text = "Offset U/D"
        '
        'txtPicHUDOffsetRL10
        '
        Me.txtPicHUDOffsetRL10.Location = New System.Drawing.Point(521, 266)
        Me.txtPicHUDOffsetRL10.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetRL10.MaxLength = 4
        Me.txtPicHUDOffsetRL10.Name = "txtPicHUDOffsetRL10"
        Me.txtPicHUDOffsetRL10.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetRL10.TabIndex = 215
        Me.txtPicHUDOffsetRL10.Text = "0"
        Me.txtPicHUDOffsetRL10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetRL9
        '
        Me.txtPicHUDOffsetRL9.Location = New System.Drawing.Point(521, 240)
        Me.txtPicHUDOffsetRL9.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetRL9.MaxLength = 4
        Me.txtPicHUDOffsetRL9.Name = "txtPicHUDOffsetRL9"
        Me.txtPicHUDOffsetRL9.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetRL9.TabIndex = 213
        Me.txtPicHUDOffsetRL9.Text = "0"
        Me.txtPicHUDOffsetRL9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetRL8
        '
        Me.txtPicHUDOffsetRL8.Location = New System.Drawing.Point(521, 214)
        Me.txtPicHUDOffsetRL8.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetRL8.MaxLength = 4
        Me.txtPicHUDOffsetRL8.Name = "txtPicHUDOffsetRL8"
        Me.txtPicHUDOffsetRL8.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetRL8.TabIndex = 211
        Me.txtPicHUDOffsetRL8.Text = "0"
        Me.txtPicHUDOffsetRL8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetRL7
        '
        Me.txtPicHUDOffsetRL7.Location = New System.Drawing.Point(521, 188)
        Me.txtPicHUDOffsetRL7.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetRL7.MaxLength = 4
        Me.txtPicHUDOffsetRL7.Name = "txtPicHUDOffsetRL7"
        Me.txtPicHUDOffsetRL7.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetRL7.TabIndex = 209
        Me.txtPicHUDOffsetRL7.Text = "0"
        Me.txtPicHUDOffsetRL7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetRL6
        '
        Me.txtPicHUDOffsetRL6.Location = New System.Drawing.Point(521, 162)
        Me.txtPicHUDOffsetRL6.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetRL6.MaxLength = 4
        Me.txtPicHUDOffsetRL6.Name = "txtPicHUDOffsetRL6"
        Me.txtPicHUDOffsetRL6.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetRL6.TabIndex = 207
        Me.txtPicHUDOffsetRL6.Text = "0"
        Me.txtPicHUDOffsetRL6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetRL5
        '
        Me.txtPicHUDOffsetRL5.Location = New System.Drawing.Point(521, 136)
        Me.txtPicHUDOffsetRL5.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetRL5.MaxLength = 4
        Me.txtPicHUDOffsetRL5.Name = "txtPicHUDOffsetRL5"
        Me.txtPicHUDOffsetRL5.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetRL5.TabIndex = 205
        Me.txtPicHUDOffsetRL5.Text = "0"
        Me.txtPicHUDOffsetRL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetRL4
        '
        Me.txtPicHUDOffsetRL4.Location = New System.Drawing.Point(521, 110)
        Me.txtPicHUDOffsetRL4.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetRL4.MaxLength = 4
        Me.txtPicHUDOffsetRL4.Name = "txtPicHUDOffsetRL4"
        Me.txtPicHUDOffsetRL4.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetRL4.TabIndex = 203
        Me.txtPicHUDOffsetRL4.Text = "0"
        Me.txtPicHUDOffsetRL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetRL3
        '
        Me.txtPicHUDOffsetRL3.Location = New System.Drawing.Point(521, 84)
        Me.txtPicHUDOffsetRL3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetRL3.MaxLength = 4
        Me.txtPicHUDOffsetRL3.Name = "txtPicHUDOffsetRL3"
        Me.txtPicHUDOffsetRL3.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetRL3.TabIndex = 201
        Me.txtPicHUDOffsetRL3.Text = "0"
        Me.txtPicHUDOffsetRL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetRL2
        '
        Me.txtPicHUDOffsetRL2.Location = New System.Drawing.Point(521, 57)
        Me.txtPicHUDOffsetRL2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetRL2.MaxLength = 4
        Me.txtPicHUDOffsetRL2.Name = "txtPicHUDOffsetRL2"
        Me.txtPicHUDOffsetRL2.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetRL2.TabIndex = 199
        Me.txtPicHUDOffsetRL2.Text = "0"
        Me.txtPicHUDOffsetRL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetRL1
        '
        Me.txtPicHUDOffsetRL1.Location = New System.Drawing.Point(521, 30)
        Me.txtPicHUDOffsetRL1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetRL1.MaxLength = 4
        Me.txtPicHUDOffsetRL1.Name = "txtPicHUDOffsetRL1"
        Me.txtPicHUDOffsetRL1.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetRL1.TabIndex = 197
        Me.txtPicHUDOffsetRL1.Text = "00000"
        Me.txtPicHUDOffsetRL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(514, 12)
        Me.Label54.Margin = New System.Windows.Forms.Padding(0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(57, 13)
        Me.Label54.TabIndex = 196
        Me.Label54.Text = "Offset R/L"
        '
        'txtPicHUDOffsetUD10
        '
        Me.txtPicHUDOffsetUD10.Location = New System.Drawing.Point(461, 266)
        Me.txtPicHUDOffsetUD10.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetUD10.MaxLength = 4
        Me.txtPicHUDOffsetUD10.Name = "txtPicHUDOffsetUD10"
        Me.txtPicHUDOffsetUD10.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetUD10.TabIndex = 195
        Me.txtPicHUDOffsetUD10.Text = "0"
        Me.txtPicHUDOffsetUD10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetUD9
        '
        Me.txtPicHUDOffsetUD9.Location = New System.Drawing.Point(461, 240)
        Me.txtPicHUDOffsetUD9.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetUD9.MaxLength = 4
        Me.txtPicHUDOffsetUD9.Name = "txtPicHUDOffsetUD9"
        Me.txtPicHUDOffsetUD9.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetUD9.TabIndex = 193
        Me.txtPicHUDOffsetUD9.Text = "0"
        Me.txtPicHUDOffsetUD9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetUD8
        '
        Me.txtPicHUDOffsetUD8.Location = New System.Drawing.Point(461, 214)
        Me.txtPicHUDOffsetUD8.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetUD8.MaxLength = 4
        Me.txtPicHUDOffsetUD8.Name = "txtPicHUDOffsetUD8"
        Me.txtPicHUDOffsetUD8.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetUD8.TabIndex = 191
        Me.txtPicHUDOffsetUD8.Text = "0"
        Me.txtPicHUDOffsetUD8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetUD7
        '
        Me.txtPicHUDOffsetUD7.Location = New System.Drawing.Point(461, 188)
        Me.txtPicHUDOffsetUD7.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetUD7.MaxLength = 4
        Me.txtPicHUDOffsetUD7.Name = "txtPicHUDOffsetUD7"
        Me.txtPicHUDOffsetUD7.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetUD7.TabIndex = 189
        Me.txtPicHUDOffsetUD7.Text = "0"
        Me.txtPicHUDOffsetUD7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetUD6
        '
        Me.txtPicHUDOffsetUD6.Location = New System.Drawing.Point(461, 162)
        Me.txtPicHUDOffsetUD6.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetUD6.MaxLength = 4
        Me.txtPicHUDOffsetUD6.Name = "txtPicHUDOffsetUD6"
        Me.txtPicHUDOffsetUD6.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetUD6.TabIndex = 187
        Me.txtPicHUDOffsetUD6.Text = "0"
        Me.txtPicHUDOffsetUD6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetUD5
        '
        Me.txtPicHUDOffsetUD5.Location = New System.Drawing.Point(461, 136)
        Me.txtPicHUDOffsetUD5.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetUD5.MaxLength = 4
        Me.txtPicHUDOffsetUD5.Name = "txtPicHUDOffsetUD5"
        Me.txtPicHUDOffsetUD5.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetUD5.TabIndex = 185
        Me.txtPicHUDOffsetUD5.Text = "0"
        Me.txtPicHUDOffsetUD5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetUD4
        '
        Me.txtPicHUDOffsetUD4.Location = New System.Drawing.Point(461, 110)
        Me.txtPicHUDOffsetUD4.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetUD4.MaxLength = 4
        Me.txtPicHUDOffsetUD4.Name = "txtPicHUDOffsetUD4"
        Me.txtPicHUDOffsetUD4.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetUD4.TabIndex = 183
        Me.txtPicHUDOffsetUD4.Text = "0"
        Me.txtPicHUDOffsetUD4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetUD3
        '
        Me.txtPicHUDOffsetUD3.Location = New System.Drawing.Point(461, 84)
        Me.txtPicHUDOffsetUD3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetUD3.MaxLength = 4
        Me.txtPicHUDOffsetUD3.Name = "txtPicHUDOffsetUD3"
        Me.txtPicHUDOffsetUD3.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetUD3.TabIndex = 181
        Me.txtPicHUDOffsetUD3.Text = "0"
        Me.txtPicHUDOffsetUD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetUD2
        '
        Me.txtPicHUDOffsetUD2.Location = New System.Drawing.Point(461, 57)
        Me.txtPicHUDOffsetUD2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetUD2.MaxLength = 4
        Me.txtPicHUDOffsetUD2.Name = "txtPicHUDOffsetUD2"
        Me.txtPicHUDOffsetUD2.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetUD2.TabIndex = 179
        Me.txtPicHUDOffsetUD2.Text = "0"
        Me.txtPicHUDOffsetUD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOffsetUD1
        '
        Me.txtPicHUDOffsetUD1.Location = New System.Drawing.Point(461, 30)
        Me.txtPicHUDOffsetUD1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOffsetUD1.MaxLength = 4
        Me.txtPicHUDOffsetUD1.Name = "txtPicHUDOffsetUD1"
        Me.txtPicHUDOffsetUD1.Size = New System.Drawing.Size(42, 20)
        Me.txtPicHUDOffsetUD1.TabIndex = 177
        Me.txtPicHUDOffsetUD1.Text = "0"
        Me.txtPicHUDOffsetUD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(452, 12)
        Me.Label44.Margin = New System.Windows.Forms.Padding(3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(59, 13)
        Me.Label44.TabIndex = 176
        Me.Label44.Text = "Offset U/D"
        '
        'txtPicHUDcoords10
        '
        Me.txtPicHUDcoords10.Location = New System.Drawing.Point(609, 266)
        Me.txtPicHUDcoords10.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDcoords10.MaxLength = 0
        Me.txtPicHUDcoords10.Name = "txtPicHUDcoords10"
        Me.txtPicHUDcoords10.Size = New System.Drawing.Size(166, 20)
        Me.txtPicHUDcoords10.TabIndex = 161
        Me.txtPicHUDcoords10.Text = "aw911 24.04N 8.87W 0.85a 85"
        '
        'txtPicHUDcoords9
        '
        Me.txtPicHUDcoords9.Location = New System.Drawing.Point(609, 240)
        Me.txtPicHUDcoords9.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDcoords9.MaxLength = 0
        Me.txtPicHUDcoords9.Name = "txtPicHUDcoords9"
        Me.txtPicHUDcoords9.Size = New System.Drawing.Size(166, 20)
        Me.txtPicHUDcoords9.TabIndex = 156
        Me.txtPicHUDcoords9.Text = "aw911 24.04N 8.87W 0.85a 85"
        '
        'txtPicHUDcoords8
        '
        Me.txtPicHUDcoords8.Location = New System.Drawing.Point(609, 214)
        Me.txtPicHUDcoords8.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDcoords8.MaxLength = 0
        Me.txtPicHUDcoords8.Name = "txtPicHUDcoords8"
        Me.txtPicHUDcoords8.Size = New System.Drawing.Size(166, 20)
        Me.txtPicHUDcoords8.TabIndex = 80
        Me.txtPicHUDcoords8.Text = "aw911 24.04N 8.87W 0.85a 85"
        '
        'txtPicHUDcoords1
        '
        Me.txtPicHUDcoords1.Location = New System.Drawing.Point(609, 30)
        Me.txtPicHUDcoords1.MaxLength = 0
        Me.txtPicHUDcoords1.Name = "txtPicHUDcoords1"
        Me.txtPicHUDcoords1.Size = New System.Drawing.Size(166, 20)
        Me.txtPicHUDcoords1.TabIndex = 49
        Me.txtPicHUDcoords1.Text = "aw911 24.04N 8.87W 0.85a 85"
        '
        'txtPicHUDcoords2
        '
        Me.txtPicHUDcoords2.Location = New System.Drawing.Point(609, 57)
        Me.txtPicHUDcoords2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDcoords2.MaxLength = 0
        Me.txtPicHUDcoords2.Name = "txtPicHUDcoords2"
        Me.txtPicHUDcoords2.Size = New System.Drawing.Size(166, 20)
        Me.txtPicHUDcoords2.TabIndex = 56
        Me.txtPicHUDcoords2.Text = "aw911 24.04N 8.87W 0.85a 85"
        '
        'txtPicHUDcoords3
        '
        Me.txtPicHUDcoords3.Location = New System.Drawing.Point(609, 84)
        Me.txtPicHUDcoords3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDcoords3.MaxLength = 0
        Me.txtPicHUDcoords3.Name = "txtPicHUDcoords3"
        Me.txtPicHUDcoords3.Size = New System.Drawing.Size(166, 20)
        Me.txtPicHUDcoords3.TabIndex = 60
        Me.txtPicHUDcoords3.Text = "aw911 24.04N 8.87W 0.85a 85"
        '
        'txtPicHUDcoords4
        '
        Me.txtPicHUDcoords4.Location = New System.Drawing.Point(609, 110)
        Me.txtPicHUDcoords4.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDcoords4.MaxLength = 0
        Me.txtPicHUDcoords4.Name = "txtPicHUDcoords4"
        Me.txtPicHUDcoords4.Size = New System.Drawing.Size(166, 20)
        Me.txtPicHUDcoords4.TabIndex = 64
        Me.txtPicHUDcoords4.Text = "aw911 24.04N 8.87W 0.85a 85"
        '
        'txtPicHUDcoords5
        '
        Me.txtPicHUDcoords5.Location = New System.Drawing.Point(609, 136)
        Me.txtPicHUDcoords5.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDcoords5.MaxLength = 0
        Me.txtPicHUDcoords5.Name = "txtPicHUDcoords5"
        Me.txtPicHUDcoords5.Size = New System.Drawing.Size(166, 20)
        Me.txtPicHUDcoords5.TabIndex = 68
        Me.txtPicHUDcoords5.Text = "aw911 24.04N 8.87W 0.85a 85"
        '
        'txtPicHUDcoords6
        '
        Me.txtPicHUDcoords6.Location = New System.Drawing.Point(609, 162)
        Me.txtPicHUDcoords6.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDcoords6.MaxLength = 0
        Me.txtPicHUDcoords6.Name = "txtPicHUDcoords6"
        Me.txtPicHUDcoords6.Size = New System.Drawing.Size(166, 20)
        Me.txtPicHUDcoords6.TabIndex = 72
        Me.txtPicHUDcoords6.Text = "aw911 24.04N 8.87W 0.85a 85"
        '
        'txtPicHUDcoords7
        '
        Me.txtPicHUDcoords7.Location = New System.Drawing.Point(609, 188)
        Me.txtPicHUDcoords7.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDcoords7.MaxLength = 0
        Me.txtPicHUDcoords7.Name = "txtPicHUDcoords7"
        Me.txtPicHUDcoords7.Size = New System.Drawing.Size(166, 20)
        Me.txtPicHUDcoords7.TabIndex = 76
        Me.txtPicHUDcoords7.Text = "aw911 24.04N 8.87W 0.85a 85"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(604, 12)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(169, 15)
        Me.Label40.TabIndex = 173
        Me.Label40.Text = "Coords or URL"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(161, 12)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(71, 13)
        Me.Label39.TabIndex = 64
        Me.Label39.Text = "Picture Name"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtPicHUDWidth10
        '
        Me.txtPicHUDWidth10.Location = New System.Drawing.Point(317, 266)
        Me.txtPicHUDWidth10.MaxLength = 3
        Me.txtPicHUDWidth10.Name = "txtPicHUDWidth10"
        Me.txtPicHUDWidth10.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDWidth10.TabIndex = 172
        Me.txtPicHUDWidth10.Text = "64"
        Me.txtPicHUDWidth10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDHeight10
        '
        Me.txtPicHUDHeight10.Location = New System.Drawing.Point(273, 266)
        Me.txtPicHUDHeight10.MaxLength = 3
        Me.txtPicHUDHeight10.Name = "txtPicHUDHeight10"
        Me.txtPicHUDHeight10.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDHeight10.TabIndex = 171
        Me.txtPicHUDHeight10.Text = "64"
        Me.txtPicHUDHeight10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDWidth9
        '
        Me.txtPicHUDWidth9.Location = New System.Drawing.Point(317, 240)
        Me.txtPicHUDWidth9.MaxLength = 3
        Me.txtPicHUDWidth9.Name = "txtPicHUDWidth9"
        Me.txtPicHUDWidth9.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDWidth9.TabIndex = 168
        Me.txtPicHUDWidth9.Text = "64"
        Me.txtPicHUDWidth9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDHeight9
        '
        Me.txtPicHUDHeight9.Location = New System.Drawing.Point(273, 240)
        Me.txtPicHUDHeight9.MaxLength = 3
        Me.txtPicHUDHeight9.Name = "txtPicHUDHeight9"
        Me.txtPicHUDHeight9.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDHeight9.TabIndex = 167
        Me.txtPicHUDHeight9.Text = "64"
        Me.txtPicHUDHeight9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkFlashPic10
        '
        Me.chkFlashPic10.AutoSize = True
        Me.chkFlashPic10.Location = New System.Drawing.Point(582, 269)
        Me.chkFlashPic10.Margin = New System.Windows.Forms.Padding(0)
        Me.chkFlashPic10.Name = "chkFlashPic10"
        Me.chkFlashPic10.Size = New System.Drawing.Size(15, 14)
        Me.chkFlashPic10.TabIndex = 164
        Me.chkFlashPic10.UseVisualStyleBackColor = True
        '
        'chkOpen10
        '
        Me.chkOpen10.AutoSize = True
        Me.chkOpen10.Location = New System.Drawing.Point(107, 269)
        Me.chkOpen10.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkOpen10.Name = "chkOpen10"
        Me.chkOpen10.Size = New System.Drawing.Size(15, 14)
        Me.chkOpen10.TabIndex = 163
        Me.chkOpen10.UseVisualStyleBackColor = True
        '
        'chkWarpPic10
        '
        Me.chkWarpPic10.AutoSize = True
        Me.chkWarpPic10.Location = New System.Drawing.Point(790, 269)
        Me.chkWarpPic10.Name = "chkWarpPic10"
        Me.chkWarpPic10.Size = New System.Drawing.Size(15, 14)
        Me.chkWarpPic10.TabIndex = 162
        Me.chkWarpPic10.UseVisualStyleBackColor = True
        '
        'txtPicHUD10
        '
        Me.txtPicHUD10.Location = New System.Drawing.Point(131, 266)
        Me.txtPicHUD10.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtPicHUD10.MaxLength = 50
        Me.txtPicHUD10.Name = "txtPicHUD10"
        Me.txtPicHUD10.Size = New System.Drawing.Size(132, 20)
        Me.txtPicHUD10.TabIndex = 160
        Me.txtPicHUD10.Text = "hud_connectrelay.png"
        '
        'chkFlashPic9
        '
        Me.chkFlashPic9.AutoSize = True
        Me.chkFlashPic9.Location = New System.Drawing.Point(582, 243)
        Me.chkFlashPic9.Margin = New System.Windows.Forms.Padding(0)
        Me.chkFlashPic9.Name = "chkFlashPic9"
        Me.chkFlashPic9.Size = New System.Drawing.Size(15, 14)
        Me.chkFlashPic9.TabIndex = 159
        Me.chkFlashPic9.UseVisualStyleBackColor = True
        '
        'chkOpen9
        '
        Me.chkOpen9.AutoSize = True
        Me.chkOpen9.Location = New System.Drawing.Point(107, 243)
        Me.chkOpen9.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkOpen9.Name = "chkOpen9"
        Me.chkOpen9.Size = New System.Drawing.Size(15, 14)
        Me.chkOpen9.TabIndex = 158
        Me.chkOpen9.UseVisualStyleBackColor = True
        '
        'chkWarpPic9
        '
        Me.chkWarpPic9.AutoSize = True
        Me.chkWarpPic9.Location = New System.Drawing.Point(790, 243)
        Me.chkWarpPic9.Name = "chkWarpPic9"
        Me.chkWarpPic9.Size = New System.Drawing.Size(15, 14)
        Me.chkWarpPic9.TabIndex = 157
        Me.chkWarpPic9.UseVisualStyleBackColor = True
        '
        'txtPicHUD9
        '
        Me.txtPicHUD9.Location = New System.Drawing.Point(131, 240)
        Me.txtPicHUD9.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtPicHUD9.MaxLength = 50
        Me.txtPicHUD9.Name = "txtPicHUD9"
        Me.txtPicHUD9.Size = New System.Drawing.Size(132, 20)
        Me.txtPicHUD9.TabIndex = 155
        Me.txtPicHUD9.Text = "hud_connectrelay.png"
        '
        'chkPicHUDShowFlash
        '
        Me.chkPicHUDShowFlash.AutoSize = True
        Me.chkPicHUDShowFlash.Location = New System.Drawing.Point(582, 325)
        Me.chkPicHUDShowFlash.Name = "chkPicHUDShowFlash"
        Me.chkPicHUDShowFlash.Size = New System.Drawing.Size(15, 14)
        Me.chkPicHUDShowFlash.TabIndex = 154
        Me.chkPicHUDShowFlash.UseVisualStyleBackColor = True
        '
        'chkFlashPic8
        '
        Me.chkFlashPic8.AutoSize = True
        Me.chkFlashPic8.Location = New System.Drawing.Point(582, 217)
        Me.chkFlashPic8.Margin = New System.Windows.Forms.Padding(0)
        Me.chkFlashPic8.Name = "chkFlashPic8"
        Me.chkFlashPic8.Size = New System.Drawing.Size(15, 14)
        Me.chkFlashPic8.TabIndex = 153
        Me.chkFlashPic8.UseVisualStyleBackColor = True
        '
        'chkFlashPic7
        '
        Me.chkFlashPic7.AutoSize = True
        Me.chkFlashPic7.Location = New System.Drawing.Point(582, 191)
        Me.chkFlashPic7.Margin = New System.Windows.Forms.Padding(0)
        Me.chkFlashPic7.Name = "chkFlashPic7"
        Me.chkFlashPic7.Size = New System.Drawing.Size(15, 14)
        Me.chkFlashPic7.TabIndex = 152
        Me.chkFlashPic7.UseVisualStyleBackColor = True
        '
        'chkFlashPic6
        '
        Me.chkFlashPic6.AutoSize = True
        Me.chkFlashPic6.Location = New System.Drawing.Point(582, 165)
        Me.chkFlashPic6.Margin = New System.Windows.Forms.Padding(0)
        Me.chkFlashPic6.Name = "chkFlashPic6"
        Me.chkFlashPic6.Size = New System.Drawing.Size(15, 14)
        Me.chkFlashPic6.TabIndex = 151
        Me.chkFlashPic6.UseVisualStyleBackColor = True
        '
        'chkFlashPic5
        '
        Me.chkFlashPic5.AutoSize = True
        Me.chkFlashPic5.Location = New System.Drawing.Point(582, 139)
        Me.chkFlashPic5.Margin = New System.Windows.Forms.Padding(0)
        Me.chkFlashPic5.Name = "chkFlashPic5"
        Me.chkFlashPic5.Size = New System.Drawing.Size(15, 14)
        Me.chkFlashPic5.TabIndex = 150
        Me.chkFlashPic5.UseVisualStyleBackColor = True
        '
        'chkFlashPic4
        '
        Me.chkFlashPic4.AutoSize = True
        Me.chkFlashPic4.Location = New System.Drawing.Point(582, 113)
        Me.chkFlashPic4.Margin = New System.Windows.Forms.Padding(0)
        Me.chkFlashPic4.Name = "chkFlashPic4"
        Me.chkFlashPic4.Size = New System.Drawing.Size(15, 14)
        Me.chkFlashPic4.TabIndex = 149
        Me.chkFlashPic4.UseVisualStyleBackColor = True
        '
        'chkFlashPic3
        '
        Me.chkFlashPic3.AutoSize = True
        Me.chkFlashPic3.Location = New System.Drawing.Point(582, 87)
        Me.chkFlashPic3.Margin = New System.Windows.Forms.Padding(0)
        Me.chkFlashPic3.Name = "chkFlashPic3"
        Me.chkFlashPic3.Size = New System.Drawing.Size(15, 14)
        Me.chkFlashPic3.TabIndex = 148
        Me.chkFlashPic3.UseVisualStyleBackColor = True
        '
        'chkFlashPic2
        '
        Me.chkFlashPic2.AutoSize = True
        Me.chkFlashPic2.Location = New System.Drawing.Point(582, 60)
        Me.chkFlashPic2.Margin = New System.Windows.Forms.Padding(0)
        Me.chkFlashPic2.Name = "chkFlashPic2"
        Me.chkFlashPic2.Size = New System.Drawing.Size(15, 14)
        Me.chkFlashPic2.TabIndex = 147
        Me.chkFlashPic2.UseVisualStyleBackColor = True
        '
        'txtPicHUDWidth8
        '
        Me.txtPicHUDWidth8.Location = New System.Drawing.Point(317, 214)
        Me.txtPicHUDWidth8.MaxLength = 3
        Me.txtPicHUDWidth8.Name = "txtPicHUDWidth8"
        Me.txtPicHUDWidth8.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDWidth8.TabIndex = 141
        Me.txtPicHUDWidth8.Text = "64"
        Me.txtPicHUDWidth8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDHeight8
        '
        Me.txtPicHUDHeight8.Location = New System.Drawing.Point(273, 214)
        Me.txtPicHUDHeight8.MaxLength = 3
        Me.txtPicHUDHeight8.Name = "txtPicHUDHeight8"
        Me.txtPicHUDHeight8.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDHeight8.TabIndex = 140
        Me.txtPicHUDHeight8.Text = "64"
        Me.txtPicHUDHeight8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDWidth7
        '
        Me.txtPicHUDWidth7.Location = New System.Drawing.Point(317, 188)
        Me.txtPicHUDWidth7.MaxLength = 3
        Me.txtPicHUDWidth7.Name = "txtPicHUDWidth7"
        Me.txtPicHUDWidth7.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDWidth7.TabIndex = 137
        Me.txtPicHUDWidth7.Text = "64"
        Me.txtPicHUDWidth7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDHeight7
        '
        Me.txtPicHUDHeight7.Location = New System.Drawing.Point(273, 188)
        Me.txtPicHUDHeight7.MaxLength = 3
        Me.txtPicHUDHeight7.Name = "txtPicHUDHeight7"
        Me.txtPicHUDHeight7.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDHeight7.TabIndex = 136
        Me.txtPicHUDHeight7.Text = "64"
        Me.txtPicHUDHeight7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDWidth6
        '
        Me.txtPicHUDWidth6.Location = New System.Drawing.Point(317, 162)
        Me.txtPicHUDWidth6.MaxLength = 3
        Me.txtPicHUDWidth6.Name = "txtPicHUDWidth6"
        Me.txtPicHUDWidth6.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDWidth6.TabIndex = 133
        Me.txtPicHUDWidth6.Text = "64"
        Me.txtPicHUDWidth6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDHeight6
        '
        Me.txtPicHUDHeight6.Location = New System.Drawing.Point(273, 162)
        Me.txtPicHUDHeight6.MaxLength = 3
        Me.txtPicHUDHeight6.Name = "txtPicHUDHeight6"
        Me.txtPicHUDHeight6.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDHeight6.TabIndex = 132
        Me.txtPicHUDHeight6.Text = "64"
        Me.txtPicHUDHeight6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDWidth5
        '
        Me.txtPicHUDWidth5.Location = New System.Drawing.Point(317, 136)
        Me.txtPicHUDWidth5.MaxLength = 3
        Me.txtPicHUDWidth5.Name = "txtPicHUDWidth5"
        Me.txtPicHUDWidth5.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDWidth5.TabIndex = 129
        Me.txtPicHUDWidth5.Text = "64"
        Me.txtPicHUDWidth5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDHeight5
        '
        Me.txtPicHUDHeight5.Location = New System.Drawing.Point(273, 136)
        Me.txtPicHUDHeight5.MaxLength = 3
        Me.txtPicHUDHeight5.Name = "txtPicHUDHeight5"
        Me.txtPicHUDHeight5.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDHeight5.TabIndex = 128
        Me.txtPicHUDHeight5.Text = "64"
        Me.txtPicHUDHeight5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDWidth4
        '
        Me.txtPicHUDWidth4.Location = New System.Drawing.Point(317, 110)
        Me.txtPicHUDWidth4.MaxLength = 3
        Me.txtPicHUDWidth4.Name = "txtPicHUDWidth4"
        Me.txtPicHUDWidth4.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDWidth4.TabIndex = 125
        Me.txtPicHUDWidth4.Text = "64"
        Me.txtPicHUDWidth4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDHeight4
        '
        Me.txtPicHUDHeight4.Location = New System.Drawing.Point(273, 110)
        Me.txtPicHUDHeight4.MaxLength = 3
        Me.txtPicHUDHeight4.Name = "txtPicHUDHeight4"
        Me.txtPicHUDHeight4.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDHeight4.TabIndex = 124
        Me.txtPicHUDHeight4.Text = "64"
        Me.txtPicHUDHeight4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDWidth2
        '
        Me.txtPicHUDWidth2.Location = New System.Drawing.Point(317, 57)
        Me.txtPicHUDWidth2.MaxLength = 3
        Me.txtPicHUDWidth2.Name = "txtPicHUDWidth2"
        Me.txtPicHUDWidth2.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDWidth2.TabIndex = 121
        Me.txtPicHUDWidth2.Text = "64"
        Me.txtPicHUDWidth2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDHeight2
        '
        Me.txtPicHUDHeight2.Location = New System.Drawing.Point(273, 57)
        Me.txtPicHUDHeight2.MaxLength = 3
        Me.txtPicHUDHeight2.Name = "txtPicHUDHeight2"
        Me.txtPicHUDHeight2.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDHeight2.TabIndex = 120
        Me.txtPicHUDHeight2.Text = "64"
        Me.txtPicHUDHeight2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOpenW
        '
        Me.txtPicHUDOpenW.Location = New System.Drawing.Point(317, 323)
        Me.txtPicHUDOpenW.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOpenW.MaxLength = 4
        Me.txtPicHUDOpenW.Name = "txtPicHUDOpenW"
        Me.txtPicHUDOpenW.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDOpenW.TabIndex = 113
        Me.txtPicHUDOpenW.Text = "64"
        Me.txtPicHUDOpenW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDOpenH
        '
        Me.txtPicHUDOpenH.Location = New System.Drawing.Point(273, 323)
        Me.txtPicHUDOpenH.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDOpenH.MaxLength = 4
        Me.txtPicHUDOpenH.Name = "txtPicHUDOpenH"
        Me.txtPicHUDOpenH.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDOpenH.TabIndex = 112
        Me.txtPicHUDOpenH.Text = "64"
        Me.txtPicHUDOpenH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(314, 307)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 111
        Me.Label11.Text = "Width"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(270, 307)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 110
        Me.Label12.Text = "Height"
        '
        'chkOpen8
        '
        Me.chkOpen8.AutoSize = True
        Me.chkOpen8.Location = New System.Drawing.Point(107, 217)
        Me.chkOpen8.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkOpen8.Name = "chkOpen8"
        Me.chkOpen8.Size = New System.Drawing.Size(15, 14)
        Me.chkOpen8.TabIndex = 92
        Me.chkOpen8.UseVisualStyleBackColor = True
        '
        'chkOpen7
        '
        Me.chkOpen7.AutoSize = True
        Me.chkOpen7.Location = New System.Drawing.Point(107, 191)
        Me.chkOpen7.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkOpen7.Name = "chkOpen7"
        Me.chkOpen7.Size = New System.Drawing.Size(15, 14)
        Me.chkOpen7.TabIndex = 91
        Me.chkOpen7.UseVisualStyleBackColor = True
        '
        'chkOpen6
        '
        Me.chkOpen6.AutoSize = True
        Me.chkOpen6.Location = New System.Drawing.Point(107, 165)
        Me.chkOpen6.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkOpen6.Name = "chkOpen6"
        Me.chkOpen6.Size = New System.Drawing.Size(15, 14)
        Me.chkOpen6.TabIndex = 90
        Me.chkOpen6.UseVisualStyleBackColor = True
        '
        'chkOpen5
        '
        Me.chkOpen5.AutoSize = True
        Me.chkOpen5.Location = New System.Drawing.Point(107, 139)
        Me.chkOpen5.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkOpen5.Name = "chkOpen5"
        Me.chkOpen5.Size = New System.Drawing.Size(15, 14)
        Me.chkOpen5.TabIndex = 89
        Me.chkOpen5.UseVisualStyleBackColor = True
        '
        'chkOpen4
        '
        Me.chkOpen4.AutoSize = True
        Me.chkOpen4.Location = New System.Drawing.Point(107, 113)
        Me.chkOpen4.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkOpen4.Name = "chkOpen4"
        Me.chkOpen4.Size = New System.Drawing.Size(15, 14)
        Me.chkOpen4.TabIndex = 88
        Me.chkOpen4.UseVisualStyleBackColor = True
        '
        'chkOpen3
        '
        Me.chkOpen3.AutoSize = True
        Me.chkOpen3.Location = New System.Drawing.Point(107, 87)
        Me.chkOpen3.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkOpen3.Name = "chkOpen3"
        Me.chkOpen3.Size = New System.Drawing.Size(15, 14)
        Me.chkOpen3.TabIndex = 87
        Me.chkOpen3.UseVisualStyleBackColor = True
        '
        'chkOpen2
        '
        Me.chkOpen2.AutoSize = True
        Me.chkOpen2.Location = New System.Drawing.Point(107, 60)
        Me.chkOpen2.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkOpen2.Name = "chkOpen2"
        Me.chkOpen2.Size = New System.Drawing.Size(15, 14)
        Me.chkOpen2.TabIndex = 86
        Me.chkOpen2.UseVisualStyleBackColor = True
        '
        'chkOpen1
        '
        Me.chkOpen1.AutoSize = True
        Me.chkOpen1.Location = New System.Drawing.Point(107, 33)
        Me.chkOpen1.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkOpen1.Name = "chkOpen1"
        Me.chkOpen1.Size = New System.Drawing.Size(15, 14)
        Me.chkOpen1.TabIndex = 85
        Me.chkOpen1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(95, 307)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(153, 13)
        Me.Label10.TabIndex = 84
        Me.Label10.Text = """Open"" image if ""Hide"" is used"
        '
        'txtPicHUDShow
        '
        Me.txtPicHUDShow.Location = New System.Drawing.Point(107, 323)
        Me.txtPicHUDShow.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.txtPicHUDShow.MaxLength = 50
        Me.txtPicHUDShow.Name = "txtPicHUDShow"
        Me.txtPicHUDShow.Size = New System.Drawing.Size(132, 20)
        Me.txtPicHUDShow.TabIndex = 83
        Me.txtPicHUDShow.Text = "hud_expand_br.png"
        '
        'chkWarpPic8
        '
        Me.chkWarpPic8.AutoSize = True
        Me.chkWarpPic8.Location = New System.Drawing.Point(790, 217)
        Me.chkWarpPic8.Name = "chkWarpPic8"
        Me.chkWarpPic8.Size = New System.Drawing.Size(15, 14)
        Me.chkWarpPic8.TabIndex = 81
        Me.chkWarpPic8.UseVisualStyleBackColor = True
        '
        'txtPicHUD8
        '
        Me.txtPicHUD8.Location = New System.Drawing.Point(131, 214)
        Me.txtPicHUD8.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtPicHUD8.MaxLength = 50
        Me.txtPicHUD8.Name = "txtPicHUD8"
        Me.txtPicHUD8.Size = New System.Drawing.Size(132, 20)
        Me.txtPicHUD8.TabIndex = 79
        Me.txtPicHUD8.Text = "hud_connectrelay.png"
        '
        'chkWarpPic7
        '
        Me.chkWarpPic7.AutoSize = True
        Me.chkWarpPic7.Location = New System.Drawing.Point(790, 191)
        Me.chkWarpPic7.Name = "chkWarpPic7"
        Me.chkWarpPic7.Size = New System.Drawing.Size(15, 14)
        Me.chkWarpPic7.TabIndex = 77
        Me.chkWarpPic7.UseVisualStyleBackColor = True
        '
        'txtPicHUD7
        '
        Me.txtPicHUD7.Location = New System.Drawing.Point(131, 188)
        Me.txtPicHUD7.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtPicHUD7.MaxLength = 50
        Me.txtPicHUD7.Name = "txtPicHUD7"
        Me.txtPicHUD7.Size = New System.Drawing.Size(132, 20)
        Me.txtPicHUD7.TabIndex = 75
        Me.txtPicHUD7.Text = "hud_connectrelay.png"
        '
        'chkWarpPic6
        '
        Me.chkWarpPic6.AutoSize = True
        Me.chkWarpPic6.Location = New System.Drawing.Point(790, 165)
        Me.chkWarpPic6.Name = "chkWarpPic6"
        Me.chkWarpPic6.Size = New System.Drawing.Size(15, 14)
        Me.chkWarpPic6.TabIndex = 73
        Me.chkWarpPic6.UseVisualStyleBackColor = True
        '
        'txtPicHUD6
        '
        Me.txtPicHUD6.Location = New System.Drawing.Point(131, 162)
        Me.txtPicHUD6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtPicHUD6.MaxLength = 50
        Me.txtPicHUD6.Name = "txtPicHUD6"
        Me.txtPicHUD6.Size = New System.Drawing.Size(132, 20)
        Me.txtPicHUD6.TabIndex = 71
        Me.txtPicHUD6.Text = "hud_connectrelay.png"
        '
        'chkWarpPic5
        '
        Me.chkWarpPic5.AutoSize = True
        Me.chkWarpPic5.Location = New System.Drawing.Point(790, 139)
        Me.chkWarpPic5.Name = "chkWarpPic5"
        Me.chkWarpPic5.Size = New System.Drawing.Size(15, 14)
        Me.chkWarpPic5.TabIndex = 69
        Me.chkWarpPic5.UseVisualStyleBackColor = True
        '
        'txtPicHUD5
        '
        Me.txtPicHUD5.Location = New System.Drawing.Point(131, 136)
        Me.txtPicHUD5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtPicHUD5.MaxLength = 50
        Me.txtPicHUD5.Name = "txtPicHUD5"
        Me.txtPicHUD5.Size = New System.Drawing.Size(132, 20)
        Me.txtPicHUD5.TabIndex = 67
        Me.txtPicHUD5.Text = "hud_connectrelay.png"
        '
        'chkWarpPic4
        '
        Me.chkWarpPic4.AutoSize = True
        Me.chkWarpPic4.Location = New System.Drawing.Point(790, 113)
        Me.chkWarpPic4.Name = "chkWarpPic4"
        Me.chkWarpPic4.Size = New System.Drawing.Size(15, 14)
        Me.chkWarpPic4.TabIndex = 65
        Me.chkWarpPic4.UseVisualStyleBackColor = True
        '
        'txtPicHUD4
        '
        Me.txtPicHUD4.Location = New System.Drawing.Point(131, 110)
        Me.txtPicHUD4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtPicHUD4.MaxLength = 50
        Me.txtPicHUD4.Name = "txtPicHUD4"
        Me.txtPicHUD4.Size = New System.Drawing.Size(132, 20)
        Me.txtPicHUD4.TabIndex = 63
        Me.txtPicHUD4.Text = "hud_connectrelay.png"
        '
        'chkWarpPic3
        '
        Me.chkWarpPic3.AutoSize = True
        Me.chkWarpPic3.Location = New System.Drawing.Point(790, 87)
        Me.chkWarpPic3.Name = "chkWarpPic3"
        Me.chkWarpPic3.Size = New System.Drawing.Size(15, 14)
        Me.chkWarpPic3.TabIndex = 61
        Me.chkWarpPic3.UseVisualStyleBackColor = True
        '
        'txtPicHUD3
        '
        Me.txtPicHUD3.Location = New System.Drawing.Point(131, 84)
        Me.txtPicHUD3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtPicHUD3.MaxLength = 50
        Me.txtPicHUD3.Name = "txtPicHUD3"
        Me.txtPicHUD3.Size = New System.Drawing.Size(132, 20)
        Me.txtPicHUD3.TabIndex = 59
        Me.txtPicHUD3.Text = "hud_eventscalendar.png"
        '
        'chkWarpPic2
        '
        Me.chkWarpPic2.AutoSize = True
        Me.chkWarpPic2.Location = New System.Drawing.Point(790, 60)
        Me.chkWarpPic2.Name = "chkWarpPic2"
        Me.chkWarpPic2.Size = New System.Drawing.Size(15, 14)
        Me.chkWarpPic2.TabIndex = 57
        Me.chkWarpPic2.UseVisualStyleBackColor = True
        '
        'txtPicHUD2
        '
        Me.txtPicHUD2.Location = New System.Drawing.Point(131, 57)
        Me.txtPicHUD2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtPicHUD2.MaxLength = 50
        Me.txtPicHUD2.Name = "txtPicHUD2"
        Me.txtPicHUD2.Size = New System.Drawing.Size(132, 20)
        Me.txtPicHUD2.TabIndex = 55
        Me.txtPicHUD2.Text = "hud_browseobjects.png"
        '
        'txtPicHUD1
        '
        Me.txtPicHUD1.Location = New System.Drawing.Point(131, 30)
        Me.txtPicHUD1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtPicHUD1.MaxLength = 50
        Me.txtPicHUD1.Name = "txtPicHUD1"
        Me.txtPicHUD1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPicHUD1.Size = New System.Drawing.Size(132, 20)
        Me.txtPicHUD1.TabIndex = 48
        Me.txtPicHUD1.Text = "hud_connectrelay.png"
        '
        'txtPicHUDWidth3
        '
        Me.txtPicHUDWidth3.Location = New System.Drawing.Point(317, 84)
        Me.txtPicHUDWidth3.MaxLength = 3
        Me.txtPicHUDWidth3.Name = "txtPicHUDWidth3"
        Me.txtPicHUDWidth3.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDWidth3.TabIndex = 109
        Me.txtPicHUDWidth3.Text = "64"
        Me.txtPicHUDWidth3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDHeight3
        '
        Me.txtPicHUDHeight3.Location = New System.Drawing.Point(273, 84)
        Me.txtPicHUDHeight3.MaxLength = 3
        Me.txtPicHUDHeight3.Name = "txtPicHUDHeight3"
        Me.txtPicHUDHeight3.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDHeight3.TabIndex = 108
        Me.txtPicHUDHeight3.Text = "64"
        Me.txtPicHUDHeight3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDWidth1
        '
        Me.txtPicHUDWidth1.Location = New System.Drawing.Point(317, 30)
        Me.txtPicHUDWidth1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDWidth1.MaxLength = 3
        Me.txtPicHUDWidth1.Name = "txtPicHUDWidth1"
        Me.txtPicHUDWidth1.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDWidth1.TabIndex = 117
        Me.txtPicHUDWidth1.Text = "0"
        Me.txtPicHUDWidth1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPicHUDHeight1
        '
        Me.txtPicHUDHeight1.Location = New System.Drawing.Point(273, 30)
        Me.txtPicHUDHeight1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPicHUDHeight1.MaxLength = 3
        Me.txtPicHUDHeight1.Name = "txtPicHUDHeight1"
        Me.txtPicHUDHeight1.Size = New System.Drawing.Size(30, 20)
        Me.txtPicHUDHeight1.TabIndex = 116
        Me.txtPicHUDHeight1.Text = "0"
        Me.txtPicHUDHeight1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(314, 12)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 115
        Me.Label19.Text = "Width"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(270, 12)
        Me.Label22.Margin = New System.Windows.Forms.Padding(3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 13)
        Me.Label22.TabIndex = 114
        Me.Label22.Text = "Height"
        '
        'chkWarpPic1
        '
        Me.chkWarpPic1.AutoSize = True
        Me.chkWarpPic1.Location = New System.Drawing.Point(790, 33)
        Me.chkWarpPic1.Name = "chkWarpPic1"
        Me.chkWarpPic1.Size = New System.Drawing.Size(15, 14)
        Me.chkWarpPic1.TabIndex = 50
        Me.chkWarpPic1.UseVisualStyleBackColor = True
        '
        'chkFlashPic1
        '
        Me.chkFlashPic1.AutoSize = True
        Me.chkFlashPic1.Location = New System.Drawing.Point(582, 33)
        Me.chkFlashPic1.Name = "chkFlashPic1"
        Me.chkFlashPic1.Size = New System.Drawing.Size(15, 14)
        Me.chkFlashPic1.TabIndex = 146
        Me.chkFlashPic1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.cboTextSize)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.txtSpaceText)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.txtOffsetText)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.lblTranspText)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.TrackBar2)
        Me.TabPage3.Controls.Add(Me.chkWarp10)
        Me.TabPage3.Controls.Add(Me.chkWarp9)
        Me.TabPage3.Controls.Add(Me.chkWarp8)
        Me.TabPage3.Controls.Add(Me.chkWarp7)
        Me.TabPage3.Controls.Add(Me.chkWarp6)
        Me.TabPage3.Controls.Add(Me.chkWarp5)
        Me.TabPage3.Controls.Add(Me.chkWarp4)
        Me.TabPage3.Controls.Add(Me.chkWarp3)
        Me.TabPage3.Controls.Add(Me.chkWarp2)
        Me.TabPage3.Controls.Add(Me.chkWarp1)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.btnHUDColorHide)
        Me.TabPage3.Controls.Add(Me.chkHUD10)
        Me.TabPage3.Controls.Add(Me.chkHUD9)
        Me.TabPage3.Controls.Add(Me.chkHUD8)
        Me.TabPage3.Controls.Add(Me.chkHUD7)
        Me.TabPage3.Controls.Add(Me.chkHUD6)
        Me.TabPage3.Controls.Add(Me.chkHUD5)
        Me.TabPage3.Controls.Add(Me.chkHUD4)
        Me.TabPage3.Controls.Add(Me.chkHUD3)
        Me.TabPage3.Controls.Add(Me.chkHUD2)
        Me.TabPage3.Controls.Add(Me.txtHUDcoords10)
        Me.TabPage3.Controls.Add(Me.txtHUDcoords9)
        Me.TabPage3.Controls.Add(Me.txtHUDcoords8)
        Me.TabPage3.Controls.Add(Me.txtHUDcoords7)
        Me.TabPage3.Controls.Add(Me.txtHUDcoords6)
        Me.TabPage3.Controls.Add(Me.txtHUDcoords5)
        Me.TabPage3.Controls.Add(Me.txtHUDcoords4)
        Me.TabPage3.Controls.Add(Me.txtHUDcoords3)
        Me.TabPage3.Controls.Add(Me.txtHUDcoords2)
        Me.TabPage3.Controls.Add(Me.txtHUDcoords1)
        Me.TabPage3.Controls.Add(Me.chkHUD1)
        Me.TabPage3.Controls.Add(Me.btnHUDColor10)
        Me.TabPage3.Controls.Add(Me.btnHUDColor9)
        Me.TabPage3.Controls.Add(Me.btnHUDColor8)
        Me.TabPage3.Controls.Add(Me.btnHUDColor7)
        Me.TabPage3.Controls.Add(Me.btnHUDColor6)
        Me.TabPage3.Controls.Add(Me.btnHUDColor5)
        Me.TabPage3.Controls.Add(Me.btnHUDColor4)
        Me.TabPage3.Controls.Add(Me.btnHUDColor3)
        Me.TabPage3.Controls.Add(Me.btnHUDColor2)
        Me.TabPage3.Controls.Add(Me.btnHUDColor1)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.txtHUD10)
        Me.TabPage3.Controls.Add(Me.txtHUD9)
        Me.TabPage3.Controls.Add(Me.txtHUD8)
        Me.TabPage3.Controls.Add(Me.txtHUD7)
        Me.TabPage3.Controls.Add(Me.txtHUD6)
        Me.TabPage3.Controls.Add(Me.txtHUD5)
        Me.TabPage3.Controls.Add(Me.txtHUD4)
        Me.TabPage3.Controls.Add(Me.txtHUD3)
        Me.TabPage3.Controls.Add(Me.txtHUD2)
        Me.TabPage3.Controls.Add(Me.txtHUD1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(947, 414)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Text"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(52, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "Size:"
        '
        'cboTextSize
        '
        Me.cboTextSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextSize.FormattingEnabled = True
        Me.cboTextSize.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboTextSize.Location = New System.Drawing.Point(88, 15)
        Me.cboTextSize.Name = "cboTextSize"
        Me.cboTextSize.Size = New System.Drawing.Size(39, 21)
        Me.cboTextSize.TabIndex = 175
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(272, 108)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(169, 15)
        Me.Label27.TabIndex = 174
        Me.Label27.Text = "Coords or URL"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSpaceText
        '
        Me.txtSpaceText.Location = New System.Drawing.Point(369, 42)
        Me.txtSpaceText.MaxLength = 3
        Me.txtSpaceText.Name = "txtSpaceText"
        Me.txtSpaceText.Size = New System.Drawing.Size(27, 20)
        Me.txtSpaceText.TabIndex = 117
        Me.txtSpaceText.Text = "0"
        Me.txtSpaceText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(252, 45)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(111, 13)
        Me.Label26.TabIndex = 116
        Me.Label26.Text = "Space between huds:"
        '
        'txtOffsetText
        '
        Me.txtOffsetText.Location = New System.Drawing.Point(210, 42)
        Me.txtOffsetText.MaxLength = 3
        Me.txtOffsetText.Name = "txtOffsetText"
        Me.txtOffsetText.Size = New System.Drawing.Size(27, 20)
        Me.txtOffsetText.TabIndex = 115
        Me.txtOffsetText.Text = "10"
        Me.txtOffsetText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(52, 45)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(152, 13)
        Me.Label34.TabIndex = 114
        Me.Label34.Text = "Offset from bottom right corner:"
        '
        'lblTranspText
        '
        Me.lblTranspText.AutoSize = True
        Me.lblTranspText.Location = New System.Drawing.Point(356, 67)
        Me.lblTranspText.Name = "lblTranspText"
        Me.lblTranspText.Size = New System.Drawing.Size(33, 13)
        Me.lblTranspText.TabIndex = 113
        Me.lblTranspText.Text = "100%"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(52, 67)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 13)
        Me.Label28.TabIndex = 112
        Me.Label28.Text = "Transparency:"
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.Location = New System.Drawing.Point(133, 67)
        Me.TrackBar2.Maximum = 100
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(217, 32)
        Me.TrackBar2.TabIndex = 111
        Me.TrackBar2.TickFrequency = 10
        Me.TrackBar2.Value = 50
        '
        'chkWarp10
        '
        Me.chkWarp10.AutoSize = True
        Me.chkWarp10.Location = New System.Drawing.Point(447, 363)
        Me.chkWarp10.Name = "chkWarp10"
        Me.chkWarp10.Size = New System.Drawing.Size(52, 17)
        Me.chkWarp10.TabIndex = 110
        Me.chkWarp10.Text = "Warp"
        Me.chkWarp10.UseVisualStyleBackColor = True
        '
        'chkWarp9
        '
        Me.chkWarp9.AutoSize = True
        Me.chkWarp9.Location = New System.Drawing.Point(447, 337)
        Me.chkWarp9.Name = "chkWarp9"
        Me.chkWarp9.Size = New System.Drawing.Size(52, 17)
        Me.chkWarp9.TabIndex = 109
        Me.chkWarp9.Text = "Warp"
        Me.chkWarp9.UseVisualStyleBackColor = True
        '
        'chkWarp8
        '
        Me.chkWarp8.AutoSize = True
        Me.chkWarp8.Location = New System.Drawing.Point(447, 311)
        Me.chkWarp8.Name = "chkWarp8"
        Me.chkWarp8.Size = New System.Drawing.Size(52, 17)
        Me.chkWarp8.TabIndex = 108
        Me.chkWarp8.Text = "Warp"
        Me.chkWarp8.UseVisualStyleBackColor = True
        '
        'chkWarp7
        '
        Me.chkWarp7.AutoSize = True
        Me.chkWarp7.Location = New System.Drawing.Point(447, 285)
        Me.chkWarp7.Name = "chkWarp7"
        Me.chkWarp7.Size = New System.Drawing.Size(52, 17)
        Me.chkWarp7.TabIndex = 107
        Me.chkWarp7.Text = "Warp"
        Me.chkWarp7.UseVisualStyleBackColor = True
        '
        'chkWarp6
        '
        Me.chkWarp6.AutoSize = True
        Me.chkWarp6.Location = New System.Drawing.Point(447, 259)
        Me.chkWarp6.Name = "chkWarp6"
        Me.chkWarp6.Size = New System.Drawing.Size(52, 17)
        Me.chkWarp6.TabIndex = 106
        Me.chkWarp6.Text = "Warp"
        Me.chkWarp6.UseVisualStyleBackColor = True
        '
        'chkWarp5
        '
        Me.chkWarp5.AutoSize = True
        Me.chkWarp5.Location = New System.Drawing.Point(447, 233)
        Me.chkWarp5.Name = "chkWarp5"
        Me.chkWarp5.Size = New System.Drawing.Size(52, 17)
        Me.chkWarp5.TabIndex = 105
        Me.chkWarp5.Text = "Warp"
        Me.chkWarp5.UseVisualStyleBackColor = True
        '
        'chkWarp4
        '
        Me.chkWarp4.AutoSize = True
        Me.chkWarp4.Location = New System.Drawing.Point(447, 207)
        Me.chkWarp4.Name = "chkWarp4"
        Me.chkWarp4.Size = New System.Drawing.Size(52, 17)
        Me.chkWarp4.TabIndex = 104
        Me.chkWarp4.Text = "Warp"
        Me.chkWarp4.UseVisualStyleBackColor = True
        '
        'chkWarp3
        '
        Me.chkWarp3.AutoSize = True
        Me.chkWarp3.Location = New System.Drawing.Point(447, 181)
        Me.chkWarp3.Name = "chkWarp3"
        Me.chkWarp3.Size = New System.Drawing.Size(52, 17)
        Me.chkWarp3.TabIndex = 103
        Me.chkWarp3.Text = "Warp"
        Me.chkWarp3.UseVisualStyleBackColor = True
        '
        'chkWarp2
        '
        Me.chkWarp2.AutoSize = True
        Me.chkWarp2.Location = New System.Drawing.Point(447, 155)
        Me.chkWarp2.Name = "chkWarp2"
        Me.chkWarp2.Size = New System.Drawing.Size(52, 17)
        Me.chkWarp2.TabIndex = 102
        Me.chkWarp2.Text = "Warp"
        Me.chkWarp2.UseVisualStyleBackColor = True
        '
        'chkWarp1
        '
        Me.chkWarp1.AutoSize = True
        Me.chkWarp1.Location = New System.Drawing.Point(447, 129)
        Me.chkWarp1.Name = "chkWarp1"
        Me.chkWarp1.Size = New System.Drawing.Size(52, 17)
        Me.chkWarp1.TabIndex = 101
        Me.chkWarp1.Text = "Warp"
        Me.chkWarp1.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(13, 387)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(105, 13)
        Me.Label41.TabIndex = 100
        Me.Label41.Text = "Color on Hide/Show"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnHUDColorHide
        '
        Me.btnHUDColorHide.BackColor = System.Drawing.Color.Yellow
        Me.btnHUDColorHide.Location = New System.Drawing.Point(193, 383)
        Me.btnHUDColorHide.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHUDColorHide.Name = "btnHUDColorHide"
        Me.btnHUDColorHide.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColorHide.TabIndex = 99
        Me.btnHUDColorHide.UseVisualStyleBackColor = False
        '
        'chkHUD10
        '
        Me.chkHUD10.AutoSize = True
        Me.chkHUD10.Location = New System.Drawing.Point(218, 363)
        Me.chkHUD10.Name = "chkHUD10"
        Me.chkHUD10.Size = New System.Drawing.Size(51, 17)
        Me.chkHUD10.TabIndex = 96
        Me.chkHUD10.Text = "Flash"
        Me.chkHUD10.UseVisualStyleBackColor = True
        '
        'chkHUD9
        '
        Me.chkHUD9.AutoSize = True
        Me.chkHUD9.Location = New System.Drawing.Point(218, 337)
        Me.chkHUD9.Name = "chkHUD9"
        Me.chkHUD9.Size = New System.Drawing.Size(51, 17)
        Me.chkHUD9.TabIndex = 92
        Me.chkHUD9.Text = "Flash"
        Me.chkHUD9.UseVisualStyleBackColor = True
        '
        'chkHUD8
        '
        Me.chkHUD8.AutoSize = True
        Me.chkHUD8.Location = New System.Drawing.Point(218, 311)
        Me.chkHUD8.Name = "chkHUD8"
        Me.chkHUD8.Size = New System.Drawing.Size(51, 17)
        Me.chkHUD8.TabIndex = 88
        Me.chkHUD8.Text = "Flash"
        Me.chkHUD8.UseVisualStyleBackColor = True
        '
        'chkHUD7
        '
        Me.chkHUD7.AutoSize = True
        Me.chkHUD7.Location = New System.Drawing.Point(218, 285)
        Me.chkHUD7.Name = "chkHUD7"
        Me.chkHUD7.Size = New System.Drawing.Size(51, 17)
        Me.chkHUD7.TabIndex = 84
        Me.chkHUD7.Text = "Flash"
        Me.chkHUD7.UseVisualStyleBackColor = True
        '
        'chkHUD6
        '
        Me.chkHUD6.AutoSize = True
        Me.chkHUD6.Location = New System.Drawing.Point(218, 259)
        Me.chkHUD6.Name = "chkHUD6"
        Me.chkHUD6.Size = New System.Drawing.Size(51, 17)
        Me.chkHUD6.TabIndex = 80
        Me.chkHUD6.Text = "Flash"
        Me.chkHUD6.UseVisualStyleBackColor = True
        '
        'chkHUD5
        '
        Me.chkHUD5.AutoSize = True
        Me.chkHUD5.Location = New System.Drawing.Point(218, 233)
        Me.chkHUD5.Name = "chkHUD5"
        Me.chkHUD5.Size = New System.Drawing.Size(51, 17)
        Me.chkHUD5.TabIndex = 76
        Me.chkHUD5.Text = "Flash"
        Me.chkHUD5.UseVisualStyleBackColor = True
        '
        'chkHUD4
        '
        Me.chkHUD4.AutoSize = True
        Me.chkHUD4.Location = New System.Drawing.Point(218, 207)
        Me.chkHUD4.Name = "chkHUD4"
        Me.chkHUD4.Size = New System.Drawing.Size(51, 17)
        Me.chkHUD4.TabIndex = 72
        Me.chkHUD4.Text = "Flash"
        Me.chkHUD4.UseVisualStyleBackColor = True
        '
        'chkHUD3
        '
        Me.chkHUD3.AutoSize = True
        Me.chkHUD3.Location = New System.Drawing.Point(218, 181)
        Me.chkHUD3.Name = "chkHUD3"
        Me.chkHUD3.Size = New System.Drawing.Size(51, 17)
        Me.chkHUD3.TabIndex = 67
        Me.chkHUD3.Text = "Flash"
        Me.chkHUD3.UseVisualStyleBackColor = True
        '
        'chkHUD2
        '
        Me.chkHUD2.AutoSize = True
        Me.chkHUD2.Location = New System.Drawing.Point(218, 155)
        Me.chkHUD2.Name = "chkHUD2"
        Me.chkHUD2.Size = New System.Drawing.Size(51, 17)
        Me.chkHUD2.TabIndex = 63
        Me.chkHUD2.Text = "Flash"
        Me.chkHUD2.UseVisualStyleBackColor = True
        '
        'txtHUDcoords10
        '
        Me.txtHUDcoords10.Location = New System.Drawing.Point(275, 361)
        Me.txtHUDcoords10.MaxLength = 0
        Me.txtHUDcoords10.Name = "txtHUDcoords10"
        Me.txtHUDcoords10.Size = New System.Drawing.Size(166, 20)
        Me.txtHUDcoords10.TabIndex = 97
        '
        'txtHUDcoords9
        '
        Me.txtHUDcoords9.Location = New System.Drawing.Point(275, 335)
        Me.txtHUDcoords9.MaxLength = 0
        Me.txtHUDcoords9.Name = "txtHUDcoords9"
        Me.txtHUDcoords9.Size = New System.Drawing.Size(166, 20)
        Me.txtHUDcoords9.TabIndex = 93
        '
        'txtHUDcoords8
        '
        Me.txtHUDcoords8.Location = New System.Drawing.Point(275, 309)
        Me.txtHUDcoords8.MaxLength = 0
        Me.txtHUDcoords8.Name = "txtHUDcoords8"
        Me.txtHUDcoords8.Size = New System.Drawing.Size(166, 20)
        Me.txtHUDcoords8.TabIndex = 89
        '
        'txtHUDcoords7
        '
        Me.txtHUDcoords7.Location = New System.Drawing.Point(275, 283)
        Me.txtHUDcoords7.MaxLength = 0
        Me.txtHUDcoords7.Name = "txtHUDcoords7"
        Me.txtHUDcoords7.Size = New System.Drawing.Size(166, 20)
        Me.txtHUDcoords7.TabIndex = 85
        '
        'txtHUDcoords6
        '
        Me.txtHUDcoords6.Location = New System.Drawing.Point(275, 257)
        Me.txtHUDcoords6.MaxLength = 0
        Me.txtHUDcoords6.Name = "txtHUDcoords6"
        Me.txtHUDcoords6.Size = New System.Drawing.Size(166, 20)
        Me.txtHUDcoords6.TabIndex = 81
        Me.txtHUDcoords6.Text = "24.04N 8.87W 0.85a 85"
        '
        'txtHUDcoords5
        '
        Me.txtHUDcoords5.Location = New System.Drawing.Point(275, 231)
        Me.txtHUDcoords5.MaxLength = 0
        Me.txtHUDcoords5.Name = "txtHUDcoords5"
        Me.txtHUDcoords5.Size = New System.Drawing.Size(166, 20)
        Me.txtHUDcoords5.TabIndex = 77
        '
        'txtHUDcoords4
        '
        Me.txtHUDcoords4.Location = New System.Drawing.Point(275, 205)
        Me.txtHUDcoords4.MaxLength = 0
        Me.txtHUDcoords4.Name = "txtHUDcoords4"
        Me.txtHUDcoords4.Size = New System.Drawing.Size(166, 20)
        Me.txtHUDcoords4.TabIndex = 73
        '
        'txtHUDcoords3
        '
        Me.txtHUDcoords3.Location = New System.Drawing.Point(275, 179)
        Me.txtHUDcoords3.MaxLength = 0
        Me.txtHUDcoords3.Name = "txtHUDcoords3"
        Me.txtHUDcoords3.Size = New System.Drawing.Size(166, 20)
        Me.txtHUDcoords3.TabIndex = 69
        '
        'txtHUDcoords2
        '
        Me.txtHUDcoords2.Location = New System.Drawing.Point(275, 153)
        Me.txtHUDcoords2.MaxLength = 0
        Me.txtHUDcoords2.Name = "txtHUDcoords2"
        Me.txtHUDcoords2.Size = New System.Drawing.Size(166, 20)
        Me.txtHUDcoords2.TabIndex = 64
        '
        'txtHUDcoords1
        '
        Me.txtHUDcoords1.Location = New System.Drawing.Point(275, 126)
        Me.txtHUDcoords1.MaxLength = 0
        Me.txtHUDcoords1.Name = "txtHUDcoords1"
        Me.txtHUDcoords1.Size = New System.Drawing.Size(166, 20)
        Me.txtHUDcoords1.TabIndex = 60
        Me.txtHUDcoords1.Text = "aw911 24.04N 8.87W 0.85a 85"
        '
        'chkHUD1
        '
        Me.chkHUD1.AutoSize = True
        Me.chkHUD1.Location = New System.Drawing.Point(218, 129)
        Me.chkHUD1.Name = "chkHUD1"
        Me.chkHUD1.Size = New System.Drawing.Size(51, 17)
        Me.chkHUD1.TabIndex = 59
        Me.chkHUD1.Text = "Flash"
        Me.chkHUD1.UseVisualStyleBackColor = True
        '
        'btnHUDColor10
        '
        Me.btnHUDColor10.BackColor = System.Drawing.Color.Black
        Me.btnHUDColor10.Location = New System.Drawing.Point(193, 360)
        Me.btnHUDColor10.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHUDColor10.Name = "btnHUDColor10"
        Me.btnHUDColor10.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColor10.TabIndex = 95
        Me.btnHUDColor10.UseVisualStyleBackColor = False
        '
        'btnHUDColor9
        '
        Me.btnHUDColor9.BackColor = System.Drawing.Color.Yellow
        Me.btnHUDColor9.Location = New System.Drawing.Point(193, 334)
        Me.btnHUDColor9.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHUDColor9.Name = "btnHUDColor9"
        Me.btnHUDColor9.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColor9.TabIndex = 91
        Me.btnHUDColor9.UseVisualStyleBackColor = False
        '
        'btnHUDColor8
        '
        Me.btnHUDColor8.BackColor = System.Drawing.Color.Yellow
        Me.btnHUDColor8.Location = New System.Drawing.Point(193, 308)
        Me.btnHUDColor8.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHUDColor8.Name = "btnHUDColor8"
        Me.btnHUDColor8.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColor8.TabIndex = 87
        Me.btnHUDColor8.UseVisualStyleBackColor = False
        '
        'btnHUDColor7
        '
        Me.btnHUDColor7.BackColor = System.Drawing.Color.Yellow
        Me.btnHUDColor7.Location = New System.Drawing.Point(193, 282)
        Me.btnHUDColor7.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHUDColor7.Name = "btnHUDColor7"
        Me.btnHUDColor7.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColor7.TabIndex = 83
        Me.btnHUDColor7.UseVisualStyleBackColor = False
        '
        'btnHUDColor6
        '
        Me.btnHUDColor6.BackColor = System.Drawing.Color.Red
        Me.btnHUDColor6.Location = New System.Drawing.Point(193, 256)
        Me.btnHUDColor6.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHUDColor6.Name = "btnHUDColor6"
        Me.btnHUDColor6.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColor6.TabIndex = 79
        Me.btnHUDColor6.UseVisualStyleBackColor = False
        '
        'btnHUDColor5
        '
        Me.btnHUDColor5.BackColor = System.Drawing.Color.Black
        Me.btnHUDColor5.Location = New System.Drawing.Point(193, 230)
        Me.btnHUDColor5.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHUDColor5.Name = "btnHUDColor5"
        Me.btnHUDColor5.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColor5.TabIndex = 75
        Me.btnHUDColor5.UseVisualStyleBackColor = False
        '
        'btnHUDColor4
        '
        Me.btnHUDColor4.BackColor = System.Drawing.Color.Black
        Me.btnHUDColor4.Location = New System.Drawing.Point(193, 204)
        Me.btnHUDColor4.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHUDColor4.Name = "btnHUDColor4"
        Me.btnHUDColor4.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColor4.TabIndex = 71
        Me.btnHUDColor4.UseVisualStyleBackColor = False
        '
        'btnHUDColor3
        '
        Me.btnHUDColor3.BackColor = System.Drawing.Color.Black
        Me.btnHUDColor3.Location = New System.Drawing.Point(193, 178)
        Me.btnHUDColor3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHUDColor3.Name = "btnHUDColor3"
        Me.btnHUDColor3.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColor3.TabIndex = 66
        Me.btnHUDColor3.UseVisualStyleBackColor = False
        '
        'btnHUDColor2
        '
        Me.btnHUDColor2.BackColor = System.Drawing.Color.Black
        Me.btnHUDColor2.Location = New System.Drawing.Point(193, 152)
        Me.btnHUDColor2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHUDColor2.Name = "btnHUDColor2"
        Me.btnHUDColor2.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColor2.TabIndex = 62
        Me.btnHUDColor2.UseVisualStyleBackColor = False
        '
        'btnHUDColor1
        '
        Me.btnHUDColor1.BackColor = System.Drawing.Color.Maroon
        Me.btnHUDColor1.Location = New System.Drawing.Point(193, 126)
        Me.btnHUDColor1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHUDColor1.Name = "btnHUDColor1"
        Me.btnHUDColor1.Size = New System.Drawing.Size(21, 21)
        Me.btnHUDColor1.TabIndex = 58
        Me.btnHUDColor1.UseVisualStyleBackColor = False
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(16, 111)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(173, 13)
        Me.Label42.TabIndex = 68
        Me.Label42.Text = "Text to show on HUD's"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtHUD10
        '
        Me.txtHUD10.Location = New System.Drawing.Point(19, 361)
        Me.txtHUD10.MaxLength = 50
        Me.txtHUD10.Name = "txtHUD10"
        Me.txtHUD10.Size = New System.Drawing.Size(170, 20)
        Me.txtHUD10.TabIndex = 94
        '
        'txtHUD9
        '
        Me.txtHUD9.Location = New System.Drawing.Point(19, 335)
        Me.txtHUD9.MaxLength = 50
        Me.txtHUD9.Name = "txtHUD9"
        Me.txtHUD9.Size = New System.Drawing.Size(170, 20)
        Me.txtHUD9.TabIndex = 90
        Me.txtHUD9.Text = "Practice Area 3"
        '
        'txtHUD8
        '
        Me.txtHUD8.Location = New System.Drawing.Point(19, 309)
        Me.txtHUD8.MaxLength = 50
        Me.txtHUD8.Name = "txtHUD8"
        Me.txtHUD8.Size = New System.Drawing.Size(170, 20)
        Me.txtHUD8.TabIndex = 86
        Me.txtHUD8.Text = "Practice Area 2"
        '
        'txtHUD7
        '
        Me.txtHUD7.Location = New System.Drawing.Point(19, 283)
        Me.txtHUD7.MaxLength = 50
        Me.txtHUD7.Name = "txtHUD7"
        Me.txtHUD7.Size = New System.Drawing.Size(170, 20)
        Me.txtHUD7.TabIndex = 82
        Me.txtHUD7.Text = "Practice Area 1"
        '
        'txtHUD6
        '
        Me.txtHUD6.Location = New System.Drawing.Point(19, 257)
        Me.txtHUD6.MaxLength = 50
        Me.txtHUD6.Name = "txtHUD6"
        Me.txtHUD6.Size = New System.Drawing.Size(170, 20)
        Me.txtHUD6.TabIndex = 78
        Me.txtHUD6.Text = "Tour Center"
        '
        'txtHUD5
        '
        Me.txtHUD5.Location = New System.Drawing.Point(19, 231)
        Me.txtHUD5.MaxLength = 50
        Me.txtHUD5.Name = "txtHUD5"
        Me.txtHUD5.Size = New System.Drawing.Size(170, 20)
        Me.txtHUD5.TabIndex = 74
        '
        'txtHUD4
        '
        Me.txtHUD4.Location = New System.Drawing.Point(19, 205)
        Me.txtHUD4.MaxLength = 50
        Me.txtHUD4.Name = "txtHUD4"
        Me.txtHUD4.Size = New System.Drawing.Size(170, 20)
        Me.txtHUD4.TabIndex = 70
        '
        'txtHUD3
        '
        Me.txtHUD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHUD3.Location = New System.Drawing.Point(19, 179)
        Me.txtHUD3.MaxLength = 50
        Me.txtHUD3.Name = "txtHUD3"
        Me.txtHUD3.Size = New System.Drawing.Size(170, 20)
        Me.txtHUD3.TabIndex = 65
        '
        'txtHUD2
        '
        Me.txtHUD2.Location = New System.Drawing.Point(19, 153)
        Me.txtHUD2.MaxLength = 50
        Me.txtHUD2.Name = "txtHUD2"
        Me.txtHUD2.Size = New System.Drawing.Size(170, 20)
        Me.txtHUD2.TabIndex = 61
        '
        'txtHUD1
        '
        Me.txtHUD1.Location = New System.Drawing.Point(19, 127)
        Me.txtHUD1.MaxLength = 50
        Me.txtHUD1.Name = "txtHUD1"
        Me.txtHUD1.Size = New System.Drawing.Size(170, 20)
        Me.txtHUD1.TabIndex = 57
        Me.txtHUD1.Text = "Tour Center"
        '
        'chkHUDenable
        '
        Me.chkHUDenable.AutoSize = True
        Me.chkHUDenable.Location = New System.Drawing.Point(18, 19)
        Me.chkHUDenable.Name = "chkHUDenable"
        Me.chkHUDenable.Size = New System.Drawing.Size(86, 17)
        Me.chkHUDenable.TabIndex = 178
        Me.chkHUDenable.Text = "Enable HUD"
        Me.chkHUDenable.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Location = New System.Drawing.Point(801, 488)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 176
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'frmHUD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 543)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "frmHUD"
        Me.Text = "HUD"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.trkTranspHUDShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkTranspHUD10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkTranspHUD9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkTranspHUD8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkTranspHUD7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkTranspHUD6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkTranspHUD5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkTranspHUD4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkTranspHUD3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkTranspHUD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkTranspHUD1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
