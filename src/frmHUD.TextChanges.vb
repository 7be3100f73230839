' Translates between this form's HUD settings controls and the values kept on Form1. Text-size
' picks from cboTextSize become width and height strings, origin labels become AW.HudOrigin
' values, and stored integers become labels again. DetectHUDchanges compares the controls with
' Form1's stored values, flags which of the ten text lines and the hide element differ, calls
' LoadSettingsToForm and then passes the flags to Form1.UpdateHUD. A change to offset, spacing,
' transparency or text size flags every element at once. Otherwise each line is checked only on
' its own text, colour and flash box.
Partial Public Class frmHUD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps the selected text size "1" to "10" onto a width string. Each step is one apart except
    ''' the last, so "9" gives "18" and "10" gives "20". The function has no declared type, so it
    ''' returns Object, and any other selection, including none, falls through and returns Nothing.
    ''' </summary>
    Public Function HudWidth()

        Select Case cboTextSize.SelectedItem
            Case "1"
                Return "10"
            Case "2"
                Return "11"
            Case "3"
                Return "12"
            Case "4"
                Return "13"
            Case "5"
                Return "14"
            Case "6"
                Return "15"
            Case "7"
                Return "16"
            Case "8"
                Return "17"
            Case "9"
                Return "18"
            Case "10"
                Return "20"
        End Select

    End Function

    ''' <summary>
    ''' Same lookup for height, but with uneven steps: "4" gives "5", "5" gives "7" and "6" gives
    ''' "10". An unmatched or empty selection returns Nothing.
    ''' </summary>
    Public Function HudHeight()
        Select Case cboTextSize.SelectedItem
            Case "1"
                Return "2"
            Case "2"
                Return "3"
            Case "3"
                Return "4"
            Case "4"
                Return "5"
            Case "5"
                Return "7"
            Case "6"
                Return "10"
            Case "7"
                Return "11"
            Case "8"
                Return "12"
            Case "9"
                Return "13"
            Case "10"
                Return "15"
        End Select

    End Function

    ''' <summary>
    ''' Turns an origin label from the combo box into an AW.HudOrigin value. The label must match
    ''' one of the nine cases exactly, and any other string returns Nothing.
    ''' </summary>
    Public Function UpdateOrigin(ByVal origin As String)
        Select Case origin
            Case "Top Left"
                Return AW.HudOrigin.TopLeft
            Case "Top"
                Return AW.HudOrigin.TopCentre
            Case "Top Right"
                Return AW.HudOrigin.TopRight
            Case "Left"
                Return AW.HudOrigin.CentreLeft
            Case "Center"
                Return AW.HudOrigin.Centre
            Case "Right"
                Return AW.HudOrigin.CentreRight
            Case "Bottom Left"
                Return AW.HudOrigin.BottomLeft
            Case "Bottom"
                Return AW.HudOrigin.BottomCentre
            Case "Bottom Right"
                Return AW.HudOrigin.BottomRight
        End Select

    End Function

    ''' <summary>
    ''' Goes the other way from a stored integer: 0 through 8 select the nine labels in the same
    ''' order UpdateOrigin lists them, so 4 selects "Center". cbo is typed Object, so SelectedItem
    ''' is set late-bound, and a number outside 0 to 8 leaves the selection unchanged.
    ''' </summary>
    Public Sub CheckOrigin(ByVal cbo As Object, ByVal origin As Integer)

        If origin = 0 Then
            cbo.SelectedItem = "Top Left"
        ElseIf origin = 1 Then
            cbo.SelectedItem = "Top"
        ElseIf origin = 2 Then
            cbo.SelectedItem = "Top Right"
        ElseIf origin = 3 Then
            cbo.SelectedItem = "Left"
        ElseIf origin = 4 Then
            cbo.SelectedItem = "Center"
        ElseIf origin = 5 Then
            cbo.SelectedItem = "Right"
        ElseIf origin = 6 Then
            cbo.SelectedItem = "Bottom Left"
        ElseIf origin = 7 Then
            cbo.SelectedItem = "Bottom"
        ElseIf origin = 8 Then
            cbo.SelectedItem = "Bottom Right"
        End If
    End Sub

    Private Sub DetectHUDchanges()

        ' Booleans start False, so an element stays unflagged unless a check below finds a
        ' difference.
        Dim HUD1change As Boolean
        Dim HUD2change As Boolean
        Dim HUD3change As Boolean
        Dim HUD4change As Boolean
        Dim HUD5change As Boolean
        Dim HUD6change As Boolean
        Dim HUD7change As Boolean
        Dim HUD8change As Boolean
        Dim HUD9change As Boolean
        Dim HUD10change As Boolean
        Dim HUDHideChange As Boolean

        If chkHUDenable.Checked Then
            ' Val reads an empty offset or space box as 0, as LoadSettingsToForm does. The trackbar
            ' is scaled to a fraction, e.g. 75 becomes 0.75, before comparing it with
            ' HUDTextTransparency.
            If Val(txtOffsetText.Text) <> Form1.HUDTextOffset Or Val(txtSpaceText.Text) <> Form1.HUDTextSpace Or (TrackBar2.Value / 100) <> Form1.HUDTextTransparency Or cboTextSize.SelectedItem <> Form1.HUDTextSize Then
                ' Offset, spacing, transparency and text size apply to the whole HUD, so a change
                ' to any of them flags all ten lines and the hide element without checking each
                ' one.
                HUD1change = True
                HUD2change = True
                HUD3change = True
                HUD4change = True
                HUD5change = True
                HUD6change = True
                HUD7change = True
                HUD8change = True
                HUD9change = True
                HUD10change = True
                HUDHideChange = True
                ' The flags are already fixed before LoadSettingsToForm runs, so they record the
                ' differences as they stood before that call.
                LoadSettingsToForm()
                Form1.UpdateHUD(HUD1change, HUD2change, HUD3change, HUD4change, HUD5change, HUD6change, HUD7change, HUD8change, HUD9change, HUD10change, HUDHideChange)
            Else
                'We look for individual differences and only send updates for visual items that changed
                If txtHUD1.Text <> Form1.TextHUD1 Or btnHUDColor1.BackColor <> Form1.HUDColor1 Or chkHUD1.Checked <> Form1.FlashHUD1 Then
                    HUD1change = True
                End If
                If txtHUD2.Text <> Form1.TextHUD2 Or btnHUDColor2.BackColor <> Form1.HUDColor2 Or chkHUD2.Checked <> Form1.FlashHUD2 Then
                    HUD2change = True
                End If
                If txtHUD3.Text <> Form1.TextHUD3 Or btnHUDColor3.BackColor <> Form1.HUDColor3 Or chkHUD3.Checked <> Form1.FlashHUD3 Then
                    HUD3change = True
                End If
                If txtHUD4.Text <> Form1.TextHUD4 Or btnHUDColor4.BackColor <> Form1.HUDColor4 Or chkHUD4.Checked <> Form1.FlashHUD4 Then
                    HUD4change = True
                End If
                If txtHUD5.Text <> Form1.TextHUD5 Or btnHUDColor5.BackColor <> Form1.HUDColor5 Or chkHUD5.Checked <> Form1.FlashHUD5 Then
                    HUD5change = True
                End If
                If txtHUD6.Text <> Form1.TextHUD6 Or btnHUDColor6.BackColor <> Form1.HUDColor6 Or chkHUD6.Checked <> Form1.FlashHUD6 Then
                    HUD6change = True
                End If
                If txtHUD7.Text <> Form1.TextHUD7 Or btnHUDColor7.BackColor <> Form1.HUDColor7 Or chkHUD7.Checked <> Form1.FlashHUD7 Then
                    HUD7change = True
                End If
                If txtHUD8.Text <> Form1.TextHUD8 Or btnHUDColor8.BackColor <> Form1.HUDColor8 Or chkHUD8.Checked <> Form1.FlashHUD8 Then
                    HUD8change = True
                End If
                If txtHUD9.Text <> Form1.TextHUD9 Or btnHUDColor9.BackColor <> Form1.HUDColor9 Or chkHUD9.Checked <> Form1.FlashHUD9 Then
                    HUD9change = True
                End If
                If txtHUD10.Text <> Form1.TextHUD10 Or btnHUDColor10.BackColor <> Form1.HUDColor10 Or chkHUD10.Checked <> Form1.FlashHUD10 Then
                    HUD10change = True
                End If
                ' The hide element is compared on colour alone, since it has no text box or flash
                ' box here.
                If btnHUDColorHide.BackColor <> Form1.HUDColorHide Then
                    HUDHideChange = True
                End If
                LoadSettingsToForm()
                ' Called even when no check found a difference, in which case every flag passed is
                ' False.
                Form1.UpdateHUD(HUD1change, HUD2change, HUD3change, HUD4change, HUD5change, HUD6change, HUD7change, HUD8change, HUD9change, HUD10change, HUDHideChange)
            End If
        Else
            ' With the HUD disabled the settings are still loaded, but no flags are computed and
            ' UpdateHUD is not called.
            LoadSettingsToForm()
        End If

    End Sub

End Class
