' Main form lifecycle and greeting logic. Load restores window geometry, zoom, sort order and menu
' state from the XML settings store. FormClosing asks for confirmation, then SaveSettingsLogout
' writes those values back and HUD elements are destroyed; FormClosed then runs IPSort, removes
' the tray icon and exits the application. CheckCTRights toggles controls from greeterAW's
' capability attributes and the current user number. GreetUserOnEntry sends the configured
' greeting to a new arrival. The HUD create callback rebuilds a HUD element whose creation failed.
' All these members share greeterAW and module-level flags such as bol_InGlobal, HUD_ID and
' HUDPictures.
Imports System.IO
Imports Ionic.Zip
Imports System.Runtime.InteropServices
Imports System.Web
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Linq
Imports System.Xml.Linq
Imports System.Media
Imports System.ComponentModel
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports JABB_Lite.JABBServices


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Speech As New System.Speech.Synthesis.SpeechSynthesizer
    Public worlds As New ArrayList
    Public IPArray As New ArrayList
    Public UsersArr As New ArrayList
    Public users_aw As New ArrayList
    Public users_chat As New ArrayList
    Dim arr_IP As New ArrayList
    Dim arr_JumpPoints As New ArrayList
    Public AlertsArr As New ArrayList
    ''' <summary>
    ''' A two-dimensional Object array with indices 0 to 1 by 0 to 4, so it holds 10 slots.
    ''' </summary>
    Public ArrTelBack(1, 4) As Object
    ''' <summary>
    ''' Declared WithEvents so that handlers with Handles clauses on these instances can attach to
    ''' their events.
    ''' </summary>
    Public WithEvents greeterAW As AW.Instance
    Public WithEvents queryBot As AW.Instance
    Public arrTextData As New ArrayList()
    Private WithEvents TestWorker As BackgroundWorker
    Private WithEvents TestWorkerMet As BackgroundWorker
    Private WithEvents TestWorkerPKOnDuty As BackgroundWorker
    Private WithEvents WorkerCoreInfo As BackgroundWorker
    Dim indexOfSearchText As Integer = 0
    Public HUDusers As New ArrayList
    ''' <summary>
    ''' Two parallel public parameter sets, each with a pass phrase, salt, hash name, iteration
    ''' count, initialization vector and a key size of 256.
    ''' </summary>
    Public passPhrase As String = "YOUR_PASSPHRASE"
    Public saltValue As String = "YOUR_SALT"
    Public hashAlgorithm As String = "SHA1"
    Public passwordIterations As Integer = 4
    Public initVector As String = "YOUR_IV_16_CHARS"
    Public keySize As Integer = 256
    Public passPhrase1 As String = "YOUR_PASSPHRASE_1"
    Public saltValue1 As String = "YOUR_SALT_1"
    Public hashAlgorithm1 As String = "SHA1"
    Public passwordIterations1 As Integer = 4
    Public initVector1 As String = "YOUR_IV_16_CHAR1"
    Public keySize1 As Integer = 256

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    ''' <summary>
    ''' Caretaker capability is checked after eject capability, so it can grant eject and teleport
    ''' on its own. With eject capability False and caretaker True, both buttons end up enabled and
    ''' bol_EjectRights is True. Losing caretaker alone does not turn eject off again.
    ''' </summary>
    Public Sub CheckCTRights()
        'Check for caretaker then disable if system rights rescinded

        If greeterAW.Attributes.WorldEjectCapability = True Then
            bol_EjectRights = True
            btnEject.Enabled = True
            btnTeleport.Enabled = True

        Else
            bol_EjectRights = False
            btnEject.Enabled = False
            btnTeleport.Enabled = False

        End If

        If greeterAW.Attributes.WorldCaretakerCapability = True Then
            EjectManagementToolStripMenuItem.Enabled = True
            bol_CTRights = True
            bol_EjectRights = True
            btnEject.Enabled = True
            btnTeleport.Enabled = True
        Else
            EjectManagementToolStripMenuItem.Enabled = False
            bol_CTRights = False

        End If
        ' User number 1 unlocks the admin menus. The check for 911 below is separate, so user 1
        ' does not see the report items.
        If user = 1 Then
            AdminToolsToolStripMenuItem.Visible = True
            AddWorldToolStripMenuItem.Enabled = True
            ChangeWorldToolStripMenuItem.Enabled = True
            WorldUniverseAttributesToolStripMenuItem1.Enabled = True
            EjectManagementUniverseToolStripMenuItem.Enabled = True
        Else
            AdminToolsToolStripMenuItem.Visible = False
            AddWorldToolStripMenuItem.Enabled = False
            ChangeWorldToolStripMenuItem.Enabled = False
            WorldUniverseAttributesToolStripMenuItem1.Enabled = False
            EjectManagementUniverseToolStripMenuItem.Enabled = False
        End If
        If user = 911 Then
            btnReport.Visible = True
            ToolStripMenuItem12.Visible = True
            ReportsSummaryToolStripMenuItem.Visible = True
            CurrentInformationAlertsToolStripMenuItem.Visible = True

        Else
            btnReport.Visible = False
            ToolStripMenuItem12.Visible = False
            ReportsSummaryToolStripMenuItem.Visible = False
            CurrentInformationAlertsToolStripMenuItem.Visible = False
        End If
        Dim w As String
        'added to load the teleporter buttons for the lastly visited world.
        w = greeterAW.Attributes.WorldName
        Jump_World = w
        ArrJumpPoints(w)

    End Sub
    ''' <summary>
    ''' IPSort runs before the tray icon is removed. Hiding the icon before disposing it clears it
    ''' from the notification area at once. Application.Exit then ends the whole application, not
    ''' just this form.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        IPSort()
        NotifyIcon1.Visible = False
        NotifyIcon1.Dispose()
        NotifyIcon1 = Nothing
        Application.Exit()

    End Sub
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' When global_abort is set, the form closes without a prompt and without saving settings
        ' or tearing down HUD elements.
        If global_abort = False Then
            If MessageBox.Show("Are you sure you wish to exit?", "Exit", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                e.Cancel = False
                ' Settings are saved before the HUD teardown, so a failure in the Try block below
                ' cannot stop them being written.
                SaveSettingsLogout()
                Try
                    If HUDEnable Then
                        SaveHUDusers()
                        ' Each HUD element id is HUD_ID's text followed by a suffix. For example,
                        ' HUD_ID 7 gives "7601" through "7610", plus "7655" and "7656", which is
                        ' twelve elements in all.
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(601))
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(602))
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(603))
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(604))
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(605))
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(606))
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(607))
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(608))
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(609))
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(610))
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(655))
                        greeterAW.HudDestroy(0, CStr(HUD_ID) & CStr(656))
                        ' Blocks the UI thread for one second after the destroy calls, before the
                        ' close continues.
                        System.Threading.Thread.Sleep(1000)
                    End If
                Catch ex As Exception

                End Try
            Else
                ' Answering No cancels the close and leaves the form open.
                e.Cancel = True
            End If
        Else
            e.Cancel = False
        End If
    End Sub
    ''' <summary>
    ''' Writes a closing banner to the log, then stores form state through QuickNDirtyXML.Settings.
    ''' Form1_Load reads the same keys back.
    ''' </summary>
    Private Sub SaveSettingsLogout()
        'save Settings
        WriteLog("")
        WriteLog("Bot closed!", True)
        WriteLog("------------------------------------------------------------------------------")
        WriteLog("")
        WriteLog("")
        Dim settings As New QuickNDirtyXML.Settings
        ' save window location...
        If WindowState <> FormWindowState.Minimized Then
            settings.PutSetting("Settings/FormHeight", Me.Height)
            settings.PutSetting("Settings/FormWidth", Me.Width)
            ' Top is stored under FormX and Left under FormY. Form1_Load reads them back in the
            ' same crosswise way, so the round trip restores the window to the same place.
            settings.PutSetting("Settings/FormX", Me.Top)
            settings.PutSetting("Settings/FormY", Me.Left)

        End If
        ' save always on top...

        settings.PutSetting("Settings/OnTop", CInt(AlwaysOnTopToolStripMenuItem.Checked))
        ' save Zoom level...
        settings.PutSetting("Settings/Zoom", CSng(txtZoom.Text))


        ' save listing order...
        settings.PutSetting("Settings/ListName", CInt(SortByName.Checked))
        settings.PutSetting("Settings/ListIP", CInt(SortByIP.Checked))
        settings.PutSetting("Settings/ListIP", CInt(SortByIP.Checked))
        ' save Console settings
        settings.PutSetting("Settings/ConsoleColor", ConsoleMessColor.ToArgb)
        settings.PutSetting("Settings/Console", CInt(chkGlobalConsole.Checked))
        settings.PutSetting("Settings/ConsoleBold", CInt(chkGlobalBold.Checked))
        settings.PutSetting("Settings/ConsoleItalic", CInt(chkGlobalItalic.Checked))
        settings.PutSetting("Settings/ConsoleName", CInt(chkGlobalName.Checked))
        settings.PutSetting("Settings/ConsoleTab", CInt(chkGlobalTab.Checked))
        settings.PutSetting("Settings/TranslateOwner", CInt(SendOwnerTheTranslatedChatToolStripMenuItem.Checked))
        settings.PutSetting("Settings/TranslateAll", CInt(SendTheTranslatedChatToAllToolStripMenuItem.Checked))


    End Sub

    ''' <summary>
    ''' Prepares the form before it first appears. It cleans up an old data file, ensures the Logs
    ''' folder exists, restores saved settings and shows optional menu items.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.EARTH
        ' InfoCheck is set 50 years ahead while loading. The last step of this method sets it to
        ' 20 seconds after load finishes.
        InfoCheck = Now.AddYears(50)
        If System.IO.File.Exists(Application.StartupPath & "\GeoIP.dat") Then
            If MsgBox("The file GeoIP.dat from MaxMind is no longer needed for this application." _
            & vbNewLine & "A substitute has been added to the bot so it is safe to delete this file now." _
            & vbNewLine & vbNewLine & "Do you want to remove this file now?" _
            , MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "File not needed") = MsgBoxResult.Yes Then
                ' The file is checked again because it could have disappeared while the question
                ' dialog was open.
                If File.Exists(Application.StartupPath & "\GeoIP.dat") Then
                    File.Delete(Application.StartupPath & "\GeoIP.dat")
                    MsgBox("File has been deleted", MsgBoxStyle.Information, "Removed")
                End If
            End If
        End If
        ' Creates the Logs folder under the startup path if it does not exist yet.
        If System.IO.Directory.Exists(Application.StartupPath & "\Logs") = False Then
            System.IO.Directory.CreateDirectory(Application.StartupPath & "\Logs\")
        End If
        ' Get saved Settings
        Dim settings As New QuickNDirtyXML.Settings
        ' A missing setting keeps the designer's size and falls back to 0 for the position.
        Me.Height = settings.GetSetting("Settings/FormHeight", Me.Height)
        Me.Width = settings.GetSetting("Settings/FormWidth", Me.Width)
        Me.Top = settings.GetSetting("Settings/FormX", 0)
        Me.Left = settings.GetSetting("Settings/FormY", 0)
        ' Both values default to 0 when the keys have never been saved.
        old_changes = settings.GetSetting("Settings/Changes", 0)
        old_info = settings.GetSetting("Settings/Info", 0)
        ' load Teleports
        Me.MenuStrip1.ShowItemToolTips = True
        ' Item tooltips are switched on before LoadTeleports adds the teleport menu entries.
        LoadTeleports()
        AlwaysOnTopToolStripMenuItem.Checked = settings.GetSetting("Settings/OnTop", 0)
        If AlwaysOnTopToolStripMenuItem.Checked = True Then
            Me.TopMost = True
        Else : Me.TopMost = False
        End If
        ' Both rich text boxes get the same saved zoom, defaulting to 1.0. txtZoom echoes it back
        ' so that SaveSettingsLogout stores the value actually in use.
        txtAW.ZoomFactor = settings.GetSetting("Settings/Zoom", 1.0F)
        txtFreezeAW.ZoomFactor = settings.GetSetting("Settings/Zoom", 1.0F)
        txtZoom.Text = txtAW.ZoomFactor
        int_avatar = settings.GetSetting("Settings/Avatar", 0)
        ' A first run with no saved keys sorts by name and not by IP.
        SortByName.Checked = settings.GetSetting("Settings/ListName", True)
        SortByIP.Checked = settings.GetSetting("Settings/ListIP", False)
        With txtAW
            ' SelectAll comes first so the tab stops at 120, 240, 260 and 360 pixels apply to all
            ' existing text, not just the caret position.
            .SelectAll()
            .SelectionTabs = {120, 240, 260, 360}
        End With
        With txtFreezeAW
            .SelectAll()
            .SelectionTabs = {120, 240, 260, 360}
        End With
        ' txtUserInfo has no SelectAll first, so its tab stops apply from the current selection
        ' point.
        txtUserInfo.SelectionTabs = {120, 240, 260, 360}
        'Read Settings
        frmSettings.ReadSettings()
        ' The button colour is copied after frmSettings.ReadSettings has run.
        btnGlobalColor.BackColor = ConsoleMessColor
        ' Global mode is shown as checked only when both the login checkbox and bol_InGlobal are
        ' true. In that case the invisible option is disabled.
        If LoginForm1.chkGlobal.Checked And bol_InGlobal Then
            EnterGlobalModeToolStripMenuItem.Checked = True
            InvisibleToolStripMenuItem.Enabled = False
        End If
        If LoginForm1.chkInvisible.Checked Then
            InvisibleToolStripMenuItem.Checked = True
        End If
        bol_loginAW = True
        ' Pending window messages are processed here, before LogSize runs.
        Application.DoEvents()
        LogSize()
        ' Comparing with Nothing uses the type's default value, so a numeric int_LastUser of 0
        ' keeps the last-citizen item hidden.
        If Not int_LastUser = Nothing Then
            LastUserToolStripMenuItem.Text = "Newest citizen encountered: " & str_LastUser & " #" & int_LastUser
            LastUserToolStripMenuItem.Visible = True
        End If
        If FirstRun = True Then
            frmSettings.Show()
        End If
        ' A nonzero NameDBTrue setting shows the update item and starts the blink timer.
        If settings.GetSetting("Settings/NameDBTrue", 0) Then
            UpdateTheUserstxtFileToolStripMenuItem.Visible = True
            TimerBlink.Enabled = True
        End If
        If IO.File.Exists(Application.StartupPath & "\Users.txt") = True Then
            ViewTheUsersListToolStripMenuItem.Visible = True
        End If

        InfoCheck = Now.AddSeconds(20)
    End Sub

    ''' <summary>
    ''' Stops the name and the tab from both being used as place holders. Checking the name clears
    ''' and locks the tab box; unchecking re-enables it but leaves it unchecked.
    ''' </summary>
    Private Sub chkGlobalName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGlobalName.CheckedChanged
        'sets the user settings to disallow this major box from having 2 place holders for 1 user
        If chkGlobalName.Checked = False Then
            chkGlobalTab.Enabled = True
        Else
            chkGlobalTab.Checked = False
            chkGlobalTab.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Chooses one of two greeting paths. When MessGreetWhisper is set, the first message is
    ''' whispered privately to the arriving session. The second goes only to that session, either as
    ''' a console message in italics (in global mode) or as a whisper. Otherwise both messages are
    ''' public: a console message with italics off and target 0, or Say. Empty messages are skipped.
    ''' Each message is trimmed and "[name]" is replaced, so "Welcome [name]!" for Bob becomes
    ''' "Welcome Bob!". Replace is case-sensitive, so "[Name]" stays as typed.
    ''' </summary>
    Public Sub GreetUserOnEntry(ByVal session As Integer, ByVal name As String)
        If MessGreetWhisper Then
            If (MessGreetMessage) <> "" Then
                Dim dummyA As String = Trim(MessGreetMessage).Replace("[name]".ToLower, name)
                greeterAW.Whisper(session, dummyA)
            End If
            If (MessGreetMessage2) <> "" Then
                Dim dummyB As String = Trim(MessGreetMessage2).Replace("[name]".ToLower, name)
                If bol_InGlobal Then
                    If MessGreetRegular = False Then
                        ' Console attributes must be set before ConsoleMessage is called.
                        ' MessGreetRegular False means bold text.
                        greeterAW.Attributes.ConsoleBold = True
                    Else : greeterAW.Attributes.ConsoleBold = False
                    End If
                    greeterAW.Attributes.ConsoleItalics = True
                    greeterAW.Attributes.ConsoleColor = MessGreetColor
                    If MessGreetBotName Then
                        ' With the bot name on, the text is prefixed with the name and a tab,
                        ' giving for example "[Greeter]" then a tab then "Welcome Bob!".
                        greeterAW.Attributes.ConsoleMessage = "[" & bot_name & "]" & vbTab & dummyB
                    Else : greeterAW.Attributes.ConsoleMessage = dummyB
                    End If
                    greeterAW.ConsoleMessage(session)
                Else
                    greeterAW.Whisper(session, dummyB)
                End If

            End If


        Else
            If (MessGreetMessage) <> "" Then
                Dim dummyB As String = Trim(MessGreetMessage).Replace("[name]".ToLower, name)
                If bol_InGlobal Then
                    If MessGreetRegular = False Then
                        greeterAW.Attributes.ConsoleBold = True
                    Else : greeterAW.Attributes.ConsoleBold = False
                    End If
                    greeterAW.Attributes.ConsoleItalics = False
                    greeterAW.Attributes.ConsoleColor = MessGreetColor
                    If MessGreetBotName Then
                        greeterAW.Attributes.ConsoleMessage = "[" & bot_name & "]" & vbTab & dummyB
                    Else : greeterAW.Attributes.ConsoleMessage = dummyB
                    End If
                    ' The public branch passes 0 rather than the arriving session.
                    greeterAW.ConsoleMessage(0)
                Else
                    greeterAW.Say(dummyB)
                End If

            End If
            If (MessGreetMessage2) <> "" Then
                Dim dummyB As String = Trim(MessGreetMessage2).Replace("[name]".ToLower, name)
                If bol_InGlobal Then
                    If MessGreetRegular = False Then
                        greeterAW.Attributes.ConsoleBold = True
                    Else : greeterAW.Attributes.ConsoleBold = False
                    End If
                    greeterAW.Attributes.ConsoleItalics = False
                    greeterAW.Attributes.ConsoleColor = MessGreetColor
                    If MessGreetBotName Then
                        greeterAW.Attributes.ConsoleMessage = "[" & bot_name & "]" & vbTab & dummyB
                    Else : greeterAW.Attributes.ConsoleMessage = dummyB
                    End If
                    greeterAW.ConsoleMessage(0)
                Else
                    greeterAW.Say(dummyB)
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Measures the text in Arial at HUDSizeWidth points with TextRenderer, then subtracts one
    ''' pixel per character. For example, 5 characters measured at 60 pixels return 55.
    ''' </summary>
    Private Function ArialTextWidth(ByVal text As String)
        Dim size As Integer = HUDSizeWidth

        Dim fnt As New Font("arial", size, FontStyle.Regular)
        Dim strFromTextBox As String


        strFromTextBox = text
        Dim length As Int32 = strFromTextBox.Length


        Return (CType(TextRenderer.MeasureText(strFromTextBox, fnt), SizeF).Width) - length


    End Function
    Private Function CalculateTheWidth(ByVal HUD As System.Windows.Forms.TextBox, ByVal txt As String)
        Dim size As Integer = HUDSizeWidth

        ' Uses the same sum as ArialTextWidth, but measured in Calibri instead of Arial.
        Dim fnt As New Font("Calibri", size, FontStyle.Regular)


        Dim strFromTextBox As String = txt
        Dim length As Int32 = strFromTextBox.Length


        ' For example, "Hello" measured at 40 pixels returns 35.
        Return (CType(TextRenderer.MeasureText(strFromTextBox, fnt), SizeF).Width) - length


    End Function
    ''' <summary>
    ''' Measures with GDI+ MeasureString on the textbox's Graphics, using a fixed 14-point Arial
    ''' rather than HUDSizeWidth. Text with line breaks returns the height of all its lines.
    ''' </summary>
    Private Function CalculateTheHeight(ByVal HUD As System.Windows.Forms.TextBox, ByVal txt As String)
        Dim g As Graphics
        Dim fnt As Font


        g = HUD.CreateGraphics()
        fnt = New Font("Arial", 14)

        Dim size1 As SizeF
        size1 = g.MeasureString(txt, fnt)

        Return CDbl(size1.Height)


    End Function
    ''' <summary>
    ''' Handles the result of a HUD creation request. Success and ObjectAdded do nothing. Any other
    ''' result reads the failed element's session and id from the sender, then calls the matching
    ''' builder again with True. HUDPictures picks between the text builders and the picture
    ''' builders.
    ''' </summary>
    Public Sub AW_OnCallbackHudCreate(ByVal sender As AW.IInstance, ByVal [error] As AW.Result)
        Select Case [error]
            Case AW.Result.Success
            Case AW.Result.ObjectAdded
            Case Else
                Dim sessionNum As Integer = sender.Attributes.HudElementSession
                Dim HudElementId As Integer = sender.Attributes.HudElementId
                If Not HUDPictures Then
                    Select Case HudElementId
                        ' An id matches when it equals HUD_ID followed by the suffix. For example,
                        ' HUD_ID 7 and element 7603 call HUDCreate3. Suffix 656 has no text case,
                        ' and suffix 655 has no picture case.
                        Case CStr(HUD_ID) & CStr(601)
                            HUDCreate1(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(602)
                            HUDCreate2(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(603)
                            HUDCreate3(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(604)
                            HUDCreate4(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(605)
                            HUDCreate5(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(606)
                            HUDCreate6(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(607)
                            HUDCreate7(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(608)
                            HUDCreate8(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(609)
                            HUDCreate9(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(610)
                            HUDCreate10(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(655)
                            HUDCreateHide(sessionNum, True)
                    End Select
                Else
                    Select Case HudElementId
                        Case CStr(HUD_ID) & CStr(601)
                            HUDCreatePic1(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(602)
                            HUDCreatePic2(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(603)
                            HUDCreatePic3(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(604)
                            HUDCreatePic4(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(605)
                            HUDCreatePic5(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(606)
                            HUDCreatePic6(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(607)
                            HUDCreatePic7(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(608)
                            HUDCreatePic8(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(609)
                            HUDCreatePic9(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(610)
                            HUDCreatePic10(sessionNum, True)
                        Case CStr(HUD_ID) & CStr(656)
                            HUDCreatePicHide(sessionNum, True)
                            Return
                    End Select
                End If
        End Select
    End Sub
End Class
