Imports System.IO
Imports AW
''' <summary>
''' Collects a bot's login details, stores them in the XML settings file with the password
''' encrypted, and then drives the two-stage connection to the universe server. OK_Click turns the
''' optional coordinate text into Form1's position fields, saves the settings and calls Login, which
''' copies the credentials into Form1 and runs Enter_AW to probe the host, create the SDK instance,
''' attach its event handlers and start the login. AW_CALLBACK_LOGIN sets Form1.bolCallbackLogin on
''' success, and Timer1_Tick polls that flag to run EnterAW, which enters the world, places the
''' avatar and shows Form1. The universe and preset lists come from pipe-delimited text files in the
''' startup folder and are loaded when the form is first shown. Nearly all shared state lives in
''' fields of Form1, so the order of calls matters: coordinates, world and credentials must be in
''' Form1 before Enter_AW and EnterAW read them.
''' </summary>
Public Class LoginForm1
    ''' <summary>
    ''' Base location handed to AutoUpdate.UpdateFiles by the weekly update check in the Load
    ''' handler.
    ''' </summary>
    Private RemotePath As String = "https://updates.example/bots/botupdates/"

    ''' <summary>
    ''' Validates the four required fields in a fixed order and stops at the first empty one, so at
    ''' most one error icon is shown. Clearing ErrorProvider1 first removes icons left over from an
    ''' earlier attempt.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ErrorProvider1.Clear()
        Dim txtinput = New QuickNDirtyXML.Settings

        ' Each check returns before any parsing, saving or login, so an empty field leaves Form1
        ' and the settings file untouched.
        If txtPW.Text = "" Then
            ErrorProvider1.SetError(txtPW, "Enter the Privilege Password!")
            Exit Sub
        End If
        If txtCitNR.Text = "" Then
            ErrorProvider1.SetError(txtCitNR, "Enter the Citizen Number!")
            Exit Sub
        End If
        If txtBotName.Text = "" Then
            ErrorProvider1.SetError(txtBotName, "Enter a valid name for the bot!")
            Exit Sub
        End If
        If txtWorld.Text = "" Then
            ErrorProvider1.SetError(txtWorld, "Enter the world that the bot will log in to!")
            Exit Sub
        End If


        ' Coordinate parsing and the world assignment share this Try. An exception here skips the
        ' str_world line below, but the empty Catch lets settings loading, saving and Login carry
        ' on.
        Try
            ' Coordinates are optional. When the box is empty the Else branch sets all four Form1
            ' position fields to zero.
            If Not txtCoords.Text = Nothing Then
                ' Upper-casing the compass letters means the Contains tests below only need
                ' capitals. Because txtCoords.Text is passed ByRef and written back, SaveSettings
                ' later stores the upper-cased text.
                txtCoords.Text = ReplaceCharacters(txtCoords.Text, "n", "N")
                txtCoords.Text = ReplaceCharacters(txtCoords.Text, "s", "S")
                txtCoords.Text = ReplaceCharacters(txtCoords.Text, "e", "E")
                txtCoords.Text = ReplaceCharacters(txtCoords.Text, "w", "W")
                txtCoords.Text = ReplaceCharacters(txtCoords.Text, "a", "A")

                ' The appended space guarantees the split yields at least two elements. items
                ' holds that single array, so the loop below runs exactly once with item as the
                ' array: "12.5N 3W 1A 90" becomes {"12.5N","3W","1A","90",""}.
                Dim items = New ArrayList
                Dim input As String = txtCoords.Text + " "
                items.Add(input.Split(Chr(32)))


                For Each item In items
                    ' Exit Sub leaves the whole handler, not just the loop, so nothing is saved
                    ' and Login is not called. A single token such as "12N" gives item(1) = "",
                    ' which equals Nothing in a VB string comparison, and so does a double space.
                    ' A second token holding N or S also ends the handler.
                    If item(1) = Nothing Then Exit Sub
                    If item(1).contains("N") Then Exit Sub
                    If item(1).contains("S") Then Exit Sub

                    ' North goes to int_z as a positive value. The letter is stripped, a decimal
                    ' comma becomes a dot so Val can read it, and the result is scaled by 1000:
                    ' "12,5N" gives "12.5", then 12.5, then 12500. Val reads only a leading number
                    ' and returns 0 when there is none.
                    If item(0).Contains("N") Then
                        Dim tmp As Double

                        item(0) = ReplaceCharacters(item(0), "N", "")
                        item(0) = ReplaceCharacters(item(0), ",", ".")
                        tmp = Val(item(0))
                        tmp = tmp * 1000
                        Form1.int_z = tmp

                    ElseIf item(0).Contains("S") Then
                        Dim tmp As Double

                        item(0) = ReplaceCharacters(item(0), "S", "")
                        item(0) = ReplaceCharacters(item(0), ",", ".")
                        tmp = Val(item(0))

                        tmp = (tmp * -1) * 1000
                        Form1.int_z = tmp
                    Else
                        ' A first token with neither N nor S marks the coordinate box and aborts,
                        ' so no login happens.
                        ErrorProvider1.SetError(txtCoords, "Wrong format on the coordinates!")
                        Exit Sub
                    End If

                    ' West is positive and East negative on int_x: "2W" gives 2000 and "2E" gives
                    ' -2000. Any other second token aborts with a message box instead of the error
                    ' provider.
                    If item(1).Contains("W") Then
                        Dim tmp As Double

                        item(1) = ReplaceCharacters(item(1), "W", "")
                        item(1) = ReplaceCharacters(item(1), ",", ".")
                        tmp = Val(item(1))

                        tmp = tmp * 1000
                        Form1.int_x = tmp

                    ElseIf item(1).Contains("E") Then
                        Dim tmp As Double

                        item(1) = ReplaceCharacters(item(1), "E", "")
                        item(1) = ReplaceCharacters(item(1), ",", ".")
                        tmp = Val(item(1))
                        tmp = (tmp * -1) * 1000
                        Form1.int_x = tmp

                    Else
                        MsgBox("Wrong format on the coordinates!")
                        Exit Sub
                    End If

                    ' The third token is the altitude for int_y, scaled by 1000 with or without an
                    ' "A" suffix: "1.5A" and "1.5" both give 1500. With only two coordinates the
                    ' array is {"12N","3W",""}, so item(2) is empty and int_y becomes 0.
                    If Not item(2) = Nothing Then
                        If item(2).Contains("A") Then
                            Dim tmp As Double

                            item(2) = ReplaceCharacters(item(2), "A", "")
                            item(2) = ReplaceCharacters(item(2), ",", ".")
                            tmp = Val(item(2))
                            tmp = tmp * 1000
                            Form1.int_y = tmp
                        Else
                            item(2) = ReplaceCharacters(item(2), ",", ".")
                            Dim tmp As Double

                            tmp = Val(item(2))
                            tmp = tmp * 1000
                            Form1.int_y = tmp

                        End If
                    Else
                        Form1.int_y = 0
                    End If

                    ' The optional fourth token is yaw, scaled by 10, so "90" becomes 900. A
                    ' three-coordinate input still has an empty fourth element from the trailing
                    ' space, which sets yaw to 0. A non-numeric fourth token leaves int_yaw at its
                    ' previous value.
                    If item.Length > 3 AndAlso Not item(3) = Nothing Then
                        If IsNumeric(item(3)) Then
                            Form1.int_yaw = item(3) * 10
                        End If
                    Else
                        Form1.int_yaw = "0"
                    End If
                Next item
                items.Clear()
            Else
                ' String zeros are assigned here; the fields' own types decide how they are
                ' converted.
                Form1.int_z = "0"
                Form1.int_x = "0"
                Form1.int_y = "0"
                Form1.int_yaw = "0"
            End If

            ' The world name is trimmed and lower-cased before EnterAW passes it to Enter.
            Form1.str_world = txtWorld.Text.Trim.ToLower
        Catch
        End Try
        ' Settings on frmSettings and frmHUD are reloaded after the position fields are set and
        ' before SaveSettings and Login run.
        frmSettings.ReadSettings()
        frmHUD.ReadSettingsHUD()
        frmHUD.LoadSettingsToForm()

        ' Saving before Login means the typed values persist even when the connection or login
        ' later fails.
        SaveSettings()

        Login()
    End Sub
    ''' <summary>
    ''' Writes each login field under the Settings section. The password is encrypted with
    ''' RijndaelCrypt using parameters held on Form1, and ReadSettings and the preset loader decrypt
    ''' with the same parameters, so these must stay in step. An exception stops at the failing key,
    ''' leaving earlier keys written and later ones unwritten, with no message.
    ''' </summary>
    Public Sub SaveSettings()
        Dim holder As String
        Dim txtinput = New JABB_Lite.QuickNDirtyXML.Settings

        Try
            txtinput.PutSetting("Settings/CitNR", Trim(txtCitNR.Text))
            txtinput.PutSetting("Settings/BotName", Trim(txtBotName.Text))
            ' Check states are stored as Booleans and read back through CBool in ReadSettings.
            txtinput.PutSetting("Settings/Global", CBool(chkGlobal.Checked))
            txtinput.PutSetting("Settings/Invisible", CBool(chkInvisible.Checked))
            holder = RijndaelCrypt.Encrypt(Trim(txtPW.Text), Form1.passPhrase, _
            Form1.saltValue, Form1.hashAlgorithm, Form1.passwordIterations, _
            Form1.initVector, Form1.keySize)

            txtinput.PutSetting("Settings/Pw", holder)
            txtinput.PutSetting("Settings/World", Trim(txtWorld.Text))

            txtinput.PutSetting("Settings/Coords", Trim(txtCoords.Text))
            txtinput.PutSetting("Settings/UNI", Trim(cboUNI.Text))
            txtinput.PutSetting("Settings/Preset", cboPreset.SelectedItem)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Fills the form from saved settings. The Home* keys go straight into Form1, and OK_Click
    ''' later overwrites the position and world from the text boxes. An exception in the outer
    ''' block, for example from decrypting Pw, skips every assignment after it.
    ''' </summary>
    Public Sub ReadSettings()
        Dim txtoutput = New QuickNDirtyXML.Settings
        Try
            Form1.str_world = txtoutput.GetSetting("Settings/HomeWorld", "")
            Form1.int_z = txtoutput.GetSetting("Settings/HomeZ", "")
            Form1.int_x = txtoutput.GetSetting("Settings/HomeX", "")
            Form1.int_y = txtoutput.GetSetting("Settings/HomeY", "")

            txtCitNR.Text = txtoutput.GetSetting("Settings/CitNR", "")
            txtBotName.Text = txtoutput.GetSetting("Settings/BotName", "")
            ' A missing key falls back to 0, which CBool turns into False.
            chkGlobal.Checked = CBool(txtoutput.GetSetting("Settings/Global", 0))
            chkInvisible.Checked = CBool(txtoutput.GetSetting("Settings/Invisible", 0))
            Dim holder As String = txtoutput.GetSetting("Settings/Pw", "")

            ' The stored value must have been produced by SaveSettings with the same Form1
            ' parameters. If decryption throws, the world, coordinates, preset and owner lines
            ' below are skipped.
            holder = RijndaelCrypt.Decrypt(holder, Form1.passPhrase, Form1.saltValue, _
            Form1.hashAlgorithm, Form1.passwordIterations, Form1.initVector, Form1.keySize _
            )

            txtPW.Text = holder

            txtWorld.Text = txtoutput.GetSetting("Settings/World", "")
            txtCoords.Text = txtoutput.GetSetting("Settings/Coords", "")
            ' Form1.user is set from the citizen number so the owner record below can be compared
            ' with it. Login later replaces it with the trimmed text.
            Form1.user = txtCitNR.Text

            cboPreset.SelectedItem = txtoutput.GetSetting("Settings/Preset", "")

            ' Ow holds two encrypted parts joined by "-". The first must decrypt to the current
            ' citizen number for the second to become Form1.bot_owner; otherwise bot_owner is
            ' cleared. A missing key, a missing dash or a decrypt error exits quietly through this
            ' inner Catch and leaves bot_owner unchanged.
            Try
                Dim arrTmp() As String
                arrTmp = Split(txtoutput.GetSetting("Settings/Ow", ""), "-")
                Dim tmpUser As Double

                ' The decrypted text is assigned to a Double, so a non-numeric value throws here
                ' and ends up in the inner Catch.
                tmpUser = RijndaelCrypt.Decrypt(arrTmp(0), Form1.passPhrase, Form1.saltValue, _
                                                  Form1.hashAlgorithm, Form1.passwordIterations, Form1.initVector, Form1.keySize _
                                                  )

                If tmpUser = Form1.user Then
                    Form1.bot_owner = RijndaelCrypt.Decrypt(arrTmp(1), Form1.passPhrase, Form1.saltValue, _
                                                            Form1.hashAlgorithm, Form1.passwordIterations, Form1.initVector, Form1.keySize _
                                                            )
                Else
                    Form1.bot_owner = Nothing
                End If

            Catch ex As Exception
                Exit Sub
            End Try
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies the HUD section of the settings file into frmHUD: global HUD options, ten text slots,
    ''' the image "show" panel, then ten image slots, each with its anchor origin. The first
    ''' exception stops all remaining assignments and is written to Error_Log.txt with this method's
    ''' name.
    ''' </summary>
    Private Sub ReadSettingsHUD()
        Dim txtoutput = New QuickNDirtyXML.Settings

        Try
            frmHUD.chkHUDenable.Checked = CBool(txtoutput.GetSetting("HUD/EnableHUD", 0))
            ' Colours are stored as ARGB integers. The default &HFF000000 is opaque black.
            frmHUD.btnHUDColorHide.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/ColorHide", &HFF000000)))
            frmHUD.txtOffsetText.Text = txtoutput.GetSetting("HUD/HUDOffsetText", "0")
            frmHUD.txtSpaceText.Text = txtoutput.GetSetting("HUD/HUDSpaceText", "0")
            ' A TrackBar throws when Value falls outside Minimum to Maximum, so an out-of-range
            ' stored value ends the whole load at this point. The percent label is updated from
            ' the control after the assignment.
            frmHUD.TrackBar2.Value = txtoutput.GetSetting("HUD/HUDTextTransparency", 100)
            frmHUD.lblTranspText.Text = frmHUD.TrackBar2.Value & "%"

            ' Each text slot reads the same five keys (text, colour, flash, coordinates, warp)
            ' with the slot number as suffix. The nine blocks that follow repeat this pattern for
            ' slots 2 to 10.
            frmHUD.txtHUD1.Text = txtoutput.GetSetting("HUD/TextHUD1", "")
            frmHUD.btnHUDColor1.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/ColorHUD1", &HFF000000)))
            frmHUD.chkHUD1.Checked = CBool(txtoutput.GetSetting("HUD/FlashHUD1", 0))
            frmHUD.txtHUDcoords1.Text = txtoutput.GetSetting("HUD/CoordsHUD1", "")
            frmHUD.chkWarp1.Checked = CBool(txtoutput.GetSetting("HUD/WarpHUD1", 0))

            frmHUD.txtHUD2.Text = txtoutput.GetSetting("HUD/TextHUD2", "")
            frmHUD.btnHUDColor2.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/ColorHUD2", &HFF000000)))
            frmHUD.chkHUD2.Checked = CBool(txtoutput.GetSetting("HUD/FlashHUD2", 0))
            frmHUD.txtHUDcoords2.Text = txtoutput.GetSetting("HUD/CoordsHUD2", "")
            frmHUD.chkWarp2.Checked = CBool(txtoutput.GetSetting("HUD/WarpHUD2", 0))

            frmHUD.txtHUD3.Text = txtoutput.GetSetting("HUD/TextHUD3", "")
            frmHUD.btnHUDColor3.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/ColorHUD3", &HFF000000)))
            frmHUD.chkHUD3.Checked = CBool(txtoutput.GetSetting("HUD/FlashHUD3", 0))
            frmHUD.txtHUDcoords3.Text = txtoutput.GetSetting("HUD/CoordsHUD3", "")
            frmHUD.chkWarp3.Checked = CBool(txtoutput.GetSetting("HUD/WarpHUD3", 0))

            frmHUD.txtHUD4.Text = txtoutput.GetSetting("HUD/TextHUD4", "")
            frmHUD.btnHUDColor4.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/ColorHUD4", &HFF000000)))
            frmHUD.chkHUD4.Checked = CBool(txtoutput.GetSetting("HUD/FlashHUD4", 0))
            frmHUD.txtHUDcoords4.Text = txtoutput.GetSetting("HUD/CoordsHUD4", "")
            frmHUD.chkWarp4.Checked = CBool(txtoutput.GetSetting("HUD/WarpHUD4", 0))

            frmHUD.txtHUD5.Text = txtoutput.GetSetting("HUD/TextHUD5", "")
            frmHUD.btnHUDColor5.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/ColorHUD5", &HFF000000)))
            frmHUD.chkHUD5.Checked = CBool(txtoutput.GetSetting("HUD/FlashHUD5", 0))
            frmHUD.txtHUDcoords5.Text = txtoutput.GetSetting("HUD/CoordsHUD5", "")
            frmHUD.chkWarp5.Checked = CBool(txtoutput.GetSetting("HUD/WarpHUD5", 0))

            frmHUD.txtHUD6.Text = txtoutput.GetSetting("HUD/TextHUD6", "")
            frmHUD.btnHUDColor6.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/ColorHUD6", &HFF000000)))
            frmHUD.chkHUD6.Checked = CBool(txtoutput.GetSetting("HUD/FlashHUD6", 0))
            frmHUD.txtHUDcoords6.Text = txtoutput.GetSetting("HUD/CoordsHUD6", "")
            frmHUD.chkWarp6.Checked = CBool(txtoutput.GetSetting("HUD/WarpHUD6", 0))

            frmHUD.txtHUD7.Text = txtoutput.GetSetting("HUD/TextHUD7", "")
            frmHUD.btnHUDColor7.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/ColorHUD7", &HFF000000)))
            frmHUD.chkHUD7.Checked = CBool(txtoutput.GetSetting("HUD/FlashHUD7", 0))
            frmHUD.txtHUDcoords7.Text = txtoutput.GetSetting("HUD/CoordsHUD7", "")
            frmHUD.chkWarp7.Checked = CBool(txtoutput.GetSetting("HUD/WarpHUD7", 0))

            frmHUD.txtHUD8.Text = txtoutput.GetSetting("HUD/TextHUD8", "")
            frmHUD.btnHUDColor8.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/ColorHUD8", &HFF000000)))
            frmHUD.chkHUD8.Checked = CBool(txtoutput.GetSetting("HUD/FlashHUD8", 0))
            frmHUD.txtHUDcoords8.Text = txtoutput.GetSetting("HUD/CoordsHUD8", "")
            frmHUD.chkWarp8.Checked = CBool(txtoutput.GetSetting("HUD/WarpHUD8", 0))

            frmHUD.txtHUD9.Text = txtoutput.GetSetting("HUD/TextHUD9", "")
            frmHUD.btnHUDColor9.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/ColorHUD9", &HFF000000)))
            frmHUD.chkHUD9.Checked = CBool(txtoutput.GetSetting("HUD/FlashHUD9", 0))
            frmHUD.txtHUDcoords9.Text = txtoutput.GetSetting("HUD/CoordsHUD9", "")
            frmHUD.chkWarp9.Checked = CBool(txtoutput.GetSetting("HUD/WarpHUD9", 0))

            frmHUD.txtHUD10.Text = txtoutput.GetSetting("HUD/TextHUD10", "")
            frmHUD.btnHUDColor10.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/ColorHUD10", &HFF000000)))
            frmHUD.chkHUD10.Checked = CBool(txtoutput.GetSetting("HUD/FlashHUD10", 0))
            frmHUD.txtHUDcoords10.Text = txtoutput.GetSetting("HUD/CoordsHUD10", "")
            frmHUD.chkWarp10.Checked = CBool(txtoutput.GetSetting("HUD/WarpHUD10", 0))
            ' The default -1 converts to True, so image mode is chosen unless the setting says
            ' otherwise.
            frmHUD.radHUDImages.Checked = CBool(txtoutput.GetSetting("HUD/HUDImages", -1))

            ' Text mode is explicitly checked whenever image mode is off, so one of the two radio
            ' buttons always ends up selected.
            If Not frmHUD.radHUDImages.Checked = True Then
                frmHUD.radHUDText.Checked = True
            End If
            ' The anchor origin is stored as an integer, default 8. It is passed to
            ' frmHUD.CheckOrigin with the matching combo box and then stored on Form1.
            Dim tmpInt As Integer = txtoutput.GetSetting("HUD/HUDPicOriginShow", 8)
            frmHUD.CheckOrigin(frmHUD.cboAnchorOpen, tmpInt)
            Form1.originShow = tmpInt

            frmHUD.txtPicHUDShow.Text = txtoutput.GetSetting("HUD/HUDShowPic", "")
            frmHUD.txtPicHUDOpenH.Text = txtoutput.GetSetting("HUD/HUDShowHeight", "0")
            frmHUD.txtPicHUDOpenW.Text = txtoutput.GetSetting("HUD/HUDShowWidth", "0")
            frmHUD.txtPicHUDOpenOffsetUD.Text = txtoutput.GetSetting("HUD/HUDShowOffsetUD", "0")
            frmHUD.txtPicHUDOpenOffsetRL.Text = txtoutput.GetSetting("HUD/HUDShowOffsetRL", "0")
            ' The default -1 is opaque white (all ARGB bytes set).
            frmHUD.btnBackColorShow.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/PicBackColorShow", -1)))
            frmHUD.trkTranspHUDShow.Value = (txtoutput.GetSetting("HUD/HUDTransparencyShow", 50))
            frmHUD.lblTranspShow.Text = frmHUD.trkTranspHUDShow.Value & "%"

            ' Each image slot reads the same set of keys with the slot number as suffix: open
            ' flag, picture, flash, coordinates, warp, size, transparency, offsets, back colour,
            ' z-order and origin.
            frmHUD.chkOpen1.Checked = CBool(txtoutput.GetSetting("HUD/HUDOpen1", 0))
            frmHUD.txtPicHUD1.Text = txtoutput.GetSetting("HUD/HUDPic1", "")
            frmHUD.chkFlashPic1.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicFlash1", 0))
            frmHUD.txtPicHUDcoords1.Text = txtoutput.GetSetting("HUD/HUDPicCoords1", "")
            frmHUD.chkWarpPic1.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicWarp1", 0))
            frmHUD.txtPicHUDHeight1.Text = txtoutput.GetSetting("HUD/HUDHeight1", "0")
            frmHUD.txtPicHUDWidth1.Text = txtoutput.GetSetting("HUD/HUDWidth1", "0")
            frmHUD.trkTranspHUD1.Value = (txtoutput.GetSetting("HUD/HUDTransparency1", 50))
            frmHUD.lblTransp1.Text = frmHUD.trkTranspHUD1.Value & "%"
            frmHUD.txtPicHUDOffsetUD1.Text = txtoutput.GetSetting("HUD/HUDOffsetUD1", "0")
            frmHUD.txtPicHUDOffsetRL1.Text = txtoutput.GetSetting("HUD/HUDOffsetRL1", "0")
            frmHUD.btnBackColor1.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/PicBackColor1", -1)))
            frmHUD.txtZorder1.Text = txtoutput.GetSetting("HUD/Zorder1", "1")

            tmpInt = txtoutput.GetSetting("HUD/HUDPicOrigin1", 8)
            frmHUD.CheckOrigin(frmHUD.cboAnchor1, tmpInt)
            Form1.origin1 = tmpInt

            frmHUD.chkOpen2.Checked = CBool(txtoutput.GetSetting("HUD/HUDOpen2", 0))
            frmHUD.txtPicHUD2.Text = txtoutput.GetSetting("HUD/HUDPic2", "")
            frmHUD.chkFlashPic2.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicFlash2", 0))
            frmHUD.txtPicHUDcoords2.Text = txtoutput.GetSetting("HUD/HUDPicCoords2", "")
            frmHUD.chkWarpPic2.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicWarp2", 0))
            frmHUD.txtPicHUDHeight2.Text = txtoutput.GetSetting("HUD/HUDHeight2", "0")
            frmHUD.txtPicHUDWidth2.Text = txtoutput.GetSetting("HUD/HUDWidth2", "0")
            frmHUD.trkTranspHUD2.Value = (txtoutput.GetSetting("HUD/HUDTransparency2", 50))
            frmHUD.lblTransp2.Text = frmHUD.trkTranspHUD2.Value & "%"
            frmHUD.txtPicHUDOffsetUD2.Text = txtoutput.GetSetting("HUD/HUDOffsetUD2", "0")
            frmHUD.txtPicHUDOffsetRL2.Text = txtoutput.GetSetting("HUD/HUDOffsetRL2", "0")
            frmHUD.btnBackColor2.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/PicBackColor2", -1)))
            frmHUD.txtZorder2.Text = txtoutput.GetSetting("HUD/Zorder2", "1")

            ' Slots 2 to 10 read their origin into HudOrigin locals, while slot 1 and the show
            ' panel use the Integer tmpInt. All of them read the same stored value with default 8.
            Dim tmpHud1 As HudOrigin = txtoutput.GetSetting("HUD/HUDPicOrigin2", 8)
            frmHUD.CheckOrigin(frmHUD.cboAnchor2, tmpHud1)
            Form1.origin2 = tmpHud1

            frmHUD.chkOpen3.Checked = CBool(txtoutput.GetSetting("HUD/HUDOpen3", 0))
            frmHUD.txtPicHUD3.Text = txtoutput.GetSetting("HUD/HUDPic3", "")
            frmHUD.chkFlashPic3.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicFlash3", 0))
            frmHUD.txtPicHUDcoords3.Text = txtoutput.GetSetting("HUD/HUDPicCoords3", "")
            frmHUD.chkWarpPic3.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicWarp3", 0))
            frmHUD.txtPicHUDHeight3.Text = txtoutput.GetSetting("HUD/HUDHeight3", "0")
            frmHUD.txtPicHUDWidth3.Text = txtoutput.GetSetting("HUD/HUDWidth3", "0")
            frmHUD.trkTranspHUD3.Value = (txtoutput.GetSetting("HUD/HUDTransparency3", 50))
            frmHUD.lblTransp3.Text = frmHUD.trkTranspHUD3.Value & "%"
            frmHUD.txtPicHUDOffsetUD3.Text = txtoutput.GetSetting("HUD/HUDOffsetUD3", "0")
            frmHUD.txtPicHUDOffsetRL3.Text = txtoutput.GetSetting("HUD/HUDOffsetRL3", "0")
            frmHUD.btnBackColor3.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/PicBackColor3", -1)))
            frmHUD.txtZorder3.Text = txtoutput.GetSetting("HUD/Zorder3", "1")

            Dim tmpHud2 As HudOrigin = txtoutput.GetSetting("HUD/HUDPicOrigin3", 8)
            frmHUD.CheckOrigin(frmHUD.cboAnchor3, tmpHud2)
            Form1.origin3 = tmpHud2

            frmHUD.chkOpen4.Checked = CBool(txtoutput.GetSetting("HUD/HUDOpen4", 0))
            frmHUD.txtPicHUD4.Text = txtoutput.GetSetting("HUD/HUDPic4", "")
            frmHUD.chkFlashPic4.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicFlash4", 0))
            frmHUD.txtPicHUDcoords4.Text = txtoutput.GetSetting("HUD/HUDPicCoords4", "")
            frmHUD.chkWarpPic4.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicWarp4", 0))
            frmHUD.txtPicHUDHeight4.Text = txtoutput.GetSetting("HUD/HUDHeight4", "0")
            frmHUD.txtPicHUDWidth4.Text = txtoutput.GetSetting("HUD/HUDWidth4", "0")
            frmHUD.trkTranspHUD4.Value = (txtoutput.GetSetting("HUD/HUDTransparency4", 50))
            frmHUD.lblTransp4.Text = frmHUD.trkTranspHUD4.Value & "%"
            frmHUD.txtPicHUDOffsetUD4.Text = txtoutput.GetSetting("HUD/HUDOffsetUD4", "0")
            frmHUD.txtPicHUDOffsetRL4.Text = txtoutput.GetSetting("HUD/HUDOffsetRL4", "0")
            frmHUD.btnBackColor4.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/PicBackColor4", -1)))
            frmHUD.txtZorder4.Text = txtoutput.GetSetting("HUD/Zorder4", "1")

            Dim tmpHud3 As HudOrigin = txtoutput.GetSetting("HUD/HUDPicOrigin4", 8)
            frmHUD.CheckOrigin(frmHUD.cboAnchor4, tmpHud3)
            Form1.origin4 = tmpHud3

            frmHUD.chkOpen5.Checked = CBool(txtoutput.GetSetting("HUD/HUDOpen5", 0))
            frmHUD.txtPicHUD5.Text = txtoutput.GetSetting("HUD/HUDPic5", "")
            frmHUD.chkFlashPic5.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicFlash5", 0))
            frmHUD.txtPicHUDcoords5.Text = txtoutput.GetSetting("HUD/HUDPicCoords5", "")
            frmHUD.chkWarpPic5.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicWarp5", 0))
            frmHUD.txtPicHUDHeight5.Text = txtoutput.GetSetting("HUD/HUDHeight5", "0")
            frmHUD.txtPicHUDWidth5.Text = txtoutput.GetSetting("HUD/HUDWidth5", "0")
            frmHUD.trkTranspHUD5.Value = (txtoutput.GetSetting("HUD/HUDTransparency5", 50))
            frmHUD.lblTransp5.Text = frmHUD.trkTranspHUD5.Value & "%"
            frmHUD.txtPicHUDOffsetUD5.Text = txtoutput.GetSetting("HUD/HUDOffsetUD5", "0")
            frmHUD.txtPicHUDOffsetRL5.Text = txtoutput.GetSetting("HUD/HUDOffsetRL5", "0")
            frmHUD.btnBackColor5.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/PicBackColor5", -1)))
            frmHUD.txtZorder5.Text = txtoutput.GetSetting("HUD/Zorder5", "1")

            Dim tmpHud4 As HudOrigin = txtoutput.GetSetting("HUD/HUDPicOrigin5", 8)
            frmHUD.CheckOrigin(frmHUD.cboAnchor5, tmpHud4)
            Form1.origin5 = tmpHud4

            frmHUD.chkOpen6.Checked = CBool(txtoutput.GetSetting("HUD/HUDOpen6", 0))
            frmHUD.txtPicHUD6.Text = txtoutput.GetSetting("HUD/HUDPic6", "")
            frmHUD.chkFlashPic6.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicFlash6", 0))
            frmHUD.txtPicHUDcoords6.Text = txtoutput.GetSetting("HUD/HUDPicCoords6", "")
            frmHUD.chkWarpPic6.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicWarp6", 0))
            frmHUD.txtPicHUDHeight6.Text = txtoutput.GetSetting("HUD/HUDHeight6", "0")
            frmHUD.txtPicHUDWidth6.Text = txtoutput.GetSetting("HUD/HUDWidth6", "0")
            frmHUD.trkTranspHUD6.Value = (txtoutput.GetSetting("HUD/HUDTransparency6", 50))
            frmHUD.lblTransp6.Text = frmHUD.trkTranspHUD6.Value & "%"
            frmHUD.txtPicHUDOffsetUD6.Text = txtoutput.GetSetting("HUD/HUDOffsetUD6", "0")
            frmHUD.txtPicHUDOffsetRL6.Text = txtoutput.GetSetting("HUD/HUDOffsetRL6", "0")
            frmHUD.btnBackColor6.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/PicBackColor6", -1)))
            frmHUD.txtZorder6.Text = txtoutput.GetSetting("HUD/Zorder6", "1")

            Dim tmpHud5 As HudOrigin = txtoutput.GetSetting("HUD/HUDPicOrigin6", 8)
            frmHUD.CheckOrigin(frmHUD.cboAnchor6, tmpHud5)
            Form1.origin6 = tmpHud5

            frmHUD.chkOpen7.Checked = CBool(txtoutput.GetSetting("HUD/HUDOpen7", 0))
            frmHUD.txtPicHUD7.Text = txtoutput.GetSetting("HUD/HUDPic7", "")
            frmHUD.chkFlashPic7.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicFlash7", 0))
            frmHUD.txtPicHUDcoords7.Text = txtoutput.GetSetting("HUD/HUDPicCoords7", "")
            frmHUD.chkWarpPic7.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicWarp7", 0))
            frmHUD.txtPicHUDHeight7.Text = txtoutput.GetSetting("HUD/HUDHeight7", "0")
            frmHUD.txtPicHUDWidth7.Text = txtoutput.GetSetting("HUD/HUDWidth7", "0")
            frmHUD.trkTranspHUD7.Value = (txtoutput.GetSetting("HUD/HUDTransparency7", 50))
            frmHUD.lblTransp7.Text = frmHUD.trkTranspHUD7.Value & "%"
            frmHUD.txtPicHUDOffsetUD7.Text = txtoutput.GetSetting("HUD/HUDOffsetUD7", "0")
            frmHUD.txtPicHUDOffsetRL7.Text = txtoutput.GetSetting("HUD/HUDOffsetRL7", "0")
            frmHUD.btnBackColor7.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/PicBackColor7", -1)))
            frmHUD.txtZorder7.Text = txtoutput.GetSetting("HUD/Zorder7", "1")

            Dim tmpHud6 As HudOrigin = txtoutput.GetSetting("HUD/HUDPicOrigin7", 8)
            frmHUD.CheckOrigin(frmHUD.cboAnchor7, tmpHud6)
            Form1.origin7 = tmpHud6

            frmHUD.chkOpen8.Checked = CBool(txtoutput.GetSetting("HUD/HUDOpen8", 0))
            frmHUD.txtPicHUD8.Text = txtoutput.GetSetting("HUD/HUDPic8", "")
            frmHUD.chkFlashPic8.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicFlash8", 0))
            frmHUD.txtPicHUDcoords8.Text = txtoutput.GetSetting("HUD/HUDPicCoords8", "")
            frmHUD.chkWarpPic8.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicWarp8", 0))
            frmHUD.txtPicHUDHeight8.Text = txtoutput.GetSetting("HUD/HUDHeight8", "0")
            frmHUD.txtPicHUDWidth8.Text = txtoutput.GetSetting("HUD/HUDWidth8", "0")
            frmHUD.trkTranspHUD8.Value = (txtoutput.GetSetting("HUD/HUDTransparency8", 50))
            frmHUD.lblTransp8.Text = frmHUD.trkTranspHUD8.Value & "%"
            frmHUD.txtPicHUDOffsetUD8.Text = txtoutput.GetSetting("HUD/HUDOffsetUD8", "0")
            frmHUD.txtPicHUDOffsetRL8.Text = txtoutput.GetSetting("HUD/HUDOffsetRL8", "0")
            frmHUD.btnBackColor8.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/PicBackColor8", -1)))
            frmHUD.txtZorder8.Text = txtoutput.GetSetting("HUD/Zorder8", "1")

            Dim tmpHud7 As HudOrigin = txtoutput.GetSetting("HUD/HUDPicOrigin8", 8)
            frmHUD.CheckOrigin(frmHUD.cboAnchor8, tmpHud7)
            Form1.origin8 = tmpHud7

            frmHUD.chkOpen9.Checked = CBool(txtoutput.GetSetting("HUD/HUDOpen9", 0))
            frmHUD.txtPicHUD9.Text = txtoutput.GetSetting("HUD/HUDPic9", "")
            frmHUD.chkFlashPic9.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicFlash9", 0))
            frmHUD.txtPicHUDcoords9.Text = txtoutput.GetSetting("HUD/HUDPicCoords9", "")
            frmHUD.chkWarpPic9.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicWarp9", 0))
            frmHUD.txtPicHUDHeight9.Text = txtoutput.GetSetting("HUD/HUDHeight9", "0")
            frmHUD.txtPicHUDWidth9.Text = txtoutput.GetSetting("HUD/HUDWidth9", "0")
            frmHUD.trkTranspHUD9.Value = (txtoutput.GetSetting("HUD/HUDTransparency9", 50))
            frmHUD.lblTransp9.Text = frmHUD.trkTranspHUD9.Value & "%"
            frmHUD.txtPicHUDOffsetUD9.Text = txtoutput.GetSetting("HUD/HUDOffsetUD9", "0")
            frmHUD.txtPicHUDOffsetRL9.Text = txtoutput.GetSetting("HUD/HUDOffsetRL9", "0")
            frmHUD.btnBackColor9.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/PicBackColor9", -1)))
            frmHUD.txtZorder9.Text = txtoutput.GetSetting("HUD/Zorder9", "1")

            Dim tmpHud8 As HudOrigin = txtoutput.GetSetting("HUD/HUDPicOrigin9", 8)
            frmHUD.CheckOrigin(frmHUD.cboAnchor9, tmpHud8)
            Form1.origin9 = tmpHud8

            frmHUD.chkOpen10.Checked = CBool(txtoutput.GetSetting("HUD/HUDOpen10", 0))
            frmHUD.txtPicHUD10.Text = txtoutput.GetSetting("HUD/HUDPic10", "")
            frmHUD.chkFlashPic10.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicFlash10", 0))
            frmHUD.txtPicHUDcoords10.Text = txtoutput.GetSetting("HUD/HUDPicCoords10", "")
            frmHUD.chkWarpPic10.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicWarp10", 0))
            frmHUD.txtPicHUDHeight10.Text = txtoutput.GetSetting("HUD/HUDHeight10", "0")
            frmHUD.txtPicHUDWidth10.Text = txtoutput.GetSetting("HUD/HUDWidth10", "0")
            frmHUD.trkTranspHUD10.Value = (txtoutput.GetSetting("HUD/HUDTransparency10", 50))
            frmHUD.lblTransp10.Text = frmHUD.trkTranspHUD10.Value & "%"
            frmHUD.txtPicHUDOffsetUD10.Text = txtoutput.GetSetting("HUD/HUDOffsetUD10", "0")
            frmHUD.txtPicHUDOffsetRL10.Text = txtoutput.GetSetting("HUD/HUDOffsetRL10", "0")
            frmHUD.btnBackColor10.BackColor = (Color.FromArgb(txtoutput.GetSetting("HUD/PicBackColor10", -1)))
            frmHUD.txtZorder10.Text = txtoutput.GetSetting("HUD/Zorder10", "1")

            Dim tmpHud9 As HudOrigin = txtoutput.GetSetting("HUD/HUDPicOrigin10", 8)
            frmHUD.CheckOrigin(frmHUD.cboAnchor10, tmpHud9)
            Form1.origin10 = tmpHud9

            frmHUD.chkPicHUDShowFlash.Checked = CBool(txtoutput.GetSetting("HUD/HUDPicShowFlash", 0))
            ' The HUD display time lives under the Settings section, not HUD, with default "5".
            frmHUD.txtHUDShow.Text = txtoutput.GetSetting("Settings/HudShow", "5")
            ' frmHUD.LoadSettingsToForm runs only after every control above has been assigned.
            frmHUD.LoadSettingsToForm()
        Catch ex As Exception
            Form1.WriteLog("Error_Log.txt", "ReadSettingsHUD - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current fields, then End terminates the process immediately, so close events and
    ''' the rest of the program's shutdown code do not run.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        SaveSettings()
        End
    End Sub
    ''' <summary>
    ''' The form disposes itself when it closes.
    ''' </summary>
    Private Sub LoginForm1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()
    End Sub

    Private Sub LoginForm1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub LoginForm1_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleDestroyed

    End Sub

    ''' <summary>
    ''' Startup sequence: version label, first-run flag, saved settings, universe and preset names
    ''' for CheckUNI and LoadPresets (run later on Shown), a random HUD id, a one-time teleport
    ''' migration, the HUD hide list and a weekly update check. Everything sits in one Try with an
    ''' empty Catch, so a failure silently skips all later steps.
    ''' </summary>
    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim strVersion As String = My.Application.Info.Version.Major & "." & _
                                       My.Application.Info.Version.Minor & "." & _
                                       My.Application.Info.Version.Revision

            ' Reparenting the label onto the logo makes its transparent background show the
            ' picture behind it. The location is then relative to the picture box.
            lblVersion.Parent = LogoPictureBox
            lblVersion.BackColor = Color.Transparent
            lblVersion.BringToFront()
            lblVersion.ForeColor = Color.White
            lblVersion.Text = "v" & strVersion
            lblVersion.Location = New Point(120, 143)
            Dim txtoutput = New QuickNDirtyXML.Settings

            If Form1.global_abort = True Then
                Form1.Close()
            End If
            Icon = My.Resources.EARTH

            If File.Exists(Application.StartupPath & "\GeoIP.dat") = False Then
            End If

            ' A missing settings.xml marks the first run on Form1 before ReadSettings falls back
            ' to its defaults.
            If File.Exists(Application.StartupPath & "\settings.xml") = False Then
                Form1.FirstRun = True
            End If

            ReadSettings()

            ' These names are stored on Form1 so that CheckUNI and LoadPresets can reselect the
            ' last universe and preset.
            Form1.tmpUNI = txtoutput.GetSetting("Settings/UNI", "Active Worlds")

            Form1.tmpPreset = txtoutput.GetSetting("Settings/Preset", "")

            Dim intRandom As Integer
            ' Random.Next excludes its upper bound, so HUD_ID falls between 1000 and 99998.
            intRandom = New Random().Next(1000, 99999)
            Form1.HUD_ID = intRandom

            ' A flag of 0 means the teleport migration has not yet been done. Teleports.txt is
            ' loaded and saved again, and the flag is set to -1 so the warning appears once. If
            ' Teleports.txt does not exist the flag stays 0 and the check repeats at the next
            ' start.
            If txtoutput.GetSetting("Settings/TeleportAlert", 0) = 0 Then
                If File.Exists(Application.StartupPath & "\Teleports.txt") = True Then
                    frmTeleports.LoadData()
                    frmTeleports.SaveData()
                    frmTeleports.dgAlerts.Rows.Clear()
                    txtoutput.PutSetting("Settings/TeleportAlert", CInt(-1))
                    MsgBox("The value ""Yaw"" (rotation) has been added to the bot that causes your current Teleports list to be wrong!" & vbNewLine & _
                           "The bot has attempted to correct your saved teleports." & vbNewLine & _
                           "However it is recommended to go through your saved teleports to see if all is ok." & vbNewLine & _
                           "(Teleports/Manage Teleports)" & vbNewLine & _
                           "Sorry for any problems this caused", MsgBoxStyle.ApplicationModal + vbExclamation, "Changed Teleports!")

                End If
            End If

            ' Load_HUD appends the hide list to Form1.HUDusers once per form load.
            Load_HUD()
            ' The default of two days ago is used when no name database time has been stored yet.
            Form1.UsersCheck = txtoutput.GetSetting("Settings/NameDBTime", Now.AddDays(-2))

            ' The stored update time defaults to eight days ago, and an unreadable value falls
            ' back to the same default through the inner Catch. For a last check ten days ago,
            ' AddDays(7) is three days ago, which is before Now, so the check runs. The new time
            ' is written before UpdateFiles, so a failed update waits another week. When
            ' UpdateFiles returns True the process exits.
            Try
                Dim updateTime As New Date

                Try
                    updateTime = txtoutput.GetSetting("Settings/Update", Now.AddDays(-8))
                Catch
                    updateTime = Now.AddDays(-8)
                End Try

                If updateTime.AddDays(7) < Now Then
                    txtoutput.PutSetting("Settings/Update", CStr(Now))

                    If AutoUpdate.AutoUpdate.UpdateFiles(RemotePath) = True Then
                        Me.Dispose()
                        Application.Exit()
                        End
                    End If
                End If
            Catch

            End Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so nothing in the shown code connects it to a control.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        UnZip(Application.StartupPath & "/GeoIP.dat.gz")

    End Sub
    ''' <summary>
    ''' Expects Base64 text whose first four bytes are an Int32 holding the decompressed length
    ''' (read with BitConverter), followed by gzip data. The output is decoded as UTF-16, so a
    ''' prefix of 10 yields a 10-byte buffer, which is five characters.
    ''' </summary>
    Public Shared Function UnZip(ByVal compressedText As String) As String
        Dim inputBuffer As Byte() = System.Convert.FromBase64String(compressedText)

        Using compressedStream As New MemoryStream
            Dim dataLength As Integer = System.BitConverter.ToInt32(inputBuffer, 0)
            compressedStream.Write(inputBuffer, 4, inputBuffer.Length - 4)

            ' VB array bounds name the upper index, so (dataLength - 1) gives exactly dataLength
            ' bytes.
            Dim decompressTextBuffer As Byte() = New Byte((dataLength) - 1) {}
            ' Write leaves the stream positioned at its end. Rewinding is required, otherwise
            ' GZipStream would read nothing.
            compressedStream.Position = 0

            Using decompressionStream As New System.IO.Compression.GZipStream(compressedStream, Compression.CompressionMode.Decompress)
                decompressionStream.Read(decompressTextBuffer, 0, decompressTextBuffer.Length)
            End Using

            Return System.Text.Encoding.Unicode.GetString(decompressTextBuffer, 0, decompressTextBuffer.Length)
        End Using
    End Function
    ''' <summary>
    ''' Validates Preset.txt by reading field index 8 of every line. A line with fewer than nine "|"
    ''' fields throws, and the file is renamed to Preset_old.txt (overwriting any earlier one), so
    ''' the LoadPresets call that follows on Shown finds no file.
    ''' </summary>
    Private Sub CheckPresets()
        If File.Exists(Application.StartupPath & "\Preset.txt") = True Then
            ' The True argument lets StreamReader detect the encoding from a byte-order mark.
            Dim sr As New StreamReader(Application.StartupPath & "\Preset.txt", True)
            Dim strLine As String = ""
            Dim items2 = New ArrayList
            Do
                strLine = sr.ReadLine
                If Not strLine Is Nothing Then
                    items2.Add(strLine.Split("|"))
                End If

            Loop Until strLine Is Nothing

            sr.Close()
            Try
                For Each parts In items2

                    If parts(8) = Nothing Then

                    End If
                Next
            Catch ex As Exception
                MsgBox("Wrong format on the Presets!" & vbNewLine & _
                       "The file has been renamed to ""Preset_old.txt"" so you can retrieve the already saved presets.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error!")
                My.Computer.FileSystem.MoveFile(Application.StartupPath & "\Preset.txt", Application.StartupPath & "\Preset_old.txt", True)
                Exit Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fills cboPreset with the presets whose first field equals the selected universe. The line
    ''' layout, as read by cboPreset_SelectedIndexChanged, is universe|name|citizen|encrypted
    ''' password|bot name|world|coords|global|invisible. Changing the selection here raises
    ''' SelectedIndexChanged, which loads that preset's values into the text boxes.
    ''' </summary>
    Public Sub LoadPresets()
        ' Clearing first keeps presets from the previously selected universe from building up when
        ' cboUNI changes.
        cboPreset.Items.Clear()

        If File.Exists(Application.StartupPath & "\Preset.txt") = True Then
            Dim sr As New StreamReader(Application.StartupPath & "\Preset.txt", True)
            Dim strLine As String = ""
            Dim items2 = New ArrayList
            Do
                strLine = sr.ReadLine
                If Not strLine Is Nothing Then items2.Add(strLine.Split("|"))

            Loop Until strLine Is Nothing

            sr.Close()

            For Each parts In items2

                ' The first loop leaves index 0 selected whenever a later entry does not match
                ' Form1.tmpPreset. With presets A, B, C and tmpPreset "B", it ends on A, and the
                ' second loop below then selects B by name.
                If cboUNI.SelectedItem = parts(0) Then
                    cboPreset.Items.Add(parts(1).ToString)
                    If Form1.tmpPreset = parts(1) Then
                        cboPreset.SelectedItem = parts(1)
                    Else
                        cboPreset.SelectedIndex = 0
                    End If
                End If

            Next

            ' A second pass selects the remembered preset by name, so it wins regardless of its
            ' position in the list.
            For Each strPre As Object In cboPreset.Items
                If strPre = Form1.tmpPreset Then
                    cboPreset.SelectedItem = strPre
                    Exit For
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Fills cboUNI from UNI.txt, where each line is name|host|port. A missing file is created with
    ''' one default entry, and the method calls itself once to read it back. The line whose name
    ''' matches Form1.tmpUNI sets Form1.UNIHost and UNIPort; when tmpUNI is Nothing every line
    ''' matches and the last one wins.
    ''' </summary>
    Public Sub CheckUNI()
        Dim txtoutput = New QuickNDirtyXML.Settings
        cboUNI.Items.Clear()

        If File.Exists(Application.StartupPath & "\UNI.txt") = False Then
            Dim sw As New StreamWriter(Application.StartupPath & "\UNI.txt", True)

            ' EnterAW compares the port with 6670 to decide whether the database files get a port
            ' suffix.
            sw.WriteLine("Active Worlds|auth.activeworlds.com|" & 6670)
            sw.Close()
            CheckUNI()
            Exit Sub
        Else
            Dim sr As New StreamReader(Application.StartupPath & "\UNI.txt", True)
            Dim strLine As String
            Do
                strLine = sr.ReadLine
                If Not strLine Is Nothing Then
                    Dim parts = strLine.Split("|")
                    cboUNI.Items.Add(parts(0))

                    If parts(0) = Form1.tmpUNI Or Form1.tmpUNI = Nothing Then
                        Form1.UNIHost = parts(1)
                        Form1.UNIPort = parts(2)
                        ' Setting SelectedItem raises cboUNI_SelectedIndexChanged, which reads the
                        ' file again and calls LoadPresets.
                        cboUNI.SelectedItem = parts(0)
                    End If

                End If
            Loop Until strLine Is Nothing
            sr.Close()
        End If

    End Sub
    ''' <summary>
    ''' Each non-empty line of HUD_Hide.txt is split on "*" and the array is appended to
    ''' Form1.HUDusers. The list is not cleared first, so calling this again would add the entries
    ''' twice.
    ''' </summary>
    Private Sub Load_HUD()

        Try
            If File.Exists(Application.StartupPath & "\HUD_Hide.txt") Then
                Dim hudLines() As String = File.ReadAllLines(Application.StartupPath & "\HUD_Hide.txt")

                For Each hudLine As String In hudLines
                    If Not hudLine = Nothing Then
                        Dim users2 = hudLine.Split("*")
                        Form1.HUDusers.Add(users2)
                    End If
                Next
            End If

        Catch ex As Exception
            ' Errors are logged through frmHUD.WriteLog, whereas ReadSettingsHUD uses
            ' Form1.WriteLog.
            frmHUD.WriteLog("Error_Log.txt", "LoadHudUsers - " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Probes the universe by resolving the host, taking the first address and opening a TCP
    ''' connection to the stored port. It returns the string "True" on success and "False" on any
    ''' SocketException; other exception types propagate to the caller. Enter_AW compares only
    ''' against "False", so both "True" and Nothing let the login continue.
    ''' </summary>
    Public Function CheckConn()

        Dim strHost As String = Form1.UNIHost
        Dim strPort = Form1.UNIPort

        Try
            Dim hostIP As System.Net.IPAddress = System.Net.Dns.GetHostAddresses(strHost)(0)
            Dim testSocket As New System.Net.Sockets.Socket( _
            System.Net.Sockets.AddressFamily.InterNetwork, _
            System.Net.Sockets.SocketType.Stream, _
            System.Net.Sockets.ProtocolType.Tcp _
            )

            ' strPort is declared without a type, so the port conversion happens late-bound when
            ' Connect is called.
            testSocket.Connect(hostIP, strPort)
            If testSocket.Connected Then
                Return "True"
            Else
                testSocket.Close()
                Return Nothing
            End If

        Catch ex As System.Net.Sockets.SocketException
            ' Both branches return "False", so the error code does not change the result.
            If ex.ErrorCode = 10061 Then
                Return "False"
            Else
                Return "False"
            End If
        End Try
    End Function
    ''' <summary>
    ''' Resets the shared session state after a failed or ended connection: clears both login flags,
    ''' writes a red departure banner with the VRT time, empties user lists and counters, and
    ''' re-enables only the Start menu item. The instance is disposed inside its own Try so that an
    ''' instance already set to Nothing does not abort the rest. Every listed error code in
    ''' Enter_AW, AW_CALLBACK_LOGIN and EnterAW calls this.
    ''' </summary>
    Public Sub CloseBot()
        Try
            Form1.bol_UniDisconnect = False
            Form1.bolCallbackLogin = False

            Dim dtCountSingle = Form1.TimeVRT()

            ' Appending coloured text to a RichTextBox needs this order: move the caret to the
            ' end, set the colour, then set SelectedText. Setting the colour after the text would
            ' not colour it.
            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
            Form1.txtAW.SelectionColor = Color.Red
            Form1.txtAW.SelectedText = vbTab & "******************************************************************" & vbNewLine & _
                                       vbTab & "[" + Form1.bot_name + "]" & " has left " & Form1.tmpUNI & " at " & dtCountSingle & " VRT" & _
                                       vbNewLine & vbTab & "******************************************************************" & vbNewLine

            Form1.users_aw.Clear()
            Form1.cboAW.Items.Clear()
            Form1.cboWhisper.Items.Clear()

            Form1.int_citsAW = 0
            Form1.int_botsAW = 0
            Form1.lblUsers.Text = "No users near the bot"
            Form1.LastMessageAW = ""
            Form1.StartBotToolStripMenuItem.Enabled = True
            Form1.KillBotToolStripMenuItem.Enabled = False
            Form1.RestartBotToolStripMenuItem.Enabled = False

            Form1.DisableControls()
            Form1.lblOnDuty.Text = Nothing

            Try
                Form1.greeterAW.Dispose()
                Form1.greeterAW = Nothing
            Catch
            End Try

            Form1.bolCallbackLogin = False
        Catch ex As AW.InstanceAttributeException
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the trimmed credentials and the two check states into Form1 before Enter_AW reads
    ''' them from there.
    ''' </summary>
    Public Sub Login()
      'Set vars to be used in the bot
        Form1.user = Trim(txtCitNR.Text)
        Form1.password = Trim(txtPW.Text)
        Form1.bot_name = Trim(txtBotName.Text)
        Form1.enter_global = chkGlobal.Checked
        Form1.bol_GlobalInvisible = chkInvisible.Checked
        Enter_AW()
    End Sub
    ''' <summary>
    ''' Only the login stage happens here. World entry waits for AW_CALLBACK_LOGIN to set
    ''' Form1.bolCallbackLogin, which Timer1_Tick polls before calling EnterAW.
    ''' </summary>
    Public Sub Enter_AW()

        '------------------Login section
        If CheckConn() = "False" Then
            ' When the probe fails, a user-started login shows a message box and returns. During a
            ' reconnect (bol_UniDisconnect set), a line is appended to txtAW instead. The red
            ' colour and hanging indent set here apply only to the appended text.
            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
            Form1.txtAW.SelectionColor = Color.Red
            Form1.txtAW.SelectionHangingIndent = 240
            If Not Form1.bol_UniDisconnect = True Then
                MsgBox("No connection to the Universe!")
                Exit Sub
            End If
            Form1.txtAW.SelectedText = vbTab & "No connection to the Universe....trying again in one minute!" & vbNewLine
            Exit Sub
        End If

        Dim rf = Form1.txtAW

        rf.SelectAll()
        ' Tab stops at 120, 240, 260 and 360 pixels are applied to all existing text in txtAW and
        ' txtFreezeAW through SelectAll, and to the current selection in txtUserInfo, so the
        ' tab-separated log lines line up.
        Dim myArray(3) As Integer
        myArray(0) = 120
        myArray(1) = 240
        myArray(2) = 260
        myArray(3) = 360
        rf.SelectionTabs = myArray

        Dim rf2 = Form1.txtFreezeAW
        rf2.SelectAll()
        rf2.SelectionTabs = myArray

        Dim myArray2(3) As Integer
        myArray2(0) = 120
        myArray2(1) = 240
        myArray2(2) = 260
        myArray2(3) = 360

    Form1.txtUserInfo.SelectionTabs = myArray2

        Try
            ' A new instance is created on every call, using the host and port chosen through
            ' UNI.txt. A creation failure is handled by the InstanceCreationFailedException Catch
            ' below.
            Form1.greeterAW = New AW.Instance(Form1.UNIHost, Form1.UNIPort)



            ' All handlers are attached before Login is called. Most route to Form1, but the login
            ' callback goes to this form's AW_CALLBACK_LOGIN.
            AddHandler Form1.greeterAW.EventAvatarAdd, AddressOf Form1.AW_OnEventAvatarAdd
            AddHandler Form1.greeterAW.EventAvatarDelete, AddressOf Form1.AW_OnEventAvatarDelete
            AddHandler Form1.greeterAW.CallbackAddress, AddressOf Form1.AW_OnCallbackAddress
            AddHandler Form1.greeterAW.EventAvatarChange, AddressOf Form1.AW_EventAvatarChange
            AddHandler Form1.greeterAW.EventChat, AddressOf Form1.AW_EventChat
            AddHandler Form1.greeterAW.EventAvatarClick, AddressOf Form1.AW_EventAvatarClick
            AddHandler Form1.greeterAW.EventUniverseAttributes, AddressOf Form1.AW_EventUniverseAttributes
            AddHandler Form1.greeterAW.EventConsoleMessage, AddressOf Form1.AW_EventConsoleMessage
            AddHandler Form1.greeterAW.EventUniverseDisconnect, AddressOf Form1.AW_EventUniverseDisconnect
            AddHandler Form1.greeterAW.EventWorldAttributes, AddressOf Form1.AW_EventWorldAttributes
            AddHandler Form1.greeterAW.EventWorldDisconnect, AddressOf Form1.AW_EventWorldDisconnect
            AddHandler Form1.greeterAW.EventHudClick, AddressOf Form1.AW_OnEventHudClick
            AddHandler Form1.greeterAW.CallbackLogin, AddressOf AW_CALLBACK_LOGIN

            AddHandler Form1.greeterAW.EventWorldInfo, AddressOf Form1.AW_EventWorldInfo
            AddHandler Form1.greeterAW.CallbackHudResult, AddressOf Form1.AW_OnCallbackHudCreate
            AddHandler Form1.greeterAW.EventObjectAdd, AddressOf Form1.AW_EventObjectAdded


            ' Login identity: bot name, privilege password, the owner's citizen number and the
            ' application name, all taken from Form1 as set by Login.
            Form1.greeterAW.Attributes.LoginName = Form1.bot_name
            Form1.greeterAW.Attributes.LoginPrivilegePassword = Form1.password
            Form1.greeterAW.Attributes.LoginOwner = Form1.user
            Form1.greeterAW.Attributes.LoginApplication = "JABB_Lite"

            Form1.AWTimer.Enabled = True
            Dim ret As AW.Result

            ' A non-zero immediate result is matched against a fixed list of codes. The listed
            ' codes call CloseBot, show a message and return; a result of 0 means the outcome
            ' arrives later through AW_CALLBACK_LOGIN.
            ret = Form1.greeterAW.Login

            ' Timer1 starts before the result is checked. On the listed failures CloseBot clears
            ' bolCallbackLogin, so Timer1_Tick never calls EnterAW.
            Timer1.Enabled = True
            If ret <> 0 Then
                Select Case ret
                    Case 444
                        MsgBox("SDK API has not been initialized", MsgBoxStyle.Critical)
                        CloseBot()
                        Exit Sub
                    Case 445
                        CloseBot()
                        MsgBox("No instance", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 439
                        CloseBot()
                        MsgBox("Connection to the server is down", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 466
                        CloseBot()
                        MsgBox("Disconnected from world due to ejection", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 59
                        CloseBot()
                        MsgBox("Bot limit of the owner citizenship would be exceeded if the bot is logged in", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 3
                        CloseBot()
                        MsgBox("No citizenship with a matching citizen number was found", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 13
                        CloseBot()
                        MsgBox("Unable to login due to invalid password", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 77
                        CloseBot()
                        MsgBox("Citizenship of the owner has been disabled", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 113
                        CloseBot()
                        MsgBox("Name must be at least 2 characters", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 112
                        CloseBot()
                        MsgBox("Name cannot be longer than 20 characters", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 108
                        CloseBot()
                        MsgBox("Name contains invalid character(s)", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 3
                        CloseBot()
                        MsgBox("No citizenship with a matching citizen number was found", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 111
                        CloseBot()
                        MsgBox("Name cannot end with a blank", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 109
                        CloseBot()
                        MsgBox("Name contains invalid blank(s)", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 1
                        CloseBot()
                        MsgBox("Citizenship of the owner has expired", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 58
                        CloseBot()
                        MsgBox("SDK build either contains a serious flaw or is outdated and must be upgraded", MsgBoxStyle.Critical)
                        Exit Sub
                End Select

                End If
            ' Pumps pending window messages before returning to the caller.
            System.Windows.Forms.Application.DoEvents()


        Catch x As AW.InstanceCreationFailedException
            ' If instance creation failed, any instance still held in greeterAW is disposed in a
            ' nested Try. The exception message is shown only when Dispose itself throws.
            MsgBox("Could not create an instance!" & vbNewLine & vbNewLine & _
                           "Make sure the Hostname / IP and the Port # is correct." & vbNewLine & _
                           "Also make sure that the selected Universe supports the latest SDK.", MsgBoxStyle.Critical, "Error!")
            Try
                Form1.greeterAW.Dispose()
                Form1.greeterAW = Nothing
            Catch
                MsgBox(x.Message, MsgBoxStyle.Critical, "Error!")
            End Try
            Form1.bolCallbackLogin = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error!")
            Exit Sub
        End Try

    End Sub
    Public Sub AW_OnCallbackEnter(ByVal sender As AW.Instance, ByVal [error] As Integer)
    End Sub
    ''' <summary>
    ''' Receives the asynchronous login result. A non-zero code calls CloseBot and shows a message;
    ''' codes without their own text show the raw code through Case Else. Zero sets
    ''' Form1.bolCallbackLogin, which is the only signal Timer1_Tick waits for.
    ''' </summary>
    Public Sub AW_CALLBACK_LOGIN(sender As AW.Instance, ByVal [error] As AW.Result)

        If Not [error] = 0 Then
            Select Case [error]
                Case 444
                    MsgBox("SDK API has not been initialized", MsgBoxStyle.Critical)
                    CloseBot()
                Case 445
                    CloseBot()
                    MsgBox("No instance", MsgBoxStyle.Critical)
                Case 439
                    CloseBot()
                    MsgBox("Connection to the server is down", MsgBoxStyle.Critical)
                Case 466
                    CloseBot()
                    MsgBox("Disconnected from world due to ejection", MsgBoxStyle.Critical)
                Case 59
                    CloseBot()
                    MsgBox("Bot limit of the owner citizenship would be exceeded if the bot is logged in", MsgBoxStyle.Critical)
                Case 3
                    CloseBot()
                    MsgBox("No citizenship with a matching citizen number was found", MsgBoxStyle.Critical)
                Case 13
                    CloseBot()
                    MsgBox("Unable to login due to invalid password", MsgBoxStyle.Critical)
                Case 77
                    CloseBot()
                    MsgBox("Citizenship of the owner has been disabled", MsgBoxStyle.Critical)
                Case 113
                    CloseBot()
                    MsgBox("Name must be at least 2 characters", MsgBoxStyle.Critical)
                Case 112
                    CloseBot()
                    MsgBox("Name cannot be longer than 20 characters", MsgBoxStyle.Critical)
                Case 108
                    CloseBot()
                    MsgBox("Name contains invalid character(s)", MsgBoxStyle.Critical)
                Case 3
                    CloseBot()
                    MsgBox("No citizenship with a matching citizen number was found", MsgBoxStyle.Critical)
                Case 111
                    CloseBot()
                    MsgBox("Name cannot end with a blank", MsgBoxStyle.Critical)
                Case 109
                    CloseBot()
                    MsgBox("Name contains invalid blank(s)", MsgBoxStyle.Critical)
                Case 1
                    CloseBot()
                    MsgBox("Citizenship of the owner has expired", MsgBoxStyle.Critical)
                Case 58
                    CloseBot()
                    MsgBox("SDK build either contains a serious flaw or is outdated and must be upgraded", MsgBoxStyle.Critical)
                Case Else
                    CloseBot()
                    MsgBox([error].ToString, MsgBoxStyle.Critical)
            End Select
            Exit Sub
        End If
        Form1.bolCallbackLogin = True

    End Sub
  ''' <summary>
  ''' Runs once from Timer1_Tick after a successful login callback, and stops the timer first so it
  ''' is not re-entered. It picks per-universe file names, loads Form1 data, enters the world in
  ''' global or normal mode, sets the avatar position, then shows Form1 and closes this form.
  ''' </summary>
  Private Sub EnterAW()
    Timer1.Enabled = False
    Form1.UniTime()

    ' The default port keeps the plain names. Any other port is added as a suffix, so port 5670
    ' gives "db-5670.txt" and "Users-5670.txt".
    If Form1.UNIPort = 6670 Then
      Form1.UniDB = "db.txt"
      Form1.UniUsers = "Users.txt"
    Else
      Form1.UniDB = "db-" & Form1.UNIPort & ".txt"
      Form1.UniUsers = "Users-" & Form1.UNIPort & ".txt"
    End If

    If Form1.bolNameDB Then
      Form1.LoadUsersDBArr()
    End If
    Form1.LoadIP()
    Form1.AWworld()

    Form1.LoadAlertsArr()

    Form1.WhereAmI()

    Dim ret As AW.Result
    If Form1.enter_global = True Then
        Try
            ' When HUDs are enabled and HudWarn is set, the user may turn them off before the
            ' global entry. A Yes answer clears the checkbox and Form1.enable_HUD and stores False
            ' in the settings.
            If Form1.enable_HUD And Form1.HudWarn Then
                If MsgBox("The HUD's are enabled. Do you want to disable them?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "HUD's enabled") = MsgBoxResult.Yes Then
                    Dim txtinput As New QuickNDirtyXML.Settings
                    frmHUD.chkHUDenable.Checked = False
                Form1.enable_HUD = False
                txtinput.PutSetting("HUD/EnableHUD", CBool(frmHUD.chkHUDenable.Checked))
            End If
        End If
            ' EnterGlobal has to be set on the attributes before Enter is called.
            Form1.greeterAW.Attributes.EnterGlobal = True
            ret = Form1.greeterAW.Enter(Form1.str_world)
            If Not ret = 0 Then

                ' In global mode a return of 32 falls through its empty Case and entry continues.
                ' Every other listed code calls CloseBot and shows a message, and the test after
                ' the Select returns for them: for example 27 gives the world-not-found message
                ' and then exits.
                Select Case ret

                    Case 444
                        CloseBot()
                        MsgBox("SDK API has not been initialized", MsgBoxStyle.Critical)
                    Case 445
                        CloseBot()
                        MsgBox("No instance", MsgBoxStyle.Critical)
                    Case 439
                        CloseBot()
                        MsgBox("Connection to the server is down", MsgBoxStyle.Critical)
                    Case 27
                        CloseBot()
                        MsgBox("No world with a matching name has been started on the server", MsgBoxStyle.Critical)
                    Case 466
                        CloseBot()
                        MsgBox("Disconnected from world due to ejection", MsgBoxStyle.Critical)
                    Case 467
                        CloseBot()
                        MsgBox("Citizenship of the owner does not have bot rights in the world", MsgBoxStyle.Critical)
                    Case 67
                        CloseBot()
                        MsgBox("No user with a matching session number has entered the world", MsgBoxStyle.Critical)
                    Case 402
                        CloseBot()
                        MsgBox("Timeout", MsgBoxStyle.Critical)
                    Case 32
                    Case Else
                        CloseBot()
                        MsgBox(ret.ToString, MsgBoxStyle.Critical)
                End Select
              If Not ret = 32 Then Exit Sub
            End If

            Form1.bol_InGlobal = True
            ' The caretaker capability decides whether global mode took effect. Without it, and
            ' outside a reconnect, the user is told and both checkboxes are cleared. The block
            ' that follows then sets the on-duty label and calls Form1.EnableGlobal or
            ' DisableGlobal.
            If Not Form1.greeterAW.Attributes.WorldCaretakerCapability Then
                If Not Form1.bol_UniDisconnect Then
                    MsgBox("Unable to enter in global mode!!" & vbNewLine & "Entering the world in normal mode", MsgBoxStyle.Exclamation)
                    Form1.enter_global = False
                chkGlobal.Checked = False
                chkInvisible.Checked = False
            End If
            End If

            If Form1.greeterAW.Attributes.WorldCaretakerCapability = True Then
                Form1.bol_InGlobal = True
                Form1.lblOnDuty.Text = "[" & Form1.bot_name & "] is on Global mode in " & Form1.str_world
                Form1.EnableGlobal()
            Else
                Form1.bol_InGlobal = False
                Form1.lblOnDuty.Text = Nothing
                Form1.DisableGlobal()
                Form1.enter_global = False
            End If
            Form1.CheckCTRights()


        Catch
            ' Any exception in the global branch ends here: the instance is disposed in its own
            ' Try and the login flag is cleared before returning.
            Try
                Form1.greeterAW.Dispose()
                Form1.greeterAW = Nothing
            Catch ex As Exception

            End Try
            Form1.bolCallbackLogin = False
            Exit Sub
        End Try
    Else
            ' In normal mode every non-zero result returns after CloseBot. For code 439 during a
            ' reconnect no message box is shown, and code 27 moves focus to the world box so the
            ' name can be corrected.
            ret = Form1.greeterAW.Enter(Form1.str_world)
            If Not ret = 0 Then
                Select Case ret
                    Case 444
                        CloseBot()
                        MsgBox("SDK API has not been initialized", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 13
                        CloseBot()
                        MsgBox("Wrong password", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 445
                        CloseBot()
                        MsgBox("No instance", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 439
                        CloseBot()
                        If Form1.bol_UniDisconnect Then
                            Exit Sub
                        End If
                        MsgBox("Connection to the server is down!", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 27
                        CloseBot()
                        MsgBox("No world with a matching name has been started on the server", MsgBoxStyle.Critical)
                        txtWorld.Focus()
                        Exit Sub
                    Case 466
                        CloseBot()
                        MsgBox("Disconnected from world due to ejection", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 467
                        CloseBot()
                        MsgBox("Citizenship of the owner does not have bot rights in the world", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 67
                        CloseBot()
                        MsgBox("No user with a matching session number has entered the world", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 402
                        CloseBot()
                        MsgBox("Timeout", MsgBoxStyle.Critical)
                        Exit Sub
                    Case Else
                        CloseBot()
                        MsgBox(ret.ToString, MsgBoxStyle.Critical)
                        Exit Sub
                End Select

            End If
      System.Windows.Forms.Application.DoEvents()
      ' The caretaker capability is recorded in bol_GlobalRights before Form1.CheckCTRights runs.
      Form1.bol_GlobalRights = Form1.greeterAW.Attributes.WorldCaretakerCapability
      Form1.CheckCTRights()
      End If

        ' The position from OK_Click is applied in normal mode, and in global mode only when the
        ' bot is not invisible; an invisible global bot skips StateChange. For "12.5N 3W" this
        ' gives MyZ 12500 and MyX 3000. Only four StateChange codes are handled, and any other
        ' non-zero code continues to the hand-off.
        If Form1.enter_global = True And Form1.bol_GlobalInvisible = False Then
            Form1.greeterAW.Attributes.MyX = Form1.int_x
            Form1.greeterAW.Attributes.MyY = Form1.int_y
            Form1.greeterAW.Attributes.MyZ = Form1.int_z
            Form1.greeterAW.Attributes.MyYaw = Form1.int_yaw
            Form1.greeterAW.Attributes.MyType = Form1.int_avatar
            ret = Form1.greeterAW.StateChange
            If Not ret = 0 Then
                Select Case ret
                    Case 444
                        CloseBot()
                        MsgBox("SDK API has not been initialized", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 445
                        CloseBot()
                        MsgBox("No instance", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 439
                        CloseBot()
                        MsgBox("Connection to the server is down", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 401
                        CloseBot()
                        MsgBox("Would exceed the maximum number of operations per second", MsgBoxStyle.Critical)
                        Exit Sub
                End Select
            End If
        ElseIf Form1.enter_global = False Then
            Form1.greeterAW.Attributes.MyX = Form1.int_x
            Form1.greeterAW.Attributes.MyY = Form1.int_y
            Form1.greeterAW.Attributes.MyZ = Form1.int_z
            Form1.greeterAW.Attributes.MyYaw = Form1.int_yaw
            Form1.greeterAW.Attributes.MyType = Form1.int_avatar
            ret = Form1.greeterAW.StateChange
            If Not ret = 0 Then
                Select Case ret
                    Case 444
                        CloseBot()
                        MsgBox("SDK API has not been initialized", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 445
                        CloseBot()
                        MsgBox("No instance", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 439
                        CloseBot()
                        MsgBox("Connection to the server is down", MsgBoxStyle.Critical)
                        Exit Sub
                    Case 401
                        CloseBot()
                        MsgBox("Would exceed the maximum number of operations per second", MsgBoxStyle.Critical)
                        Exit Sub
                End Select
            End If
        End If

        ' Final flags are set for Form1, which is then shown. Me.Close triggers the FormClosing
        ' handler, which disposes this form, so nothing after Close should touch its controls.
        Form1.bol_enteredAW = True
        Form1.bol_DelayHUD = True
        Form1.bol_HaltHUD = True
        System.Windows.Forms.Application.DoEvents()
        Form1.Show()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Replaces each single character of strUnwanted with strRepl: ("1,5N", "N", "") gives "1,5",
    ''' and ("a-b", "-b", "") removes both "-" and "b". Because the parameters are ByRef, a
    ''' variable, array element or property passed as strText is also rewritten with the result.
    ''' </summary>
    Public Function ReplaceCharacters(ByRef strText As String, ByRef strUnwanted As String, ByRef strRepl As String) As String
        Dim i As Integer
        For i = 1 To Len(strUnwanted)
            strText = Replace(strText, Mid(strUnwanted, i, 1), strRepl)
        Next i

        Return strText
    End Function
    Private Sub cboTeleports_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTeleports.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Invisibility only applies in global mode. Turning global off both disables and unchecks the
    ''' invisible option, so no hidden state remains.
    ''' </summary>
    Private Sub chkGlobal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGlobal.CheckedChanged
        If chkGlobal.Checked = True Then
            chkInvisible.Enabled = True
        Else
            chkInvisible.Enabled = False
            chkInvisible.Checked = False
        End If
    End Sub

    Private Sub btnAddUNI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUNI.Click
        frmUni.Show()
    End Sub

    ''' <summary>
    ''' Looks up the chosen universe name in UNI.txt and stops at the first match, setting Form1's
    ''' host, port and tmpUNI, then reloads the presets for that universe. Names not found in the
    ''' file leave the previous host and port in place.
    ''' </summary>
    Private Sub cboUNI_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUNI.SelectedIndexChanged

        If File.Exists(Application.StartupPath & "\UNI.txt") = True Then
      Dim sr As New StreamReader(Application.StartupPath & "\UNI.txt", True)

      cboUNI.Enabled = True
      Dim strLine As String

      Do
        strLine = sr.ReadLine
        If Not strLine Is Nothing Then
          Dim parts = strLine.Split("|")
          If parts(0) = cboUNI.Text Then
            Form1.UNIHost = parts(1)
            Form1.UNIPort = parts(2)
            Form1.tmpUNI = parts(0)
            LoadPresets()
            Exit Do
          End If
        End If
      Loop Until strLine Is Nothing
      sr.Close()
    End If

    End Sub

    ''' <summary>
    ''' Opens the universe editor pre-filled with the selected entry and bol_UniChange set. For the
    ''' built-in default entry, the name box and Button2 are disabled so that entry cannot be
    ''' renamed through the editor.
    ''' </summary>
    Private Sub btnEditUNI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditUNI.Click

        frmUni.bol_UniChange = True
    Dim sr As New StreamReader(Application.StartupPath & "\UNI.txt", True)

    Dim strLine As String

    Do
      strLine = sr.ReadLine
      If Not strLine Is Nothing Then
        Dim parts = strLine.Split("|")
        If parts(0) = cboUNI.SelectedItem Then
          If parts(0) = "Active Worlds" Then
            frmUni.Button2.Enabled = False
            frmUni.txtUNIName.Enabled = False
          End If
          frmUni.txtUNIName.Text = parts(0)
          frmUni.txtHost.Text = parts(1)
          frmUni.txtPort.Text = parts(2)
          Exit Do
        End If
      End If
    Loop Until strLine Is Nothing
    sr.Close()

        frmUni.Show()
    End Sub

  ''' <summary>
  ''' Copies the form's current values into frmPreset in edit mode, not the values stored in the
  ''' file. A line only needs to match by preset name (field 1), so a preset with the same name
  ''' under another universe also counts as a match.
  ''' </summary>
  Private Sub btnEditPresets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditPresets.Click

    If cboPreset.Text = Nothing Then Exit Sub

        If File.Exists(Application.StartupPath & "\Preset.txt") = True Then
            Dim sr As New StreamReader(Application.StartupPath & "\Preset.txt", True)
            Dim strLine As String = ""
        Dim items2 = New ArrayList
            Do
                strLine = sr.ReadLine
        If Not strLine Is Nothing Then items2.Add(strLine.Split("|"))

      Loop Until strLine Is Nothing

            sr.Close()

      For Each item In items2

        If item(1) = cboPreset.Text Then
          frmPreset.txtDescription.Text = item(1)
          frmPreset.txtCitNR.Text = txtCitNR.Text
          frmPreset.txtPW.Text = txtPW.Text
          frmPreset.txtBotName.Text = txtBotName.Text
          frmPreset.txtWorld.Text = txtWorld.Text
          frmPreset.txtCoords.Text = txtCoords.Text
          frmPreset.chkGlobal.Checked = chkGlobal.Checked
          frmPreset.chkInvisible.Checked = chkInvisible.Checked
          frmPreset.EditPreset = True
          frmPreset.Show()
          Exit For
        End If
      Next
    End If

  End Sub
    ''' <summary>
    ''' Copies the current fields into frmPreset without setting EditPreset, so frmPreset opens for
    ''' a new preset.
    ''' </summary>
    Private Sub btnSavePreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePreset.Click

        frmPreset.txtCitNR.Text = txtCitNR.Text
        frmPreset.txtPW.Text = txtPW.Text
        frmPreset.txtBotName.Text = txtBotName.Text
        frmPreset.txtWorld.Text = txtWorld.Text
        frmPreset.txtCoords.Text = txtCoords.Text
        frmPreset.chkGlobal.Checked = chkGlobal.Checked
        frmPreset.chkInvisible.Checked = chkInvisible.Checked
        frmPreset.Show()

    End Sub

    ''' <summary>
    ''' Loads the preset whose universe and name both match into the login fields, decrypting the
    ''' stored password with the same Form1 parameters SaveSettings uses. The two flags must be
    ''' "True" or "False" for Convert.ToBoolean. Any error is swallowed: a decrypt failure changes
    ''' nothing, while a bad flag leaves the earlier fields already replaced.
    ''' </summary>
    Private Sub cboPreset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPreset.SelectedIndexChanged
        Try
            If Not File.Exists(Application.StartupPath & "\Preset.txt") = True Then Exit Sub
            Dim sr As New StreamReader(Application.StartupPath & "\Preset.txt", True)
            Dim strLine As String = ""
            Dim items2 = New ArrayList
            Do
                strLine = sr.ReadLine
                If Not strLine Is Nothing Then items2.Add(strLine.Split("|"))

            Loop Until strLine Is Nothing

            sr.Close()

            Dim tmpUNI As String = cboUNI.SelectedItem
            For Each parts In items2

                If parts(0) = tmpUNI And parts(1) = cboPreset.SelectedItem Then
                    Dim holder As String
                    Dim txtinput = New QuickNDirtyXML.Settings
                    holder = parts(3)

                    holder = RijndaelCrypt.Decrypt(holder, Form1.passPhrase, Form1.saltValue, _
                    Form1.hashAlgorithm, Form1.passwordIterations, Form1.initVector, Form1.keySize _
                    )

                    txtCitNR.Text = parts(2)
                    txtPW.Text = holder
                    txtBotName.Text = parts(4)
                    txtWorld.Text = parts(5)
                    txtCoords.Text = parts(6)
                    chkGlobal.Checked = Convert.ToBoolean(parts(7))
                    chkInvisible.Checked = Convert.ToBoolean(parts(8))
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only digits and Backspace (Chr(8)) get through. Any other key is marked handled, so the
    ''' TextBox ignores it.
    ''' </summary>
    Private Sub txtCitNR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCitNR.KeyPress
        If ("0123456789" & Chr(8)).IndexOf(e.KeyChar) = -1 Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub LoginForm1_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged

    End Sub

    ''' <summary>
    ''' Order matters on first show: CheckUNI selects the universe and sets the host and port,
    ''' CheckPresets may rename a malformed preset file, and LoadPresets then fills the list for the
    ''' selected universe.
    ''' </summary>
    Private Sub LoginForm1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        CheckUNI()
        CheckPresets()
        LoadPresets()
    End Sub

    ''' <summary>
    ''' Polls the flag set by AW_CALLBACK_LOGIN. EnterAW also stops the timer as its first step, and
    ''' the timer is disabled again here after it returns.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Form1.bolCallbackLogin = True Then
            EnterAW()
            Timer1.Enabled = False
        End If
    End Sub
End Class
