' Reads the current state of the HUD configuration controls on this form, plus a few values held
' on Form1, and writes each one under a fixed slash-separated key through a
' QuickNDirtyXML.Settings object. Text HUD entries are saved in ten numbered slots of text, color,
' flash, coordinates and warp. Picture HUD entries are saved in ten slots with size, offsets,
' transparency, background color, Zorder and an origin value taken from Form1. One HUDShow value
' is also copied into Form1. Every write runs inside a single Try whose Catch discards the
' exception, so a failure ends the save partway through and no error reaches the caller.
Partial Public Class frmHUD
    Inherits Form

    ''' <summary>
    ''' Writes every HUD setting in one pass and returns nothing. It does not validate anything, so
    ''' text fields are stored as typed apart from trimming, and numeric-looking entries such as
    ''' heights, widths, offsets and Zorder stay strings.
    ''' </summary>
    Private Sub SaveSettingsHUD()
        ' A new settings object is created on each call. PutSetting receives Boolean, Integer,
        ' String and Object values here, so how each becomes stored text is decided inside that
        ' class.
        Dim objSettings As New QuickNDirtyXML.Settings
        ' The calls run strictly in order. If any one throws, the empty Catch swallows the
        ' exception, every later key in the list is not written during this call, and the caller
        ' cannot tell.
        Try
            ' Checkbox states are passed as Boolean values taken directly from Checked.
            objSettings.PutSetting("HUD/EnableHUD", chkHUDenable.Checked)

            ' ToArgb packs the color into one signed 32-bit Integer with alpha in the top byte, so
            ' opaque colors come out negative. For example, opaque red (A=255, R=255, G=0, B=0) is
            ' &HFFFF0000, stored as -65536. A named color keeps only this number, not its name.
            objSettings.PutSetting("HUD/ColorHide", btnHUDColorHide.BackColor.ToArgb)



            ' Trim removes only leading and trailing spaces, so "  12 " is stored as "12". Inner
            ' spaces stay, and other whitespace such as tabs is not removed.
            objSettings.PutSetting("HUD/HUDOffsetText", Trim(txtOffsetText.Text))

            objSettings.PutSetting("HUD/HUDSpaceText", Trim(txtSpaceText.Text))

            ' A TrackBar value is an Integer kept within the control's Minimum..Maximum range, so
            ' this key only receives values the slider allows.
            objSettings.PutSetting("HUD/HUDTextTransparency", TrackBar2.Value)

            ' Start of the ten text HUD slots. Each slot writes the same five keys with the slot
            ' number appended (TextHUDn, ColorHUDn, FlashHUDn, CoordsHUDn, WarpHUDn) from controls
            ' whose names end in the same n. Adding a slot means adding all five lines with
            ' matching key and control numbers.
            objSettings.PutSetting("HUD/TextHUD1", Trim(txtHUD1.Text))

            ' The chosen color is read from the button's BackColor, so the button itself is where
            ' the slot's color lives on this form.
            objSettings.PutSetting("HUD/ColorHUD1", btnHUDColor1.BackColor.ToArgb)

            objSettings.PutSetting("HUD/FlashHUD1", chkHUD1.Checked)

            ' Coordinates are stored as one trimmed string exactly as typed, with no parsing or
            ' format check before saving.
            objSettings.PutSetting("HUD/CoordsHUD1", Trim(txtHUDcoords1.Text))

            objSettings.PutSetting("HUD/WarpHUD1", chkWarp1.Checked)

            objSettings.PutSetting("HUD/TextHUD2", Trim(txtHUD2.Text))

            objSettings.PutSetting("HUD/ColorHUD2", btnHUDColor2.BackColor.ToArgb)

            objSettings.PutSetting("HUD/FlashHUD2", chkHUD2.Checked)

            objSettings.PutSetting("HUD/CoordsHUD2", Trim(txtHUDcoords2.Text))

            objSettings.PutSetting("HUD/WarpHUD2", chkWarp2.Checked)

            objSettings.PutSetting("HUD/TextHUD3", Trim(txtHUD3.Text))

            objSettings.PutSetting("HUD/ColorHUD3", btnHUDColor3.BackColor.ToArgb)

            objSettings.PutSetting("HUD/FlashHUD3", chkHUD3.Checked)

            objSettings.PutSetting("HUD/CoordsHUD3", Trim(txtHUDcoords3.Text))

            objSettings.PutSetting("HUD/WarpHUD3", chkWarp3.Checked)

            objSettings.PutSetting("HUD/TextHUD4", Trim(txtHUD4.Text))

            objSettings.PutSetting("HUD/ColorHUD4", btnHUDColor4.BackColor.ToArgb)

            objSettings.PutSetting("HUD/FlashHUD4", chkHUD4.Checked)

            objSettings.PutSetting("HUD/CoordsHUD4", Trim(txtHUDcoords4.Text))

            objSettings.PutSetting("HUD/WarpHUD4", chkWarp4.Checked)

            objSettings.PutSetting("HUD/TextHUD5", Trim(txtHUD5.Text))

            objSettings.PutSetting("HUD/ColorHUD5", btnHUDColor5.BackColor.ToArgb)

            objSettings.PutSetting("HUD/FlashHUD5", chkHUD5.Checked)

            objSettings.PutSetting("HUD/CoordsHUD5", Trim(txtHUDcoords5.Text))

            objSettings.PutSetting("HUD/WarpHUD5", chkWarp5.Checked)

            objSettings.PutSetting("HUD/TextHUD6", Trim(txtHUD6.Text))

            objSettings.PutSetting("HUD/ColorHUD6", btnHUDColor6.BackColor.ToArgb)

            objSettings.PutSetting("HUD/FlashHUD6", chkHUD6.Checked)

            objSettings.PutSetting("HUD/CoordsHUD6", Trim(txtHUDcoords6.Text))

            objSettings.PutSetting("HUD/WarpHUD6", chkWarp6.Checked)

            objSettings.PutSetting("HUD/TextHUD7", Trim(txtHUD7.Text))

            objSettings.PutSetting("HUD/ColorHUD7", btnHUDColor7.BackColor.ToArgb)

            objSettings.PutSetting("HUD/FlashHUD7", chkHUD7.Checked)

            objSettings.PutSetting("HUD/CoordsHUD7", Trim(txtHUDcoords7.Text))

            objSettings.PutSetting("HUD/WarpHUD7", chkWarp7.Checked)

            objSettings.PutSetting("HUD/TextHUD8", Trim(txtHUD8.Text))

            objSettings.PutSetting("HUD/ColorHUD8", btnHUDColor8.BackColor.ToArgb)

            objSettings.PutSetting("HUD/FlashHUD8", chkHUD8.Checked)

            objSettings.PutSetting("HUD/CoordsHUD8", Trim(txtHUDcoords8.Text))

            objSettings.PutSetting("HUD/WarpHUD8", chkWarp8.Checked)

            objSettings.PutSetting("HUD/TextHUD9", Trim(txtHUD9.Text))

            objSettings.PutSetting("HUD/ColorHUD9", btnHUDColor9.BackColor.ToArgb)

            objSettings.PutSetting("HUD/FlashHUD9", chkHUD9.Checked)

            objSettings.PutSetting("HUD/CoordsHUD9", Trim(txtHUDcoords9.Text))

            objSettings.PutSetting("HUD/WarpHUD9", chkWarp9.Checked)


            ' This is the last text slot. The slot number is part of the key text, so
            ' HUD/TextHUD10 and HUD/TextHUD1 are distinct keys even though one begins with the
            ' other.
            objSettings.PutSetting("HUD/TextHUD10", Trim(txtHUD10.Text))

            objSettings.PutSetting("HUD/ColorHUD10", btnHUDColor10.BackColor.ToArgb)

            objSettings.PutSetting("HUD/FlashHUD10", chkHUD10.Checked)

            objSettings.PutSetting("HUD/CoordsHUD10", Trim(txtHUDcoords10.Text))

            objSettings.PutSetting("HUD/WarpHUD10", chkWarp10.Checked)

            ' SelectedItem is an Object and is Nothing when no size is selected in the combo box,
            ' so PutSetting can receive Nothing here. What gets stored in that case is up to that
            ' method.
            objSettings.PutSetting("HUD/TextSize", cboTextSize.SelectedItem)

            ' Only this radio button's Checked state is stored; no other button from its group is
            ' written here.
            objSettings.PutSetting("HUD/HUDImages", radHUDImages.Checked)

            ' This value comes from a member of Form1 rather than from a control on this form, so
            ' it reflects whatever Form1 holds at the moment the save runs. The same applies to
            ' every HUDPicOrigin key below.
            objSettings.PutSetting("HUD/HUDPicOriginShow", Form1.originShow)


            ' This is the HUDShow picture group: picture text, height, width and two offsets as
            ' trimmed strings, then a background color as an ARGB Integer and a transparency from
            ' a slider.
            objSettings.PutSetting("HUD/HUDShowPic", Trim(txtPicHUDShow.Text))

            objSettings.PutSetting("HUD/HUDShowHeight", Trim(txtPicHUDOpenH.Text))

            objSettings.PutSetting("HUD/HUDShowWidth", Trim(txtPicHUDOpenW.Text))

            objSettings.PutSetting("HUD/HUDShowOffsetUD", Trim(txtPicHUDOpenOffsetUD.Text))

            objSettings.PutSetting("HUD/HUDShowOffsetRL", Trim(txtPicHUDOpenOffsetRL.Text))

            ' Uses the same ARGB Integer encoding as HUD/ColorHide, so a fully transparent color
            ' is stored with 0 in the top byte.
            objSettings.PutSetting("HUD/PicBackColorShow", btnBackColorShow.BackColor.ToArgb)

            ' The slider's Integer value is stored unscaled; any mapping to an opacity happens
            ' where the key is used.
            objSettings.PutSetting("HUD/HUDTransparencyShow", trkTranspHUDShow.Value)


            ' Start of the ten picture slots. Each slot writes thirteen keys in this order:
            ' HUDOpenn, HUDPicn, HUDPicFlashn, HUDPicCoordsn, HUDPicWarpn, HUDHeightn, HUDWidthn,
            ' HUDTransparencyn, HUDOffsetUDn, HUDOffsetRLn, PicBackColorn, Zordern, HUDPicOriginn.
            objSettings.PutSetting("HUD/HUDOpen1", chkOpen1.Checked)

            objSettings.PutSetting("HUD/HUDPic1", Trim(txtPicHUD1.Text))

            objSettings.PutSetting("HUD/HUDPicFlash1", chkFlashPic1.Checked)

            objSettings.PutSetting("HUD/HUDPicCoords1", Trim(txtPicHUDcoords1.Text))

            objSettings.PutSetting("HUD/HUDPicWarp1", chkWarpPic1.Checked)

            ' Height and width stay strings, so "abc" or an empty box is saved as it is. Any
            ' numeric conversion has to happen wherever these keys are read.
            objSettings.PutSetting("HUD/HUDHeight1", Trim(txtPicHUDHeight1.Text))

            objSettings.PutSetting("HUD/HUDWidth1", Trim(txtPicHUDWidth1.Text))

            ' Each slot has its own transparency slider, stored as its Integer value.
            objSettings.PutSetting("HUD/HUDTransparency1", trkTranspHUD1.Value)

            ' UD and RL offsets are saved separately as trimmed text. A leading minus sign
            ' survives Trim, so "-20" stays "-20".
            objSettings.PutSetting("HUD/HUDOffsetUD1", Trim(txtPicHUDOffsetUD1.Text))

            objSettings.PutSetting("HUD/HUDOffsetRL1", Trim(txtPicHUDOffsetRL1.Text))

            objSettings.PutSetting("HUD/PicBackColor1", btnBackColor1.BackColor.ToArgb)

            ' Zorder is saved as trimmed text like the sizes, not as a number.
            objSettings.PutSetting("HUD/Zorder1", Trim(txtZorder1.Text))

            ' Slot n takes its origin from Form1.originn. The slot number on the key, on this
            ' form's controls and on Form1's field must therefore stay aligned when slots are
            ' added or renumbered.
            objSettings.PutSetting("HUD/HUDPicOrigin1", Form1.origin1)


            objSettings.PutSetting("HUD/HUDOpen2", chkOpen2.Checked)

            objSettings.PutSetting("HUD/HUDPic2", Trim(txtPicHUD2.Text))

            objSettings.PutSetting("HUD/HUDPicFlash2", chkFlashPic2.Checked)

            objSettings.PutSetting("HUD/HUDPicCoords2", Trim(txtPicHUDcoords2.Text))

            objSettings.PutSetting("HUD/HUDPicWarp2", chkWarpPic2.Checked)

            objSettings.PutSetting("HUD/HUDHeight2", Trim(txtPicHUDHeight2.Text))

            objSettings.PutSetting("HUD/HUDWidth2", Trim(txtPicHUDWidth2.Text))

            objSettings.PutSetting("HUD/HUDTransparency2", trkTranspHUD2.Value)

            objSettings.PutSetting("HUD/HUDOffsetUD2", Trim(txtPicHUDOffsetUD2.Text))

            objSettings.PutSetting("HUD/HUDOffsetRL2", Trim(txtPicHUDOffsetRL2.Text))

            objSettings.PutSetting("HUD/PicBackColor2", btnBackColor2.BackColor.ToArgb)

            objSettings.PutSetting("HUD/Zorder2", Trim(txtZorder2.Text))

            objSettings.PutSetting("HUD/HUDPicOrigin2", Form1.origin2)


            objSettings.PutSetting("HUD/HUDOpen3", chkOpen3.Checked)

            objSettings.PutSetting("HUD/HUDPic3", Trim(txtPicHUD3.Text))

            objSettings.PutSetting("HUD/HUDPicFlash3", chkFlashPic3.Checked)

            objSettings.PutSetting("HUD/HUDPicCoords3", Trim(txtPicHUDcoords3.Text))

            objSettings.PutSetting("HUD/HUDPicWarp3", chkWarpPic3.Checked)

            objSettings.PutSetting("HUD/HUDHeight3", Trim(txtPicHUDHeight3.Text))

            objSettings.PutSetting("HUD/HUDWidth3", Trim(txtPicHUDWidth3.Text))

            objSettings.PutSetting("HUD/HUDTransparency3", trkTranspHUD3.Value)

            objSettings.PutSetting("HUD/HUDOffsetUD3", Trim(txtPicHUDOffsetUD3.Text))

            objSettings.PutSetting("HUD/HUDOffsetRL3", Trim(txtPicHUDOffsetRL3.Text))

            objSettings.PutSetting("HUD/PicBackColor3", btnBackColor3.BackColor.ToArgb)

            objSettings.PutSetting("HUD/Zorder3", Trim(txtZorder3.Text))

            objSettings.PutSetting("HUD/HUDPicOrigin3", Form1.origin3)


            objSettings.PutSetting("HUD/HUDOpen4", chkOpen4.Checked)

            objSettings.PutSetting("HUD/HUDPic4", Trim(txtPicHUD4.Text))

            objSettings.PutSetting("HUD/HUDPicFlash4", chkFlashPic4.Checked)

            objSettings.PutSetting("HUD/HUDPicCoords4", Trim(txtPicHUDcoords4.Text))

            objSettings.PutSetting("HUD/HUDPicWarp4", chkWarpPic4.Checked)

            objSettings.PutSetting("HUD/HUDHeight4", Trim(txtPicHUDHeight4.Text))

            objSettings.PutSetting("HUD/HUDWidth4", Trim(txtPicHUDWidth4.Text))

            objSettings.PutSetting("HUD/HUDTransparency4", trkTranspHUD4.Value)

            objSettings.PutSetting("HUD/HUDOffsetUD4", Trim(txtPicHUDOffsetUD4.Text))

            objSettings.PutSetting("HUD/HUDOffsetRL4", Trim(txtPicHUDOffsetRL4.Text))

            objSettings.PutSetting("HUD/PicBackColor4", btnBackColor4.BackColor.ToArgb)

            objSettings.PutSetting("HUD/Zorder4", Trim(txtZorder4.Text))

            objSettings.PutSetting("HUD/HUDPicOrigin4", Form1.origin4)


            objSettings.PutSetting("HUD/HUDOpen5", chkOpen5.Checked)

            objSettings.PutSetting("HUD/HUDPic5", Trim(txtPicHUD5.Text))

            objSettings.PutSetting("HUD/HUDPicFlash5", chkFlashPic5.Checked)

            objSettings.PutSetting("HUD/HUDPicCoords5", Trim(txtPicHUDcoords5.Text))

            objSettings.PutSetting("HUD/HUDPicWarp5", chkWarpPic5.Checked)

            objSettings.PutSetting("HUD/HUDHeight5", Trim(txtPicHUDHeight5.Text))

            objSettings.PutSetting("HUD/HUDWidth5", Trim(txtPicHUDWidth5.Text))

            objSettings.PutSetting("HUD/HUDTransparency5", trkTranspHUD5.Value)

            objSettings.PutSetting("HUD/HUDOffsetUD5", Trim(txtPicHUDOffsetUD5.Text))

            objSettings.PutSetting("HUD/HUDOffsetRL5", Trim(txtPicHUDOffsetRL5.Text))

            objSettings.PutSetting("HUD/PicBackColor5", btnBackColor5.BackColor.ToArgb)

            objSettings.PutSetting("HUD/Zorder5", Trim(txtZorder5.Text))

            objSettings.PutSetting("HUD/HUDPicOrigin5", Form1.origin5)


            objSettings.PutSetting("HUD/HUDOpen6", chkOpen6.Checked)

            objSettings.PutSetting("HUD/HUDPic6", Trim(txtPicHUD6.Text))

            objSettings.PutSetting("HUD/HUDPicFlash6", chkFlashPic6.Checked)

            objSettings.PutSetting("HUD/HUDPicCoords6", Trim(txtPicHUDcoords6.Text))

            objSettings.PutSetting("HUD/HUDPicWarp6", chkWarpPic6.Checked)

            objSettings.PutSetting("HUD/HUDHeight6", Trim(txtPicHUDHeight6.Text))

            objSettings.PutSetting("HUD/HUDWidth6", Trim(txtPicHUDWidth6.Text))

            objSettings.PutSetting("HUD/HUDTransparency6", trkTranspHUD6.Value)

            objSettings.PutSetting("HUD/HUDOffsetUD6", Trim(txtPicHUDOffsetUD6.Text))

            objSettings.PutSetting("HUD/HUDOffsetRL6", Trim(txtPicHUDOffsetRL6.Text))

            objSettings.PutSetting("HUD/PicBackColor6", btnBackColor6.BackColor.ToArgb)

            objSettings.PutSetting("HUD/Zorder6", Trim(txtZorder6.Text))

            objSettings.PutSetting("HUD/HUDPicOrigin6", Form1.origin6)


            objSettings.PutSetting("HUD/HUDOpen7", chkOpen7.Checked)

            objSettings.PutSetting("HUD/HUDPic7", Trim(txtPicHUD7.Text))

            objSettings.PutSetting("HUD/HUDPicFlash7", chkFlashPic7.Checked)

            objSettings.PutSetting("HUD/HUDPicCoords7", Trim(txtPicHUDcoords7.Text))

            objSettings.PutSetting("HUD/HUDPicWarp7", chkWarpPic7.Checked)

            objSettings.PutSetting("HUD/HUDHeight7", Trim(txtPicHUDHeight7.Text))

            objSettings.PutSetting("HUD/HUDWidth7", Trim(txtPicHUDWidth7.Text))

            objSettings.PutSetting("HUD/HUDTransparency7", trkTranspHUD7.Value)

            objSettings.PutSetting("HUD/HUDOffsetUD7", Trim(txtPicHUDOffsetUD7.Text))

            objSettings.PutSetting("HUD/HUDOffsetRL7", Trim(txtPicHUDOffsetRL7.Text))

            objSettings.PutSetting("HUD/PicBackColor7", btnBackColor7.BackColor.ToArgb)

            objSettings.PutSetting("HUD/Zorder7", Trim(txtZorder7.Text))

            objSettings.PutSetting("HUD/HUDPicOrigin7", Form1.origin7)


            objSettings.PutSetting("HUD/HUDOpen8", chkOpen8.Checked)

            objSettings.PutSetting("HUD/HUDPic8", Trim(txtPicHUD8.Text))

            objSettings.PutSetting("HUD/HUDPicFlash8", chkFlashPic8.Checked)

            objSettings.PutSetting("HUD/HUDPicCoords8", Trim(txtPicHUDcoords8.Text))

            objSettings.PutSetting("HUD/HUDPicWarp8", chkWarpPic8.Checked)

            objSettings.PutSetting("HUD/HUDHeight8", Trim(txtPicHUDHeight8.Text))

            objSettings.PutSetting("HUD/HUDWidth8", Trim(txtPicHUDWidth8.Text))

            objSettings.PutSetting("HUD/HUDTransparency8", trkTranspHUD8.Value)

            objSettings.PutSetting("HUD/HUDOffsetUD8", Trim(txtPicHUDOffsetUD8.Text))

            objSettings.PutSetting("HUD/HUDOffsetRL8", Trim(txtPicHUDOffsetRL8.Text))

            objSettings.PutSetting("HUD/PicBackColor8", btnBackColor8.BackColor.ToArgb)

            objSettings.PutSetting("HUD/Zorder8", Trim(txtZorder8.Text))

            objSettings.PutSetting("HUD/HUDPicOrigin8", Form1.origin8)


            objSettings.PutSetting("HUD/HUDOpen9", chkOpen9.Checked)

            objSettings.PutSetting("HUD/HUDPic9", Trim(txtPicHUD9.Text))

            objSettings.PutSetting("HUD/HUDPicFlash9", chkFlashPic9.Checked)

            objSettings.PutSetting("HUD/HUDPicCoords9", Trim(txtPicHUDcoords9.Text))

            objSettings.PutSetting("HUD/HUDPicWarp9", chkWarpPic9.Checked)

            objSettings.PutSetting("HUD/HUDHeight9", Trim(txtPicHUDHeight9.Text))

            objSettings.PutSetting("HUD/HUDWidth9", Trim(txtPicHUDWidth9.Text))

            objSettings.PutSetting("HUD/HUDTransparency9", trkTranspHUD9.Value)

            objSettings.PutSetting("HUD/HUDOffsetUD9", Trim(txtPicHUDOffsetUD9.Text))

            objSettings.PutSetting("HUD/HUDOffsetRL9", Trim(txtPicHUDOffsetRL9.Text))

            objSettings.PutSetting("HUD/PicBackColor9", btnBackColor9.BackColor.ToArgb)

            objSettings.PutSetting("HUD/Zorder9", Trim(txtZorder9.Text))

            objSettings.PutSetting("HUD/HUDPicOrigin9", Form1.origin9)


            ' This is the last picture slot. Its keys end in "10", matching controls and
            ' Form1.origin10 in the same way as the other slots.
            objSettings.PutSetting("HUD/HUDOpen10", chkOpen10.Checked)

            objSettings.PutSetting("HUD/HUDPic10", Trim(txtPicHUD10.Text))

            objSettings.PutSetting("HUD/HUDPicFlash10", chkFlashPic10.Checked)

            objSettings.PutSetting("HUD/HUDPicCoords10", Trim(txtPicHUDcoords10.Text))

            objSettings.PutSetting("HUD/HUDPicWarp10", chkWarpPic10.Checked)


            objSettings.PutSetting("HUD/HUDHeight10", Trim(txtPicHUDHeight10.Text))

            objSettings.PutSetting("HUD/HUDWidth10", Trim(txtPicHUDWidth10.Text))

            objSettings.PutSetting("HUD/HUDTransparency10", trkTranspHUD10.Value)

            objSettings.PutSetting("HUD/HUDOffsetUD10", Trim(txtPicHUDOffsetUD10.Text))

            objSettings.PutSetting("HUD/HUDOffsetRL10", Trim(txtPicHUDOffsetRL10.Text))

            objSettings.PutSetting("HUD/PicBackColor10", btnBackColor10.BackColor.ToArgb)

            objSettings.PutSetting("HUD/Zorder10", Trim(txtZorder10.Text))

            objSettings.PutSetting("HUD/HUDPicOrigin10", Form1.origin10)


            ' This belongs with the HUDShow picture group but is written after all ten slots. A
            ' failure anywhere earlier in the list leaves it unwritten.
            objSettings.PutSetting("HUD/HUDPicShowFlash", chkPicHUDShowFlash.Checked)


            ' This key is stored under the Settings section rather than HUD, so it is kept apart
            ' from the other values even though it is saved here.
            objSettings.PutSetting("Settings/HudShow", Trim(txtHUDShow.Text))
            ' Besides being saved, the value is assigned directly to Form1. The field receives the
            ' untrimmed text while the key above gets the trimmed one, so " 5" is stored as "5"
            ' but assigned as " 5".
            Form1.int_HUDShow = txtHUDShow.Text


            ' This is the last key written. Because it follows the Form1 assignment inside the
            ' same Try, an exception from that assignment or from any earlier call leaves it
            ' unwritten.
            objSettings.PutSetting("HUD/Warn", chkHudWarn.Checked)

        Catch ex As Exception

        End Try
    End Sub

End Class
