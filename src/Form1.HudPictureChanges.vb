' Decides which of the ten HUD picture slots need redrawing by comparing the HUD settings form
' with the values Form1 holds for each slot, then passes one flag per slot to UpdateHUDPic. When
' the HUD checkbox is off, nothing is compared and the form is only reloaded through
' LoadSettingsToForm. Otherwise the first ticked open checkbox gives a slot number, blank text
' fields are filled with "0", and a slot number that differs from HUDPicHide flags all ten slots
' at once. Only when the two are equal is each slot checked field by field, so a slot is flagged
' only if one of its settings differs. In both enabled paths the comparisons run first, then
' LoadSettingsToForm, then UpdateHUDPic.
Imports System.ServiceModel
Imports System.Backgroundworker
Imports System.Net.Sockets
Imports System.Math
Imports JABB_Lite.Form1
Imports Newtonsoft.Json
Imports AW.Namespace.Definitions
Imports System.Runtime.Serialization.Formatters.Binary
Imports AutoUpdaterDotNET
Imports Microsoft.VisualBasic.FileIO
Imports Ionic.Zip
Imports Microsoft.Win32
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.ComponentModel.Container

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the HUD form and Form1's per-slot fields, writes "0" into blank HUD text boxes when
    ''' the HUD is enabled, and calls LoadSettingsToForm on every path. It returns nothing; its
    ''' result is the set of ten flags handed to UpdateHUDPic.
    ''' </summary>
    Private Sub DetectHUDPICchanges()
        ' With the HUD disabled, all defaulting and comparison is skipped and control goes
        ' straight to the Else branch, so blank fields stay blank and UpdateHUDPic is not called.
        If frmHUD.chkHUDenable.Checked = True Then

            ' Slot number taken from the open checkboxes, 1 to 10, or 0 when none is ticked; it is
            ' compared with HUDPicHide below.
            Dim openHUD As Integer
            ' One flag per slot. As Boolean locals they start False, so a slot is redrawn only if
            ' a branch below sets its flag.
            Dim Resize1 As Boolean
            Dim Resize2 As Boolean
            Dim Resize3 As Boolean
            Dim Resize4 As Boolean
            Dim Resize5 As Boolean
            Dim Resize6 As Boolean
            Dim Resize7 As Boolean
            Dim Resize8 As Boolean
            Dim Resize9 As Boolean
            Dim Resize10 As Boolean

            ' The ElseIf chain stops at the first ticked box, so lower numbers win: with chkOpen3
            ' and chkOpen5 both ticked, openHUD is 3.
            If frmHUD.chkOpen1.Checked = True Then
                openHUD = 1
            ElseIf frmHUD.chkOpen2.Checked = True Then
                openHUD = 2
            ElseIf frmHUD.chkOpen3.Checked = True Then
                openHUD = 3
            ElseIf frmHUD.chkOpen4.Checked = True Then
                openHUD = 4
            ElseIf frmHUD.chkOpen5.Checked = True Then
                openHUD = 5
            ElseIf frmHUD.chkOpen6.Checked = True Then
                openHUD = 6
            ElseIf frmHUD.chkOpen7.Checked = True Then
                openHUD = 7
            ElseIf frmHUD.chkOpen8.Checked = True Then
                openHUD = 8
            ElseIf frmHUD.chkOpen9.Checked = True Then
                openHUD = 9
            ElseIf frmHUD.chkOpen10.Checked = True Then
                openHUD = 10
            Else
                ' No open checkbox is ticked, so openHUD is 0 rather than any slot number.
                openHUD = 0
            End If

            ' Empty fields are set to "0" before any comparison, so an empty field matches a
            ' stored value of 0. In Visual Basic, comparing a String to Nothing with = is also true for "",
            ' so this check catches both null and empty text. Text that is present but not a
            ' number is compared as text below and counts as a change.
            If frmHUD.txtPicHUDHeight1.Text = Nothing Then
                ' The "0" is written back into the text box itself, so a cleared field shows 0 to
                ' the user afterwards, not only in the comparison.
                frmHUD.txtPicHUDHeight1.Text = "0"
            End If
            If frmHUD.txtPicHUDWidth1.Text = Nothing Then
                frmHUD.txtPicHUDWidth1.Text = "0"
            End If
            If frmHUD.txtPicHUDHeight2.Text = Nothing Then
                frmHUD.txtPicHUDHeight2.Text = "0"
            End If
            If frmHUD.txtPicHUDWidth2.Text = Nothing Then
                frmHUD.txtPicHUDWidth2.Text = "0"
            End If
            If frmHUD.txtPicHUDHeight3.Text = Nothing Then
                frmHUD.txtPicHUDHeight3.Text = "0"
            End If
            If frmHUD.txtPicHUDWidth3.Text = Nothing Then
                frmHUD.txtPicHUDWidth3.Text = "0"
            End If
            If frmHUD.txtPicHUDHeight4.Text = Nothing Then
                frmHUD.txtPicHUDHeight4.Text = "0"
            End If
            If frmHUD.txtPicHUDWidth4.Text = Nothing Then
                frmHUD.txtPicHUDWidth4.Text = "0"
            End If
            If frmHUD.txtPicHUDHeight5.Text = Nothing Then
                frmHUD.txtPicHUDHeight5.Text = "0"
            End If
            If frmHUD.txtPicHUDWidth5.Text = Nothing Then
                frmHUD.txtPicHUDWidth5.Text = "0"
            End If
            If frmHUD.txtPicHUDHeight6.Text = Nothing Then
                frmHUD.txtPicHUDHeight6.Text = "0"
            End If
            If frmHUD.txtPicHUDWidth6.Text = Nothing Then
                frmHUD.txtPicHUDWidth6.Text = "0"
            End If
            If frmHUD.txtPicHUDHeight7.Text = Nothing Then
                frmHUD.txtPicHUDHeight7.Text = "0"
            End If
            If frmHUD.txtPicHUDWidth7.Text = Nothing Then
                frmHUD.txtPicHUDWidth7.Text = "0"
            End If
            If frmHUD.txtPicHUDHeight8.Text = Nothing Then
                frmHUD.txtPicHUDHeight8.Text = "0"
            End If
            If frmHUD.txtPicHUDWidth8.Text = Nothing Then
                frmHUD.txtPicHUDWidth8.Text = "0"
            End If
            If frmHUD.txtPicHUDHeight9.Text = Nothing Then
                frmHUD.txtPicHUDHeight9.Text = "0"
            End If
            If frmHUD.txtPicHUDWidth9.Text = Nothing Then
                frmHUD.txtPicHUDWidth9.Text = "0"
            End If
            If frmHUD.txtPicHUDHeight10.Text = Nothing Then
                frmHUD.txtPicHUDHeight10.Text = "0"
            End If
            If frmHUD.txtPicHUDWidth10.Text = Nothing Then
                frmHUD.txtPicHUDWidth10.Text = "0"
            End If

            ' Offsets and stacking order are read in the slot comparisons, so they need the
            ' same default as the size fields.
            If frmHUD.txtPicHUDOffsetUD1.Text = Nothing Then
                frmHUD.txtPicHUDOffsetUD1.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetRL1.Text = Nothing Then
                frmHUD.txtPicHUDOffsetRL1.Text = "0"
            End If
            If frmHUD.txtZorder1.Text = Nothing Then
                frmHUD.txtZorder1.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetUD2.Text = Nothing Then
                frmHUD.txtPicHUDOffsetUD2.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetRL2.Text = Nothing Then
                frmHUD.txtPicHUDOffsetRL2.Text = "0"
            End If
            If frmHUD.txtZorder2.Text = Nothing Then
                frmHUD.txtZorder2.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetUD3.Text = Nothing Then
                frmHUD.txtPicHUDOffsetUD3.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetRL3.Text = Nothing Then
                frmHUD.txtPicHUDOffsetRL3.Text = "0"
            End If
            If frmHUD.txtZorder3.Text = Nothing Then
                frmHUD.txtZorder3.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetUD4.Text = Nothing Then
                frmHUD.txtPicHUDOffsetUD4.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetRL4.Text = Nothing Then
                frmHUD.txtPicHUDOffsetRL4.Text = "0"
            End If
            If frmHUD.txtZorder4.Text = Nothing Then
                frmHUD.txtZorder4.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetUD5.Text = Nothing Then
                frmHUD.txtPicHUDOffsetUD5.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetRL5.Text = Nothing Then
                frmHUD.txtPicHUDOffsetRL5.Text = "0"
            End If
            If frmHUD.txtZorder5.Text = Nothing Then
                frmHUD.txtZorder5.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetUD6.Text = Nothing Then
                frmHUD.txtPicHUDOffsetUD6.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetRL6.Text = Nothing Then
                frmHUD.txtPicHUDOffsetRL6.Text = "0"
            End If
            If frmHUD.txtZorder6.Text = Nothing Then
                frmHUD.txtZorder6.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetUD7.Text = Nothing Then
                frmHUD.txtPicHUDOffsetUD7.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetRL7.Text = Nothing Then
                frmHUD.txtPicHUDOffsetRL7.Text = "0"
            End If
            If frmHUD.txtZorder7.Text = Nothing Then
                frmHUD.txtZorder7.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetUD8.Text = Nothing Then
                frmHUD.txtPicHUDOffsetUD8.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetRL8.Text = Nothing Then
                frmHUD.txtPicHUDOffsetRL8.Text = "0"
            End If
            If frmHUD.txtZorder8.Text = Nothing Then
                frmHUD.txtZorder8.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetUD9.Text = Nothing Then
                frmHUD.txtPicHUDOffsetUD9.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetRL9.Text = Nothing Then
                frmHUD.txtPicHUDOffsetRL9.Text = "0"
            End If
            If frmHUD.txtZorder9.Text = Nothing Then
                frmHUD.txtZorder9.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetUD10.Text = Nothing Then
                frmHUD.txtPicHUDOffsetUD10.Text = "0"
            End If
            If frmHUD.txtPicHUDOffsetRL10.Text = Nothing Then
                frmHUD.txtPicHUDOffsetRL10.Text = "0"
            End If
            If frmHUD.txtZorder10.Text = Nothing Then
                frmHUD.txtZorder10.Text = "0"
            End If
            ' The open-state height, width and offsets get the same "0" default; none of the slot
            ' comparisons below read these four boxes.
            If frmHUD.txtPicHUDOpenH.Text = Nothing Then
                frmHUD.txtPicHUDOpenH.Text = "0"
            End If
            If frmHUD.txtPicHUDOpenW.Text = Nothing Then
                frmHUD.txtPicHUDOpenW.Text = "0"
            End If
            If frmHUD.txtPicHUDOpenOffsetUD.Text = Nothing Then
                frmHUD.txtPicHUDOpenOffsetUD.Text = "0"
            End If
            If frmHUD.txtPicHUDOpenOffsetRL.Text = Nothing Then
                frmHUD.txtPicHUDOpenOffsetRL.Text = "0"
            End If

            ' A slot number that differs from HUDPicHide flags every slot without comparing
            ' anything. For example, HUDPicHide 0 with chkOpen2 ticked gives openHUD 2 and ten
            ' True flags. Because this branch returns, the per-slot checks below run only when
            ' openHUD equals HUDPicHide.
            If openHUD <> HUDPicHide Then
                Resize1 = True
                Resize2 = True
                Resize3 = True
                Resize4 = True
                Resize5 = True
                Resize6 = True
                Resize7 = True
                Resize8 = True
                Resize9 = True
                Resize10 = True
                ' The form is reloaded only after openHUD has been read from its checkboxes, and
                ' before UpdateHUDPic, matching the order used at the end of the method.
                frmHUD.LoadSettingsToForm()
                UpdateHUDPic(Resize1, Resize2, Resize3, Resize4, Resize5, Resize6, Resize7, Resize8, Resize9, Resize10)
                ' Returning here keeps the slot 2 to 10 checks, and the second LoadSettingsToForm
                ' and UpdateHUDPic calls, from running in the same call.
                Return
            ElseIf frmHUD.UpdateOrigin(frmHUD.cboAnchor1.SelectedItem) <> origin1 Or frmHUD.txtPicHUD1.Text <> HUDPic1 Or frmHUD.txtPicHUDHeight1.Text <> int_PicHUDHeight1.ToString Or frmHUD.txtPicHUDWidth1.Text <> int_PicHUDWidth1.ToString Or (frmHUD.trkTranspHUD1.Value / 100) <> HUDPicTransparency1 Or frmHUD.txtPicHUDOffsetUD1.Text <> int_PicHUDOffsetUD1.ToString Or frmHUD.txtPicHUDOffsetRL1.Text <> int_PicHUDOffsetRL1.ToString Or frmHUD.chkFlashPic1.Checked <> FlashPic1 Or frmHUD.txtPicHUDcoords1.Text <> HUDPicCoords1 Or frmHUD.chkWarpPic1.Checked <> HUDPicWarp1 Or frmHUD.btnBackColor1.BackColor <> int_PicColor1 Or frmHUD.txtZorder1.Text <> int_Zorder1.ToString Then
                ' Slot 1 is flagged if any of its twelve settings differ. Visual Basic's Or does
                ' not short-circuit, so every comparison, including the UpdateOrigin call, is
                ' evaluated even after an earlier one is already True. Text boxes are compared as
                ' strings against ToString of the stored value, so "050" against a stored 50
                ' counts as a change, while "0" against 0 does not. The trackbar value is divided
                ' with /, giving a Double: a value of 75 is compared as 0.75 with
                ' HUDPicTransparency1.
                Resize1 = True
            End If

            ' Runs the same twelve checks as slot 1 on the slot 2 controls and fields. This is a
            ' separate If, not an ElseIf, so each slot is flagged independently of the others.
            If frmHUD.UpdateOrigin(frmHUD.cboAnchor2.SelectedItem) <> origin2 Or frmHUD.txtPicHUD2.Text <> HUDPic2 Or frmHUD.txtPicHUDHeight2.Text <> int_PicHUDHeight2.ToString Or frmHUD.txtPicHUDWidth2.Text <> int_PicHUDWidth2.ToString Or (frmHUD.trkTranspHUD2.Value / 100) <> HUDPicTransparency2 Or frmHUD.txtPicHUDOffsetUD2.Text <> int_PicHUDOffsetUD2.ToString Or frmHUD.txtPicHUDOffsetRL2.Text <> int_PicHUDOffsetRL2.ToString Or frmHUD.chkFlashPic2.Checked <> FlashPic2 Or frmHUD.txtPicHUDcoords2.Text <> HUDPicCoords2 Or frmHUD.chkWarpPic2.Checked <> HUDPicWarp2 Or frmHUD.btnBackColor2.BackColor <> int_PicColor2 Or frmHUD.txtZorder2.Text <> int_Zorder2.ToString Then
                Resize2 = True
            End If

            ' Back colors are compared with the Color <> operator, which looks at more than the
            ' ARGB value. A named color and an equal color built from ARGB numbers therefore count
            ' as different and flag the slot.
            If frmHUD.UpdateOrigin(frmHUD.cboAnchor3.SelectedItem) <> origin3 Or frmHUD.txtPicHUD3.Text <> HUDPic3 Or frmHUD.txtPicHUDHeight3.Text <> int_PicHUDHeight3.ToString Or frmHUD.txtPicHUDWidth3.Text <> int_PicHUDWidth3.ToString Or (frmHUD.trkTranspHUD3.Value / 100) <> HUDPicTransparency3 Or frmHUD.txtPicHUDOffsetUD3.Text <> int_PicHUDOffsetUD3.ToString Or frmHUD.txtPicHUDOffsetRL3.Text <> int_PicHUDOffsetRL3.ToString Or frmHUD.chkFlashPic3.Checked <> FlashPic3 Or frmHUD.txtPicHUDcoords3.Text <> HUDPicCoords3 Or frmHUD.chkWarpPic3.Checked <> HUDPicWarp3 Or frmHUD.btnBackColor3.BackColor <> int_PicColor3 Or frmHUD.txtZorder3.Text <> int_Zorder3.ToString Then
                Resize3 = True
            End If

            ' The comparison is textual with no trimming, so " 5" in an offset box against a
            ' stored 5 flags slot 4 even though the number is the same.
            If frmHUD.UpdateOrigin(frmHUD.cboAnchor4.SelectedItem) <> origin4 Or frmHUD.txtPicHUD4.Text <> HUDPic4 Or frmHUD.txtPicHUDHeight4.Text <> int_PicHUDHeight4.ToString Or frmHUD.txtPicHUDWidth4.Text <> int_PicHUDWidth4.ToString Or (frmHUD.trkTranspHUD4.Value / 100) <> HUDPicTransparency4 Or frmHUD.txtPicHUDOffsetUD4.Text <> int_PicHUDOffsetUD4.ToString Or frmHUD.txtPicHUDOffsetRL4.Text <> int_PicHUDOffsetRL4.ToString Or frmHUD.chkFlashPic4.Checked <> FlashPic4 Or frmHUD.txtPicHUDcoords4.Text <> HUDPicCoords4 Or frmHUD.chkWarpPic4.Checked <> HUDPicWarp4 Or frmHUD.btnBackColor4.BackColor <> int_PicColor4 Or frmHUD.txtZorder4.Text <> int_Zorder4.ToString Then
                Resize4 = True
            End If

            ' Checkbox states are compared with the stored FlashPic5 and HUDPicWarp5 values, so
            ' ticking and then unticking a box before this runs leaves slot 5 unflagged.
            If frmHUD.UpdateOrigin(frmHUD.cboAnchor5.SelectedItem) <> origin5 Or frmHUD.txtPicHUD5.Text <> HUDPic5 Or frmHUD.txtPicHUDHeight5.Text <> int_PicHUDHeight5.ToString Or frmHUD.txtPicHUDWidth5.Text <> int_PicHUDWidth5.ToString Or (frmHUD.trkTranspHUD5.Value / 100) <> HUDPicTransparency5 Or frmHUD.txtPicHUDOffsetUD5.Text <> int_PicHUDOffsetUD5.ToString Or frmHUD.txtPicHUDOffsetRL5.Text <> int_PicHUDOffsetRL5.ToString Or frmHUD.chkFlashPic5.Checked <> FlashPic5 Or frmHUD.txtPicHUDcoords5.Text <> HUDPicCoords5 Or frmHUD.chkWarpPic5.Checked <> HUDPicWarp5 Or frmHUD.btnBackColor5.BackColor <> int_PicColor5 Or frmHUD.txtZorder5.Text <> int_Zorder5.ToString Then
                Resize5 = True
            End If

            ' Whatever UpdateOrigin returns for the selected anchor item is what must match
            ' origin6; the SelectedItem object is passed to it as it stands.
            If frmHUD.UpdateOrigin(frmHUD.cboAnchor6.SelectedItem) <> origin6 Or frmHUD.txtPicHUD6.Text <> HUDPic6 Or frmHUD.txtPicHUDHeight6.Text <> int_PicHUDHeight6.ToString Or frmHUD.txtPicHUDWidth6.Text <> int_PicHUDWidth6.ToString Or (frmHUD.trkTranspHUD6.Value / 100) <> HUDPicTransparency6 Or frmHUD.txtPicHUDOffsetUD6.Text <> int_PicHUDOffsetUD6.ToString Or frmHUD.txtPicHUDOffsetRL6.Text <> int_PicHUDOffsetRL6.ToString Or frmHUD.chkFlashPic6.Checked <> FlashPic6 Or frmHUD.txtPicHUDcoords6.Text <> HUDPicCoords6 Or frmHUD.chkWarpPic6.Checked <> HUDPicWarp6 Or frmHUD.btnBackColor6.BackColor <> int_PicColor6 Or frmHUD.txtZorder6.Text <> int_Zorder6.ToString Then
                Resize6 = True
            End If

            ' Slot 7 compares its picture path and coordinates text directly with HUDPic7 and
            ' HUDPicCoords7, with no normalising of the strings first.
            If frmHUD.UpdateOrigin(frmHUD.cboAnchor7.SelectedItem) <> origin7 Or frmHUD.txtPicHUD7.Text <> HUDPic7 Or frmHUD.txtPicHUDHeight7.Text <> int_PicHUDHeight7.ToString Or frmHUD.txtPicHUDWidth7.Text <> int_PicHUDWidth7.ToString Or (frmHUD.trkTranspHUD7.Value / 100) <> HUDPicTransparency7 Or frmHUD.txtPicHUDOffsetUD7.Text <> int_PicHUDOffsetUD7.ToString Or frmHUD.txtPicHUDOffsetRL7.Text <> int_PicHUDOffsetRL7.ToString Or frmHUD.chkFlashPic7.Checked <> FlashPic7 Or frmHUD.txtPicHUDcoords7.Text <> HUDPicCoords7 Or frmHUD.chkWarpPic7.Checked <> HUDPicWarp7 Or frmHUD.btnBackColor7.BackColor <> int_PicColor7 Or frmHUD.txtZorder7.Text <> int_Zorder7.ToString Then
                Resize7 = True
            End If

            ' Slot 8 uses the same twelve fields, ending with the stacking order text against
            ' int_Zorder8.ToString.
            If frmHUD.UpdateOrigin(frmHUD.cboAnchor8.SelectedItem) <> origin8 Or frmHUD.txtPicHUD8.Text <> HUDPic8 Or frmHUD.txtPicHUDHeight8.Text <> int_PicHUDHeight8.ToString Or frmHUD.txtPicHUDWidth8.Text <> int_PicHUDWidth8.ToString Or (frmHUD.trkTranspHUD8.Value / 100) <> HUDPicTransparency8 Or frmHUD.txtPicHUDOffsetUD8.Text <> int_PicHUDOffsetUD8.ToString Or frmHUD.txtPicHUDOffsetRL8.Text <> int_PicHUDOffsetRL8.ToString Or frmHUD.chkFlashPic8.Checked <> FlashPic8 Or frmHUD.txtPicHUDcoords8.Text <> HUDPicCoords8 Or frmHUD.chkWarpPic8.Checked <> HUDPicWarp8 Or frmHUD.btnBackColor8.BackColor <> int_PicColor8 Or frmHUD.txtZorder8.Text <> int_Zorder8.ToString Then
                Resize8 = True
            End If

            ' Slot 9 follows the same pattern; a blank size, offset or Zorder box was already set
            ' to "0" above, so it matches a stored 0.
            If frmHUD.UpdateOrigin(frmHUD.cboAnchor9.SelectedItem) <> origin9 Or frmHUD.txtPicHUD9.Text <> HUDPic9 Or frmHUD.txtPicHUDHeight9.Text <> int_PicHUDHeight9.ToString Or frmHUD.txtPicHUDWidth9.Text <> int_PicHUDWidth9.ToString Or (frmHUD.trkTranspHUD9.Value / 100) <> HUDPicTransparency9 Or frmHUD.txtPicHUDOffsetUD9.Text <> int_PicHUDOffsetUD9.ToString Or frmHUD.txtPicHUDOffsetRL9.Text <> int_PicHUDOffsetRL9.ToString Or frmHUD.chkFlashPic9.Checked <> FlashPic9 Or frmHUD.txtPicHUDcoords9.Text <> HUDPicCoords9 Or frmHUD.chkWarpPic9.Checked <> HUDPicWarp9 Or frmHUD.btnBackColor9.BackColor <> int_PicColor9 Or frmHUD.txtZorder9.Text <> int_Zorder9.ToString Then
                Resize9 = True
            End If

            ' Slot 10 is the last check. After it, each flag is either True from a detected
            ' difference or still False from its default.
            If frmHUD.UpdateOrigin(frmHUD.cboAnchor10.SelectedItem) <> origin10 Or frmHUD.txtPicHUD10.Text <> HUDPic10 Or frmHUD.txtPicHUDHeight10.Text <> int_PicHUDHeight10.ToString Or frmHUD.txtPicHUDWidth10.Text <> int_PicHUDWidth10.ToString Or (frmHUD.trkTranspHUD10.Value / 100) <> HUDPicTransparency10 Or frmHUD.txtPicHUDOffsetUD10.Text <> int_PicHUDOffsetUD10.ToString Or frmHUD.txtPicHUDOffsetRL10.Text <> int_PicHUDOffsetRL10.ToString Or frmHUD.chkFlashPic10.Checked <> FlashPic10 Or frmHUD.txtPicHUDcoords10.Text <> HUDPicCoords10 Or frmHUD.chkWarpPic10.Checked <> HUDPicWarp10 Or frmHUD.btnBackColor10.BackColor <> int_PicColor10 Or frmHUD.txtZorder10.Text <> int_Zorder10.ToString Then
                Resize10 = True
            End If

            ' The form is reloaded only after all ten comparisons have read its current values.
            frmHUD.LoadSettingsToForm()
            ' UpdateHUDPic receives the ten flags in slot order, slot 1 first. If nothing
            ' differed, all ten are False.
            UpdateHUDPic(Resize1, Resize2, Resize3, Resize4, Resize5, Resize6, Resize7, Resize8, Resize9, Resize10)
        Else
            ' With the HUD disabled, the form is still reloaded, but no flags are built and
            ' UpdateHUDPic is not called.
            frmHUD.LoadSettingsToForm()
        End If
    End Sub

End Class
