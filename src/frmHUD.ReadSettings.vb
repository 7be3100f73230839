' Copies saved HUD options into this form's controls and into several Form1 fields, reading each
' value by a slash-separated key with a fallback given at each call. Ten text HUD slots and ten
' picture HUD slots repeat one key pattern, with the slot number as the key suffix. A separate
' block covers the show picture. For each picture origin, the stored integer goes to CheckOrigin
' together with its combo, and then to a matching Form1 field. Apart from implicit type
' conversion, values are put into controls as read and are not checked for sense.
Imports System.Windows.Forms
Imports AW
Imports AW.Client
Imports System.Math


Partial Public Class frmHUD
    Inherits Form

    ''' <summary>
    ''' Fills the HUD window from the saved settings. Everything runs in one Try, so the first
    ''' assignment that throws ends the load and the error is shown to the user. Controls after
    ''' that point keep their current values, and the Form1 fields after it are not updated.
    ''' </summary>
    Sub ReadSettingsHUD()
        ' One Settings object serves every read below. Each GetSetting call passes a key path and
        ' a fallback value, and its result is converted implicitly to whatever the target property
        ' or variable expects: Boolean, Integer, String or Color argument.
        Dim ss As QuickNDirtyXML.Settings = New QuickNDirtyXML.Settings
        Try
            ' Flags are kept as numbers. A 0 converts to False and any nonzero value converts to
            ' True, so the 0 fallback gives an unchecked box.
            chkHUDenable.Checked = ss.GetSetting("HUD/EnableHUD", 0)
            ' Colors are kept as one ARGB integer. Color.Black.ToArgb as the fallback gives opaque
            ' black, and Color.FromArgb turns the stored integer back into a Color with its alpha
            ' byte intact.
            btnHUDColorHide.BackColor = Color.FromArgb(ss.GetSetting("HUD/ColorHide", Color.Black.ToArgb))
            ' Offset and spacing stay as text. Nothing here checks that they are numeric, so the
            ' "0" fallback or any saved string goes straight into the box.
            txtOffsetText.Text = ss.GetSetting("HUD/HUDOffsetText", "0")
            txtSpaceText.Text = ss.GetSetting("HUD/HUDSpaceText", "0")
            ' A TrackBar raises ArgumentOutOfRangeException when Value lies outside its
            ' Minimum..Maximum range, so a saved transparency beyond this bar's range fails at
            ' this line.
            TrackBar2.Value = ss.GetSetting("HUD/HUDTextTransparency", 100)
            ' The label is built from the bar's value after assignment. For example, the fallback
            ' of 100 shows "100%".
            lblTranspText.Text = TrackBar2.Value & "%"
            ' Text slots 1 to 10 follow in order, each reading five keys that end in its slot
            ' number: TextHUDn, ColorHUDn, FlashHUDn, CoordsHUDn and WarpHUDn.
            txtHUD1.Text = ss.GetSetting("HUD/TextHUD1", "")
            btnHUDColor1.BackColor = Color.FromArgb(ss.GetSetting("HUD/ColorHUD1", Color.Black.ToArgb))
            chkHUD1.Checked = ss.GetSetting("HUD/FlashHUD1", 0)
            txtHUDcoords1.Text = ss.GetSetting("HUD/CoordsHUD1", "")
            chkWarp1.Checked = ss.GetSetting("HUD/WarpHUD1", 0)
            ' Slot 2 repeats slot 1 line for line. Only the control names and key suffixes change,
            ' so a slot's key and its controls must be kept in step by hand.
            txtHUD2.Text = ss.GetSetting("HUD/TextHUD2", "")
            btnHUDColor2.BackColor = Color.FromArgb(ss.GetSetting("HUD/ColorHUD2", Color.Black.ToArgb))
            chkHUD2.Checked = ss.GetSetting("HUD/FlashHUD2", 0)
            txtHUDcoords2.Text = ss.GetSetting("HUD/CoordsHUD2", "")
            chkWarp2.Checked = ss.GetSetting("HUD/WarpHUD2", 0)
            txtHUD3.Text = ss.GetSetting("HUD/TextHUD3", "")
            btnHUDColor3.BackColor = Color.FromArgb(ss.GetSetting("HUD/ColorHUD3", Color.Black.ToArgb))
            chkHUD3.Checked = ss.GetSetting("HUD/FlashHUD3", 0)
            txtHUDcoords3.Text = ss.GetSetting("HUD/CoordsHUD3", "")
            chkWarp3.Checked = ss.GetSetting("HUD/WarpHUD3", 0)
            txtHUD4.Text = ss.GetSetting("HUD/TextHUD4", "")
            btnHUDColor4.BackColor = Color.FromArgb(ss.GetSetting("HUD/ColorHUD4", Color.Black.ToArgb))
            chkHUD4.Checked = ss.GetSetting("HUD/FlashHUD4", 0)
            txtHUDcoords4.Text = ss.GetSetting("HUD/CoordsHUD4", "")
            chkWarp4.Checked = ss.GetSetting("HUD/WarpHUD4", 0)
            txtHUD5.Text = ss.GetSetting("HUD/TextHUD5", "")
            btnHUDColor5.BackColor = Color.FromArgb(ss.GetSetting("HUD/ColorHUD5", Color.Black.ToArgb))
            chkHUD5.Checked = ss.GetSetting("HUD/FlashHUD5", 0)
            txtHUDcoords5.Text = ss.GetSetting("HUD/CoordsHUD5", "")
            chkWarp5.Checked = ss.GetSetting("HUD/WarpHUD5", 0)
            txtHUD6.Text = ss.GetSetting("HUD/TextHUD6", "")
            btnHUDColor6.BackColor = Color.FromArgb(ss.GetSetting("HUD/ColorHUD6", Color.Black.ToArgb))
            chkHUD6.Checked = ss.GetSetting("HUD/FlashHUD6", 0)
            txtHUDcoords6.Text = ss.GetSetting("HUD/CoordsHUD6", "")
            chkWarp6.Checked = ss.GetSetting("HUD/WarpHUD6", 0)
            txtHUD7.Text = ss.GetSetting("HUD/TextHUD7", "")
            btnHUDColor7.BackColor = Color.FromArgb(ss.GetSetting("HUD/ColorHUD7", Color.Black.ToArgb))
            chkHUD7.Checked = ss.GetSetting("HUD/FlashHUD7", 0)
            txtHUDcoords7.Text = ss.GetSetting("HUD/CoordsHUD7", "")
            chkWarp7.Checked = ss.GetSetting("HUD/WarpHUD7", 0)
            txtHUD8.Text = ss.GetSetting("HUD/TextHUD8", "")
            btnHUDColor8.BackColor = Color.FromArgb(ss.GetSetting("HUD/ColorHUD8", Color.Black.ToArgb))
            chkHUD8.Checked = ss.GetSetting("HUD/FlashHUD8", 0)
            txtHUDcoords8.Text = ss.GetSetting("HUD/CoordsHUD8", "")
            chkWarp8.Checked = ss.GetSetting("HUD/WarpHUD8", 0)
            txtHUD9.Text = ss.GetSetting("HUD/TextHUD9", "")
            btnHUDColor9.BackColor = Color.FromArgb(ss.GetSetting("HUD/ColorHUD9", Color.Black.ToArgb))
            chkHUD9.Checked = ss.GetSetting("HUD/FlashHUD9", 0)
            txtHUDcoords9.Text = ss.GetSetting("HUD/CoordsHUD9", "")
            chkWarp9.Checked = ss.GetSetting("HUD/WarpHUD9", 0)
            txtHUD10.Text = ss.GetSetting("HUD/TextHUD10", "")
            btnHUDColor10.BackColor = Color.FromArgb(ss.GetSetting("HUD/ColorHUD10", Color.Black.ToArgb))
            chkHUD10.Checked = ss.GetSetting("HUD/FlashHUD10", 0)
            txtHUDcoords10.Text = ss.GetSetting("HUD/CoordsHUD10", "")
            ' Slot 10 ends the text slots. The slots are written out one by one rather than
            ' looped, so each slot names its own controls.
            chkWarp10.Checked = ss.GetSetting("HUD/WarpHUD10", 0)
            ' SelectedItem is set to whatever GetSetting returns, with "4" as the fallback. The
            ' combo selects an entry only when an item in its list equals that returned value.
            cboTextSize.SelectedItem = ss.GetSetting("HUD/TextSize", "4")
            ' The -1 fallback converts to True, so with the fallback the images option is checked.
            radHUDImages.Checked = ss.GetSetting("HUD/HUDImages", -1)
            ' Setting a radio button to False never checks its partner. Checking the text option
            ' here means one of the two modes is checked after this line whichever value was read.
            If radHUDImages.Checked = False Then radHUDText.Checked = True
            ' The show-picture origin is read into an Integer with fallback 8. The same variable
            ' is then handed to CheckOrigin with its combo and afterwards stored in
            ' Form1.originShow.
            Dim anck As Integer = ss.GetSetting("HUD/HUDPicOriginShow", 8)
            CheckOrigin(cboAnchorOpen, anck)
            ' Form1.originShow gets the Integer variable itself. Slots 2 to 10 go through a
            ' HudOrigin variable instead.
            Form1.originShow = anck
            ' The show-picture path, height, width and up/down and right/left offsets are text.
            ' The sizes and offsets fall back to "0", and the path falls back to an empty string.
            txtPicHUDShow.Text = ss.GetSetting("HUD/HUDShowPic", "")
            txtPicHUDOpenH.Text = ss.GetSetting("HUD/HUDShowHeight", "0")
            txtPicHUDOpenW.Text = ss.GetSetting("HUD/HUDShowWidth", "0")
            txtPicHUDOpenOffsetUD.Text = ss.GetSetting("HUD/HUDShowOffsetUD", "0")
            txtPicHUDOpenOffsetRL.Text = ss.GetSetting("HUD/HUDShowOffsetRL", "0")
            ' Background colors fall back to Color.FromArgb(255, 255, 255, 255), which is opaque
            ' white. Like the text colors, they are stored and restored as one ARGB integer.
            btnBackColorShow.BackColor = Color.FromArgb(ss.GetSetting("HUD/PicBackColorShow", Color.FromArgb(255, 255, 255, 255).ToArgb))
            ' Picture transparency falls back to 50, not the 100 used for text. The same TrackBar
            ' range rule applies, and the label again shows the value with "%", for example "50%".
            trkTranspHUDShow.Value = ss.GetSetting("HUD/HUDTransparencyShow", 50)
            lblTranspShow.Text = trkTranspHUDShow.Value & "%"
            ' Picture slots 1 to 10 follow. Each slot reads the same run of keys suffixed by its
            ' number: open flag, path, flash, coordinates, warp, height, width, transparency,
            ' up/down and right/left offsets, back color, Zorder and origin.
            chkOpen1.Checked = ss.GetSetting("HUD/HUDOpen1", 0)
            txtPicHUD1.Text = ss.GetSetting("HUD/HUDPic1", "")
            chkFlashPic1.Checked = ss.GetSetting("HUD/HUDPicFlash1", 0)
            txtPicHUDcoords1.Text = ss.GetSetting("HUD/HUDPicCoords1", "")
            chkWarpPic1.Checked = ss.GetSetting("HUD/HUDPicWarp1", 0)
            ' Height and width are kept as text with "0" fallbacks. Nothing here parses them.
            txtPicHUDHeight1.Text = ss.GetSetting("HUD/HUDHeight1", "0")
            txtPicHUDWidth1.Text = ss.GetSetting("HUD/HUDWidth1", "0")
            trkTranspHUD1.Value = ss.GetSetting("HUD/HUDTransparency1", 50)
            lblTransp1.Text = trkTranspHUD1.Value & "%"
            txtPicHUDOffsetUD1.Text = ss.GetSetting("HUD/HUDOffsetUD1", "0")
            txtPicHUDOffsetRL1.Text = ss.GetSetting("HUD/HUDOffsetRL1", "0")
            btnBackColor1.BackColor = Color.FromArgb(ss.GetSetting("HUD/PicBackColor1", Color.FromArgb(255, 255, 255, 255).ToArgb))
            ' Z-order is text with the fallback "1". It is put into the box without being parsed.
            txtZorder1.Text = ss.GetSetting("HUD/Zorder1", "1")
            ' Slot 1 handles its origin like the show picture: one Integer goes to CheckOrigin and
            ' then straight into Form1.origin1.
            Dim anc1 As Integer = ss.GetSetting("HUD/HUDPicOrigin1", 8)
            CheckOrigin(cboAnchor1, anc1)
            Form1.origin1 = anc1
            chkOpen2.Checked = ss.GetSetting("HUD/HUDOpen2", 0)
            txtPicHUD2.Text = ss.GetSetting("HUD/HUDPic2", "")
            chkFlashPic2.Checked = ss.GetSetting("HUD/HUDPicFlash2", 0)
            txtPicHUDcoords2.Text = ss.GetSetting("HUD/HUDPicCoords2", "")
            chkWarpPic2.Checked = ss.GetSetting("HUD/HUDPicWarp2", 0)
            txtPicHUDHeight2.Text = ss.GetSetting("HUD/HUDHeight2", "0")
            txtPicHUDWidth2.Text = ss.GetSetting("HUD/HUDWidth2", "0")
            trkTranspHUD2.Value = ss.GetSetting("HUD/HUDTransparency2", 50)
            lblTransp2.Text = trkTranspHUD2.Value & "%"
            txtPicHUDOffsetUD2.Text = ss.GetSetting("HUD/HUDOffsetUD2", "0")
            txtPicHUDOffsetRL2.Text = ss.GetSetting("HUD/HUDOffsetRL2", "0")
            btnBackColor2.BackColor = Color.FromArgb(ss.GetSetting("HUD/PicBackColor2", Color.FromArgb(255, 255, 255, 255).ToArgb))
            txtZorder2.Text = ss.GetSetting("HUD/Zorder2", "1")
            Dim anc2 As Integer = ss.GetSetting("HUD/HUDPicOrigin2", 8)
            ' From slot 2 on, the integer is converted to HudOrigin before CheckOrigin is called.
            ' This copy holds the value exactly as read, and it is the one Form1.origin2 receives.
            Dim anc22 As HudOrigin = anc2
            CheckOrigin(cboAnchor2, anc2)
            ' Form1.origin2 is set only after CheckOrigin has returned for cboAnchor2, so an
            ' exception inside that call leaves this field and every field after it unchanged.
            Form1.origin2 = anc22
            chkOpen3.Checked = ss.GetSetting("HUD/HUDOpen3", 0)
            txtPicHUD3.Text = ss.GetSetting("HUD/HUDPic3", "")
            chkFlashPic3.Checked = ss.GetSetting("HUD/HUDPicFlash3", 0)
            txtPicHUDcoords3.Text = ss.GetSetting("HUD/HUDPicCoords3", "")
            chkWarpPic3.Checked = ss.GetSetting("HUD/HUDPicWarp3", 0)
            txtPicHUDHeight3.Text = ss.GetSetting("HUD/HUDHeight3", "0")
            txtPicHUDWidth3.Text = ss.GetSetting("HUD/HUDWidth3", "0")
            trkTranspHUD3.Value = ss.GetSetting("HUD/HUDTransparency3", 50)
            lblTransp3.Text = trkTranspHUD3.Value & "%"
            txtPicHUDOffsetUD3.Text = ss.GetSetting("HUD/HUDOffsetUD3", "0")
            txtPicHUDOffsetRL3.Text = ss.GetSetting("HUD/HUDOffsetRL3", "0")
            btnBackColor3.BackColor = Color.FromArgb(ss.GetSetting("HUD/PicBackColor3", Color.FromArgb(255, 255, 255, 255).ToArgb))
            txtZorder3.Text = ss.GetSetting("HUD/Zorder3", "1")
            Dim anc3 As Integer = ss.GetSetting("HUD/HUDPicOrigin3", 8)
            Dim anc33 As HudOrigin = anc3
            CheckOrigin(cboAnchor3, anc3)
            Form1.origin3 = anc33
            chkOpen4.Checked = ss.GetSetting("HUD/HUDOpen4", 0)
            txtPicHUD4.Text = ss.GetSetting("HUD/HUDPic4", "")
            chkFlashPic4.Checked = ss.GetSetting("HUD/HUDPicFlash4", 0)
            txtPicHUDcoords4.Text = ss.GetSetting("HUD/HUDPicCoords4", "")
            chkWarpPic4.Checked = ss.GetSetting("HUD/HUDPicWarp4", 0)
            txtPicHUDHeight4.Text = ss.GetSetting("HUD/HUDHeight4", "0")
            txtPicHUDWidth4.Text = ss.GetSetting("HUD/HUDWidth4", "0")
            trkTranspHUD4.Value = ss.GetSetting("HUD/HUDTransparency4", 50)
            lblTransp4.Text = trkTranspHUD4.Value & "%"
            txtPicHUDOffsetUD4.Text = ss.GetSetting("HUD/HUDOffsetUD4", "0")
            txtPicHUDOffsetRL4.Text = ss.GetSetting("HUD/HUDOffsetRL4", "0")
            btnBackColor4.BackColor = Color.FromArgb(ss.GetSetting("HUD/PicBackColor4", Color.FromArgb(255, 255, 255, 255).ToArgb))
            txtZorder4.Text = ss.GetSetting("HUD/Zorder4", "1")
            Dim anc4 As Integer = ss.GetSetting("HUD/HUDPicOrigin4", 8)
            Dim anc44 As HudOrigin = anc4
            CheckOrigin(cboAnchor4, anc4)
            Form1.origin4 = anc44
            chkOpen5.Checked = ss.GetSetting("HUD/HUDOpen5", 0)
            txtPicHUD5.Text = ss.GetSetting("HUD/HUDPic5", "")
            chkFlashPic5.Checked = ss.GetSetting("HUD/HUDPicFlash5", 0)
            txtPicHUDcoords5.Text = ss.GetSetting("HUD/HUDPicCoords5", "")
            chkWarpPic5.Checked = ss.GetSetting("HUD/HUDPicWarp5", 0)
            txtPicHUDHeight5.Text = ss.GetSetting("HUD/HUDHeight5", "0")
            txtPicHUDWidth5.Text = ss.GetSetting("HUD/HUDWidth5", "0")
            trkTranspHUD5.Value = ss.GetSetting("HUD/HUDTransparency5", 50)
            lblTransp5.Text = trkTranspHUD5.Value & "%"
            txtPicHUDOffsetUD5.Text = ss.GetSetting("HUD/HUDOffsetUD5", "0")
            txtPicHUDOffsetRL5.Text = ss.GetSetting("HUD/HUDOffsetRL5", "0")
            btnBackColor5.BackColor = Color.FromArgb(ss.GetSetting("HUD/PicBackColor5", Color.FromArgb(255, 255, 255, 255).ToArgb))
            txtZorder5.Text = ss.GetSetting("HUD/Zorder5", "1")
            Dim anc5 As Integer = ss.GetSetting("HUD/HUDPicOrigin5", 8)
            Dim anc55 As HudOrigin = anc5
            CheckOrigin(cboAnchor5, anc5)
            Form1.origin5 = anc55
            chkOpen6.Checked = ss.GetSetting("HUD/HUDOpen6", 0)
            txtPicHUD6.Text = ss.GetSetting("HUD/HUDPic6", "")
            chkFlashPic6.Checked = ss.GetSetting("HUD/HUDPicFlash6", 0)
            txtPicHUDcoords6.Text = ss.GetSetting("HUD/HUDPicCoords6", "")
            chkWarpPic6.Checked = ss.GetSetting("HUD/HUDPicWarp6", 0)
            txtPicHUDHeight6.Text = ss.GetSetting("HUD/HUDHeight6", "0")
            txtPicHUDWidth6.Text = ss.GetSetting("HUD/HUDWidth6", "0")
            trkTranspHUD6.Value = ss.GetSetting("HUD/HUDTransparency6", 50)
            lblTransp6.Text = trkTranspHUD6.Value & "%"
            txtPicHUDOffsetUD6.Text = ss.GetSetting("HUD/HUDOffsetUD6", "0")
            txtPicHUDOffsetRL6.Text = ss.GetSetting("HUD/HUDOffsetRL6", "0")
            btnBackColor6.BackColor = Color.FromArgb(ss.GetSetting("HUD/PicBackColor6", Color.FromArgb(255, 255, 255, 255).ToArgb))
            txtZorder6.Text = ss.GetSetting("HUD/Zorder6", "1")
            Dim anc6 As Integer = ss.GetSetting("HUD/HUDPicOrigin6", 8)
            Dim anc66 As HudOrigin = anc6
            CheckOrigin(cboAnchor6, anc6)
            Form1.origin6 = anc66
            chkOpen7.Checked = ss.GetSetting("HUD/HUDOpen7", 0)
            txtPicHUD7.Text = ss.GetSetting("HUD/HUDPic7", "")
            chkFlashPic7.Checked = ss.GetSetting("HUD/HUDPicFlash7", 0)
            txtPicHUDcoords7.Text = ss.GetSetting("HUD/HUDPicCoords7", "")
            chkWarpPic7.Checked = ss.GetSetting("HUD/HUDPicWarp7", 0)
            txtPicHUDHeight7.Text = ss.GetSetting("HUD/HUDHeight7", "0")
            txtPicHUDWidth7.Text = ss.GetSetting("HUD/HUDWidth7", "0")
            trkTranspHUD7.Value = ss.GetSetting("HUD/HUDTransparency7", 50)
            lblTransp7.Text = trkTranspHUD7.Value & "%"
            txtPicHUDOffsetUD7.Text = ss.GetSetting("HUD/HUDOffsetUD7", "0")
            txtPicHUDOffsetRL7.Text = ss.GetSetting("HUD/HUDOffsetRL7", "0")
            btnBackColor7.BackColor = Color.FromArgb(ss.GetSetting("HUD/PicBackColor7", Color.FromArgb(255, 255, 255, 255).ToArgb))
            txtZorder7.Text = ss.GetSetting("HUD/Zorder7", "1")
            Dim anc7 As Integer = ss.GetSetting("HUD/HUDPicOrigin7", 8)
            Dim anc77 As HudOrigin = anc7
            CheckOrigin(cboAnchor7, anc7)
            Form1.origin7 = anc77
            chkOpen8.Checked = ss.GetSetting("HUD/HUDOpen8", 0)
            txtPicHUD8.Text = ss.GetSetting("HUD/HUDPic8", "")
            chkFlashPic8.Checked = ss.GetSetting("HUD/HUDPicFlash8", 0)
            txtPicHUDcoords8.Text = ss.GetSetting("HUD/HUDPicCoords8", "")
            chkWarpPic8.Checked = ss.GetSetting("HUD/HUDPicWarp8", 0)
            txtPicHUDHeight8.Text = ss.GetSetting("HUD/HUDHeight8", "0")
            txtPicHUDWidth8.Text = ss.GetSetting("HUD/HUDWidth8", "0")
            trkTranspHUD8.Value = ss.GetSetting("HUD/HUDTransparency8", 50)
            lblTransp8.Text = trkTranspHUD8.Value & "%"
            txtPicHUDOffsetUD8.Text = ss.GetSetting("HUD/HUDOffsetUD8", "0")
            txtPicHUDOffsetRL8.Text = ss.GetSetting("HUD/HUDOffsetRL8", "0")
            btnBackColor8.BackColor = Color.FromArgb(ss.GetSetting("HUD/PicBackColor8", Color.FromArgb(255, 255, 255, 255).ToArgb))
            txtZorder8.Text = ss.GetSetting("HUD/Zorder8", "1")
            Dim anc8 As Integer = ss.GetSetting("HUD/HUDPicOrigin8", 8)
            Dim anc88 As HudOrigin = anc8
            CheckOrigin(cboAnchor8, anc8)
            Form1.origin8 = anc88
            chkOpen9.Checked = ss.GetSetting("HUD/HUDOpen9", 0)
            txtPicHUD9.Text = ss.GetSetting("HUD/HUDPic9", "")
            chkFlashPic9.Checked = ss.GetSetting("HUD/HUDPicFlash9", 0)
            txtPicHUDcoords9.Text = ss.GetSetting("HUD/HUDPicCoords9", "")
            chkWarpPic9.Checked = ss.GetSetting("HUD/HUDPicWarp9", 0)
            txtPicHUDHeight9.Text = ss.GetSetting("HUD/HUDHeight9", "0")
            txtPicHUDWidth9.Text = ss.GetSetting("HUD/HUDWidth9", "0")
            trkTranspHUD9.Value = ss.GetSetting("HUD/HUDTransparency9", 50)
            lblTransp9.Text = trkTranspHUD9.Value & "%"
            txtPicHUDOffsetUD9.Text = ss.GetSetting("HUD/HUDOffsetUD9", "0")
            txtPicHUDOffsetRL9.Text = ss.GetSetting("HUD/HUDOffsetRL9", "0")
            btnBackColor9.BackColor = Color.FromArgb(ss.GetSetting("HUD/PicBackColor9", Color.FromArgb(255, 255, 255, 255).ToArgb))
            txtZorder9.Text = ss.GetSetting("HUD/Zorder9", "1")
            Dim anc9 As Integer = ss.GetSetting("HUD/HUDPicOrigin9", 8)
            Dim anc99 As HudOrigin = anc9
            CheckOrigin(cboAnchor9, anc9)
            Form1.origin9 = anc99
            chkOpen10.Checked = ss.GetSetting("HUD/HUDOpen10", 0)
            txtPicHUD10.Text = ss.GetSetting("HUD/HUDPic10", "")
            chkFlashPic10.Checked = ss.GetSetting("HUD/HUDPicFlash10", 0)
            txtPicHUDcoords10.Text = ss.GetSetting("HUD/HUDPicCoords10", "")
            chkWarpPic10.Checked = ss.GetSetting("HUD/HUDPicWarp10", 0)
            txtPicHUDHeight10.Text = ss.GetSetting("HUD/HUDHeight10", "0")
            txtPicHUDWidth10.Text = ss.GetSetting("HUD/HUDWidth10", "0")
            trkTranspHUD10.Value = ss.GetSetting("HUD/HUDTransparency10", 50)
            lblTransp10.Text = trkTranspHUD10.Value & "%"
            txtPicHUDOffsetUD10.Text = ss.GetSetting("HUD/HUDOffsetUD10", "0")
            txtPicHUDOffsetRL10.Text = ss.GetSetting("HUD/HUDOffsetRL10", "0")
            btnBackColor10.BackColor = Color.FromArgb(ss.GetSetting("HUD/PicBackColor10", Color.FromArgb(255, 255, 255, 255).ToArgb))
            txtZorder10.Text = ss.GetSetting("HUD/Zorder10", "1")
            ' Slot 10 is the last picture slot. Like slots 2 to 9, it passes Form1 the HudOrigin
            ' copy taken before CheckOrigin.
            Dim anc10 As Integer = ss.GetSetting("HUD/HUDPicOrigin10", 8)
            Dim anc110 As HudOrigin = anc10
            CheckOrigin(cboAnchor10, anc10)
            Form1.origin10 = anc110
            ' The show picture's flash flag is read here, after all ten slots, although its other
            ' keys were read before slot 1. It uses the same 0/nonzero rule as the other flags.
            chkPicHUDShowFlash.Checked = ss.GetSetting("HUD/HUDPicShowFlash", 0)
            ' This key lives under Settings rather than HUD, with "5" as the fallback.
            txtHUDShow.Text = ss.GetSetting("Settings/HudShow", "5")
            ' Form1.int_HUDShow is filled from the text box after the box has been set, so both
            ' hold the same saved value. Any conversion failure on this assignment ends the load
            ' before chkHudWarn is read.
            Form1.int_HUDShow = txtHUDShow.Text
            ' HUD/Warn is the last value read. It follows the same 0/nonzero flag rule as the
            ' other check boxes.
            chkHudWarn.Checked = ss.GetSetting("HUD/Warn", 0)
        Catch ex As Exception
            ' Only ex.Message reaches the user. Because the method neither rethrows nor returns a
            ' status, its caller continues as if the load had finished.
            MessageBox.Show("Could not load all HUD settings: " & ex.Message, "HUD settings", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Class
