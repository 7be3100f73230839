' Copies the HUD settings shown on this form into fields on Form1, where the rest of the program
' reads them. A first Try block handles the text HUD: ten slots of text, color, flash, coordinates
' and warp, plus the shared enable flag, size, transparency, offset and spacing. A second Try
' block handles the picture HUD: ten image slots, the "open" image, and which slot is marked open.
' Because the blocks are separate, an error in the text part still lets the picture part run. Each
' Catch shows the message and logs it with its own prefix. Blank numeric boxes are written back as
' "0", so calling this also changes what the form displays.
Imports AutoUpdate
Imports AW.Core
Imports Ionic.Zip
Imports Newtonsoft.Json

Partial Public Class frmHUD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing, so callers see its result only in Form1's fields. Fields assigned before an
    ''' exception keep their new values, and fields after it keep whatever they held before, so
    ''' Form1 can end up with a mix of fresh and earlier settings.
    ''' </summary>
    Sub LoadSettingsToForm()
        Try
            'Hud load
            Form1.HUDEnable = chkHUDenable.Checked
            ' Colors come from each button's BackColor, so the button's background is itself the
            ' stored value of the setting.
            Form1.HUDColorHide = btnHUDColorHide.BackColor
            ' VB's "/" divides as floating point, so a trackbar at 75 gives 0.75; integer division
            ' "\" would give 0 for every value below 100.
            Form1.HUDTextTransparency = (TrackBar2.Value / 100)
            ' In VB a String compared with = Nothing matches both Nothing and "", so an emptied
            ' box becomes "0". The "0" also stays visible in the box on screen.
            If txtOffsetText.Text = Nothing Then txtOffsetText.Text = "0"
            Form1.HUDTextOffset = txtOffsetText.Text
            If txtSpaceText.Text = Nothing Then txtSpaceText.Text = "0"
            Form1.HUDTextSpace = txtSpaceText.Text


            ' Ten text slots follow, each copying the same five settings in the same order, so a
            ' new per-slot setting has to be added to all ten slots and to Form1's fields.
            Form1.TextHUD1 = txtHUD1.Text
            Form1.HUDColor1 = btnHUDColor1.BackColor
            Form1.FlashHUD1 = chkHUD1.Checked
            ' Coordinates are copied as raw text and are not parsed or checked here.
            Form1.TextHUDcoords1 = txtHUDcoords1.Text
            Form1.HUDWarp1 = chkWarp1.Checked
            Form1.TextHUD2 = txtHUD2.Text
            Form1.HUDColor2 = btnHUDColor2.BackColor
            Form1.FlashHUD2 = chkHUD2.Checked
            Form1.TextHUDcoords2 = txtHUDcoords2.Text
            Form1.HUDWarp2 = chkWarp2.Checked
            Form1.TextHUD3 = txtHUD3.Text
            Form1.HUDColor3 = btnHUDColor3.BackColor
            Form1.FlashHUD3 = chkHUD3.Checked
            Form1.TextHUDcoords3 = txtHUDcoords3.Text
            Form1.HUDWarp3 = chkWarp3.Checked
            Form1.TextHUD4 = txtHUD4.Text
            Form1.HUDColor4 = btnHUDColor4.BackColor
            Form1.FlashHUD4 = chkHUD4.Checked
            Form1.TextHUDcoords4 = txtHUDcoords4.Text
            Form1.HUDWarp4 = chkWarp4.Checked
            Form1.TextHUD5 = txtHUD5.Text
            Form1.HUDColor5 = btnHUDColor5.BackColor
            Form1.FlashHUD5 = chkHUD5.Checked
            Form1.TextHUDcoords5 = txtHUDcoords5.Text
            Form1.HUDWarp5 = chkWarp5.Checked
            Form1.TextHUD6 = txtHUD6.Text
            Form1.HUDColor6 = btnHUDColor6.BackColor
            Form1.FlashHUD6 = chkHUD6.Checked
            Form1.TextHUDcoords6 = txtHUDcoords6.Text
            Form1.HUDWarp6 = chkWarp6.Checked
            Form1.TextHUD7 = txtHUD7.Text
            Form1.HUDColor7 = btnHUDColor7.BackColor
            Form1.FlashHUD7 = chkHUD7.Checked
            Form1.TextHUDcoords7 = txtHUDcoords7.Text
            Form1.HUDWarp7 = chkWarp7.Checked
            Form1.TextHUD8 = txtHUD8.Text
            Form1.HUDColor8 = btnHUDColor8.BackColor
            Form1.FlashHUD8 = chkHUD8.Checked
            Form1.TextHUDcoords8 = txtHUDcoords8.Text
            Form1.HUDWarp8 = chkWarp8.Checked

            Form1.TextHUD9 = txtHUD9.Text
            Form1.HUDColor9 = btnHUDColor9.BackColor
            Form1.FlashHUD9 = chkHUD9.Checked
            Form1.TextHUDcoords9 = txtHUDcoords9.Text
            Form1.HUDWarp9 = chkWarp9.Checked

            Form1.TextHUD10 = txtHUD10.Text
            Form1.HUDColor10 = btnHUDColor10.BackColor
            Form1.FlashHUD10 = chkHUD10.Checked
            Form1.TextHUDcoords10 = txtHUDcoords10.Text
            Form1.HUDWarp10 = chkWarp10.Checked

            ' CInt rounds any fractional value to the nearest integer with ties going to even, so
            ' 2.5 becomes 2 and 3.5 becomes 4.
            Form1.HUDSizeWidth = CInt(HudWidth())
            Form1.HUDSizeHeight = CInt(HudHeight())
            ' CInt parses a text item such as "12" into 12. If no item is selected, SelectedItem
            ' is Nothing and CInt gives 0, while an item that is not numeric throws and jumps to
            ' the Catch.
            Form1.HUDTextSize = CInt(cboTextSize.SelectedItem)
        Catch ex As Exception
            ' 16 is MsgBoxStyle.Critical, which shows the error icon. The box is modal, so the
            ' picture block below runs only after the user dismisses it.
            MsgBox(ex.Message, 16)
            ' The "LoadSettingsToFormText" prefix marks failures of this block in the log, apart
            ' from "LoadSettingsToFormPic" used by the second Catch.
            WriteLog("Error_Log.txt", "LoadSettingsToFormText - " + ex.Message)
        End Try

        ' This block runs whether or not the text block above failed, because that failure was
        ' already caught.
        Try

            ' Blank boxes are reset to "0" before they are read, so a slot left empty passes 0 on
            ' instead of stopping the copy of every later setting.
            If txtPicHUDHeight1.Text = Nothing Then txtPicHUDHeight1.Text = "0"
            If txtPicHUDWidth1.Text = Nothing Then txtPicHUDWidth1.Text = "0"
            If txtPicHUDHeight2.Text = Nothing Then txtPicHUDHeight2.Text = "0"
            If txtPicHUDWidth2.Text = Nothing Then txtPicHUDWidth2.Text = "0"
            If txtPicHUDHeight3.Text = Nothing Then txtPicHUDHeight3.Text = "0"
            If txtPicHUDWidth3.Text = Nothing Then txtPicHUDWidth3.Text = "0"
            If txtPicHUDHeight4.Text = Nothing Then txtPicHUDHeight4.Text = "0"
            If txtPicHUDWidth4.Text = Nothing Then txtPicHUDWidth4.Text = "0"
            If txtPicHUDHeight5.Text = Nothing Then txtPicHUDHeight5.Text = "0"
            If txtPicHUDWidth5.Text = Nothing Then txtPicHUDWidth5.Text = "0"
            If txtPicHUDHeight6.Text = Nothing Then txtPicHUDHeight6.Text = "0"
            If txtPicHUDWidth6.Text = Nothing Then txtPicHUDWidth6.Text = "0"
            If txtPicHUDHeight7.Text = Nothing Then txtPicHUDHeight7.Text = "0"
            If txtPicHUDWidth7.Text = Nothing Then txtPicHUDWidth7.Text = "0"
            If txtPicHUDHeight8.Text = Nothing Then txtPicHUDHeight8.Text = "0"
            If txtPicHUDWidth8.Text = Nothing Then txtPicHUDWidth8.Text = "0"
            If txtPicHUDHeight9.Text = Nothing Then txtPicHUDHeight9.Text = "0"
            If txtPicHUDWidth9.Text = Nothing Then txtPicHUDWidth9.Text = "0"
            If txtPicHUDHeight10.Text = Nothing Then txtPicHUDHeight10.Text = "0"
            If txtPicHUDWidth10.Text = Nothing Then txtPicHUDWidth10.Text = "0"

            ' Offsets and z-order for every slot are filled here, before any slot is read. So slot
            ' 10's boxes already hold "0" even if a conversion in slot 2 later throws.
            If txtPicHUDOffsetUD1.Text = Nothing Then txtPicHUDOffsetUD1.Text = "0"
            If txtPicHUDOffsetRL1.Text = Nothing Then txtPicHUDOffsetRL1.Text = "0"
            If txtZorder1.Text = Nothing Then txtZorder1.Text = "0"

            If txtPicHUDOffsetUD2.Text = Nothing Then txtPicHUDOffsetUD2.Text = "0"
            If txtPicHUDOffsetRL2.Text = Nothing Then txtPicHUDOffsetRL2.Text = "0"
            If txtZorder2.Text = Nothing Then txtZorder2.Text = "0"

            If txtPicHUDOffsetUD3.Text = Nothing Then txtPicHUDOffsetUD3.Text = "0"
            If txtPicHUDOffsetRL3.Text = Nothing Then txtPicHUDOffsetRL3.Text = "0"
            If txtZorder3.Text = Nothing Then txtZorder3.Text = "0"

            If txtPicHUDOffsetUD4.Text = Nothing Then txtPicHUDOffsetUD4.Text = "0"
            If txtPicHUDOffsetRL4.Text = Nothing Then txtPicHUDOffsetRL4.Text = "0"
            If txtZorder4.Text = Nothing Then txtZorder4.Text = "0"

            If txtPicHUDOffsetUD5.Text = Nothing Then txtPicHUDOffsetUD5.Text = "0"
            If txtPicHUDOffsetRL5.Text = Nothing Then txtPicHUDOffsetRL5.Text = "0"
            If txtZorder5.Text = Nothing Then txtZorder5.Text = "0"

            If txtPicHUDOffsetUD6.Text = Nothing Then txtPicHUDOffsetUD6.Text = "0"
            If txtPicHUDOffsetRL6.Text = Nothing Then txtPicHUDOffsetRL6.Text = "0"
            If txtZorder6.Text = Nothing Then txtZorder6.Text = "0"

            If txtPicHUDOffsetUD7.Text = Nothing Then txtPicHUDOffsetUD7.Text = "0"
            If txtPicHUDOffsetRL7.Text = Nothing Then txtPicHUDOffsetRL7.Text = "0"
            If txtZorder7.Text = Nothing Then txtZorder7.Text = "0"

            If txtPicHUDOffsetUD8.Text = Nothing Then txtPicHUDOffsetUD8.Text = "0"
            If txtPicHUDOffsetRL8.Text = Nothing Then txtPicHUDOffsetRL8.Text = "0"
            If txtZorder8.Text = Nothing Then txtZorder8.Text = "0"

            If txtPicHUDOffsetUD9.Text = Nothing Then txtPicHUDOffsetUD9.Text = "0"
            If txtPicHUDOffsetRL9.Text = Nothing Then txtPicHUDOffsetRL9.Text = "0"
            If txtZorder9.Text = Nothing Then txtZorder9.Text = "0"

            If txtPicHUDOffsetUD10.Text = Nothing Then txtPicHUDOffsetUD10.Text = "0"
            If txtPicHUDOffsetRL10.Text = Nothing Then txtPicHUDOffsetRL10.Text = "0"
            If txtZorder10.Text = Nothing Then txtZorder10.Text = "0"

            ' The open image's size and offset boxes get the same blank-to-"0" step before the
            ' open image's settings are copied.
            If txtPicHUDOpenH.Text = Nothing Then txtPicHUDOpenH.Text = "0"
            If txtPicHUDOpenW.Text = Nothing Then txtPicHUDOpenW.Text = "0"
            If txtPicHUDOpenOffsetUD.Text = Nothing Then txtPicHUDOpenOffsetUD.Text = "0"
            If txtPicHUDOpenOffsetRL.Text = Nothing Then txtPicHUDOpenOffsetRL.Text = "0"

            ' Only a checked image radio sets HUDPictures to True; every other state, including no
            ' radio in the group checked, sets it to False.
            If radHUDImages.Checked = True Then
                Form1.HUDPictures = True
            Else
                Form1.HUDPictures = False
            End If


            ' The anchor combo's selected item goes through UpdateOrigin, and the result becomes
            ' the open image's origin; each of slots 1 to 10 does the same with its own anchor
            ' combo below.
            Form1.originShow = UpdateOrigin(cboAnchorOpen.SelectedItem)

            ' The image path is copied as text, and nothing here checks that the file exists.
            Form1.HUDPicOpen = txtPicHUDShow.Text
            If txtPicHUDOpenH.Text = Nothing Then txtPicHUDOpenH.Text = "0"
            Form1.HUDPicOpenHeight = txtPicHUDOpenH.Text

            If txtPicHUDOpenW.Text = Nothing Then txtPicHUDOpenW.Text = "0"
            Form1.HUDPicOpenWidth = txtPicHUDOpenW.Text

            If txtPicHUDHideH.Text = Nothing Then txtPicHUDHideH.Text = "0"


            If txtPicHUDHideW.Text = Nothing Then txtPicHUDHideW.Text = "0"


            ' These boxes went through the blank step above, so an empty one arrives here as "0".
            Form1.int_PicHUDOpenOffsetUD = txtPicHUDOpenOffsetUD.Text
            Form1.int_PicHUDOpenOffsetRL = txtPicHUDOpenOffsetRL.Text
            Form1.int_PicColorShow = btnBackColorShow.BackColor
            ' Uses the same /100 scaling as the text HUD, so a trackbar at 40 gives 0.4.
            Form1.HUDPicTransparencyShow = (trkTranspHUDShow.Value / 100)
            Form1.HUDPic1 = txtPicHUD1.Text
            Form1.FlashPic1 = chkFlashPic1.Checked
            Form1.HUDPicCoords1 = txtPicHUDcoords1.Text
            Form1.HUDPicWarp1 = chkWarpPic1.Checked
            ' Slot 1 assigns the box text directly, without CInt, so how the text becomes a number
            ' depends on the type of the matching field on Form1.
            Form1.int_PicHUDHeight1 = txtPicHUDHeight1.Text
            Form1.int_PicHUDWidth1 = txtPicHUDWidth1.Text
            Form1.HUDPicTransparency1 = (trkTranspHUD1.Value / 100)
            Form1.int_PicHUDOffsetUD1 = txtPicHUDOffsetUD1.Text
            Form1.int_PicHUDOffsetRL1 = txtPicHUDOffsetRL1.Text
            Form1.int_PicColor1 = btnBackColor1.BackColor

            Form1.int_Zorder1 = txtZorder1.Text

            ' Each slot's anchor combo is turned into an origin by UpdateOrigin, just as the open
            ' image's anchor is above.
            Form1.origin1 = UpdateOrigin(cboAnchor1.SelectedItem)

            Form1.HUDPic2 = txtPicHUD2.Text
            Form1.FlashPic2 = chkFlashPic2.Checked
            Form1.HUDPicCoords2 = txtPicHUDcoords2.Text
            Form1.HUDPicWarp2 = chkWarpPic2.Checked
            ' CInt throws on non-numeric text. That jumps to the Catch and skips every later
            ' assignment in this block, including HUDPicHide, int_HUDShow and HudWarn.
            Form1.int_PicHUDHeight2 = CInt(txtPicHUDHeight2.Text)
            Form1.int_PicHUDWidth2 = CInt(txtPicHUDWidth2.Text)
            Form1.HUDPicTransparency2 = (trkTranspHUD2.Value / 100)
            Form1.int_PicHUDOffsetUD2 = CInt(txtPicHUDOffsetUD2.Text)
            Form1.int_PicHUDOffsetRL2 = CInt(txtPicHUDOffsetRL2.Text)
            Form1.int_PicColor2 = btnBackColor2.BackColor

            ' A blank z-order box was set to "0" earlier, so it converts to 0 here rather than
            ' throwing.
            Form1.int_Zorder2 = CInt(txtZorder2.Text)

            Form1.origin2 = UpdateOrigin(cboAnchor2.SelectedItem)

            Form1.HUDPic3 = txtPicHUD3.Text
            Form1.FlashPic3 = chkFlashPic3.Checked
            Form1.HUDPicCoords3 = txtPicHUDcoords3.Text
            Form1.HUDPicWarp3 = chkWarpPic3.Checked
            ' Slots 3 to 10 repeat slot 2 exactly and differ only in the control and field
            ' numbers, so a change to one slot usually needs making in all of them.
            Form1.int_PicHUDHeight3 = CInt(txtPicHUDHeight3.Text)
            Form1.int_PicHUDWidth3 = CInt(txtPicHUDWidth3.Text)
            Form1.HUDPicTransparency3 = (trkTranspHUD3.Value / 100)
            Form1.int_PicHUDOffsetUD3 = CInt(txtPicHUDOffsetUD3.Text)
            Form1.int_PicHUDOffsetRL3 = CInt(txtPicHUDOffsetRL3.Text)
            Form1.int_PicColor3 = btnBackColor3.BackColor

            Form1.int_Zorder3 = CInt(txtZorder3.Text)

            Form1.origin3 = UpdateOrigin(cboAnchor3.SelectedItem)

            Form1.HUDPic4 = txtPicHUD4.Text
            Form1.FlashPic4 = chkFlashPic4.Checked
            Form1.HUDPicCoords4 = txtPicHUDcoords4.Text
            Form1.HUDPicWarp4 = chkWarpPic4.Checked
            Form1.int_PicHUDHeight4 = CInt(txtPicHUDHeight4.Text)
            Form1.int_PicHUDWidth4 = CInt(txtPicHUDWidth4.Text)
            Form1.HUDPicTransparency4 = (trkTranspHUD4.Value / 100)
            Form1.int_PicHUDOffsetUD4 = CInt(txtPicHUDOffsetUD4.Text)
            Form1.int_PicHUDOffsetRL4 = CInt(txtPicHUDOffsetRL4.Text)
            Form1.int_PicColor4 = btnBackColor4.BackColor

            Form1.int_Zorder4 = CInt(txtZorder4.Text)

            Form1.origin4 = UpdateOrigin(cboAnchor4.SelectedItem)

            Form1.HUDPic5 = txtPicHUD5.Text
            Form1.FlashPic5 = chkFlashPic5.Checked
            Form1.HUDPicCoords5 = txtPicHUDcoords5.Text
            Form1.HUDPicWarp5 = chkWarpPic5.Checked
            ' Widths and heights go through CInt like the rest, so text such as "12.5" is rounded
            ' to 12 rather than rejected.
            Form1.int_PicHUDHeight5 = CInt(txtPicHUDHeight5.Text)
            Form1.int_PicHUDWidth5 = CInt(txtPicHUDWidth5.Text)
            Form1.HUDPicTransparency5 = (trkTranspHUD5.Value / 100)
            Form1.int_PicHUDOffsetUD5 = CInt(txtPicHUDOffsetUD5.Text)
            Form1.int_PicHUDOffsetRL5 = CInt(txtPicHUDOffsetRL5.Text)
            Form1.int_PicColor5 = btnBackColor5.BackColor

            Form1.int_Zorder5 = CInt(txtZorder5.Text)

            Form1.origin5 = UpdateOrigin(cboAnchor5.SelectedItem)


            Form1.HUDPic6 = txtPicHUD6.Text
            Form1.FlashPic6 = chkFlashPic6.Checked
            Form1.HUDPicCoords6 = txtPicHUDcoords6.Text
            Form1.HUDPicWarp6 = chkWarpPic6.Checked
            Form1.int_PicHUDHeight6 = CInt(txtPicHUDHeight6.Text)
            Form1.int_PicHUDWidth6 = CInt(txtPicHUDWidth6.Text)
            Form1.HUDPicTransparency6 = (trkTranspHUD6.Value / 100)
            Form1.int_PicHUDOffsetUD6 = CInt(txtPicHUDOffsetUD6.Text)
            Form1.int_PicHUDOffsetRL6 = CInt(txtPicHUDOffsetRL6.Text)
            Form1.int_PicColor6 = btnBackColor6.BackColor

            Form1.int_Zorder6 = CInt(txtZorder6.Text)

            Form1.origin6 = UpdateOrigin(cboAnchor6.SelectedItem)


            Form1.HUDPic7 = txtPicHUD7.Text
            Form1.FlashPic7 = chkFlashPic7.Checked
            Form1.HUDPicCoords7 = txtPicHUDcoords7.Text
            Form1.HUDPicWarp7 = chkWarpPic7.Checked
            Form1.int_PicHUDHeight7 = CInt(txtPicHUDHeight7.Text)
            Form1.int_PicHUDWidth7 = CInt(txtPicHUDWidth7.Text)
            Form1.HUDPicTransparency7 = (trkTranspHUD7.Value / 100)
            Form1.int_PicHUDOffsetUD7 = CInt(txtPicHUDOffsetUD7.Text)
            Form1.int_PicHUDOffsetRL7 = CInt(txtPicHUDOffsetRL7.Text)
            Form1.int_PicColor7 = btnBackColor7.BackColor

            Form1.int_Zorder7 = CInt(txtZorder7.Text)

            Form1.origin7 = UpdateOrigin(cboAnchor7.SelectedItem)


            Form1.HUDPic8 = txtPicHUD8.Text
            Form1.FlashPic8 = chkFlashPic8.Checked
            Form1.HUDPicCoords8 = txtPicHUDcoords8.Text
            Form1.HUDPicWarp8 = chkWarpPic8.Checked
            Form1.int_PicHUDHeight8 = CInt(txtPicHUDHeight8.Text)
            Form1.int_PicHUDWidth8 = CInt(txtPicHUDWidth8.Text)
            Form1.HUDPicTransparency8 = (trkTranspHUD8.Value / 100)
            Form1.int_PicHUDOffsetUD8 = CInt(txtPicHUDOffsetUD8.Text)
            Form1.int_PicHUDOffsetRL8 = CInt(txtPicHUDOffsetRL8.Text)
            Form1.int_PicColor8 = btnBackColor8.BackColor

            Form1.int_Zorder8 = CInt(txtZorder8.Text)

            Form1.origin8 = UpdateOrigin(cboAnchor8.SelectedItem)

            Form1.HUDPic9 = txtPicHUD9.Text
            Form1.FlashPic9 = chkFlashPic9.Checked
            Form1.HUDPicCoords9 = txtPicHUDcoords9.Text
            Form1.HUDPicWarp9 = chkWarpPic9.Checked
            Form1.int_PicHUDHeight9 = CInt(txtPicHUDHeight9.Text)
            Form1.int_PicHUDWidth9 = CInt(txtPicHUDWidth9.Text)
            Form1.HUDPicTransparency9 = (trkTranspHUD9.Value / 100)
            Form1.int_PicHUDOffsetUD9 = CInt(txtPicHUDOffsetUD9.Text)
            Form1.int_PicHUDOffsetRL9 = CInt(txtPicHUDOffsetRL9.Text)
            Form1.int_PicColor9 = btnBackColor9.BackColor

            Form1.int_Zorder9 = CInt(txtZorder9.Text)

            Form1.origin9 = UpdateOrigin(cboAnchor9.SelectedItem)


            Form1.HUDPic10 = txtPicHUD10.Text
            Form1.FlashPic10 = chkFlashPic10.Checked
            Form1.HUDPicCoords10 = txtPicHUDcoords10.Text
            Form1.HUDPicWarp10 = chkWarpPic10.Checked
            Form1.int_PicHUDHeight10 = CInt(txtPicHUDHeight10.Text)
            Form1.int_PicHUDWidth10 = CInt(txtPicHUDWidth10.Text)
            Form1.HUDPicTransparency10 = (trkTranspHUD10.Value / 100)
            Form1.int_PicHUDOffsetUD10 = CInt(txtPicHUDOffsetUD10.Text)
            Form1.int_PicHUDOffsetRL10 = CInt(txtPicHUDOffsetRL10.Text)

            Form1.int_PicColor10 = btnBackColor10.BackColor

            Form1.int_Zorder10 = CInt(txtZorder10.Text)

            ' After this line all ten slots are copied, and only the open-image flash flag and the
            ' shared settings below remain.
            Form1.origin10 = UpdateOrigin(cboAnchor10.SelectedItem)

            'hud open image

            Form1.FlashPicShow = chkPicHUDShowFlash.Checked



            ' The checks run from slot 1 upward and the first checked box wins. For example, with
            ' chkOpen3 and chkOpen7 both checked, HUDPicHide becomes 3. With none checked it
            ' becomes 0, a value no slot uses.
            If chkOpen1.Checked = True Then
                Form1.HUDPicHide = 1
            ElseIf chkOpen2.Checked = True Then
                Form1.HUDPicHide = 2
            ElseIf chkOpen3.Checked = True Then
                Form1.HUDPicHide = 3
            ElseIf chkOpen4.Checked = True Then
                Form1.HUDPicHide = 4
            ElseIf chkOpen5.Checked = True Then
                Form1.HUDPicHide = 5
            ElseIf chkOpen6.Checked = True Then
                Form1.HUDPicHide = 6
            ElseIf chkOpen7.Checked = True Then
                Form1.HUDPicHide = 7
            ElseIf chkOpen8.Checked = True Then
                Form1.HUDPicHide = 8
            ElseIf chkOpen9.Checked = True Then
                Form1.HUDPicHide = 9
            ElseIf chkOpen10.Checked = True Then
                Form1.HUDPicHide = 10
            Else
                Form1.HUDPicHide = 0
            End If

            ' txtHUDShow has no blank-to-"0" step above, so its text reaches int_HUDShow exactly
            ' as typed.
            Form1.int_HUDShow = txtHUDShow.Text


            Form1.HudWarn = chkHudWarn.Checked


        Catch ex As Exception

            ' Shows the same critical-style message as the first Catch, after which the Sub ends
            ' with no further settings copied.
            MsgBox(ex.Message, 16)
            ' The "LoadSettingsToFormPic" prefix lets the log tell picture-block failures apart
            ' from text-block ones.
            WriteLog("Error_Log.txt", "LoadSettingsToFormPic - " + ex.Message)

        End Try
    End Sub
End Class
