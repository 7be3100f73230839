' Runs the controls of the HUD settings form. Deleting a preset reads HUD-Presets.txt into memory,
' rewrites it without the chosen preset's lines and then reloads the preset list through
' LoadPresets; errors from the rewrite go to Error_Log.txt through WriteLog. The ten "open" check
' boxes are kept mutually exclusive: checking one unchecks the others, and each box's own handler
' then re-enables its row. KeyPress handlers limit numeric boxes to digits and backspace, with a
' minus sign also allowed for offsets. Color buttons share ColorDialog1, hovering over labels
' attaches balloon help, and chkHUDenable sets Form1.enable_HUD.
Imports System.IO
Imports System.Net.WebRequestMethods
Imports System.Timers
Imports System.Runtime.InteropServices
Imports JABB_Lite.AWWorld
Imports JABB_Lite.Form1

Partial Public Class frmHUD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for confirmation before removing the selected preset. Nothing happens if no preset is
    ''' selected or the user answers No. On Yes, the preset file is rewritten and the combo box is
    ''' refilled.
    ''' </summary>
    Private Sub btnDeletePreset_Click(sender As Object, e As EventArgs) Handles btnDeletePreset.Click
        ' With no selection there is nothing to delete, so this branch is left empty and the
        ' handler ends.
        If cboPreset.SelectedItem = Nothing Then
        Else
            ' Adding MsgBoxStyle.Information and MsgBoxStyle.YesNo gives an Integer, so CType
            ' turns the sum back into MsgBoxStyle. Only vbYes continues; No or closing the box
            ' leaves the file as it is.
            If MsgBox("Are you sure you want to delete """ & cboPreset.SelectedItem & """?", CType(MsgBoxStyle.Information + MsgBoxStyle.YesNo, MsgBoxStyle), "Delete?") = vbYes Then
                Try
                    ' The delete runs before the reload so the combo box is rebuilt from the file
                    ' as it now stands. This Catch sees errors from LoadPresets or from the error
                    ' logger, and those are shown to the user.
                    DeleteLineFromFile()
                    LoadPresets()
                Catch ex As Exception
                    ' The message is shown as a warning, and the form stays open with whatever the
                    ' combo box held when the reload failed.
                    MsgBox("The presets could not be reloaded: " & ex.Message, MsgBoxStyle.Exclamation, "Error")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes every line of HUD-Presets.txt that belongs to the preset selected in cboPreset,
    ''' keeping all other lines in their order. Failures are logged rather than thrown, so a failed
    ''' rewrite does not stop the caller from reloading the list.
    ''' </summary>
    Sub DeleteLineFromFile()
        Try
            ' The whole file is read before the writer is opened because opening the StreamWriter
            ' on the same path empties the file. A missing or locked file throws here, before
            ' anything is changed, and goes to the log.
            Dim sourceFile As String() = IO.File.ReadAllLines(Application.StartupPath & "\HUD-Presets.txt")
            ' The Using block closes the writer before the method returns. This pushes the
            ' rewritten lines to disk before LoadPresets reads the file again.
            Using sw As New IO.StreamWriter(Application.StartupPath & "\HUD-Presets.txt")
                For Each line In sourceFile
                    ' The match needs the name followed by the "|" separator. For example, with
                    ' "Night" selected, "Night|..." is dropped but "Nightfall|..." is kept. If
                    ' more than one line starts with "Night|", all of them are dropped.
                    If Not line.StartsWith(cboPreset.SelectedItem & "|") Then sw.WriteLine(line)
                Next
            End Using
            sourceFile = Nothing
        Catch ex As Exception
            ' WriteLog has no error handling of its own, so a logging failure escapes this Catch
            ' and reaches the Catch in btnDeletePreset_Click.
            WriteLog("Error_Log.txt", "PresetDelete - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one timestamped line to the named log file. Any I/O error goes to the caller.
    ''' </summary>
    Sub WriteLog(ByVal log As String, ByVal mesg As String)
        Dim objErrorLog As System.IO.StreamWriter
        ' True opens the file in append mode and creates it if needed. The name is a relative
        ' path, so it resolves against the current working directory, not Application.StartupPath
        ' as the preset file does.
        objErrorLog = New System.IO.StreamWriter(log, True)
        ' Each entry reads as the current date and time, then " - ", then the message; for
        ' example, a failed delete logs "<time> - PresetDelete - <error text>".
        objErrorLog.WriteLine(Now & " - " & mesg)
        objErrorLog.Close()
    End Sub

    ''' <summary>
    ''' Makes row 1 the single "open" row. Checking it locks that row's coords box and warp box and
    ''' unchecks the other nine. Setting another box's Checked to False raises that box's
    ''' CheckedChanged only if its value changes. Its handler then takes its Else branch and
    ''' re-enables its own row. As a result, at most one of the ten boxes stays checked. A row added
    ''' later needs its box unchecked in every one of these handlers.
    ''' </summary>
    Private Sub chkOpen1_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpen1.CheckedChanged
        If chkOpen1.Checked = True Then
            ' While a row is marked open, its teleport target and warp option cannot be edited, so
            ' those controls are disabled.
            txtPicHUDcoords1.Enabled = False
            chkWarpPic1.Enabled = False
            ' Example: chkOpen2 is checked and the user checks chkOpen1. This line fires
            ' chkOpen2_CheckedChanged, which re-enables txtPicHUDcoords2 and chkWarpPic2. The
            ' boxes that are already unchecked raise no event.
            chkOpen2.Checked = False
            chkOpen3.Checked = False
            chkOpen4.Checked = False
            chkOpen5.Checked = False
            chkOpen6.Checked = False
            chkOpen7.Checked = False
            chkOpen8.Checked = False
            chkOpen9.Checked = False
            chkOpen10.Checked = False
        Else
            ' This runs both when the user clears the box and when another row's handler unchecks
            ' it. Either way, the row's coords and warp controls become editable again.
            txtPicHUDcoords1.Enabled = True
            chkWarpPic1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the chkOpen1 rule to row 2: checking it locks row 2's coords and warp controls and
    ''' unchecks the other nine boxes, whose handlers then unlock their own rows.
    ''' </summary>
    Private Sub chkOpen2_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpen2.CheckedChanged
        If chkOpen2.Checked = True Then
            txtPicHUDcoords2.Enabled = False
            chkWarpPic2.Enabled = False
            chkOpen1.Checked = False
            chkOpen3.Checked = False
            chkOpen4.Checked = False
            chkOpen5.Checked = False
            chkOpen6.Checked = False
            chkOpen7.Checked = False
            chkOpen8.Checked = False
            chkOpen9.Checked = False
            chkOpen10.Checked = False
        Else
            txtPicHUDcoords2.Enabled = True
            chkWarpPic2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the chkOpen1 rule to row 3, unchecking rows 1, 2 and 4 to 10.
    ''' </summary>
    Private Sub chkOpen3_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpen3.CheckedChanged
        If chkOpen3.Checked = True Then
            txtPicHUDcoords3.Enabled = False
            chkWarpPic3.Enabled = False
            chkOpen1.Checked = False
            chkOpen2.Checked = False
            chkOpen4.Checked = False
            chkOpen5.Checked = False
            chkOpen6.Checked = False
            chkOpen7.Checked = False
            chkOpen8.Checked = False
            chkOpen9.Checked = False
            chkOpen10.Checked = False
        Else
            txtPicHUDcoords3.Enabled = True
            chkWarpPic3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the chkOpen1 rule to row 4, unchecking every other row's box.
    ''' </summary>
    Private Sub chkOpen4_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpen4.CheckedChanged
        If chkOpen4.Checked = True Then
            txtPicHUDcoords4.Enabled = False
            chkWarpPic4.Enabled = False
            chkOpen1.Checked = False
            chkOpen2.Checked = False
            chkOpen3.Checked = False
            chkOpen5.Checked = False
            chkOpen6.Checked = False
            chkOpen7.Checked = False
            chkOpen8.Checked = False
            chkOpen9.Checked = False
            chkOpen10.Checked = False
        Else
            txtPicHUDcoords4.Enabled = True
            chkWarpPic4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the chkOpen1 rule to row 5, unchecking every other row's box.
    ''' </summary>
    Private Sub chkOpen5_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpen5.CheckedChanged
        If chkOpen5.Checked = True Then
            txtPicHUDcoords5.Enabled = False
            chkWarpPic5.Enabled = False
            chkOpen1.Checked = False
            chkOpen2.Checked = False
            chkOpen3.Checked = False
            chkOpen4.Checked = False
            chkOpen6.Checked = False
            chkOpen7.Checked = False
            chkOpen8.Checked = False
            chkOpen9.Checked = False
            chkOpen10.Checked = False
        Else
            txtPicHUDcoords5.Enabled = True
            chkWarpPic5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the chkOpen1 rule to row 6, unchecking every other row's box.
    ''' </summary>
    Private Sub chkOpen6_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpen6.CheckedChanged
        If chkOpen6.Checked = True Then
            txtPicHUDcoords6.Enabled = False
            chkWarpPic6.Enabled = False
            chkOpen1.Checked = False
            chkOpen2.Checked = False
            chkOpen3.Checked = False
            chkOpen4.Checked = False
            chkOpen5.Checked = False
            chkOpen7.Checked = False
            chkOpen8.Checked = False
            chkOpen9.Checked = False
            chkOpen10.Checked = False
        Else
            txtPicHUDcoords6.Enabled = True
            chkWarpPic6.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the chkOpen1 rule to row 7, unchecking every other row's box.
    ''' </summary>
    Private Sub chkOpen7_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpen7.CheckedChanged
        If chkOpen7.Checked = True Then
            txtPicHUDcoords7.Enabled = False
            chkWarpPic7.Enabled = False
            chkOpen1.Checked = False
            chkOpen2.Checked = False
            chkOpen3.Checked = False
            chkOpen4.Checked = False
            chkOpen5.Checked = False
            chkOpen6.Checked = False
            chkOpen8.Checked = False
            chkOpen9.Checked = False
            chkOpen10.Checked = False
        Else
            txtPicHUDcoords7.Enabled = True
            chkWarpPic7.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the chkOpen1 rule to row 8, unchecking every other row's box.
    ''' </summary>
    Private Sub chkOpen8_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpen8.CheckedChanged
        If chkOpen8.Checked = True Then
            txtPicHUDcoords8.Enabled = False
            chkWarpPic8.Enabled = False
            chkOpen1.Checked = False
            chkOpen2.Checked = False
            chkOpen3.Checked = False
            chkOpen4.Checked = False
            chkOpen5.Checked = False
            chkOpen6.Checked = False
            chkOpen7.Checked = False
            chkOpen9.Checked = False
            chkOpen10.Checked = False
        Else
            txtPicHUDcoords8.Enabled = True
            chkWarpPic8.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the chkOpen1 rule to row 9, unchecking every other row's box.
    ''' </summary>
    Private Sub chkOpen9_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpen9.CheckedChanged
        If chkOpen9.Checked = True Then
            txtPicHUDcoords9.Enabled = False
            chkWarpPic9.Enabled = False
            chkOpen1.Checked = False
            chkOpen2.Checked = False
            chkOpen3.Checked = False
            chkOpen4.Checked = False
            chkOpen5.Checked = False
            chkOpen6.Checked = False
            chkOpen7.Checked = False
            chkOpen8.Checked = False
            chkOpen10.Checked = False
        Else
            txtPicHUDcoords9.Enabled = True
            chkWarpPic9.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the chkOpen1 rule to row 10. Its Else branch unlocks row 10 when another row's
    ''' handler clears this box.
    ''' </summary>
    Private Sub chkOpen10_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpen10.CheckedChanged
        If chkOpen10.Checked = True Then
            txtPicHUDcoords10.Enabled = False
            chkWarpPic10.Enabled = False
            chkOpen1.Checked = False
            chkOpen2.Checked = False
            chkOpen3.Checked = False
            chkOpen4.Checked = False
            chkOpen5.Checked = False
            chkOpen6.Checked = False
            chkOpen7.Checked = False
            chkOpen8.Checked = False
            chkOpen9.Checked = False
        Else
            txtPicHUDcoords10.Enabled = True
            chkWarpPic10.Enabled = True
        End If
    End Sub

    'Pic boxes
    Private Sub txtPicHUDHeight1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPicHUDHeight1.KeyPress
        ' Keeps the first picture height box to whole numbers by letting only the digits and
        ' backspace through. Only typed characters are checked, so text set in code or pasted from
        ' the context menu does not pass through this filter.
        Const allowedChars As String = "0123456789" & vbBack
        ' IndexOf returns -1 when the typed character is not in the list. Setting Handled to True
        ' then stops the character from reaching the box.
        If allowedChars.IndexOf(e.KeyChar) = -1 Then

            ' Invalid Character
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Applies the same digits-and-backspace filter as the row 1 height box to heights 2 to 10 and
    ''' to the open-state height box.
    ''' </summary>
    Private Sub txtPicHUDHeight2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPicHUDHeight2.KeyPress, txtPicHUDHeight3.KeyPress, txtPicHUDHeight4.KeyPress, txtPicHUDHeight5.KeyPress, txtPicHUDHeight6.KeyPress, txtPicHUDHeight7.KeyPress, txtPicHUDHeight8.KeyPress, txtPicHUDHeight9.KeyPress, txtPicHUDHeight10.KeyPress, txtPicHUDOpenH.KeyPress
        Const allowedChars As String = "0123456789" & vbBack
        If allowedChars.IndexOf(e.KeyChar) = -1 Then

            ' Invalid Character
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handler filters all ten picture width boxes, including row 1, plus
    ''' the open-state width box. It allows only digits and backspace.
    ''' </summary>
    Private Sub txtPicHUDWidth2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPicHUDWidth1.KeyPress, txtPicHUDWidth2.KeyPress, txtPicHUDWidth3.KeyPress, txtPicHUDWidth4.KeyPress, txtPicHUDWidth5.KeyPress, txtPicHUDWidth6.KeyPress, txtPicHUDWidth7.KeyPress, txtPicHUDWidth8.KeyPress, txtPicHUDWidth9.KeyPress, txtPicHUDWidth10.KeyPress, txtPicHUDOpenW.KeyPress
        Const allowedChars As String = "0123456789" & vbBack
        If allowedChars.IndexOf(e.KeyChar) = -1 Then

            ' Invalid Character
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Offsets can be negative, so the minus sign is allowed along with digits and backspace. The
    ''' filter does not check position or count, so entries like "5-3" or "--" can be typed.
    ''' </summary>
    Private Sub txtPicHUDOffsetUD1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPicHUDOffsetUD1.KeyPress, txtPicHUDOffsetRL1.KeyPress, txtPicHUDOffsetUD2.KeyPress, txtPicHUDOffsetRL2.KeyPress, txtPicHUDOffsetUD3.KeyPress, txtPicHUDOffsetRL3.KeyPress, txtPicHUDOpenOffsetUD.KeyPress, txtPicHUDOpenOffsetRL.KeyPress, txtPicHUDOffsetUD4.KeyPress, txtPicHUDOffsetUD5.KeyPress, txtPicHUDOffsetUD6.KeyPress, txtPicHUDOffsetUD7.KeyPress, txtPicHUDOffsetUD8.KeyPress, txtPicHUDOffsetUD9.KeyPress, txtPicHUDOffsetUD10.KeyPress, txtPicHUDOffsetRL4.KeyPress, txtPicHUDOffsetRL5.KeyPress, txtPicHUDOffsetRL6.KeyPress, txtPicHUDOffsetRL7.KeyPress, txtPicHUDOffsetRL8.KeyPress, txtPicHUDOffsetRL9.KeyPress, txtPicHUDOffsetRL10.KeyPress
        Const allowedChars As String = "-0123456789" & vbBack
        If allowedChars.IndexOf(e.KeyChar) = -1 Then

            ' Invalid Character
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Z order accepts only digits and backspace, so negative values cannot be typed into these ten
    ''' boxes.
    ''' </summary>
    Private Sub txtZorder1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtZorder1.KeyPress, txtZorder2.KeyPress, txtZorder3.KeyPress, txtZorder4.KeyPress, txtZorder5.KeyPress, txtZorder6.KeyPress, txtZorder7.KeyPress, txtZorder8.KeyPress, txtZorder9.KeyPress, txtZorder10.KeyPress
        Const allowedChars As String = "0123456789" & vbBack
        If allowedChars.IndexOf(e.KeyChar) = -1 Then

            ' Invalid Character
            e.Handled = True

        End If
    End Sub


    ''' <summary>
    ''' Picks the background color for HUD 1. The dialog opens on the value held in
    ''' Form1.int_PicColor1, not on the button's current color. On OK, only the button's BackColor
    ''' changes: Form1.int_PicColor1 is not written here, so reopening the dialog shows the Form1
    ''' value again.
    ''' </summary>
    Private Sub btnBackColor1_Click(sender As Object, e As EventArgs) Handles btnBackColor1.Click
        ColorDialog1.Color = Form1.int_PicColor1
        ' Cancel or closing the dialog leaves the button's color unchanged.
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnBackColor1.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnBackColor1_Click for HUD 2: seeded from Form1.int_PicColor2, and the result is
    ''' stored only on the button.
    ''' </summary>
    Private Sub btnBackColor2_Click(sender As Object, e As EventArgs) Handles btnBackColor2.Click
        ColorDialog1.Color = Form1.int_PicColor2
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnBackColor2.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnBackColor1_Click for HUD 3, seeded from Form1.int_PicColor3.
    ''' </summary>
    Private Sub btnBackColor3_Click(sender As Object, e As EventArgs) Handles btnBackColor3.Click
        ColorDialog1.Color = Form1.int_PicColor3
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnBackColor3.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnBackColor1_Click for HUD 4, seeded from Form1.int_PicColor4.
    ''' </summary>
    Private Sub btnBackColor4_Click(sender As Object, e As EventArgs) Handles btnBackColor4.Click
        ColorDialog1.Color = Form1.int_PicColor4
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnBackColor4.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnBackColor1_Click for HUD 5, seeded from Form1.int_PicColor5.
    ''' </summary>
    Private Sub btnBackColor5_Click(sender As Object, e As EventArgs) Handles btnBackColor5.Click
        ColorDialog1.Color = Form1.int_PicColor5
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnBackColor5.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnBackColor1_Click for HUD 6, seeded from Form1.int_PicColor6.
    ''' </summary>
    Private Sub btnBackColor6_Click(sender As Object, e As EventArgs) Handles btnBackColor6.Click
        ColorDialog1.Color = Form1.int_PicColor6
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnBackColor6.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnBackColor1_Click for HUD 7, seeded from Form1.int_PicColor7.
    ''' </summary>
    Private Sub btnBackColor7_Click(sender As Object, e As EventArgs) Handles btnBackColor7.Click
        ColorDialog1.Color = Form1.int_PicColor7
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnBackColor7.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnBackColor1_Click for HUD 8, seeded from Form1.int_PicColor8.
    ''' </summary>
    Private Sub btnBackColor8_Click(sender As Object, e As EventArgs) Handles btnBackColor8.Click
        ColorDialog1.Color = Form1.int_PicColor8
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnBackColor8.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnBackColor1_Click for HUD 9, seeded from Form1.int_PicColor9.
    ''' </summary>
    Private Sub btnBackColor9_Click(sender As Object, e As EventArgs) Handles btnBackColor9.Click
        ColorDialog1.Color = Form1.int_PicColor9
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnBackColor9.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnBackColor1_Click for HUD 10, seeded from Form1.int_PicColor10.
    ''' </summary>
    Private Sub btnBackColor10_Click(sender As Object, e As EventArgs) Handles btnBackColor10.Click
        ColorDialog1.Color = Form1.int_PicColor10
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnBackColor10.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the "show" background color: seeded from Form1.int_PicColorShow, and on OK
    ''' only the button's BackColor is set.
    ''' </summary>
    Private Sub btnBackColorShow_Click(sender As Object, e As EventArgs) Handles btnBackColorShow.Click
        ColorDialog1.Color = Form1.int_PicColorShow
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnBackColorShow.BackColor = ColorDialog1.Color
        End If
    End Sub



    ''' <summary>
    ''' Copies the check state into Form1.enable_HUD. This runs only when the state changes, so the
    ''' flag matches the box only after a change or if the two already agreed when the form opened.
    ''' </summary>
    Private Sub chkHUDenable_CheckedChanged(sender As Object, e As EventArgs) Handles chkHUDenable.CheckedChanged
        If chkHUDenable.Checked = False Then
            Form1.enable_HUD = False
        Else
            Form1.enable_HUD = True
        End If
    End Sub

    ''' <summary>
    ''' The show field accepts only digits and backspace, so no sign or decimal point can be typed.
    ''' </summary>
    Private Sub txtHUDShow_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtHUDShow.KeyPress
        Const allowedChars As String = "0123456789" & vbBack
        If allowedChars.IndexOf(e.KeyChar) = -1 Then

            ' Invalid Character
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' The Scroll event is raised only when the user moves the slider. If TrackBar2.Value is set in
    ''' code, this label is not updated, so a value of 40 shows "40%" only after the user moves the
    ''' slider.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        lblTranspText.Text = TrackBar2.Value & "%"
    End Sub

    ''' <summary>
    ''' Closing the form raises its normal closing events. Nothing on this form is saved by this
    ''' handler.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Label4_MouseHover(sender As Object, e As EventArgs) Handles Label4.MouseHover
        ' One ToolTip is built once and bound to the label on hover. AutoPopDelay 10000 keeps
        ' the balloon up for 10 s, and InitialDelay 500 waits 0.5 s before showing it.
        Static ToolTip1 As New ToolTip
        With ToolTip1
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Hide"
        End With
        ' SetToolTip runs on every hover, each time rebinding the same text to the label. The With
        ' block above resets the same property values each time, which changes nothing after the
        ' first hover.
        ToolTip1.SetToolTip(Me.Label4, "Allowes a user to hide all HUD's shown when clicking on this HUD.")
    End Sub

    ''' <summary>
    ''' Follows the Label4 pattern: one ToolTip kept per handler through a Static local, configured
    ''' and bound on each hover, titled "Picture".
    ''' </summary>
    Private Sub Label39_MouseHover(sender As Object, e As EventArgs) Handles Label39.MouseHover
        Static ToolTip1 As New ToolTip
        With ToolTip1
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Picture"
        End With
        ToolTip1.SetToolTip(Me.Label39, "The filename of the picture that the HUD should use." & vbNewLine & "(Pictures must be placed in the ""texture"" folder on the Object Path")
    End Sub

    ''' <summary>
    ''' Same pattern for the height label: a 10 s balloon titled "Height".
    ''' </summary>
    Private Sub Label22_MouseHover(sender As Object, e As EventArgs) Handles Label22.MouseHover
        Static ToolTip1 As New ToolTip
        With ToolTip1
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Height"
        End With
        ToolTip1.SetToolTip(Me.Label22, "The height of the picture that the HUD will use (in pixels)")
    End Sub

    ''' <summary>
    ''' Same pattern for the width label: a 10 s balloon titled "Width".
    ''' </summary>
    Private Sub Label19_MouseHover(sender As Object, e As EventArgs) Handles Label19.MouseHover
        Static ToolTip1 As New ToolTip
        With ToolTip1
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Width"
        End With
        ToolTip1.SetToolTip(Me.Label19, "The width of the picture that the HUD will use (in pixels)")
    End Sub

    ''' <summary>
    ''' Same pattern for the up/down offset label. The matching boxes accept a leading minus because
    ''' offsets can go either way from the anchor.
    ''' </summary>
    Private Sub Label44_MouseHover(sender As Object, e As EventArgs) Handles Label44.MouseHover
        Static ToolTip1 As New ToolTip
        With ToolTip1
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Offset U/D"
        End With
        ToolTip1.SetToolTip(Me.Label44, "The Up and Down offset from the anchor point.")
    End Sub

    ''' <summary>
    ''' Same pattern for the right/left offset label, titled "Offset R/L".
    ''' </summary>
    Private Sub Label54_MouseHover(sender As Object, e As EventArgs) Handles Label54.MouseHover
        Static ToolTip1 As New ToolTip
        With ToolTip1
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Offset R/L"
        End With
        ToolTip1.SetToolTip(Me.Label54, "The Right and Left offset from the anchor point.")
    End Sub

    ''' <summary>
    ''' Same pattern for the Flash label. It uses the same delays as the other 10 s tips.
    ''' </summary>
    Private Sub Label5_MouseHover(sender As Object, e As EventArgs) Handles Label5.MouseHover
        Static ToolTip1 As New ToolTip
        With ToolTip1
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Flash"
        End With
        ToolTip1.SetToolTip(Me.Label5, "Flash is used to make the HUD to slowly ""pulse"" or ""glow"".")
    End Sub

    ''' <summary>
    ''' Same pattern for the coords label. This tip holds several paragraphs of help text, so it
    ''' gets a longer display time than most.
    ''' </summary>
    Private Sub Label40_MouseHover(sender As Object, e As EventArgs) Handles Label40.MouseHover
        Static ToolTip1 As New ToolTip
        With ToolTip1
            ' 30000 ms keeps this long text up for 30 s instead of the 10 s used by the shorter
            ' tips.
            .AutoPopDelay = 30000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Coords or URL"
        End With
        ToolTip1.SetToolTip(Me.Label40, "Add the world and the coordinates a user will be teleported to" & vbNewLine & "(e.g. aw 10N 10W 1a 90)" & vbNewLine & vbNewLine & "To open a web page just add the URL including ""http://""" & vbNewLine & "(e.g. http://www.activeworlds.com)" & vbNewLine & "That will open the web page in the chosen web browser (embedded or external)" & vbNewLine & vbNewLine & "To show the web page on top of the 3D viewport you" & vbNewLine & "just add ""3d:"" before the URL" & vbNewLine & "(e.g. 3d:http://www.activeworlds.com)")
    End Sub

    ''' <summary>
    ''' Same pattern for the Warp label, a 10 s balloon titled "Warp".
    ''' </summary>
    Private Sub Label32_MouseHover(sender As Object, e As EventArgs) Handles Label32.MouseHover
        Static ToolTip1 As New ToolTip
        With ToolTip1
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Warp"
        End With
        ToolTip1.SetToolTip(Me.Label32, "If checked a user will be warped instead of teleported when clicking on the HUD." & vbNewLine & "(This will not have any effect if a user is teleported to another world)")
    End Sub

    ''' <summary>
    ''' Same pattern for the back color label, titled "Back Color".
    ''' </summary>
    Private Sub Label33_MouseHover(sender As Object, e As EventArgs) Handles Label33.MouseHover
        Static ToolTip1 As New ToolTip
        With ToolTip1
            .AutoPopDelay = 10000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Back Color"
        End With
        ToolTip1.SetToolTip(Me.Label33, "The background color that the HUD will use." & vbNewLine & "(Default: White)")
    End Sub

    ''' <summary>
    ''' Same pattern for the Z order label. Its three-sentence text also gets the longer display
    ''' time.
    ''' </summary>
    Private Sub Label64_MouseHover(sender As Object, e As EventArgs) Handles Label64.MouseHover
        Static ToolTip1 As New ToolTip
        With ToolTip1
            ' As with the coords tip, 30000 ms gives the longer text 30 s on screen.
            .AutoPopDelay = 30000
            .InitialDelay = 500
            .ReshowDelay = 50
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = """Z"" order"
        End With
        ToolTip1.SetToolTip(Me.Label64, "The Z order is used to determine what order HUD's are drawn in." & vbNewLine & "HUD's are drawn in Z order, from low numbers to high numbers." & vbNewLine & "So if you want one element to appear on ""Top"" of another, give it a higher Z-order.")
    End Sub

    ''' <summary>
    ''' Picks a HUD color for row 1. Unlike the back color buttons, the dialog opens on the button's
    ''' own BackColor, so the button itself stores the chosen value. Each OK carries the new color
    ''' into the next opening, and Cancel keeps the old one.
    ''' </summary>
    Private Sub btnHUDColor1_Click(sender As Object, e As EventArgs) Handles btnHUDColor1.Click
        ColorDialog1.Color = btnHUDColor1.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnHUDColor1.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnHUDColor1_Click for row 2: the button's BackColor seeds the dialog and receives
    ''' the result.
    ''' </summary>
    Private Sub btnHUDColor2_Click(sender As Object, e As EventArgs) Handles btnHUDColor2.Click
        ColorDialog1.Color = btnHUDColor2.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnHUDColor2.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnHUDColor1_Click for row 3.
    ''' </summary>
    Private Sub btnHUDColor3_Click(sender As Object, e As EventArgs) Handles btnHUDColor3.Click
        ColorDialog1.Color = btnHUDColor3.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnHUDColor3.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnHUDColor1_Click for row 4.
    ''' </summary>
    Private Sub btnHUDColor4_Click(sender As Object, e As EventArgs) Handles btnHUDColor4.Click
        ColorDialog1.Color = btnHUDColor4.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnHUDColor4.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnHUDColor1_Click for row 5.
    ''' </summary>
    Private Sub btnHUDColor5_Click(sender As Object, e As EventArgs) Handles btnHUDColor5.Click
        ColorDialog1.Color = btnHUDColor5.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnHUDColor5.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnHUDColor1_Click for row 6.
    ''' </summary>
    Private Sub btnHUDColor6_Click(sender As Object, e As EventArgs) Handles btnHUDColor6.Click
        ColorDialog1.Color = btnHUDColor6.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnHUDColor6.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnHUDColor1_Click for row 7.
    ''' </summary>
    Private Sub btnHUDColor7_Click(sender As Object, e As EventArgs) Handles btnHUDColor7.Click
        ColorDialog1.Color = btnHUDColor7.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnHUDColor7.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnHUDColor1_Click for row 8.
    ''' </summary>
    Private Sub btnHUDColor8_Click(sender As Object, e As EventArgs) Handles btnHUDColor8.Click
        ColorDialog1.Color = btnHUDColor8.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnHUDColor8.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnHUDColor1_Click for row 9.
    ''' </summary>
    Private Sub btnHUDColor9_Click(sender As Object, e As EventArgs) Handles btnHUDColor9.Click
        ColorDialog1.Color = btnHUDColor9.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnHUDColor9.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same as btnHUDColor1_Click for row 10.
    ''' </summary>
    Private Sub btnHUDColor10_Click(sender As Object, e As EventArgs) Handles btnHUDColor10.Click
        ColorDialog1.Color = btnHUDColor10.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnHUDColor10.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same round trip for the hide color: the button's BackColor seeds the shared ColorDialog1 and
    ''' stores the result.
    ''' </summary>
    Private Sub btnHUDColorHide_Click(sender As Object, e As EventArgs) Handles btnHUDColorHide.Click
        ColorDialog1.Color = btnHUDColorHide.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnHUDColorHide.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' The text offset may be negative, so minus is allowed along with digits and backspace, at any
    ''' position, as in the picture offset boxes.
    ''' </summary>
    Private Sub txtOffsetText_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOffsetText.KeyPress
        Const allowedChars As String = "-0123456789" & vbBack
        If allowedChars.IndexOf(e.KeyChar) = -1 Then

            ' Invalid Character
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' The text spacing box uses the same signed filter as the text offset box, so "-" is accepted
    ''' anywhere in the entry.
    ''' </summary>
    Private Sub txtSpaceText_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSpaceText.KeyPress
        Const allowedChars As String = "-0123456789" & vbBack
        If allowedChars.IndexOf(e.KeyChar) = -1 Then

            ' Invalid Character
            e.Handled = True

        End If
    End Sub
End Class
