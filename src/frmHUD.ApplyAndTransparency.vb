' Applies the HUD settings form and keeps its controls in step with one another. On Apply, the
' height and width of the first checked open slot are copied into the hide fields. The HUD is then
' either torn down through Form1.greeterAW with Form1.enable_HUD cleared, or the text or picture
' HUDs are refreshed, and the settings are saved last. The radio Click handlers set
' Form1.text_enabled or Form1.pic_enabled. Apply reads those flags to choose between refreshing
' every HUD and a change-detection pass, and clears them after a full refresh. The CheckedChanged
' handlers keep the two radios opposite and switch tabs, and each trackbar echoes its value as a
' percent label.
Partial Public Class frmHUD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the first checked slot, in order 1 to 10, is copied; with slots 3 and 7 both checked,
    ''' slot 3 wins. If none is checked, the hide fields keep their previous text.
    ''' </summary>
    Private Sub btnApply_Click(sender As System.Object, e As System.EventArgs) Handles btnApply.Click

        If chkOpen1.Checked = True Then
            txtPicHUDHideH.Text = txtPicHUDHeight1.Text
            txtPicHUDHideW.Text = txtPicHUDWidth1.Text
        ElseIf chkOpen2.Checked = True Then
            txtPicHUDHideH.Text = txtPicHUDHeight2.Text
            txtPicHUDHideW.Text = txtPicHUDWidth2.Text
        ElseIf chkOpen3.Checked = True Then
            txtPicHUDHideH.Text = txtPicHUDHeight3.Text
            txtPicHUDHideW.Text = txtPicHUDWidth3.Text
        ElseIf chkOpen4.Checked = True Then
            txtPicHUDHideH.Text = txtPicHUDHeight4.Text
            txtPicHUDHideW.Text = txtPicHUDWidth4.Text
        ElseIf chkOpen5.Checked = True Then
            txtPicHUDHideH.Text = txtPicHUDHeight5.Text
            txtPicHUDHideW.Text = txtPicHUDWidth5.Text
        ElseIf chkOpen6.Checked = True Then
            txtPicHUDHideH.Text = txtPicHUDHeight6.Text
            txtPicHUDHideW.Text = txtPicHUDWidth6.Text
        ElseIf chkOpen7.Checked = True Then
            txtPicHUDHideH.Text = txtPicHUDHeight7.Text
            txtPicHUDHideW.Text = txtPicHUDWidth7.Text
        ElseIf chkOpen8.Checked = True Then
            txtPicHUDHideH.Text = txtPicHUDHeight8.Text
            txtPicHUDHideW.Text = txtPicHUDWidth8.Text
        ElseIf chkOpen9.Checked = True Then
            txtPicHUDHideH.Text = txtPicHUDHeight9.Text
            txtPicHUDHideW.Text = txtPicHUDWidth9.Text
        ElseIf chkOpen10.Checked = True Then
            txtPicHUDHideH.Text = txtPicHUDHeight10.Text
            txtPicHUDHideW.Text = txtPicHUDWidth10.Text
        End If


        If chkHUDenable.Checked = False Then

            ' All destroy calls share one Try, so the first exception skips the rest of them and
            ' is swallowed, and enable_HUD is still cleared below.
            Try
                ' The & operator joins text, so an HUD_ID of 12 gives the id 12601, not the sum
                ' 613.
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 601) ' close existing HUD
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 602) 'dynamic greet  
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 603) 'announce unit
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 604) 'announce area
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 605) 'announce combat
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 606) 'announce speech
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 607) 'announce greeting message
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 608) 'announce kb
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 609) 'announce bot
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 610) 'announces PM
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 655) 'user spam massege
                Form1.greeterAW.HudDestroy(0, Form1.HUD_ID & 656) 'user spam massege 255 length
            Catch ex As Exception

            End Try

            Form1.enable_HUD = False    'stop displaying HUD
        End If


        If chkHUDenable.Checked = True Then

            ' Text mode rebuilds all text HUDs only if the text radio was clicked since the last
            ' rebuild; otherwise DetectHUDchanges runs instead.
            If radHUDImages.Checked = False Then

                If Form1.text_enabled = True Then

                    Call LoadSettingsToForm()

                    Form1.UpdateHUD(True, True, True, True, True, True, True, True, True, True, True) 'update all text HUDs
                    ' Clearing the flag after the rebuild makes the next Apply take the
                    ' change-detection path.
                    Form1.text_enabled = False

                Else
                    Call DetectHUDchanges()
                End If
            Else

                ' Either flag forces a full picture rebuild; both are cleared afterwards so later
                ' Applies only detect changes.
                If Form1.pic_enabled = True Or Form1.pic_origin = True Then

                    Call LoadSettingsToForm()

                    Form1.UpdateHUDPic(True, True, True, True, True, True, True, True, True, True) 'update all pic HUDs
                    Form1.pic_enabled = False
                    Form1.pic_origin = False

                Else
                    Call DetectHUDPICchanges()
                End If
            End If

        End If

        ' Runs on every Apply, whether the HUD was enabled, disabled or refreshed.
        Call SaveSettingsHUD() 'store data in HUD.txt

    End Sub

    ''' <summary>
    ''' Click fires on user clicks, flagging that the next Apply must rebuild every picture HUD.
    ''' </summary>
    Private Sub radHUDImages_Click(sender As System.Object, e As System.EventArgs) Handles radHUDImages.Click
        Form1.pic_enabled = True
    End Sub

    Private Sub radHUDText_Click(sender As System.Object, e As System.EventArgs) Handles radHUDText.Click
        Form1.text_enabled = True
    End Sub

    ''' <summary>
    ''' Setting radHUDImages here raises its CheckedChanged, whose Else branch selects TabPage3;
    ''' that is how choosing text switches the tab. Its reassignment of radHUDText matches the
    ''' current state, so the exchange stops there.
    ''' </summary>
    Private Sub radHUDText_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radHUDText.CheckedChanged
        If radHUDText.Checked = True Then
            radHUDImages.Checked = False
        Else
            radHUDImages.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Picture mode selects TabPage4 and text mode TabPage3, so the visible tab always follows the
    ''' chosen mode.
    ''' </summary>
    Private Sub radHUDImages_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radHUDImages.CheckedChanged

        If radHUDImages.Checked = True Then
            radHUDText.Checked = False
            TabControl2.SelectedTab = TabPage4
        Else
            radHUDText.Checked = True
            TabControl2.SelectedTab = TabPage3
        End If

    End Sub

    Private Sub trkTranspHUD1_Scroll(sender As Object, e As System.EventArgs) Handles trkTranspHUD1.Scroll
        ' The raw value is shown with a percent sign, so a value of 40 reads 40%, with no scaling
        ' to the trackbar's range.
        lblTransp1.Text = trkTranspHUD1.Value & "%"
    End Sub

    Private Sub trkTranspHUD2_Scroll(sender As Object, e As System.EventArgs) Handles trkTranspHUD2.Scroll
        lblTransp2.Text = trkTranspHUD2.Value & "%"
    End Sub

    Private Sub trkTranspHUD3_Scroll(sender As Object, e As System.EventArgs) Handles trkTranspHUD3.Scroll
        lblTransp3.Text = trkTranspHUD3.Value & "%"
    End Sub

    Private Sub trkTranspHUD4_Scroll(sender As Object, e As System.EventArgs) Handles trkTranspHUD4.Scroll
        lblTransp4.Text = trkTranspHUD4.Value & "%"
    End Sub

    Private Sub trkTranspHUD5_Scroll(sender As Object, e As System.EventArgs) Handles trkTranspHUD5.Scroll
        lblTransp5.Text = trkTranspHUD5.Value & "%"
    End Sub

    Private Sub trkTranspHUD6_Scroll(sender As Object, e As System.EventArgs) Handles trkTranspHUD6.Scroll
        lblTransp6.Text = trkTranspHUD6.Value & "%"
    End Sub

    Private Sub trkTranspHUD7_Scroll(sender As Object, e As System.EventArgs) Handles trkTranspHUD7.Scroll
        lblTransp7.Text = trkTranspHUD7.Value & "%"
    End Sub

    Private Sub trkTranspHUD8_Scroll(sender As Object, e As System.EventArgs) Handles trkTranspHUD8.Scroll
        lblTransp8.Text = trkTranspHUD8.Value & "%"
    End Sub

    Private Sub trkTranspHUD9_Scroll(sender As Object, e As System.EventArgs) Handles trkTranspHUD9.Scroll
        lblTransp9.Text = trkTranspHUD9.Value & "%"
    End Sub

    Private Sub trkTranspHUD10_Scroll(sender As Object, e As System.EventArgs) Handles trkTranspHUD10.Scroll
        lblTransp10.Text = trkTranspHUD10.Value & "%"
    End Sub

    ''' <summary>
    ''' The show trackbar follows the same pattern as the ten per-slot trackbars above.
    ''' </summary>
    Private Sub trkTranspHUDShow_Scroll(sender As Object, e As System.EventArgs) Handles trkTranspHUDShow.Scroll
        lblTranspShow.Text = trkTranspHUDShow.Value & "%"
    End Sub

End Class
