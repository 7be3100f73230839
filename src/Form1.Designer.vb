Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.txtAW = New System.Windows.Forms.RichTextBox()
        Me.txtSay = New System.Windows.Forms.TextBox()
        Me.txtWhisper = New System.Windows.Forms.TextBox()
        Me.cboWhisper = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.lblUsers2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.cboTeleports = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnListUsers = New System.Windows.Forms.ToolStripSplitButton()
        Me.SortByName = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortByIP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.cboAW = New System.Windows.Forms.ToolStripComboBox()
        Me.btnMetAW = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.btnTeleport = New System.Windows.Forms.ToolStripButton()
        Me.btnEject = New System.Windows.Forms.ToolStripButton()
        Me.btnReport = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OldLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserInformationLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EjectLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewTheUsersListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartBotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KillBotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestartBotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.GlobalModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnterGlobalModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvisibleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalChatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HUDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MessagesHUDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JumpPointsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlwaysOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlertsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CitizenQueriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhoIsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TranslateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutotranslateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendOwnerTheTranslatedChatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.SendTheTranslatedChatToAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LastUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportsSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentInformationAlertsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ObjectQueriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeedAObjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeedAObjectAtLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.WorldRightsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorldUniverseAttributesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UniverseWorldsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EjectManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddWorldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeWorldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorldUniverseAttributesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.EjectManagementUniverseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TeleportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TeleportBackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TeleportToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RememberCurrentCocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TeleportHomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MakeThisHomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ManageTeleportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowTheReadmeFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateTheUserstxtFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.AWTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.lblUsers = New System.Windows.Forms.Label()
        Me.chkFreeze = New System.Windows.Forms.CheckBox()
        Me.btnInc = New System.Windows.Forms.Button()
        Me.btnDec = New System.Windows.Forms.Button()
        Me.btnRes = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnFont = New System.Windows.Forms.Button()
        Me.txtZoom = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TranslateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtFreezeAW = New System.Windows.Forms.RichTextBox()
        Me.TimerClock = New System.Windows.Forms.Timer(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.txtUserInfo = New System.Windows.Forms.RichTextBox()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.lblOnDuty = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboTalkChannel = New System.Windows.Forms.ComboBox()
        Me.chkGlobalConsole = New System.Windows.Forms.CheckBox()
        Me.chkGlobalName = New System.Windows.Forms.CheckBox()
        Me.chkGlobalBold = New System.Windows.Forms.CheckBox()
        Me.btnGlobalColor = New System.Windows.Forms.Button()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.TimerBlink = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.lblWorlds = New System.Windows.Forms.Label()
        Me.TimerOnDuty = New System.Windows.Forms.Timer(Me.components)
        Me.chkGlobalItalic = New System.Windows.Forms.CheckBox()
        Me.chkGlobalTab = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAW
        '
        Me.txtAW.AcceptsTab = True
        Me.txtAW.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAW.BackColor = System.Drawing.Color.White
        Me.txtAW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAW.HideSelection = False
        Me.txtAW.Location = New System.Drawing.Point(12, 69)
        Me.txtAW.MaxLength = 0
        Me.txtAW.Name = "txtAW"
        Me.txtAW.ReadOnly = True
        Me.txtAW.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtAW.Size = New System.Drawing.Size(632, 269)
        Me.txtAW.TabIndex = 1
        Me.txtAW.TabStop = False
        Me.txtAW.Text = ""
        '
        'txtSay
        '
        Me.txtSay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSay.Location = New System.Drawing.Point(202, 344)
        Me.txtSay.MaxLength = 255
        Me.txtSay.Name = "txtSay"
        Me.txtSay.Size = New System.Drawing.Size(425, 20)
        Me.txtSay.TabIndex = 2
        '
        'txtWhisper
        '
        Me.txtWhisper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWhisper.Enabled = False
        Me.txtWhisper.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWhisper.Location = New System.Drawing.Point(202, 370)
        Me.txtWhisper.MaxLength = 255
        Me.txtWhisper.Name = "txtWhisper"
        Me.txtWhisper.Size = New System.Drawing.Size(388, 20)
        Me.txtWhisper.TabIndex = 3
        '
        'cboWhisper
        '
        Me.cboWhisper.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboWhisper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWhisper.Enabled = False
        Me.cboWhisper.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWhisper.FormattingEnabled = True
        Me.cboWhisper.Location = New System.Drawing.Point(82, 369)
        Me.cboWhisper.Name = "cboWhisper"
        Me.cboWhisper.Size = New System.Drawing.Size(114, 22)
        Me.cboWhisper.Sorted = True
        Me.cboWhisper.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(12, 370)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Whisper to:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblUsers2, Me.ToolStripButton1, Me.cboTeleports, Me.ToolStripLabel1, Me.ToolStripSeparator1, Me.btnListUsers, Me.ToolStripLabel3, Me.cboAW, Me.btnMetAW, Me.ToolStripLabel2, Me.btnTeleport, Me.btnEject, Me.btnReport})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(656, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'lblUsers2
        '
        Me.lblUsers2.AutoSize = False
        Me.lblUsers2.Name = "lblUsers2"
        Me.lblUsers2.Size = New System.Drawing.Size(130, 22)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.ARW02LT
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.ToolTipText = "Teleport Back"
        '
        'cboTeleports
        '
        Me.cboTeleports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeleports.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTeleports.Items.AddRange(New Object() {"Teleport to:"})
        Me.cboTeleports.MaxDropDownItems = 25
        Me.cboTeleports.Name = "cboTeleports"
        Me.cboTeleports.Size = New System.Drawing.Size(150, 25)
        Me.cboTeleports.Sorted = True
        Me.cboTeleports.ToolTipText = "Teleports"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.Enabled = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(51, 22)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnListUsers
        '
        Me.btnListUsers.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnListUsers.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SortByName, Me.SortByIP})
        Me.btnListUsers.Image = My.Resources.Resources.W95MBX04
        Me.btnListUsers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnListUsers.Name = "btnListUsers"
        Me.btnListUsers.Size = New System.Drawing.Size(32, 22)
        Me.btnListUsers.Text = "List users and IP's"
        '
        'SortByName
        '
        Me.SortByName.Checked = True
        Me.SortByName.CheckOnClick = True
        Me.SortByName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SortByName.Name = "SortByName"
        Me.SortByName.Size = New System.Drawing.Size(144, 22)
        Me.SortByName.Text = "Sort by name"
        '
        'SortByIP
        '
        Me.SortByIP.CheckOnClick = True
        Me.SortByIP.Name = "SortByIP"
        Me.SortByIP.Size = New System.Drawing.Size(144, 22)
        Me.SortByIP.Text = "Sort by IP"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.AutoSize = False
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(10, 22)
        '
        'cboAW
        '
        Me.cboAW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAW.MaxDropDownItems = 25
        Me.cboAW.Name = "cboAW"
        Me.cboAW.Size = New System.Drawing.Size(121, 25)
        Me.cboAW.Sorted = True
        Me.cboAW.ToolTipText = "Users near the bot"
        '
        'btnMetAW
        '
        Me.btnMetAW.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMetAW.Image = My.Resources.Resources.EYE
        Me.btnMetAW.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMetAW.Name = "btnMetAW"
        Me.btnMetAW.Size = New System.Drawing.Size(23, 22)
        Me.btnMetAW.Text = "Have we met?"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.AutoSize = False
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(23, 22)
        '
        'btnTeleport
        '
        Me.btnTeleport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTeleport.Image = My.Resources.Resources.Lightning
        Me.btnTeleport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTeleport.Name = "btnTeleport"
        Me.btnTeleport.Size = New System.Drawing.Size(23, 22)
        Me.btnTeleport.Text = "ToolStripButton2"
        Me.btnTeleport.ToolTipText = "Teleport user (A new window will open first with the options)"
        '
        'btnEject
        '
        Me.btnEject.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEject.Image = CType(resources.GetObject("btnEject.Image"), System.Drawing.Image)
        Me.btnEject.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEject.Name = "btnEject"
        Me.btnEject.Size = New System.Drawing.Size(23, 22)
        Me.btnEject.Text = "Eject user "
        Me.btnEject.ToolTipText = "Eject user (A new window will open first with the options)"
        '
        'btnReport
        '
        Me.btnReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnReport.Image = CType(resources.GetObject("btnReport.Image"), System.Drawing.Image)
        Me.btnReport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(23, 22)
        Me.btnReport.Text = "ToolStripButton2"
        Me.btnReport.ToolTipText = "Eject Report (For Peacekeepers only)"
        Me.btnReport.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.BotToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.AdminToolsToolStripMenuItem, Me.TeleportsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(656, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewLogsToolStripMenuItem, Me.ViewTheUsersListToolStripMenuItem, Me.ToolStripMenuItem2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ViewLogsToolStripMenuItem
        '
        Me.ViewLogsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentLogToolStripMenuItem, Me.OldLogsToolStripMenuItem, Me.UserInformationLogToolStripMenuItem, Me.EjectLogToolStripMenuItem})
        Me.ViewLogsToolStripMenuItem.Name = "ViewLogsToolStripMenuItem"
        Me.ViewLogsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ViewLogsToolStripMenuItem.Text = "&View logs"
        '
        'CurrentLogToolStripMenuItem
        '
        Me.CurrentLogToolStripMenuItem.Name = "CurrentLogToolStripMenuItem"
        Me.CurrentLogToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CurrentLogToolStripMenuItem.Text = "&Current log"
        '
        'OldLogsToolStripMenuItem
        '
        Me.OldLogsToolStripMenuItem.Name = "OldLogsToolStripMenuItem"
        Me.OldLogsToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.OldLogsToolStripMenuItem.Text = "&Older logs"
        '
        'UserInformationLogToolStripMenuItem
        '
        Me.UserInformationLogToolStripMenuItem.Name = "UserInformationLogToolStripMenuItem"
        Me.UserInformationLogToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.UserInformationLogToolStripMenuItem.Text = "Current &User information log"
        '
        'EjectLogToolStripMenuItem
        '
        Me.EjectLogToolStripMenuItem.Name = "EjectLogToolStripMenuItem"
        Me.EjectLogToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.EjectLogToolStripMenuItem.Text = "Eject log"
        '
        'ViewTheUsersListToolStripMenuItem
        '
        Me.ViewTheUsersListToolStripMenuItem.Name = "ViewTheUsersListToolStripMenuItem"
        Me.ViewTheUsersListToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ViewTheUsersListToolStripMenuItem.Text = "View the Users list"
        Me.ViewTheUsersListToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(165, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'BotToolStripMenuItem
        '
        Me.BotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartBotToolStripMenuItem, Me.KillBotToolStripMenuItem, Me.RestartBotToolStripMenuItem, Me.ToolStripMenuItem6, Me.GlobalModeToolStripMenuItem})
        Me.BotToolStripMenuItem.Name = "BotToolStripMenuItem"
        Me.BotToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.BotToolStripMenuItem.Text = "&Bot"
        '
        'StartBotToolStripMenuItem
        '
        Me.StartBotToolStripMenuItem.Name = "StartBotToolStripMenuItem"
        Me.StartBotToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.StartBotToolStripMenuItem.Text = "&Start Bot"
        '
        'KillBotToolStripMenuItem
        '
        Me.KillBotToolStripMenuItem.Name = "KillBotToolStripMenuItem"
        Me.KillBotToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.KillBotToolStripMenuItem.Text = "&Kill Bot"
        '
        'RestartBotToolStripMenuItem
        '
        Me.RestartBotToolStripMenuItem.Name = "RestartBotToolStripMenuItem"
        Me.RestartBotToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.RestartBotToolStripMenuItem.Text = "&Restart Bot"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(139, 6)
        '
        'GlobalModeToolStripMenuItem
        '
        Me.GlobalModeToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GlobalModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnterGlobalModeToolStripMenuItem, Me.InvisibleToolStripMenuItem})
        Me.GlobalModeToolStripMenuItem.Name = "GlobalModeToolStripMenuItem"
        Me.GlobalModeToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.GlobalModeToolStripMenuItem.Text = "&Global Mode"
        Me.GlobalModeToolStripMenuItem.ToolTipText = "(Where avaliable)"
        '
        'EnterGlobalModeToolStripMenuItem
        '
        Me.EnterGlobalModeToolStripMenuItem.CheckOnClick = True
        Me.EnterGlobalModeToolStripMenuItem.Name = "EnterGlobalModeToolStripMenuItem"
        Me.EnterGlobalModeToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.EnterGlobalModeToolStripMenuItem.Text = "&Enter Global Mode"
        '
        'InvisibleToolStripMenuItem
        '
        Me.InvisibleToolStripMenuItem.CheckOnClick = True
        Me.InvisibleToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.InvisibleToolStripMenuItem.Name = "InvisibleToolStripMenuItem"
        Me.InvisibleToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.InvisibleToolStripMenuItem.Text = "&Invisible"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.GlobalChatToolStripMenuItem, Me.HUDToolStripMenuItem, Me.MessagesHUDToolStripMenuItem, Me.JumpPointsToolStripMenuItem, Me.ToolStripMenuItem8, Me.AlwaysOnTopToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        '
        'GlobalChatToolStripMenuItem
        '
        Me.GlobalChatToolStripMenuItem.Name = "GlobalChatToolStripMenuItem"
        Me.GlobalChatToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.GlobalChatToolStripMenuItem.Text = "&Global Chat"
        '
        'HUDToolStripMenuItem
        '
        Me.HUDToolStripMenuItem.Name = "HUDToolStripMenuItem"
        Me.HUDToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.HUDToolStripMenuItem.Text = "&Messages"
        '
        'MessagesHUDToolStripMenuItem
        '
        Me.MessagesHUDToolStripMenuItem.Name = "MessagesHUDToolStripMenuItem"
        Me.MessagesHUDToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.MessagesHUDToolStripMenuItem.Text = "&HUD"
        '
        'JumpPointsToolStripMenuItem
        '
        Me.JumpPointsToolStripMenuItem.Name = "JumpPointsToolStripMenuItem"
        Me.JumpPointsToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.JumpPointsToolStripMenuItem.Text = "&Jump Points"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(146, 6)
        '
        'AlwaysOnTopToolStripMenuItem
        '
        Me.AlwaysOnTopToolStripMenuItem.Name = "AlwaysOnTopToolStripMenuItem"
        Me.AlwaysOnTopToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.AlwaysOnTopToolStripMenuItem.Text = "&Always on top"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatabaseToolStripMenuItem, Me.AlertsToolStripMenuItem, Me.CitizenQueriesToolStripMenuItem, Me.WhoIsToolStripMenuItem, Me.TranslateToolStripMenuItem1, Me.AutotranslateToolStripMenuItem, Me.ToolStripMenuItem11, Me.LastUserToolStripMenuItem, Me.ToolStripMenuItem4, Me.ReportsSummaryToolStripMenuItem, Me.CurrentInformationAlertsToolStripMenuItem, Me.ToolStripMenuItem12, Me.ObjectQueriesToolStripMenuItem, Me.SeedAObjectToolStripMenuItem, Me.ToolStripMenuItem5, Me.WorldRightsToolStripMenuItem, Me.WorldUniverseAttributesToolStripMenuItem, Me.UniverseWorldsToolStripMenuItem, Me.EjectManagementToolStripMenuItem, Me.ToolStripMenuItem7, Me.ConferenceToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ToolsToolStripMenuItem.Text = "T&ools"
        '
        'DatabaseToolStripMenuItem
        '
        Me.DatabaseToolStripMenuItem.Name = "DatabaseToolStripMenuItem"
        Me.DatabaseToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.DatabaseToolStripMenuItem.Text = "&Database"
        '
        'AlertsToolStripMenuItem
        '
        Me.AlertsToolStripMenuItem.Name = "AlertsToolStripMenuItem"
        Me.AlertsToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.AlertsToolStripMenuItem.Text = "&Alerts"
        '
        'CitizenQueriesToolStripMenuItem
        '
        Me.CitizenQueriesToolStripMenuItem.Name = "CitizenQueriesToolStripMenuItem"
        Me.CitizenQueriesToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.CitizenQueriesToolStripMenuItem.Text = "&Citizen Queries"
        '
        'WhoIsToolStripMenuItem
        '
        Me.WhoIsToolStripMenuItem.Name = "WhoIsToolStripMenuItem"
        Me.WhoIsToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.WhoIsToolStripMenuItem.Text = "Who&Is"
        '
        'TranslateToolStripMenuItem1
        '
        Me.TranslateToolStripMenuItem1.Name = "TranslateToolStripMenuItem1"
        Me.TranslateToolStripMenuItem1.Size = New System.Drawing.Size(235, 22)
        Me.TranslateToolStripMenuItem1.Text = "&Translate"
        '
        'AutotranslateToolStripMenuItem
        '
        Me.AutotranslateToolStripMenuItem.CheckOnClick = True
        Me.AutotranslateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendOwnerTheTranslatedChatToolStripMenuItem, Me.ToolStripMenuItem10, Me.SendTheTranslatedChatToAllToolStripMenuItem})
        Me.AutotranslateToolStripMenuItem.Name = "AutotranslateToolStripMenuItem"
        Me.AutotranslateToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.AutotranslateToolStripMenuItem.Text = "Auto-translate chat"
        Me.AutotranslateToolStripMenuItem.ToolTipText = "This translates all chat that is different from the language you have chosen in t" & _
            "he Settings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note that this use" & _
            "s alot of the allowed characters/month (2 000 000)"
        '
        'SendOwnerTheTranslatedChatToolStripMenuItem
        '
        Me.SendOwnerTheTranslatedChatToolStripMenuItem.CheckOnClick = True
        Me.SendOwnerTheTranslatedChatToolStripMenuItem.Name = "SendOwnerTheTranslatedChatToolStripMenuItem"
        Me.SendOwnerTheTranslatedChatToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.SendOwnerTheTranslatedChatToolStripMenuItem.Text = "Send the translated chat to bot owner"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(269, 6)
        '
        'SendTheTranslatedChatToAllToolStripMenuItem
        '
        Me.SendTheTranslatedChatToAllToolStripMenuItem.CheckOnClick = True
        Me.SendTheTranslatedChatToAllToolStripMenuItem.Name = "SendTheTranslatedChatToAllToolStripMenuItem"
        Me.SendTheTranslatedChatToAllToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.SendTheTranslatedChatToAllToolStripMenuItem.Text = "Send the translated chat to all"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(235, 22)
        Me.ToolStripMenuItem11.Text = "Reader"
        '
        'LastUserToolStripMenuItem
        '
        Me.LastUserToolStripMenuItem.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.LastUserToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LastUserToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LastUserToolStripMenuItem.Name = "LastUserToolStripMenuItem"
        Me.LastUserToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.LastUserToolStripMenuItem.Text = "LastUser"
        Me.LastUserToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(232, 6)
        '
        'ReportsSummaryToolStripMenuItem
        '
        Me.ReportsSummaryToolStripMenuItem.Enabled = False
        Me.ReportsSummaryToolStripMenuItem.Name = "ReportsSummaryToolStripMenuItem"
        Me.ReportsSummaryToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.ReportsSummaryToolStripMenuItem.Text = "PK: Reports Summary"
        Me.ReportsSummaryToolStripMenuItem.Visible = False
        '
        'CurrentInformationAlertsToolStripMenuItem
        '
        Me.CurrentInformationAlertsToolStripMenuItem.Name = "CurrentInformationAlertsToolStripMenuItem"
        Me.CurrentInformationAlertsToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.CurrentInformationAlertsToolStripMenuItem.Text = "PK: Current &Information/Alerts"
        Me.CurrentInformationAlertsToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(232, 6)
        Me.ToolStripMenuItem12.Visible = False
        '
        'ObjectQueriesToolStripMenuItem
        '
        Me.ObjectQueriesToolStripMenuItem.Name = "ObjectQueriesToolStripMenuItem"
        Me.ObjectQueriesToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.ObjectQueriesToolStripMenuItem.Text = "Object &Queries / Propdump"
        '
        'SeedAObjectToolStripMenuItem
        '
        Me.SeedAObjectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeedToolStripMenuItem, Me.SeedAObjectAtLocationToolStripMenuItem})
        Me.SeedAObjectToolStripMenuItem.Name = "SeedAObjectToolStripMenuItem"
        Me.SeedAObjectToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.SeedAObjectToolStripMenuItem.Text = "&Seed"
        '
        'SeedToolStripMenuItem
        '
        Me.SeedToolStripMenuItem.Name = "SeedToolStripMenuItem"
        Me.SeedToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.SeedToolStripMenuItem.Text = "Seed a object at bot location"
        '
        'SeedAObjectAtLocationToolStripMenuItem
        '
        Me.SeedAObjectAtLocationToolStripMenuItem.Name = "SeedAObjectAtLocationToolStripMenuItem"
        Me.SeedAObjectAtLocationToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.SeedAObjectAtLocationToolStripMenuItem.Text = "Seed a object at location:"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(232, 6)
        '
        'WorldRightsToolStripMenuItem
        '
        Me.WorldRightsToolStripMenuItem.Name = "WorldRightsToolStripMenuItem"
        Me.WorldRightsToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.WorldRightsToolStripMenuItem.Text = "&World Rights"
        '
        'WorldUniverseAttributesToolStripMenuItem
        '
        Me.WorldUniverseAttributesToolStripMenuItem.Name = "WorldUniverseAttributesToolStripMenuItem"
        Me.WorldUniverseAttributesToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.WorldUniverseAttributesToolStripMenuItem.Text = "World/&Universe Attributes"
        '
        'UniverseWorldsToolStripMenuItem
        '
        Me.UniverseWorldsToolStripMenuItem.Name = "UniverseWorldsToolStripMenuItem"
        Me.UniverseWorldsToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.UniverseWorldsToolStripMenuItem.Text = "Universe Worlds"
        Me.UniverseWorldsToolStripMenuItem.Visible = False
        '
        'EjectManagementToolStripMenuItem
        '
        Me.EjectManagementToolStripMenuItem.Name = "EjectManagementToolStripMenuItem"
        Me.EjectManagementToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.EjectManagementToolStripMenuItem.Text = "&Eject Management"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(232, 6)
        '
        'ConferenceToolStripMenuItem
        '
        Me.ConferenceToolStripMenuItem.Name = "ConferenceToolStripMenuItem"
        Me.ConferenceToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.ConferenceToolStripMenuItem.Text = "Con&ference"
        '
        'AdminToolsToolStripMenuItem
        '
        Me.AdminToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddWorldToolStripMenuItem, Me.ChangeWorldToolStripMenuItem, Me.WorldUniverseAttributesToolStripMenuItem1, Me.ToolStripMenuItem9, Me.EjectManagementUniverseToolStripMenuItem})
        Me.AdminToolsToolStripMenuItem.Name = "AdminToolsToolStripMenuItem"
        Me.AdminToolsToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.AdminToolsToolStripMenuItem.Text = "&Admin Tools"
        '
        'AddWorldToolStripMenuItem
        '
        Me.AddWorldToolStripMenuItem.Name = "AddWorldToolStripMenuItem"
        Me.AddWorldToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.AddWorldToolStripMenuItem.Text = "Add World"
        '
        'ChangeWorldToolStripMenuItem
        '
        Me.ChangeWorldToolStripMenuItem.Name = "ChangeWorldToolStripMenuItem"
        Me.ChangeWorldToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.ChangeWorldToolStripMenuItem.Text = "Change World"
        '
        'WorldUniverseAttributesToolStripMenuItem1
        '
        Me.WorldUniverseAttributesToolStripMenuItem1.Name = "WorldUniverseAttributesToolStripMenuItem1"
        Me.WorldUniverseAttributesToolStripMenuItem1.Size = New System.Drawing.Size(221, 22)
        Me.WorldUniverseAttributesToolStripMenuItem1.Text = "&Universe/World Attributes"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(218, 6)
        '
        'EjectManagementUniverseToolStripMenuItem
        '
        Me.EjectManagementUniverseToolStripMenuItem.Name = "EjectManagementUniverseToolStripMenuItem"
        Me.EjectManagementUniverseToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.EjectManagementUniverseToolStripMenuItem.Text = "Eject Management Universe"
        '
        'TeleportsToolStripMenuItem
        '
        Me.TeleportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TeleportBackToolStripMenuItem, Me.TeleportToToolStripMenuItem, Me.RememberCurrentCocationToolStripMenuItem, Me.TeleportHomeToolStripMenuItem, Me.MakeThisHomeToolStripMenuItem, Me.ToolStripMenuItem3, Me.ManageTeleportsToolStripMenuItem})
        Me.TeleportsToolStripMenuItem.Name = "TeleportsToolStripMenuItem"
        Me.TeleportsToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.TeleportsToolStripMenuItem.Text = "&Teleports"
        '
        'TeleportBackToolStripMenuItem
        '
        Me.TeleportBackToolStripMenuItem.Name = "TeleportBackToolStripMenuItem"
        Me.TeleportBackToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.TeleportBackToolStripMenuItem.Text = "Teleport &Back"
        '
        'TeleportToToolStripMenuItem
        '
        Me.TeleportToToolStripMenuItem.Name = "TeleportToToolStripMenuItem"
        Me.TeleportToToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.TeleportToToolStripMenuItem.Text = "&Teleport to"
        '
        'RememberCurrentCocationToolStripMenuItem
        '
        Me.RememberCurrentCocationToolStripMenuItem.Name = "RememberCurrentCocationToolStripMenuItem"
        Me.RememberCurrentCocationToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.RememberCurrentCocationToolStripMenuItem.Text = "Remember current &location"
        '
        'TeleportHomeToolStripMenuItem
        '
        Me.TeleportHomeToolStripMenuItem.Name = "TeleportHomeToolStripMenuItem"
        Me.TeleportHomeToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.TeleportHomeToolStripMenuItem.Text = "Teleport &Home"
        '
        'MakeThisHomeToolStripMenuItem
        '
        Me.MakeThisHomeToolStripMenuItem.Name = "MakeThisHomeToolStripMenuItem"
        Me.MakeThisHomeToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.MakeThisHomeToolStripMenuItem.Text = "&Make this My Home"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(216, 6)
        '
        'ManageTeleportsToolStripMenuItem
        '
        Me.ManageTeleportsToolStripMenuItem.Name = "ManageTeleportsToolStripMenuItem"
        Me.ManageTeleportsToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ManageTeleportsToolStripMenuItem.Text = "Mana&ge Teleports"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowTheReadmeFileToolStripMenuItem, Me.SearchForUpdatesToolStripMenuItem, Me.UpdateTheUserstxtFileToolStripMenuItem, Me.ToolStripMenuItem1, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ShowTheReadmeFileToolStripMenuItem
        '
        Me.ShowTheReadmeFileToolStripMenuItem.Name = "ShowTheReadmeFileToolStripMenuItem"
        Me.ShowTheReadmeFileToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ShowTheReadmeFileToolStripMenuItem.Text = "Show the &Readme file"
        '
        'SearchForUpdatesToolStripMenuItem
        '
        Me.SearchForUpdatesToolStripMenuItem.Name = "SearchForUpdatesToolStripMenuItem"
        Me.SearchForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.SearchForUpdatesToolStripMenuItem.Text = "&Search for updates"
        '
        'UpdateTheUserstxtFileToolStripMenuItem
        '
        Me.UpdateTheUserstxtFileToolStripMenuItem.Name = "UpdateTheUserstxtFileToolStripMenuItem"
        Me.UpdateTheUserstxtFileToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.UpdateTheUserstxtFileToolStripMenuItem.Text = "Update the Users.txt file"
        Me.UpdateTheUserstxtFileToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(196, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AboutToolStripMenuItem.Text = "&About JABB_Lite"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 409)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(656, 22)
        Me.StatusStrip1.TabIndex = 12
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(320, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(320, 17)
        Me.ToolStripStatusLabel2.Spring = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'AWTimer
        '
        Me.AWTimer.Interval = 50
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 50
        '
        'Timer3
        '
        Me.Timer3.Interval = 1500
        '
        'lblUsers
        '
        Me.lblUsers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUsers.Location = New System.Drawing.Point(238, 49)
        Me.lblUsers.Name = "lblUsers"
        Me.lblUsers.Size = New System.Drawing.Size(217, 17)
        Me.lblUsers.TabIndex = 14
        Me.lblUsers.Text = "No users near the bot"
        Me.lblUsers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkFreeze
        '
        Me.chkFreeze.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFreeze.AutoSize = True
        Me.chkFreeze.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFreeze.Location = New System.Drawing.Point(542, 52)
        Me.chkFreeze.Name = "chkFreeze"
        Me.chkFreeze.Size = New System.Drawing.Size(85, 17)
        Me.chkFreeze.TabIndex = 15
        Me.chkFreeze.Text = "Freeze scroll"
        Me.chkFreeze.UseVisualStyleBackColor = True
        '
        'btnInc
        '
        Me.btnInc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInc.Location = New System.Drawing.Point(12, 52)
        Me.btnInc.Margin = New System.Windows.Forms.Padding(3, 3, 1, 1)
        Me.btnInc.Name = "btnInc"
        Me.btnInc.Size = New System.Drawing.Size(17, 17)
        Me.btnInc.TabIndex = 16
        Me.btnInc.Text = "+"
        Me.btnInc.UseVisualStyleBackColor = True
        '
        'btnDec
        '
        Me.btnDec.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDec.Location = New System.Drawing.Point(31, 52)
        Me.btnDec.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.btnDec.Name = "btnDec"
        Me.btnDec.Size = New System.Drawing.Size(17, 17)
        Me.btnDec.TabIndex = 17
        Me.btnDec.Text = "-"
        Me.btnDec.UseVisualStyleBackColor = True
        '
        'btnRes
        '
        Me.btnRes.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRes.Location = New System.Drawing.Point(50, 52)
        Me.btnRes.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.btnRes.Name = "btnRes"
        Me.btnRes.Size = New System.Drawing.Size(17, 17)
        Me.btnRes.TabIndex = 18
        Me.btnRes.Text = "o"
        Me.btnRes.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'btnFont
        '
        Me.btnFont.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFont.Location = New System.Drawing.Point(69, 52)
        Me.btnFont.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(17, 17)
        Me.btnFont.TabIndex = 41
        Me.btnFont.Text = "F"
        Me.ToolTip1.SetToolTip(Me.btnFont, "Change font of the text")
        Me.btnFont.UseVisualStyleBackColor = True
        Me.btnFont.Visible = False
        '
        'txtZoom
        '
        Me.txtZoom.Location = New System.Drawing.Point(132, 52)
        Me.txtZoom.Name = "txtZoom"
        Me.txtZoom.Size = New System.Drawing.Size(100, 20)
        Me.txtZoom.TabIndex = 20
        Me.txtZoom.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.TranslateToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 70)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'TranslateToolStripMenuItem
        '
        Me.TranslateToolStripMenuItem.Name = "TranslateToolStripMenuItem"
        Me.TranslateToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TranslateToolStripMenuItem.Text = "&Translate"
        '
        'txtFreezeAW
        '
        Me.txtFreezeAW.AcceptsTab = True
        Me.txtFreezeAW.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFreezeAW.BackColor = System.Drawing.Color.White
        Me.txtFreezeAW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFreezeAW.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFreezeAW.HideSelection = False
        Me.txtFreezeAW.Location = New System.Drawing.Point(12, 69)
        Me.txtFreezeAW.MaxLength = 0
        Me.txtFreezeAW.Name = "txtFreezeAW"
        Me.txtFreezeAW.ReadOnly = True
        Me.txtFreezeAW.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtFreezeAW.Size = New System.Drawing.Size(632, 269)
        Me.txtFreezeAW.TabIndex = 23
        Me.txtFreezeAW.TabStop = False
        Me.txtFreezeAW.Text = ""
        Me.txtFreezeAW.Visible = False
        '
        'TimerClock
        '
        Me.TimerClock.Interval = 1000
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(443, 75)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(164, 200)
        Me.WebBrowser1.TabIndex = 24
        Me.WebBrowser1.Visible = False
        '
        'txtUserInfo
        '
        Me.txtUserInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserInfo.Location = New System.Drawing.Point(65, 80)
        Me.txtUserInfo.Name = "txtUserInfo"
        Me.txtUserInfo.Size = New System.Drawing.Size(490, 235)
        Me.txtUserInfo.TabIndex = 25
        Me.txtUserInfo.Text = ""
        Me.txtUserInfo.Visible = False
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(239, 115)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(164, 200)
        Me.WebBrowser2.TabIndex = 27
        Me.WebBrowser2.Visible = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "JABB_Lite Alert Notification"
        Me.NotifyIcon1.Visible = True
        '
        'lblOnDuty
        '
        Me.lblOnDuty.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOnDuty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOnDuty.Location = New System.Drawing.Point(12, 394)
        Me.lblOnDuty.Name = "lblOnDuty"
        Me.lblOnDuty.Size = New System.Drawing.Size(615, 15)
        Me.lblOnDuty.TabIndex = 28
        Me.lblOnDuty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(0, 344)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 20)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Talk Channel:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboTalkChannel
        '
        Me.cboTalkChannel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboTalkChannel.BackColor = System.Drawing.SystemColors.Control
        Me.cboTalkChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTalkChannel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTalkChannel.FormattingEnabled = True
        Me.cboTalkChannel.Location = New System.Drawing.Point(82, 342)
        Me.cboTalkChannel.Name = "cboTalkChannel"
        Me.cboTalkChannel.Size = New System.Drawing.Size(114, 22)
        Me.cboTalkChannel.TabIndex = 32
        '
        'chkGlobalConsole
        '
        Me.chkGlobalConsole.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkGlobalConsole.AutoSize = True
        Me.chkGlobalConsole.Location = New System.Drawing.Point(111, 320)
        Me.chkGlobalConsole.Name = "chkGlobalConsole"
        Me.chkGlobalConsole.Size = New System.Drawing.Size(109, 17)
        Me.chkGlobalConsole.TabIndex = 36
        Me.chkGlobalConsole.Text = "Console message"
        Me.chkGlobalConsole.UseVisualStyleBackColor = True
        Me.chkGlobalConsole.Visible = False
        '
        'chkGlobalName
        '
        Me.chkGlobalName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkGlobalName.AutoSize = True
        Me.chkGlobalName.Location = New System.Drawing.Point(373, 320)
        Me.chkGlobalName.Name = "chkGlobalName"
        Me.chkGlobalName.Size = New System.Drawing.Size(100, 17)
        Me.chkGlobalName.TabIndex = 37
        Me.chkGlobalName.Text = "Show bot name"
        Me.chkGlobalName.UseVisualStyleBackColor = True
        Me.chkGlobalName.Visible = False
        '
        'chkGlobalBold
        '
        Me.chkGlobalBold.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkGlobalBold.AutoSize = True
        Me.chkGlobalBold.Location = New System.Drawing.Point(226, 320)
        Me.chkGlobalBold.Name = "chkGlobalBold"
        Me.chkGlobalBold.Size = New System.Drawing.Size(67, 17)
        Me.chkGlobalBold.TabIndex = 38
        Me.chkGlobalBold.Text = "Bold text"
        Me.chkGlobalBold.UseVisualStyleBackColor = True
        Me.chkGlobalBold.Visible = False
        '
        'btnGlobalColor
        '
        Me.btnGlobalColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGlobalColor.BackColor = System.Drawing.Color.Black
        Me.btnGlobalColor.Location = New System.Drawing.Point(82, 316)
        Me.btnGlobalColor.Name = "btnGlobalColor"
        Me.btnGlobalColor.Size = New System.Drawing.Size(20, 20)
        Me.btnGlobalColor.TabIndex = 39
        Me.btnGlobalColor.UseVisualStyleBackColor = False
        Me.btnGlobalColor.Visible = False
        '
        'TimerBlink
        '
        Me.TimerBlink.Interval = 500
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 30000
        '
        'lblWorlds
        '
        Me.lblWorlds.Location = New System.Drawing.Point(98, 49)
        Me.lblWorlds.Name = "lblWorlds"
        Me.lblWorlds.Size = New System.Drawing.Size(134, 17)
        Me.lblWorlds.TabIndex = 42
        Me.lblWorlds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TimerOnDuty
        '
        Me.TimerOnDuty.Interval = 10000
        '
        'chkGlobalItalic
        '
        Me.chkGlobalItalic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkGlobalItalic.AutoSize = True
        Me.chkGlobalItalic.Location = New System.Drawing.Point(299, 319)
        Me.chkGlobalItalic.Name = "chkGlobalItalic"
        Me.chkGlobalItalic.Size = New System.Drawing.Size(68, 17)
        Me.chkGlobalItalic.TabIndex = 43
        Me.chkGlobalItalic.Text = "Italic text"
        Me.chkGlobalItalic.UseVisualStyleBackColor = True
        Me.chkGlobalItalic.Visible = False
        '
        'chkGlobalTab
        '
        Me.chkGlobalTab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkGlobalTab.AutoSize = True
        Me.chkGlobalTab.Location = New System.Drawing.Point(479, 319)
        Me.chkGlobalTab.Name = "chkGlobalTab"
        Me.chkGlobalTab.Size = New System.Drawing.Size(106, 17)
        Me.chkGlobalTab.TabIndex = 44
        Me.chkGlobalTab.Text = "Add Tab anyway"
        Me.chkGlobalTab.UseVisualStyleBackColor = True
        Me.chkGlobalTab.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(656, 431)
        Me.Controls.Add(Me.chkGlobalTab)
        Me.Controls.Add(Me.chkGlobalItalic)
        Me.Controls.Add(Me.lblWorlds)
        Me.Controls.Add(Me.btnFont)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnGlobalColor)
        Me.Controls.Add(Me.cboTalkChannel)
        Me.Controls.Add(Me.chkGlobalConsole)
        Me.Controls.Add(Me.chkGlobalBold)
        Me.Controls.Add(Me.lblOnDuty)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.chkGlobalName)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.txtZoom)
        Me.Controls.Add(Me.txtUserInfo)
        Me.Controls.Add(Me.btnRes)
        Me.Controls.Add(Me.btnDec)
        Me.Controls.Add(Me.btnInc)
        Me.Controls.Add(Me.chkFreeze)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.txtWhisper)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboWhisper)
        Me.Controls.Add(Me.txtSay)
        Me.Controls.Add(Me.txtFreezeAW)
        Me.Controls.Add(Me.txtAW)
        Me.Controls.Add(Me.lblUsers)
        Me.MinimumSize = New System.Drawing.Size(672, 470)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "JABB"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
