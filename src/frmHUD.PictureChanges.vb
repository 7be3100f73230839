' Decides which of the HUD form's ten overlay pictures need updating on Form1. DetectHUDPICchanges
' reads the enable box, the ten chkOpen boxes and each picture's editors, fills blank numeric
' boxes with "0", then compares the editors with the values held on Form1. If the selected picture
' differs from Form1's, all ten pictures are flagged; otherwise a picture is flagged only where
' one of its settings differs. It then calls LoadSettingsToForm and passes the ten flags, in
' picture order, to Form1.UpdateHUDPic.
Partial Public Class frmHUD
    Inherits System.Windows.Forms.Form

#Region " HUD PICS.. STORAGE ,LOADING AND MANIPULATIONS "

    Private Sub DetectHUDPICchanges()

        ' Each flag belongs to the picture with the same number. VB starts Booleans at False, so a
        ' picture stays unflagged unless a test below sets it.
        Dim Velocity1 As Boolean
        Dim Velocity2 As Boolean
        Dim Velocity3 As Boolean
        Dim Velocity4 As Boolean
        Dim Velocity5 As Boolean
        Dim Velocity6 As Boolean
        Dim Velocity7 As Boolean
        Dim Velocity8 As Boolean
        Dim Velocity9 As Boolean
        Dim Velocity10 As Boolean

        ' With the HUD disabled, nothing is compared and UpdateHUDPic is not called; only
        ' LoadSettingsToForm runs.
        If chkHUDenable.Checked = False Then
            LoadSettingsToForm()
            Exit Sub
        End If

        ' SelectedPic is 1 to 10 for the first chkOpen box that is checked, or 0 when none is.
        Dim SelectedPic As Int32

        ' The chain stops at the first match, so lower numbers win: with chkOpen3 and chkOpen7
        ' both checked, SelectedPic is 3.
        If chkOpen1.Checked = True Then
            SelectedPic = 1
        ElseIf chkOpen2.Checked = True Then
            SelectedPic = 2
        ElseIf chkOpen3.Checked = True Then
            SelectedPic = 3
        ElseIf chkOpen4.Checked = True Then
            SelectedPic = 4
        ElseIf chkOpen5.Checked = True Then
            SelectedPic = 5
        ElseIf chkOpen6.Checked = True Then
            SelectedPic = 6
        ElseIf chkOpen7.Checked = True Then
            SelectedPic = 7
        ElseIf chkOpen8.Checked = True Then
            SelectedPic = 8
        ElseIf chkOpen9.Checked = True Then
            SelectedPic = 9
        ElseIf chkOpen10.Checked = True Then
            SelectedPic = 10
        Else : SelectedPic = 0
        End If

        ' VB's = treats a Nothing string as empty, so these lines catch both empty and unset
        ' boxes, but a box holding only spaces is left alone. Writing "0" gives the comparisons
        ' below a defined value, and assigning Text raises the box's TextChanged event.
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

        ' Offsets and z-order get the same treatment, so a blank offset reads as 0 instead of
        ' being compared as empty text.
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

        ' The four boxes for the opened picture are filled in as well, although the tests below
        ' read only the numbered boxes.
        If txtPicHUDOpenH.Text = Nothing Then txtPicHUDOpenH.Text = "0"
        If txtPicHUDOpenW.Text = Nothing Then txtPicHUDOpenW.Text = "0"
        If txtPicHUDOpenOffsetUD.Text = Nothing Then txtPicHUDOpenOffsetUD.Text = "0"
        If txtPicHUDOpenOffsetRL.Text = Nothing Then txtPicHUDOpenOffsetRL.Text = "0"

        ' Example: HUDPicHide is 0 and the user checks chkOpen4, so 4 <> 0 and all ten flags go
        ' True. Clearing every chkOpen box gives 0, which also counts as a change when Form1 holds
        ' a nonzero value.
        If SelectedPic <> Form1.HUDPicHide Then ''''''''''''''''''''''''''''''''''''''' CHECK IF IT's A NEW PIC HAS BEEN SELECTED
            ' After a selection change, every picture is flagged rather than only the old and new
            ' ones, so UpdateHUDPic receives ten True values.
            Velocity1 = True
            Velocity2 = True
            Velocity3 = True
            Velocity4 = True
            Velocity5 = True
            Velocity6 = True
            Velocity7 = True
            Velocity8 = True
            Velocity9 = True
            Velocity10 = True
            ' Runs before UpdateHUDPic, the same order as on the normal path at the end.
            LoadSettingsToForm()
            Form1.UpdateHUDPic(Velocity1, Velocity2, Velocity3, Velocity4, Velocity5, Velocity6, Velocity7, Velocity8, Velocity9, Velocity10)
            ' Leaving here keeps the per-picture tests below from running on this path.
            Exit Sub
        ElseIf UpdateOrigin(cboAnchor1.SelectedItem) <> Form1.origin1 _
            Or txtPicHUD1.Text <> Form1.HUDPic1 _
            Or txtPicHUDHeight1.Text <> Form1.int_PicHUDHeight1.ToString _
            Or Val(txtPicHUDWidth1.Text) <> Form1.int_PicHUDWidth1 _
            Or trkTranspHUD1.Value / 100 <> Form1.HUDPicTransparency1 _
            Or Val(txtPicHUDOffsetUD1.Text) <> Form1.int_PicHUDOffsetUD1 _
            Or Val(txtPicHUDOffsetRL1.Text) <> Form1.int_PicHUDOffsetRL1 _
            Or chkFlashPic1.Checked <> Form1.FlashPic1 _
            Or txtPicHUDcoords1.Text <> Form1.HUDPicCoords1 _
            Or chkWarpPic1.Checked <> Form1.HUDPicWarp1 _
            Or btnBackColor1.BackColor <> Form1.int_PicColor1 _
            Or Val(txtZorder1.Text) <> Form1.int_Zorder1 Then
            ' Example: int_Zorder1 holds 2 and the box now reads "3"; Val gives 3, which differs,
            ' so picture 1 is flagged even if nothing else changed. A flag only says that
            ' something differed, not which setting.
            Velocity1 = True
        End If
        ' Each picture is tested the same way as picture 1 above. Picture 1's test hangs off the
        ' selection check by ElseIf, but that branch exits, so all ten tests run independently. Or
        ' is used rather than OrElse, so every operand is evaluated even after a difference is
        ' found. Blank boxes were set to "0" above, and Val reads a lone minus, which the offset
        ' boxes let through, as 0. Height is compared as text, so "07" against a stored 7 counts
        ' as a change, while width "07" matches through Val. Transparency divides the slider
        ' value by 100 as a Double, so 75 is compared against 0.75.
        If UpdateOrigin(cboAnchor2.SelectedItem) <> Form1.origin2 _
            Or txtPicHUD2.Text <> Form1.HUDPic2 _
            Or txtPicHUDHeight2.Text <> Form1.int_PicHUDHeight2.ToString _
            Or Val(txtPicHUDWidth2.Text) <> Form1.int_PicHUDWidth2 _
            Or trkTranspHUD2.Value / 100 <> Form1.HUDPicTransparency2 _
            Or Val(txtPicHUDOffsetUD2.Text) <> Form1.int_PicHUDOffsetUD2 _
            Or Val(txtPicHUDOffsetRL2.Text) <> Form1.int_PicHUDOffsetRL2 _
            Or chkFlashPic2.Checked <> Form1.FlashPic2 _
            Or txtPicHUDcoords2.Text <> Form1.HUDPicCoords2 _
            Or chkWarpPic2.Checked <> Form1.HUDPicWarp2 _
            Or btnBackColor2.BackColor <> Form1.int_PicColor2 _
            Or Val(txtZorder2.Text) <> Form1.int_Zorder2 Then
            ' Colours use Color's own equality, which checks the stored name as well as the ARGB
            ' value, so a named colour and the same shade built with FromArgb count as different.
            Velocity2 = True
        End If
        ' Each block repeats the same twelve checks. A setting added to one picture must go into
        ' all ten blocks, with its Form1 field, before a change to it can be detected.
        If UpdateOrigin(cboAnchor3.SelectedItem) <> Form1.origin3 _
            Or txtPicHUD3.Text <> Form1.HUDPic3 _
            Or txtPicHUDHeight3.Text <> Form1.int_PicHUDHeight3.ToString _
            Or Val(txtPicHUDWidth3.Text) <> Form1.int_PicHUDWidth3 _
            Or trkTranspHUD3.Value / 100 <> Form1.HUDPicTransparency3 _
            Or Val(txtPicHUDOffsetUD3.Text) <> Form1.int_PicHUDOffsetUD3 _
            Or Val(txtPicHUDOffsetRL3.Text) <> Form1.int_PicHUDOffsetRL3 _
            Or chkFlashPic3.Checked <> Form1.FlashPic3 _
            Or txtPicHUDcoords3.Text <> Form1.HUDPicCoords3 _
            Or chkWarpPic3.Checked <> Form1.HUDPicWarp3 _
            Or btnBackColor3.BackColor <> Form1.int_PicColor3 _
            Or Val(txtZorder3.Text) <> Form1.int_Zorder3 Then
            Velocity3 = True
        End If
        ' The anchor is compared through UpdateOrigin rather than as the combo's item, so two
        ' items that UpdateOrigin maps to the same origin count as no change.
        If UpdateOrigin(cboAnchor4.SelectedItem) <> Form1.origin4 _
            Or txtPicHUD4.Text <> Form1.HUDPic4 _
            Or txtPicHUDHeight4.Text <> Form1.int_PicHUDHeight4.ToString _
            Or Val(txtPicHUDWidth4.Text) <> Form1.int_PicHUDWidth4 _
            Or trkTranspHUD4.Value / 100 <> Form1.HUDPicTransparency4 _
            Or Val(txtPicHUDOffsetUD4.Text) <> Form1.int_PicHUDOffsetUD4 _
            Or Val(txtPicHUDOffsetRL4.Text) <> Form1.int_PicHUDOffsetRL4 _
            Or chkFlashPic4.Checked <> Form1.FlashPic4 _
            Or txtPicHUDcoords4.Text <> Form1.HUDPicCoords4 _
            Or chkWarpPic4.Checked <> Form1.HUDPicWarp4 _
            Or btnBackColor4.BackColor <> Form1.int_PicColor4 _
            Or Val(txtZorder4.Text) <> Form1.int_Zorder4 Then
            Velocity4 = True
        End If
        ' Picture path and coordinate text are compared exactly, so a value differing only by a
        ' trailing space counts as a change.
        If UpdateOrigin(cboAnchor5.SelectedItem) <> Form1.origin5 _
            Or txtPicHUD5.Text <> Form1.HUDPic5 _
            Or txtPicHUDHeight5.Text <> Form1.int_PicHUDHeight5.ToString _
            Or Val(txtPicHUDWidth5.Text) <> Form1.int_PicHUDWidth5 _
            Or trkTranspHUD5.Value / 100 <> Form1.HUDPicTransparency5 _
            Or Val(txtPicHUDOffsetUD5.Text) <> Form1.int_PicHUDOffsetUD5 _
            Or Val(txtPicHUDOffsetRL5.Text) <> Form1.int_PicHUDOffsetRL5 _
            Or chkFlashPic5.Checked <> Form1.FlashPic5 _
            Or txtPicHUDcoords5.Text <> Form1.HUDPicCoords5 _
            Or chkWarpPic5.Checked <> Form1.HUDPicWarp5 _
            Or btnBackColor5.BackColor <> Form1.int_PicColor5 _
            Or Val(txtZorder5.Text) <> Form1.int_Zorder5 Then
            Velocity5 = True
        End If
        ' Flash and warp compare Checked directly with the stored Booleans, so a box toggled on
        ' and back off before this runs produces no flag.
        If UpdateOrigin(cboAnchor6.SelectedItem) <> Form1.origin6 _
            Or txtPicHUD6.Text <> Form1.HUDPic6 _
            Or txtPicHUDHeight6.Text <> Form1.int_PicHUDHeight6.ToString _
            Or Val(txtPicHUDWidth6.Text) <> Form1.int_PicHUDWidth6 _
            Or trkTranspHUD6.Value / 100 <> Form1.HUDPicTransparency6 _
            Or Val(txtPicHUDOffsetUD6.Text) <> Form1.int_PicHUDOffsetUD6 _
            Or Val(txtPicHUDOffsetRL6.Text) <> Form1.int_PicHUDOffsetRL6 _
            Or chkFlashPic6.Checked <> Form1.FlashPic6 _
            Or txtPicHUDcoords6.Text <> Form1.HUDPicCoords6 _
            Or chkWarpPic6.Checked <> Form1.HUDPicWarp6 _
            Or btnBackColor6.BackColor <> Form1.int_PicColor6 _
            Or Val(txtZorder6.Text) <> Form1.int_Zorder6 Then
            Velocity6 = True
        End If
        ' Offset example: the box reads "-15" and int_PicHUDOffsetRL7 holds -15, so there is no
        ' change. A box reading "12abc" gives 12, because Val stops at the first character it
        ' cannot read.
        If UpdateOrigin(cboAnchor7.SelectedItem) <> Form1.origin7 _
            Or txtPicHUD7.Text <> Form1.HUDPic7 _
            Or txtPicHUDHeight7.Text <> Form1.int_PicHUDHeight7.ToString _
            Or Val(txtPicHUDWidth7.Text) <> Form1.int_PicHUDWidth7 _
            Or trkTranspHUD7.Value / 100 <> Form1.HUDPicTransparency7 _
            Or Val(txtPicHUDOffsetUD7.Text) <> Form1.int_PicHUDOffsetUD7 _
            Or Val(txtPicHUDOffsetRL7.Text) <> Form1.int_PicHUDOffsetRL7 _
            Or chkFlashPic7.Checked <> Form1.FlashPic7 _
            Or txtPicHUDcoords7.Text <> Form1.HUDPicCoords7 _
            Or chkWarpPic7.Checked <> Form1.HUDPicWarp7 _
            Or btnBackColor7.BackColor <> Form1.int_PicColor7 _
            Or Val(txtZorder7.Text) <> Form1.int_Zorder7 Then
            Velocity7 = True
        End If
        ' Width and z-order parse with Val, so "8.0" or " 8" both match a stored 8, while the
        ' height test, comparing text, flags "8.0".
        If UpdateOrigin(cboAnchor8.SelectedItem) <> Form1.origin8 _
            Or txtPicHUD8.Text <> Form1.HUDPic8 _
            Or txtPicHUDHeight8.Text <> Form1.int_PicHUDHeight8.ToString _
            Or Val(txtPicHUDWidth8.Text) <> Form1.int_PicHUDWidth8 _
            Or trkTranspHUD8.Value / 100 <> Form1.HUDPicTransparency8 _
            Or Val(txtPicHUDOffsetUD8.Text) <> Form1.int_PicHUDOffsetUD8 _
            Or Val(txtPicHUDOffsetRL8.Text) <> Form1.int_PicHUDOffsetRL8 _
            Or chkFlashPic8.Checked <> Form1.FlashPic8 _
            Or txtPicHUDcoords8.Text <> Form1.HUDPicCoords8 _
            Or chkWarpPic8.Checked <> Form1.HUDPicWarp8 _
            Or btnBackColor8.BackColor <> Form1.int_PicColor8 _
            Or Val(txtZorder8.Text) <> Form1.int_Zorder8 Then
            Velocity8 = True
        End If
        If UpdateOrigin(cboAnchor9.SelectedItem) <> Form1.origin9 _
            Or txtPicHUD9.Text <> Form1.HUDPic9 _
            Or txtPicHUDHeight9.Text <> Form1.int_PicHUDHeight9.ToString _
            Or Val(txtPicHUDWidth9.Text) <> Form1.int_PicHUDWidth9 _
            Or trkTranspHUD9.Value / 100 <> Form1.HUDPicTransparency9 _
            Or Val(txtPicHUDOffsetUD9.Text) <> Form1.int_PicHUDOffsetUD9 _
            Or Val(txtPicHUDOffsetRL9.Text) <> Form1.int_PicHUDOffsetRL9 _
            Or chkFlashPic9.Checked <> Form1.FlashPic9 _
            Or txtPicHUDcoords9.Text <> Form1.HUDPicCoords9 _
            Or chkWarpPic9.Checked <> Form1.HUDPicWarp9 _
            Or btnBackColor9.BackColor <> Form1.int_PicColor9 _
            Or Val(txtZorder9.Text) <> Form1.int_Zorder9 Then
            Velocity9 = True
        End If
        ' Picture 10 ends the series; nothing after this block changes the flags.
        If UpdateOrigin(cboAnchor10.SelectedItem) <> Form1.origin10 _
            Or txtPicHUD10.Text <> Form1.HUDPic10 _
            Or txtPicHUDHeight10.Text <> Form1.int_PicHUDHeight10.ToString _
            Or Val(txtPicHUDWidth10.Text) <> Form1.int_PicHUDWidth10 _
            Or trkTranspHUD10.Value / 100 <> Form1.HUDPicTransparency10 _
            Or Val(txtPicHUDOffsetUD10.Text) <> Form1.int_PicHUDOffsetUD10 _
            Or Val(txtPicHUDOffsetRL10.Text) <> Form1.int_PicHUDOffsetRL10 _
            Or chkFlashPic10.Checked <> Form1.FlashPic10 _
            Or txtPicHUDcoords10.Text <> Form1.HUDPicCoords10 _
            Or chkWarpPic10.Checked <> Form1.HUDPicWarp10 _
            Or btnBackColor10.BackColor <> Form1.int_PicColor10 _
            Or Val(txtZorder10.Text) <> Form1.int_Zorder10 Then
            Velocity10 = True
        End If

        ' Called only after all ten tests, so nothing it does can alter the flags already
        ' computed.
        LoadSettingsToForm()
        ' On this path a flag is True only for a picture whose settings differed. If none did, all
        ' ten are False and UpdateHUDPic is still called.
        Form1.UpdateHUDPic(Velocity1, Velocity2, Velocity3, Velocity4, Velocity5, Velocity6, Velocity7, Velocity8, Velocity9, Velocity10)

    End Sub

#End Region

End Class
