Option Strict Off
Imports System.Threading.Thread
Imports AW
Imports AW.Helper
Imports System.IO
Imports System.Speech
Partial Public Class frmHUD
    Inherits System.Windows.Forms.Form

#Region "Shared Functions"

    ''' <summary>
    ''' Reads HUD-Presets.txt from the application folder, splits each line on "|" and adds the
    ''' first field of each line to cboPreset in file order. A name that appears on several lines is
    ''' added once per line. Errors are written to the log and not shown to the user.
    ''' </summary>
    Sub LoadPresets()
        Dim objReader As StreamReader
        ' Declared as Object, so the Split call and the (0) index are resolved at run time, which
        ' Option Strict Off allows. It holds one line during reading and one field array in the
        ' second loop.
        Dim objrow As Object
        Try
            ' Clearing first means a repeat call, such as the one after a save, rebuilds the list
            ' instead of adding the existing names again.
            cboPreset.Items.Clear()
            ' A missing preset file leaves the list empty and logs no error.
            If System.IO.File.Exists(Application.StartupPath & "\HUD-Presets.txt") = False Then Exit Sub
            ' True makes the reader detect the encoding from a byte order mark.
            objReader = New StreamReader(Application.StartupPath & "\HUD-Presets.txt", True)
            ' Every line is read and split before any item is added, so the reader is closed
            ' before cboPreset changes.
            Dim strSplit As New ArrayList
            Do
                ' ReadLine returns Nothing at end of file. The test below keeps that final value
                ' from being split, and the loop condition ends reading.
                objrow = objReader.ReadLine()
                If Not objrow Is Nothing Then
                    ' A blank line still splits into one empty field, so it adds an empty preset
                    ' name.
                    strSplit.Add(objrow.Split("|"))
                End If
            Loop Until objrow Is Nothing
            objReader.Close()
            ' For a line such as "Night|TopLeft|True|...", element 0 is "Night" and becomes the
            ' list entry. The other fields are not kept by this method.
            For Each objrow In strSplit
                cboPreset.Items.Add(objrow(0))
            Next
        Catch ex As Exception
            ' An exception while reading leaves the list empty, because items are added only after
            ' reading has finished.
            WriteLog("Error_Log.txt", "PresetLoad - " & ex.Message)
        End Try
    End Sub

#End Region

#Region "Form Control"

    ''' <summary>
    ''' Each change of the selected preset runs SearchPresets.
    ''' </summary>
    Private Sub cboPreset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPreset.SelectedIndexChanged
        SearchPresets()
    End Sub

    ''' <summary>
    ''' Appends the current picture settings to HUD-Presets.txt as one line in the order
    ''' SearchPresets reads: the name, 13 fields for each of the ten pictures, then 9 for the open
    ''' panel.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim strName As String = InputBox("Please enter a name for the preset", "Save preset")
        ' InputBox returns "" on Cancel too, so nothing is saved then. A "|" in the name would shift
        ' every field.
        If strName = "" OrElse strName.Contains("|") Then Exit Sub
        Try
            Dim strLine As String = strName
            ' Each picture adds 13 fields in a fixed order: anchor, open flag, picture path,
            ' height, width, transparency slider value, up-down offset, right-left offset, flash
            ' flag, coords, warp flag, colour as an ARGB integer, and z-order. Booleans are
            ' written as "True" or "False".
            strLine = strLine & "|" & cboAnchor1.SelectedItem & "|" & chkOpen1.Checked & "|" & txtPicHUD1.Text & "|" & txtPicHUDHeight1.Text & "|" & txtPicHUDWidth1.Text & "|" & trkTranspHUD1.Value & "|" & txtPicHUDOffsetUD1.Text & "|" & txtPicHUDOffsetRL1.Text & "|" & chkFlashPic1.Checked & "|" & txtPicHUDcoords1.Text & "|" & chkWarpPic1.Checked & "|" & btnBackColor1.BackColor.ToArgb & "|" & txtZorder1.Text
            strLine = strLine & "|" & cboAnchor2.SelectedItem & "|" & chkOpen2.Checked & "|" & txtPicHUD2.Text & "|" & txtPicHUDHeight2.Text & "|" & txtPicHUDWidth2.Text & "|" & trkTranspHUD2.Value & "|" & txtPicHUDOffsetUD2.Text & "|" & txtPicHUDOffsetRL2.Text & "|" & chkFlashPic2.Checked & "|" & txtPicHUDcoords2.Text & "|" & chkWarpPic2.Checked & "|" & btnBackColor2.BackColor.ToArgb & "|" & txtZorder2.Text
            strLine = strLine & "|" & cboAnchor3.SelectedItem & "|" & chkOpen3.Checked & "|" & txtPicHUD3.Text & "|" & txtPicHUDHeight3.Text & "|" & txtPicHUDWidth3.Text & "|" & trkTranspHUD3.Value & "|" & txtPicHUDOffsetUD3.Text & "|" & txtPicHUDOffsetRL3.Text & "|" & chkFlashPic3.Checked & "|" & txtPicHUDcoords3.Text & "|" & chkWarpPic3.Checked & "|" & btnBackColor3.BackColor.ToArgb & "|" & txtZorder3.Text
            strLine = strLine & "|" & cboAnchor4.SelectedItem & "|" & chkOpen4.Checked & "|" & txtPicHUD4.Text & "|" & txtPicHUDHeight4.Text & "|" & txtPicHUDWidth4.Text & "|" & trkTranspHUD4.Value & "|" & txtPicHUDOffsetUD4.Text & "|" & txtPicHUDOffsetRL4.Text & "|" & chkFlashPic4.Checked & "|" & txtPicHUDcoords4.Text & "|" & chkWarpPic4.Checked & "|" & btnBackColor4.BackColor.ToArgb & "|" & txtZorder4.Text
            strLine = strLine & "|" & cboAnchor5.SelectedItem & "|" & chkOpen5.Checked & "|" & txtPicHUD5.Text & "|" & txtPicHUDHeight5.Text & "|" & txtPicHUDWidth5.Text & "|" & trkTranspHUD5.Value & "|" & txtPicHUDOffsetUD5.Text & "|" & txtPicHUDOffsetRL5.Text & "|" & chkFlashPic5.Checked & "|" & txtPicHUDcoords5.Text & "|" & chkWarpPic5.Checked & "|" & btnBackColor5.BackColor.ToArgb & "|" & txtZorder5.Text
            strLine = strLine & "|" & cboAnchor6.SelectedItem & "|" & chkOpen6.Checked & "|" & txtPicHUD6.Text & "|" & txtPicHUDHeight6.Text & "|" & txtPicHUDWidth6.Text & "|" & trkTranspHUD6.Value & "|" & txtPicHUDOffsetUD6.Text & "|" & txtPicHUDOffsetRL6.Text & "|" & chkFlashPic6.Checked & "|" & txtPicHUDcoords6.Text & "|" & chkWarpPic6.Checked & "|" & btnBackColor6.BackColor.ToArgb & "|" & txtZorder6.Text
            strLine = strLine & "|" & cboAnchor7.SelectedItem & "|" & chkOpen7.Checked & "|" & txtPicHUD7.Text & "|" & txtPicHUDHeight7.Text & "|" & txtPicHUDWidth7.Text & "|" & trkTranspHUD7.Value & "|" & txtPicHUDOffsetUD7.Text & "|" & txtPicHUDOffsetRL7.Text & "|" & chkFlashPic7.Checked & "|" & txtPicHUDcoords7.Text & "|" & chkWarpPic7.Checked & "|" & btnBackColor7.BackColor.ToArgb & "|" & txtZorder7.Text
            strLine = strLine & "|" & cboAnchor8.SelectedItem & "|" & chkOpen8.Checked & "|" & txtPicHUD8.Text & "|" & txtPicHUDHeight8.Text & "|" & txtPicHUDWidth8.Text & "|" & trkTranspHUD8.Value & "|" & txtPicHUDOffsetUD8.Text & "|" & txtPicHUDOffsetRL8.Text & "|" & chkFlashPic8.Checked & "|" & txtPicHUDcoords8.Text & "|" & chkWarpPic8.Checked & "|" & btnBackColor8.BackColor.ToArgb & "|" & txtZorder8.Text
            strLine = strLine & "|" & cboAnchor9.SelectedItem & "|" & chkOpen9.Checked & "|" & txtPicHUD9.Text & "|" & txtPicHUDHeight9.Text & "|" & txtPicHUDWidth9.Text & "|" & trkTranspHUD9.Value & "|" & txtPicHUDOffsetUD9.Text & "|" & txtPicHUDOffsetRL9.Text & "|" & chkFlashPic9.Checked & "|" & txtPicHUDcoords9.Text & "|" & chkWarpPic9.Checked & "|" & btnBackColor9.BackColor.ToArgb & "|" & txtZorder9.Text
            strLine = strLine & "|" & cboAnchor10.SelectedItem & "|" & chkOpen10.Checked & "|" & txtPicHUD10.Text & "|" & txtPicHUDHeight10.Text & "|" & txtPicHUDWidth10.Text & "|" & trkTranspHUD10.Value & "|" & txtPicHUDOffsetUD10.Text & "|" & txtPicHUDOffsetRL10.Text & "|" & chkFlashPic10.Checked & "|" & txtPicHUDcoords10.Text & "|" & chkWarpPic10.Checked & "|" & btnBackColor10.BackColor.ToArgb & "|" & txtZorder10.Text
            ' The open panel adds nine fields: anchor, show text, flash flag, height, width, the
            ' two offsets, colour and transparency. A full line therefore has 1 + 10 × 13 + 9 =
            ' 140 fields joined by 139 separators.
            strLine = strLine & "|" & cboAnchorOpen.SelectedItem & "|" & txtPicHUDShow.Text & "|" & chkPicHUDShowFlash.Checked & "|" & txtPicHUDOpenH.Text & "|" & txtPicHUDOpenW.Text & "|" & txtPicHUDOpenOffsetUD.Text & "|" & txtPicHUDOpenOffsetRL.Text & "|" & btnBackColorShow.BackColor.ToArgb & "|" & trkTranspHUDShow.Value
            ' True opens the file for appending and creates it if it is absent. Each save adds a
            ' new line, so a reused name leaves the earlier preset in place beside it.
            Dim objWriter As New StreamWriter(Application.StartupPath & "\HUD-Presets.txt", True)
            objWriter.WriteLine(strLine)
            objWriter.Close()
            ' Reloading after Close reads the file just written, so the new name appears last in
            ' the list.
            LoadPresets()
        Catch ex As Exception
            ' A failure here writes nothing to the preset file if it happens before WriteLine, and
            ' it is only logged.
            WriteLog("Error_Log.txt", "PresetSave - " & ex.Message)
        End Try
    End Sub

#End Region

End Class
