' Loads, edits and saves the bot's options through a settings form. The options are kept in a
' store reached through QuickNDirtyXML.Settings, keyed by paths such as Settings/LogAW. They are
' also copied into public fields and controls of Form1, so they take effect without a restart. On
' load, ReadSettings fills the controls from stored values, falling back to defaults for missing
' keys, and ends with LoadSettingsToForm, which pushes the control states to Form1. The save
' button writes most checkboxes and text boxes through SaveSettings, changes the bot's avatar when
' its number was edited, pushes the values again and closes. Colour pickers and the reset button
' instead store their values the moment they are chosen, and the Peacekeeper group keeps two
' encrypted codes whose decryption decides whether its options are enabled.
Imports System.IO
Imports System.Collections.ObjectModel
Imports System.Speech.Synthesis

''' <summary>
''' Each method that touches the store creates its own QuickNDirtyXML.Settings instance; the form
''' keeps no settings object between calls.
''' </summary>
Public Class frmSettings

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' Closes without calling SaveSettings, so checkbox and text edits are dropped. Colours
        ' picked earlier were already stored by their own handlers, and slider moves already
        ' reached Form1.Speech.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the controls, updates the bot's avatar if its number changed, pushes every value into
    ''' Form1 and closes the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        SaveSettings()

        ' txtAvatar2 holds the avatar text as ReadSettings loaded it, so the bot is only told to
        ' change avatar when the number was edited; e.g. loaded 3 and typed 5 sends 5.
        If txtAvatar.Text <> txtAvatar2.Text Then
            ' A blank box is treated as avatar 0.
            If txtAvatar.Text = Nothing Then
                Form1.greeterAW.SetInt(CType(203, AW.Attributes), 0)
                ' Both branches call SetInt on greeterAW and then StateChange, in that order.
                Form1.greeterAW.StateChange()
                Form1.int_avatar = 0
            Else
                ' The text is converted implicitly to an Integer here; the KeyPress filter on
                ' txtAvatar keeps it to digits.
                Form1.greeterAW.SetInt(CType(203, AW.Attributes), txtAvatar.Text)
                Form1.greeterAW.StateChange()
                Form1.int_avatar = txtAvatar.Text
            End If
        End If
        ' Pushes every control value to Form1, and sets int_avatar again from the same text
        ' through Val.
        LoadSettingsToForm()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes each control to its key: checkboxes store Checked, text boxes store trimmed text, the
    ''' speech controls store index and slider values. The alert options, colours and Peacekeeper
    ''' codes are not written here; the colour handlers and BtnAddPKcitname store their own values.
    ''' </summary>
    Sub SaveSettings()
        Dim qSettings As New QuickNDirtyXML.Settings
        Try
            qSettings.PutSetting("Settings/LogAW", chkSaveLog.Checked)
            qSettings.PutSetting("Settings/LogAWVRT", chkVRT.Checked)
            qSettings.PutSetting("Settings/LogUserInfo", chkLogUserInfo.Checked)
            qSettings.PutSetting("Settings/SoundEnter", chkAvEnter.Checked)
            qSettings.PutSetting("Settings/SoundExit", chkAvExit.Checked)
            qSettings.PutSetting("Settings/SoundSpeak", chkAvSpeak.Checked)
            qSettings.PutSetting("Settings/SoundGlobal", chkAvSpeakGlobal.Checked)
            qSettings.PutSetting("Settings/SoundWhisper", chkAvWhisper.Checked)
            qSettings.PutSetting("Settings/ShowIP", chkIP.Checked)
            ' Trimmed so spaces around the number are not stored.
            qSettings.PutSetting("Settings/Avatar", Trim(txtAvatar.Text))
            qSettings.PutSetting("Settings/EnterBold", chkEnterBold.Checked)
            qSettings.PutSetting("Settings/ExitBold", chkExitBold.Checked)
            qSettings.PutSetting("Settings/SeedObject", Trim(txtSeedObject.Text))
            ' With no language selected, SelectedItem is Nothing and ToString throws; the catch
            ' shows the message and the keys after this one are not written in that call.
            qSettings.PutSetting("Settings/Language", cboTranslation.SelectedItem.ToString)
            qSettings.PutSetting("Settings/UseDB", chkDB.Checked)
            qSettings.PutSetting("Settings/WhisperOwner", chkWhisperOwner.Checked)
            qSettings.PutSetting("Settings/ShowHUD", chkHUD.Checked)
            qSettings.PutSetting("Settings/HUDSize", Trim(txtHUDsize.Text))
            qSettings.PutSetting("Settings/ShowHUDBack", chkHUDBackColor.Checked)
            qSettings.PutSetting("Settings/HUDTime", Trim(txtHUDTime.Text))
            qSettings.PutSetting("Settings/HUDBoldFont", chkHUDBold.Checked)
            qSettings.PutSetting("Settings/NameDB", chkNameDB.Checked)
            qSettings.PutSetting("Settings/NameDBUpdate", chkNameDBUpdate.Checked)
            ' Only the download radio is stored; ReadSettings derives the alert radio as its
            ' opposite.
            qSettings.PutSetting("Settings/NameDBDownload", radNameDBDownload.Checked)
            qSettings.PutSetting("Settings/NameDBShare", chkNameDBShare.Checked)
            qSettings.PutSetting("Settings/NameDBDays", Trim(txtNameDBDays.Text))
            qSettings.PutSetting("Settings/WhisperHUD", chkWhisperHUD.Checked)
            qSettings.PutSetting("Settings/GeoIP", chkGeoIP.Checked)
            ' The voice is kept by its position in cmbSpeech, not by name, so it depends on
            ' GetInstalledVoices listing voices in the same order on the next load.
            qSettings.PutSetting("Settings/SpeechVoices", cmbSpeech.SelectedIndex)
            qSettings.PutSetting("Settings/SpeechVolume", sldSpeechVolume.Value)
            qSettings.PutSetting("Settings/SpeechRate", sldSpeechRate.Value)
            qSettings.PutSetting("Settings/SpeechEnter", chkSpeechEnter.Checked)
            qSettings.PutSetting("Settings/SpeechExit", chkSpeechExit.Checked)
            qSettings.PutSetting("Settings/SpeechSpeak", chkSpeechSpeak.Checked)
            qSettings.PutSetting("Settings/SpeechSpeakGlobal", chkSpeechSpeakGlobal.Checked)
            qSettings.PutSetting("Settings/SpeechWhisper", chkSpeechWhisper.Checked)
            qSettings.PutSetting("Peacekeeper/Whisper", chkWhisperPK.Checked)
            qSettings.PutSetting("Peacekeeper/WhisperIP", chkIPWhisperPK.Checked)
            qSettings.PutSetting("Peacekeeper/AvatarClick", chkAvatarClickPK.Checked)

        Catch ex As Exception
            ' Any failure stops the remaining writes and shows its message.
            MsgBox(ex.Message)
        End Try
       
    End Sub
    ''' <summary>
    ''' Fills the form from the store, using the second argument of GetSetting as the default when a
    ''' key is absent. It also sets many Form1 fields and controls directly, for the console,
    ''' messages, jumps and Peacekeeper options. Numeric defaults feed Boolean properties, so 0
    ''' becomes False and -1 becomes True. An error not caught by an inner Try stops the rest of the
    ''' method, including the final LoadSettingsToForm, and shows a critical message.
    ''' </summary>
    Sub ReadSettings()
        Dim qSettings As New QuickNDirtyXML.Settings
        Try
            ' Voice loading has its own Try so a machine without speech still loads every other
            ' setting; cmbSpeech is then left empty.
            Try
                ' Cleared first because ReadSettings runs again from BtnAddPKcitname_Click, which
                ' would otherwise add each voice twice.
                cmbSpeech.Items.Clear()
                ' Only voices for the en-US culture are listed.
                Dim Voices As ReadOnlyCollection(Of InstalledVoice) = Form1.Speech.GetInstalledVoices(New System.Globalization.CultureInfo("en-US"))
                For Each Voice As InstalledVoice In Voices
                    cmbSpeech.Items.Add(Voice.VoiceInfo.Name.ToString)
                Next
            Catch ex As Exception
                ' No Speech avaible
            End Try

            chkAlerts.Checked = qSettings.GetSetting("Settings/Alert", 0)
            chkAlertSound.Checked = qSettings.GetSetting("Settings/AlertSound", 0)
            chkAlertBalloon.Checked = qSettings.GetSetting("Settings/AlertBalloon", 0)
            chkSaveLog.Checked = qSettings.GetSetting("Settings/LogAW", 0)
            chkVRT.Checked = qSettings.GetSetting("Settings/LogAWVRT", 0)
            chkLogUserInfo.Checked = qSettings.GetSetting("Settings/LogUserInfo", 0)
            ' The sound defaults are -1, so enter, exit, speak, global and whisper sounds start
            ' switched on when no value is stored.
            chkAvEnter.Checked = qSettings.GetSetting("Settings/SoundEnter", -1)
            chkAvExit.Checked = qSettings.GetSetting("Settings/SoundExit", -1)
            chkAvSpeak.Checked = qSettings.GetSetting("Settings/SoundSpeak", -1)
            chkAvSpeakGlobal.Checked = qSettings.GetSetting("Settings/SoundGlobal", -1)
            chkAvWhisper.Checked = qSettings.GetSetting("Settings/SoundWhisper", -1)
            chkIP.Checked = qSettings.GetSetting("Settings/ShowIP", 0)
            txtAvatar.Text = qSettings.GetSetting("Settings/Avatar", 0)
            Dim red As Integer, green As Integer, blue As Integer
            ' FromArgb with three values uses alpha 255. The defaults 165, 42, 42 give Brown, the
            ' colour the reset button uses.
            red = qSettings.GetSetting("Settings/AvEnter_R", 165)
            green = qSettings.GetSetting("Settings/AvEnter_G", 42)
            blue = qSettings.GetSetting("Settings/AvEnter_B", 42)
            Form1.AvEnterColor = Color.FromArgb(red, green, blue)
            btnAvEnter.BackColor = Color.FromArgb(red, green, blue)
            Dim red1 As Integer, green1 As Integer, blue1 As Integer
            ' The exit defaults 72, 61, 139 are the components of Color.DarkSlateBlue, the colour
            ' Button4 resets to.
            red1 = qSettings.GetSetting("Settings/AvExit_R", 72)
            green1 = qSettings.GetSetting("Settings/AvExit_G", 61)
            blue1 = qSettings.GetSetting("Settings/AvExit_B", 139)
            Form1.AvExitColor = Color.FromArgb(red1, green1, blue1)
            btnAvExit.BackColor = Color.FromArgb(red1, green1, blue1)
            chkEnterBold.Checked = qSettings.GetSetting("Settings/EnterBold", 0)
            chkExitBold.Checked = qSettings.GetSetting("Settings/ExitBold", 0)
            ' Snapshot that Button1_Click compares against to tell whether the avatar number was
            ' edited.
            txtAvatar2.Text = txtAvatar.Text
            txtSeedObject.Text = qSettings.GetSetting("Settings/SeedObject", "street1.rwx")
            cboTranslation.SelectedItem = qSettings.GetSetting("Settings/Language", "English")
            chkDB.Checked = qSettings.GetSetting("Settings/UseDB", 0)
            ' When the avatar key is missing or blank, 0 is written so later reads find a stored
            ' value.
            If qSettings.GetSetting("Settings/Avatar", "") = Nothing Then
                qSettings.PutSetting("Settings/Avatar", 0)
            End If
            'Console
            Form1.ConsoleMessColor = Color.FromArgb(qSettings.GetSetting("Settings/ConsoleColor", CInt(Color.Black.ToArgb))) 'use black as default color
            ' These set Form1's own checkboxes and menu items directly; this form has no controls
            ' for them and SaveSettings does not write them.
            Form1.chkGlobalConsole.Checked = qSettings.GetSetting("Settings/Console", 0)
            Form1.chkGlobalBold.Checked = qSettings.GetSetting("Settings/ConsoleBold", 0)
            Form1.chkGlobalItalic.Checked = qSettings.GetSetting("Settings/ConsoleItalic", 0)
            Form1.chkGlobalTab.Checked = qSettings.GetSetting("Settings/ConsoleTab", 0)
            Form1.chkGlobalName.Checked = qSettings.GetSetting("Settings/ConsoleName", 0)
            Form1.SendOwnerTheTranslatedChatToolStripMenuItem.Checked = qSettings.GetSetting("Settings/TranslateOwner", 0)
            Form1.SendTheTranslatedChatToAllToolStripMenuItem.Checked = qSettings.GetSetting("Settings/TranslateAll", 0)
            ' Colours kept as one packed ARGB integer from ToArgb come back whole through the
            ' one-argument FromArgb, alpha included, so the Blue default round-trips unchanged.
            Form1.col_ConsoleTranslation = Color.FromArgb(qSettings.GetSetting("Settings/ColorTranslations", CInt(Color.Blue.ToArgb))) 'Color blue as default
            btnColorTranslations.BackColor = Form1.col_ConsoleTranslation
            'Messages
            Form1.MessGreet = qSettings.GetSetting("Messages/Greet", 0)
            ' The greeting and timed-message options go straight into Form1 fields; no control on
            ' this form edits them.
            Form1.MessGreetWhisper = qSettings.GetSetting("Messages/GreetWhisper", -1)
            Form1.MessGreetMessage = qSettings.GetSetting("Messages/GreetMess", "")
            Form1.MessGreetMessage2 = qSettings.GetSetting("Messages/GreetMess2", "")
            Form1.MessGreetRegular = qSettings.GetSetting("Messages/GreetNormal", -1)
            Form1.MessGreetColor = Color.FromArgb(qSettings.GetSetting("Messages/GreetColor", CInt(Color.Black.ToArgb)))
            Form1.MessGreetBotName = qSettings.GetSetting("Messages/GreetBotName", -1)

            Form1.MessSendMess = qSettings.GetSetting("Messages/SendMess", 0)
            ' SendMessMin defaults to the text "1" rather than a number.
            Form1.MessSendMessMin = qSettings.GetSetting("Messages/SendMessMin", "1")
            Form1.MessSendMessMessage = qSettings.GetSetting("Messages/SendMessage", "")
            Form1.MessSendMessRegular = qSettings.GetSetting("Messages/SendMessNormal", -1)
            Form1.MessSendMessColor = Color.FromArgb(qSettings.GetSetting("Messages/SendMessColor", CInt(Color.Black.ToArgb)))
            Form1.MessSendMessBotName = qSettings.GetSetting("Messages/SendMessBotName", 0)

            chkWhisperOwner.Checked = qSettings.GetSetting("Settings/WhisperOwner", 0)

            ' The HUD checkbox defaults to on and is copied to Form1.ShowHUD at once, and again in
            ' LoadSettingsToForm.
            chkHUD.Checked = qSettings.GetSetting("Settings/ShowHUD", -1)
            Form1.ShowHUD = chkHUD.Checked
            Dim ColorHUD As Integer
            ' HUD colours use the packed ARGB form, with Red and White as defaults.
            ColorHUD = qSettings.GetSetting("Settings/HUDColor", CInt(Color.Red.ToArgb))
            btnHUDColor.BackColor = Color.FromArgb(ColorHUD)
            Form1.HUDColor = btnHUDColor.BackColor
            Dim HUDBackColor As Integer
            HUDBackColor = qSettings.GetSetting("Settings/HUDBackColor", CInt(Color.White.ToArgb))
            btnHUDBackColor.BackColor = Color.FromArgb(HUDBackColor)
            Form1.HUDBackColor = btnHUDBackColor.BackColor
            txtHUDsize.Text = qSettings.GetSetting("Settings/HUDSize", "16")
            ' CInt throws on a stored size that is not a number, and the outer catch then skips
            ' every remaining setting. With the default "16", HUDSize becomes 16.
            Form1.HUDSize = CInt(txtHUDsize.Text)
            chkHUDBackColor.Checked = qSettings.GetSetting("Settings/ShowHUDBack", -1)
            ' Kept as seconds in text form; LoadSettingsToForm turns it into milliseconds.
            txtHUDTime.Text = qSettings.GetSetting("Settings/HUDTime", "10")
            chkHUDBold.Checked = qSettings.GetSetting("Settings/HUDBoldFont", 0)

            chkNameDB.Checked = qSettings.GetSetting("Settings/NameDB", 0)
            chkNameDBUpdate.Checked = qSettings.GetSetting("Settings/NameDBUpdate", 0)
            ' Only the download radio has a key; the alert radio is set as its opposite so exactly
            ' one of the pair is checked.
            radNameDBDownload.Checked = qSettings.GetSetting("Settings/NameDBDownload", -1)
            If radNameDBDownload.Checked = True Then
                radNameDBAlert.Checked = False
            Else
                radNameDBAlert.Checked = True
            End If
            chkNameDBShare.Checked = qSettings.GetSetting("Settings/NameDBShare", -1)
            txtNameDBDays.Text = qSettings.GetSetting("Settings/NameDBDays", "5")

            chkWhisperHUD.Checked = qSettings.GetSetting("Settings/WhisperHUD", 0)
            chkGeoIP.Checked = qSettings.GetSetting("Settings/GeoIP", -1)
            ' Read as text into Form1; a missing key gives the fixed default string.
            Form1.GeoIPTime = qSettings.GetSetting("Settings/GeoIPTime", "2000-01-01")
            ' Its own Try, so a bad voice index or slider value skips only the speech options and
            ' not the jump and Peacekeeper ones below.
            Try
                ' Setting SelectedIndex on an empty list would throw, so it is set only when
                ' voices were found; a stored index beyond the list still throws and lands in the
                ' catch.
                If cmbSpeech.Items.Count > 0 Then
                    cmbSpeech.SelectedIndex = qSettings.GetSetting("Settings/SpeechVoices", 0)
                End If
                ' Empty when no voice is selected.
                Form1.strSpeechVoice = cmbSpeech.Text
                ' Setting a slider raises its ValueChanged handler, which applies the value to
                ' Form1.Speech and updates the label. SpeechSynthesizer accepts volume 0 to 100
                ' and rate -10 to 10, and a value outside the slider's range throws into the
                ' catch.
                sldSpeechVolume.Value = qSettings.GetSetting("Settings/SpeechVolume", 80)
                sldSpeechRate.Value = qSettings.GetSetting("Settings/SpeechRate", CInt(-1))
                chkSpeechEnter.Checked = qSettings.GetSetting("Settings/SpeechEnter", 0)
                chkSpeechExit.Checked = qSettings.GetSetting("Settings/SpeechExit", 0)
                chkSpeechSpeak.Checked = qSettings.GetSetting("Settings/SpeechSpeak", 0)
                chkSpeechSpeakGlobal.Checked = qSettings.GetSetting("Settings/SpeechSpeakGlobal", 0)
                chkSpeechWhisper.Checked = qSettings.GetSetting("Settings/SpeechWhisper", 0)
            Catch ex As Exception
            End Try

            ' Jump point options go straight into Form1 fields; no control on this form edits
            ' them.
            Form1.Jump_Enabled = qSettings.GetSetting("Jumps/Enabled", 0)
            Form1.Jump_MaxPoints = qSettings.GetSetting("Jumps/MaxJumps", "50")
            Form1.Jump_Prefix = qSettings.GetSetting("Jumps/Prefix", "<j")
            Form1.Jump_Create = qSettings.GetSetting("Jumps/Create", "/create")
            Form1.Jump_Delete = qSettings.GetSetting("Jumps/Delete", "/delete")
            Form1.Jump_List = qSettings.GetSetting("Jumps/List", "/list")
            Form1.Jump_Random = qSettings.GetSetting("Jumps/Random", "/random")
            Form1.Jump_Info = qSettings.GetSetting("Jumps/Info", "/info")
            Form1.Jump_Bold = qSettings.GetSetting("Jumps/Bold", 0)
            Form1.Jump_Italic = qSettings.GetSetting("Jumps/Italic", 0)
            Form1.Jump_BotName = qSettings.GetSetting("Jumps/BotName", 0)
            ' The jump colour is shown on frmJumpPoints' button first and then copied from that
            ' button into Form1.Jump_Color.
            frmJumpPoints.btnJumpColor.BackColor = Color.FromArgb(qSettings.GetSetting("Jumps/Color", CInt(Color.Red.ToArgb)))
            Form1.Jump_Color = frmJumpPoints.btnJumpColor.BackColor
            Form1.Jump_Regular = qSettings.GetSetting("Jumps/Regular", 0)

            ' Both Peacekeeper keys hold ciphertext. PKNum is decrypted with Form1's first
            ' parameter set and PKName with the second, and an empty value skips decryption and
            ' leaves the result Nothing.
            Dim epkc As String
            epkc = qSettings.GetSetting("Peacekeeper/PKNum", "")
            Dim pkc As String = Nothing
            If Not epkc = Nothing Then
                ' A value that fails to decrypt throws into the outer catch, which also skips
                ' LoadSettingsToForm.
                pkc = RijndaelCrypt.Decrypt(epkc,
                                Form1.passPhrase, Form1.saltValue,
                                Form1.hashAlgorithm, Form1.passwordIterations,
                                Form1.initVector, Form1.keySize)
                Form1.str_PK = pkc
            End If
            Dim empkc As String
            empkc = qSettings.GetSetting("Peacekeeper/PKName", "")
            Dim pckc As String = Nothing
            If Not empkc = Nothing Then
                pckc = RijndaelCrypt.Decrypt(empkc,
                                Form1.passPhrase1, Form1.saltValue1,
                                Form1.hashAlgorithm1, Form1.passwordIterations1,
                                Form1.initVector1, Form1.keySize1)
                Form1.str_PKcit = pckc
            End If
            ' Both values must be present for the Peacekeeper options to be usable; otherwise
            ' their checkboxes are disabled, though their stored Checked states are still loaded
            ' below.
            If Not pkc = Nothing And Not pckc = Nothing Then
                ' This caption switches BtnAddPKcitname_Click to its change-name path.
                BtnAddPKcitname.Text = "Change Name"
                chkWhisperPK.Enabled = True
                chkIPWhisperPK.Enabled = True
                chkAvatarClickPK.Enabled = True
                Dim num As String
                ' Remove(0, 2) drops the first two characters, so a decrypted value "ab123" is
                ' shown as 123.
                num = pkc.Remove(0, 2)
                lblPKinfo.Text = "Peacekeeper " & num & " : " & pckc
                ' Replaces the raw decrypted number set above with the display form.
                Form1.str_PK = "Peacekeeper " & num
                Form1.str_PKcit = pckc
            Else
                chkWhisperPK.Enabled = False
                chkIPWhisperPK.Enabled = False
                chkAvatarClickPK.Enabled = False
            End If
            'Peacekeepers
            chkWhisperPK.Checked = qSettings.GetSetting("Peacekeeper/Whisper", 0)
            chkIPWhisperPK.Checked = qSettings.GetSetting("Peacekeeper/WhisperIP", 0)
            chkAvatarClickPK.Checked = qSettings.GetSetting("Peacekeeper/AvatarClick", 0)
            ' Runs last so Form1 receives the values just loaded into the controls.
            LoadSettingsToForm()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
    End Sub
    ' load values to avoid the need of saving and restarting
    Private Sub LoadSettingsToForm()
        ' Val reads leading digits and gives 0 for empty text, so a blank box becomes avatar 0
        ' here instead of throwing; "12" gives 12.
        Form1.int_avatar = CInt(Val(txtAvatar.Text))
        Form1.bolEnterSound = chkAvEnter.Checked
        Form1.bolExitSound = chkAvExit.Checked
        Form1.bolSpeakSound = chkAvSpeak.Checked
        Form1.bolSpeakSoundGlobal = chkAvSpeakGlobal.Checked
        Form1.bolWhisperSound = chkAvWhisper.Checked
        Form1.bolShowIP = chkIP.Checked
        Form1.bolAlerts = chkAlerts.Checked
        Form1.bolAlertsSound = chkAlertSound.Checked
        Form1.bolAlertsBalloon = chkAlertBalloon.Checked
        Form1.bolLogAW = chkSaveLog.Checked
        Form1.bolLogAWVRT = chkVRT.Checked
        Form1.bolLogUserInfo = chkLogUserInfo.Checked
        Form1.bolEnterBold = chkEnterBold.Checked
        Form1.bolExitBold = chkExitBold.Checked
        Form1.bol_AddToDB = chkDB.Checked
        Form1.bolWhisperOwner = chkWhisperOwner.Checked
        Form1.bolWhisperOwner = chkWhisperOwner.Checked
        ' Called here so the selected translation language reaches Form1.ISO_language each time
        ' settings are pushed.
        chooseLanguage()
        Form1.HUDBackEnabled = chkHUDBackColor.Checked
        ' IsNumeric guards CInt, so an empty size leaves Form1.HUDSize as it was.
        If IsNumeric(txtHUDsize.Text) Then Form1.HUDSize = CInt(txtHUDsize.Text)
        ' HUDTime is held in milliseconds, so "10" seconds becomes 10000. Empty text leaves the
        ' current value, as this method has no catch of its own.
        If IsNumeric(txtHUDTime.Text) Then Form1.HUDTime = CInt(txtHUDTime.Text) * 1000
        Form1.HUDBoldFont = chkHUDBold.Checked
        Form1.bolNameDB = chkNameDB.Checked
        Form1.bolNameDBUpdate = chkNameDBUpdate.Checked 'Update the DB
        Form1.bolNameDBDownload = radNameDBDownload.Checked 'Download names. When False save named to a DB
        Form1.bolNameDBShare = chkNameDBShare.Checked
        ' Kept as raw text; nothing here checks that it is a number.
        Form1.txt_NameDBDays = txtNameDBDays.Text
        Form1.ShowHUD = chkHUD.Checked
        Form1.WhisperHUD = chkWhisperHUD.Checked
        Form1.GeoIP = chkGeoIP.Checked
        Form1.bol_SpeechEnter = chkSpeechEnter.Checked
        Form1.bol_SpeechExit = chkSpeechExit.Checked
        Form1.bol_SpeechSpeak = chkSpeechSpeak.Checked
        Form1.bol_SpeechSpeakGlobal = chkSpeechSpeakGlobal.Checked
        Form1.bol_SpeechWhisper = chkSpeechWhisper.Checked
        ' Peacekeeper flags are copied even when their checkboxes are disabled.
        Form1.bolWhisperPK = chkWhisperPK.Checked
        Form1.bolIPWhisperPK = chkIPWhisperPK.Checked
        Form1.bolAvatarClickPK = chkAvatarClickPK.Checked
    End Sub
   
    ''' <summary>
    ''' ReadSettings runs on every load, so reopening the form shows the stored values rather than
    ''' edits left unsaved last time.
    ''' </summary>
    Private Sub frmSettings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ReadSettings()
        ' The Peacekeeper group is shown only when Form1.user equals this one value; for any other
        ' user it stays hidden, though its settings are still loaded.
        If Form1.user = 911 Then
            GroupPeacekeeper.Visible = True
        Else
            GroupPeacekeeper.Visible = False
        End If
        
    End Sub
    ''' <summary>
    ''' Maps the display name selected in cboTranslation to the language code kept in
    ''' Form1.ISO_language; e.g. "Chinese Simplified" gives "zh-CHS" and "Bosnian (Latin)" gives
    ''' "bs-Latn". A name with no Case, or no selection at all, leaves ISO_language unchanged, so
    ''' the Case strings must match the combo items exactly, accents included.
    ''' </summary>
    Private Sub chooseLanguage()
        Select Case cboTranslation.SelectedItem
            Case "Afrikaans"
                Form1.ISO_language = "af"
            Case "Arabic"
                Form1.ISO_language = "ar"
            Case "Bangla"
                Form1.ISO_language = "bn"
            Case "Bosnian (Latin)"
                Form1.ISO_language = "bs-Latn"
            Case "Bulgarian"
                Form1.ISO_language = "bg"
            Case "Cantonese (Traditional)"
                Form1.ISO_language = "yue"
            Case "Catalan"
                Form1.ISO_language = "ca"
            Case "Chinese Simplified"
                Form1.ISO_language = "zh-CHS"
            Case "Chinese Traditional"
                Form1.ISO_language = "zh-CHT"
            Case "Croatian"
                Form1.ISO_language = "hr"
            Case "Czech"
                Form1.ISO_language = "cs"
            Case "Danish"
                Form1.ISO_language = "da"
            Case "Dutch"
                Form1.ISO_language = "nl"
            Case "English"
                Form1.ISO_language = "en"
            Case "Estonian"
                Form1.ISO_language = "et"
            Case "Fijian"
                Form1.ISO_language = "fj"
            Case "Filipino"
                Form1.ISO_language = "fil"
            Case "Finnish"
                Form1.ISO_language = "fi"
            Case "French"
                Form1.ISO_language = "fr"
            Case "German"
                Form1.ISO_language = "de"
            Case "Greek"
                Form1.ISO_language = "el"
            Case "Haitian Creole"
                Form1.ISO_language = "ht"
            Case "Hebrew"
                Form1.ISO_language = "he"
            Case "Hindi"
                Form1.ISO_language = "hi"
            Case "Hmong Daw"
                Form1.ISO_language = "mww"
            Case "Hungarian"
                Form1.ISO_language = "hu"
            Case "Indonesian"
                Form1.ISO_language = "id"
            Case "Italian"
                Form1.ISO_language = "it"
            Case "Japanese"
                Form1.ISO_language = "ja"
            Case "Kiswahili"
                Form1.ISO_language = "sw"
            Case "Klingon"
                Form1.ISO_language = "tlh"
            Case "Klingon (pIqaD)"
                Form1.ISO_language = "tlh-Qaak"
            Case "Korean"
                Form1.ISO_language = "ko"
            Case "Latvian"
                Form1.ISO_language = "lv"
            Case "Lithuanian"
                Form1.ISO_language = "lt"
            Case "Malagasy"
                Form1.ISO_language = "mg"
            Case "Malay"
                Form1.ISO_language = "ms"
            Case "Maltese"
                Form1.ISO_language = "mt"
            Case "Norwegian"
                Form1.ISO_language = "no"
            Case "Persian"
                Form1.ISO_language = "fa"
            Case "Polish"
                Form1.ISO_language = "pl"
            Case "Portuguese"
                Form1.ISO_language = "pt"
            Case "Querétaro Otomi"
                Form1.ISO_language = "otq"
            Case "Romanian"
                Form1.ISO_language = "ro"
            Case "Russian"
                Form1.ISO_language = "ru"
            Case "Samoan"
                Form1.ISO_language = "sm"
            Case "Serbian (Cyrillic)"
                Form1.ISO_language = "sr-Cyrl"
            Case "Serbian (Latin)"
                Form1.ISO_language = "sr-Latn"
            Case "Slovak"
                Form1.ISO_language = "sk"
            Case "Slovenian"
                Form1.ISO_language = "sl"
            Case "Spanish"
                Form1.ISO_language = "es"
            Case "Swedish"
                Form1.ISO_language = "sv"
            Case "Tahitian"
                Form1.ISO_language = "ty"
            Case "Tamil"
                Form1.ISO_language = "ta"
            Case "Thai"
                Form1.ISO_language = "th"
            Case "Tongan"
                Form1.ISO_language = "to"
            Case "Turkish"
                Form1.ISO_language = "tr"
            Case "Ukrainian"
                Form1.ISO_language = "uk"
            Case "Urdu"
                Form1.ISO_language = "ur"
            Case "Vietnamese"
                Form1.ISO_language = "vi"
            Case "Welsh"
                Form1.ISO_language = "cy"
            Case "Yucatec Maya"
                Form1.ISO_language = "yua"
        End Select
    End Sub

    ''' <summary>
    ''' Applies and stores the entry colour at once, without waiting for Button1. It is saved as
    ''' three separate keys, the form ReadSettings reads back, and the dialog colour's alpha is not
    ''' kept.
    ''' </summary>
    Private Sub btnAvEnter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAvEnter.Click
        Dim qSettings As New QuickNDirtyXML.Settings
        ' Cancelling the dialog changes neither the button nor the store.
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            btnAvEnter.BackColor = ColorDialog1.Color
            Dim a As Integer, r As Integer, g As Integer
            ' a, r and g receive the red, green and blue channels in that order, matching the _R,
            ' _G and _B keys below; e.g. Brown gives 165, 42, 42.
            a = ColorDialog1.Color.R
            r = ColorDialog1.Color.G
            g = ColorDialog1.Color.B
            Form1.AvEnterColor = Color.FromArgb(a, r, g)
            qSettings.PutSetting("Settings/AvEnter_R", a)
            qSettings.PutSetting("Settings/AvEnter_G", r)
            qSettings.PutSetting("Settings/AvEnter_B", g)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as btnAvEnter_Click, for the exit colour and the AvExit keys.
    ''' </summary>
    Private Sub btnAvExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAvExit.Click
        Dim qSettings As New QuickNDirtyXML.Settings
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            btnAvExit.BackColor = ColorDialog1.Color
            Dim a As Integer, r As Integer, g As Integer
            a = ColorDialog1.Color.R
            r = ColorDialog1.Color.G
            g = ColorDialog1.Color.B
            Form1.AvExitColor = Color.FromArgb(a, r, g)
            qSettings.PutSetting("Settings/AvExit_R", a)
            qSettings.PutSetting("Settings/AvExit_G", r)
            qSettings.PutSetting("Settings/AvExit_B", g)
        End If
    End Sub

    ''' <summary>
    ''' Resets both colours to Brown and DarkSlateBlue and stores them at once in the same three-key
    ''' form the pickers use, so Brown writes 165, 42, 42 and DarkSlateBlue writes 72, 61, 139, the
    ''' same as ReadSettings' defaults.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        Dim qSettings As New QuickNDirtyXML.Settings
        btnAvEnter.BackColor = Color.Brown
        btnAvExit.BackColor = Color.DarkSlateBlue
        Dim a As Integer, r As Integer, g As Integer
        ' The channels are read back from the buttons, so what is stored always equals what the
        ' buttons show.
        a = btnAvEnter.BackColor.R
        r = btnAvEnter.BackColor.G
        g = btnAvEnter.BackColor.B
        Form1.AvEnterColor = Color.FromArgb(a, r, g)
        qSettings.PutSetting("Settings/AvEnter_R", a)
        qSettings.PutSetting("Settings/AvEnter_G", r)
        qSettings.PutSetting("Settings/AvEnter_B", g)
        Dim a1 As Integer, r1 As Integer, g1 As Integer
        a1 = btnAvExit.BackColor.R
        r1 = btnAvExit.BackColor.G
        g1 = btnAvExit.BackColor.B
        Form1.AvExitColor = Color.FromArgb(a1, r1, g1)
        qSettings.PutSetting("Settings/AvExit_R", a1)
        qSettings.PutSetting("Settings/AvExit_G", r1)
        qSettings.PutSetting("Settings/AvExit_B", g1)

    End Sub

    ''' <summary>
    ''' Hover tooltips here share ToolTip1; SetToolTip attaches the text and Active keeps the
    ''' tooltip enabled.
    ''' </summary>
    Private Sub chkEnterBold_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles chkEnterBold.MouseHover
        ToolTip1.SetToolTip(chkEnterBold, "Show the text in bold")
        ToolTip1.Active = True
    End Sub
    Private Sub chkExitBold_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles chkExitBold.MouseHover
        ToolTip1.SetToolTip(chkExitBold, "Show the text in bold")
        ToolTip1.Active = True
    End Sub

    ''' <summary>
    ''' The dialog opens on the current translation colour. On OK the colour goes to the button, to
    ''' Form1 and to the store as a packed ARGB integer, which ReadSettings reads back with
    ''' FromArgb.
    ''' </summary>
    Private Sub btnColorTranslations_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnColorTranslations.Click
        Dim qSettings As New QuickNDirtyXML.Settings
        ColorDialog1.Color = Form1.col_ConsoleTranslation
        If ColorDialog1.ShowDialog() = DialogResult.OK Then

            btnColorTranslations.BackColor = ColorDialog1.Color
            Form1.col_ConsoleTranslation = ColorDialog1.Color
            qSettings.PutSetting("Settings/ColorTranslations", Form1.col_ConsoleTranslation.ToArgb)
        End If
    End Sub

   
    ''' <summary>
    ''' Same pattern for the HUD text colour, stored under Settings/HUDColor.
    ''' </summary>
    Private Sub chkHUDColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHUDColor.Click
        Dim qSettings As New QuickNDirtyXML.Settings
        ColorDialog1.Color = Form1.HUDColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then

            btnHUDColor.BackColor = ColorDialog1.Color
            Form1.HUDColor = ColorDialog1.Color
            qSettings.PutSetting("Settings/HUDColor", Form1.HUDColor.ToArgb)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the HUD background colour; whether it is drawn is governed separately by
    ''' HUDBackEnabled.
    ''' </summary>
    Private Sub btnHUDBackColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHUDBackColor.Click
        Dim qSettings As New QuickNDirtyXML.Settings
        ColorDialog1.Color = Form1.HUDBackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then

            btnHUDBackColor.BackColor = ColorDialog1.Color
            Form1.HUDBackColor = ColorDialog1.Color
            qSettings.PutSetting("Settings/HUDBackColor", Form1.HUDBackColor.ToArgb)
        End If
    End Sub
    ''' <summary>
    ''' Applies the background switch to Form1 at once. It also fires when ReadSettings loads a
    ''' value that differs from the current Checked state.
    ''' </summary>
    Private Sub chkHUDBackColor_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkHUDBackColor.CheckedChanged
        If chkHUDBackColor.Checked = False Then
            Form1.HUDBackEnabled = False
        Else
            Form1.HUDBackEnabled = True
        End If
        
    End Sub

    ''' <summary>
    ''' AllowList holds the characters that are let through. Any other key except Enter is marked
    ''' handled and never reaches the text box.
    ''' </summary>
    Private Sub txtAvatar_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtAvatar.KeyPress
        ' Back is in the list so Backspace still deletes.
        Dim AllowList As String = "0123456789" & ControlChars.Back
        If e.KeyChar <> ControlChars.Cr _
        AndAlso AllowList.IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same digit-only filter as txtAvatar. Empty text still passes and is handled by IsNumeric in
    ''' LoadSettingsToForm.
    ''' </summary>
    Private Sub txtHUDsize_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtHUDsize.KeyPress
        Dim AllowList As String = "0123456789" & ControlChars.Back
        If e.KeyChar <> ControlChars.Cr _
        AndAlso AllowList.IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter for the HUD time in seconds, which LoadSettingsToForm multiplies by 1000.
    ''' </summary>
    Private Sub txtHUDTime_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtHUDTime.KeyPress
        Dim AllowList As String = "0123456789" & ControlChars.Back
        If e.KeyChar <> ControlChars.Cr _
        AndAlso AllowList.IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The text is set again on each hover; ToolTip1 keeps one text per control.
    ''' </summary>
    Private Sub btnAvEnter_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles btnAvEnter.MouseHover
        ToolTip1.SetToolTip(btnAvEnter, "Change the color of the text when a user enter the area")
        ToolTip1.Active = True
    End Sub
    Private Sub btnAvExit_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles btnAvExit.MouseHover
        ToolTip1.SetToolTip(btnAvExit, "Change the color of the text when a user leaves the area")
        ToolTip1.Active = True
    End Sub

    Private Sub Button4_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.MouseHover
        ToolTip1.SetToolTip(Button4, "Reset the colors to the default ones")
        ToolTip1.Active = True
    End Sub

    Private Sub Label1_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles Label1.MouseHover
        ' The first hover builds a ToolTip, kept for later hovers. It appears after 500 ms, stays
        ' for 10000 ms (10 s), and shows even when the form is inactive.
        Static myTip As New ToolTip
        myTip.AutoPopDelay = 10000
        myTip.InitialDelay = 500
        myTip.ReshowDelay = 100
        myTip.ShowAlways = True

        ' Balloon style with a title and info icon. These and the delays are reassigned on every
        ' hover, although the object itself is built only once.
        myTip.IsBalloon = True
        myTip.ToolTipTitle = "Change the avatar of the bot"
        myTip.ToolTipIcon = ToolTipIcon.Info

        myTip.SetToolTip(Label1, "To get the number you want you look at the Avatar list in the browser." & vbCrLf & _
                                  "First one on the list (usually MrTourist) is number 0, second one is number 1 and so on." & vbCrLf & _
                                  "This means different worlds can have different avatars.")
    End Sub
    ''' <summary>
    ''' Same balloon as Label1's, but attached to the text box with its own Static instance, so the
    ''' label and the box each own a ToolTip.
    ''' </summary>
    Private Sub txtAvatar_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles txtAvatar.MouseHover
        Static myTip As New ToolTip
        myTip.AutoPopDelay = 10000
        myTip.InitialDelay = 500
        myTip.ReshowDelay = 100
        myTip.ShowAlways = True

        myTip.IsBalloon = True
        myTip.ToolTipTitle = "Change the avatar of the bot"
        myTip.ToolTipIcon = ToolTipIcon.Info

        myTip.SetToolTip(txtAvatar, "To get the number you want you look at the Avatar list in the browser." & vbCrLf & _
                                  "First one on the list (usually MrTourist) is number 0, second one is number 1 and so on." & vbCrLf & _
                                  "This means different worlds can have different avatars.")
    End Sub

    ''' <summary>
    ''' Each remaining hover handler follows the Label1 pattern: one Static ToolTip per handler,
    ''' configured and attached on each hover.
    ''' </summary>
    Private Sub chkHUD_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles chkHUD.MouseHover
        Static myTip As New ToolTip
        myTip.AutoPopDelay = 10000
        myTip.InitialDelay = 500
        myTip.ReshowDelay = 100
        myTip.ShowAlways = True

        myTip.IsBalloon = True
        myTip.ToolTipTitle = "Events on a Heads Up Display"
        myTip.ToolTipIcon = ToolTipIcon.Info

        myTip.SetToolTip(chkHUD, "This will pop up a window above all others when a user enter or leaves the area near the bot." & vbCrLf & _
                                  "This can be used instead of the ""Whisper to owner when a user enters or leaves"" option as this ignores what cit# the bot is logged in with")
    End Sub

    Private Sub chkWhisperOwner_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles chkWhisperOwner.MouseHover
        Static myTip As New ToolTip
        myTip.AutoPopDelay = 10000
        myTip.InitialDelay = 500
        myTip.ReshowDelay = 100
        myTip.ShowAlways = True

        myTip.IsBalloon = True
        myTip.ToolTipTitle = "Whisper events to the owner"
        myTip.ToolTipIcon = ToolTipIcon.Info

        myTip.SetToolTip(chkWhisperOwner, "If enabled the bot will whisper the owner of the bot (the cit# the bot is logged in with) when a user enter or leaves the area near the bot." & vbCrLf & _
                                  "So is it not ""your"" cit# the bot is using you will not get a whisper." & vbCrLf & _
                                  "In that case you can use the ""Show events on a HUD (Heads Up Display)"" option instead as that is not cit# based.")
    End Sub

    Private Sub chkNameDB_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles chkNameDB.MouseHover
        Static myTip As New ToolTip
        myTip.AutoPopDelay = 10000
        myTip.InitialDelay = 500
        myTip.ReshowDelay = 100
        myTip.ShowAlways = True

        myTip.IsBalloon = True
        myTip.ToolTipTitle = "Citizen number/Name database"
        myTip.ToolTipIcon = ToolTipIcon.Info

        myTip.SetToolTip(chkNameDB, "This is added because AWI has restricted the way you can check what name a certain cit# has." & vbCrLf & _
                                  "If this option is enabled it will save cit#/names to a db that the bot will use at times")
    End Sub
    Private Sub chkNameDBShare_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles chkNameDBShare.MouseHover
        Static myTip As New ToolTip
        myTip.AutoPopDelay = 10000
        myTip.InitialDelay = 500
        myTip.ReshowDelay = 100
        myTip.ShowAlways = True

        myTip.IsBalloon = True
        myTip.ToolTipTitle = "Citizen number/Name database"
        myTip.ToolTipIcon = ToolTipIcon.Info

        myTip.SetToolTip(chkNameDBShare, "When this is enabled you will help to collect any new cit#/names to keep the list updated." & vbCrLf & _
                                  "This new info is added to the file that can be downloaded from where you got the bot.")
    End Sub
    Private Sub chkNameDBDownload_MouseHover(ByVal sender As Object, ByVal e As EventArgs)
        Static myTip As New ToolTip
        myTip.AutoPopDelay = 10000
        myTip.InitialDelay = 500
        myTip.ReshowDelay = 100
        myTip.ShowAlways = True

        myTip.IsBalloon = True
        myTip.ToolTipTitle = "Citizen number/Name database"
        myTip.ToolTipIcon = ToolTipIcon.Info

        myTip.SetToolTip(radNameDBDownload, "When this is enabled the bot will download the newest version of the cit#/names DB when avaliable")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)

        System.Diagnostics.Process.Start("https://www.maxmind.com/en/home")
    End Sub

    Private Sub chkGeoIP_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles chkGeoIP.MouseHover
        Static myTip As New ToolTip
        myTip.AutoPopDelay = 10000
        myTip.InitialDelay = 500
        myTip.ReshowDelay = 100
        myTip.ShowAlways = True

        myTip.IsBalloon = True
        myTip.ToolTipTitle = "IP information"
        myTip.ToolTipIcon = ToolTipIcon.Info

        myTip.SetToolTip(chkGeoIP, "When enabled the bot will show extended information attached to the IP such as Country, Region, City and so on" & vbCrLf & _
                        "If you have the right to see the IP addresses somewhere this is highly recommended ")
    End Sub

    ''' <summary>
    ''' Applies the volume to Form1.Speech live, before any save. Errors such as a missing
    ''' synthesizer are swallowed, and the label shows the value with a percent sign, e.g. 80%.
    ''' </summary>
    Private Sub sldSpeechVolume_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sldSpeechVolume.ValueChanged
        Try
            Form1.Speech.Volume = sldSpeechVolume.Value
            lblSpeechVolume.Text = sldSpeechVolume.Value & "%"
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Applies the rate live; the label shows the integer as it is, e.g. -1.
    ''' </summary>
    Private Sub sldSpeechRate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sldSpeechRate.ValueChanged
        Try
            Form1.Speech.Rate = sldSpeechRate.Value
            lblRate.Text = sldSpeechRate.Value
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Keeps Form1.strSpeechVoice in step with the combo box; the index itself is only stored by
    ''' SaveSettings.
    ''' </summary>
    Private Sub cmbSpeech_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSpeech.SelectedIndexChanged
        Form1.strSpeechVoice = cmbSpeech.Text
    End Sub

    ''' <summary>
    ''' Takes one of two paths chosen by the caption that ReadSettings sets. "Change Name" replaces
    ''' the citizen name through a code written to a file; any other caption asks for both unlock
    ''' codes and stores them. TopMost is dropped meanwhile so the message and input boxes are not
    ''' hidden behind the form.
    ''' </summary>
    Private Sub BtnAddPKcitname_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAddPKcitname.Click
        Me.TopMost = False
        If BtnAddPKcitname.Text = "Change Name" Then
            Dim msg As String
            msg = "The name must be entered in code" & vbCrLf & _
                   "Contact PK Core for the right code if you don't have one" & vbCrLf & _
                   "Please note that entering the wrong code will stop the bot to work" & vbCrLf & vbCrLf & _
                   "Are you sure you want to change your citizen name?"

            If MsgBox(msg, vbQuestion + vbYesNo, "Change citizen name") = vbYes Then
                ' Runs Button1's handler first, which saves the current settings and closes the
                ' form, before the code is asked for.
                Button1.PerformClick()
                Dim str_citname As String
                ' The code is expected to be ciphertext. Decrypting it with the first key set
                ' below checks it, and a failure jumps to the error message before the file is
                ' written.
                str_citname = InputBox("Please enter the code provided by Core", "Change name")
                If str_citname = "" Then
                    Exit Sub
                Else
                    Dim strtemp As String
                    strtemp = str_citname.Trim
                    Dim tempName As String
                    Dim oldName As String
                    oldName = Form1.str_PKcit
                    Try
                        tempName = RijndaelCrypt.Decrypt(str_citname,
                                Form1.passPhrase, Form1.saltValue,
                                Form1.hashAlgorithm, Form1.passwordIterations,
                                Form1.initVector, Form1.keySize)
                        ' The trimmed code replaces the contents of pkc.rgk in the application
                        ' folder and is read back. The name shown is decrypted from what was read,
                        ' so it matches the file.
                        Dim FileWriter As New System.IO.StreamWriter(Application.StartupPath & "\pkc.rgk")
                        FileWriter.WriteLine(strtemp)
                        FileWriter.Close()
                        Dim tempstr As String
                        Dim FileReader As New System.IO.StreamReader(Application.StartupPath & "\pkc.rgk")
                        tempstr = FileReader.ReadToEnd
                        FileReader.Close()
                        txtCitName.Text = RijndaelCrypt.Decrypt(tempstr,
                                Form1.passPhrase, Form1.saltValue,
                                Form1.hashAlgorithm, Form1.passwordIterations,
                                Form1.initVector, Form1.keySize)
                        Form1.str_PKcit = txtCitName.Text
                        MsgBox("Your name has been changed from " & oldName & " to " & txtCitName.Text, vbOKOnly, "Name changed")
                    Catch ex As FormatException
                        MsgBox("Wrong code!!", vbCritical, "Error")
                    Catch ex As Exception
                        MsgBox("Wrong code!!", vbCritical, "Error")
                    End Try
                End If
            End If
        Else
            Dim qSettings As New QuickNDirtyXML.Settings
            Dim str_citnum As String
            ' Cancelling or leaving either box empty runs End, which stops the whole application
            ' at once.
            str_citnum = InputBox("Please enter Unlock Code 1" & vbCrLf & _
                                  "If you don't have one please contact PK Core", "Unlock")
            If str_citnum = "" Then
                End
            End If
            Dim strtemp As String
            strtemp = str_citnum.Trim
            ' The trimmed first code goes to PKs.PKnr. After PKs.Peacekeeper() runs, PKs.PK is
            ' encrypted with the first key set and stored under PKNum.
            PKs.PKnr = strtemp
            PKs.Peacekeeper()
            Dim encrypText As String
            encrypText = RijndaelCrypt.Encrypt(Trim(PKs.PK),
                             Form1.passPhrase, Form1.saltValue,
                             Form1.hashAlgorithm, Form1.passwordIterations,
                             Form1.initVector, Form1.keySize)
            qSettings.PutSetting("Peacekeeper/PKNum", encrypText)
            Dim str_citname As String
            str_citname = InputBox("Please enter Unlock Code 2" & vbCrLf & _
                                  "If you don't have one please contact PK Core", "Unlock")
            If str_citname = "" Then
                End
            End If
            Dim strtemp2 As String
            strtemp2 = str_citname.Trim

            ' The second code is stored as entered, only trimmed, so it must already be ciphertext
            ' that ReadSettings can decrypt with the second key set.
            qSettings.PutSetting("Peacekeeper/PKName", strtemp2)
            ' Reloading decrypts both values; when both are present, the caption becomes "Change
            ' Name" and the Peacekeeper checkboxes are enabled.
            ReadSettings()

        End If

        ' Puts the form back on top once the dialogs are done.
        Me.TopMost = True
    End Sub
End Class
