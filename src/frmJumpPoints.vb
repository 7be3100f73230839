''' <summary>
''' A settings dialog for jump point chat commands. On load it fills its controls from the "Jumps/"
''' keys of QuickNDirtyXML.Settings, using built-in defaults for absent keys. OK checks the max
''' jumps box, then writes every value back to the settings and copies it into Form1's Jump_ fields.
''' Cancel closes without writing. The color button is the exception: it saves its choice and
''' updates Form1 at once. KeyPress handlers limit what can be typed, and MouseHover handlers attach
''' balloon tooltips that explain how prefix and command combine.
''' </summary>
Public Class frmJumpPoints

    ''' <summary>
    ''' Sets the icon first, then ReadSettings fills the controls before the form is shown.
    ''' </summary>
    Private Sub frmJumpPoints_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        Call ReadSettings()
    End Sub

    Private Sub txtCreate_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCreate.MouseHover
        ' Because the ToolTip is Static, each hover handler keeps one instance across calls. Later
        ' hovers only reassign its properties and text, rather than adding new tooltips.
        Static msg As New ToolTip()
        msg.AutoPopDelay = 10000
        msg.InitialDelay = 500
        msg.ReshowDelay = 100
        msg.ShowAlways = True
        msg.IsBalloon = True
        msg.ToolTipIcon = ToolTipIcon.Info
        msg.ToolTipTitle = "Create a Jump Point"
        msg.SetToolTip(Me.txtCreate, "This command (along with the Prefix) is used to create a Jump Point" & vbCrLf & _
                       "For example if you add ""/create"" here and the prefix is ""<j"" the total command will be ""<j/create""." & vbCrLf & _
                       "So to create a Jump Point where you are at you need to say: <j/create [and the name of the jump point] ")
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim maxJumps As Integer
        ' The text is trimmed first, so surrounding spaces don't matter. An empty box, or a number
        ' past Integer range such as "99999999999", fails TryParse even though KeyPress admits
        ' only digits. On failure the form stays open and nothing is saved.
        If Not Integer.TryParse(Trim(txtMaxJumps.Text), maxJumps) Then
            MessageBox.Show("Please enter a whole number for the max jumps.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtMaxJumps.Focus()
            Return
        End If
        ' Saving comes before closing, so the values are read from live controls.
        Call SaveSettings()
        Me.Close()
    End Sub


    Private Sub SaveSettings()
        Dim settings As New QuickNDirtyXML.Settings
        ' The Catch is empty, so any exception silently ends the remaining steps. Keys already
        ' written stay written, and the later Form1 fields keep their old values.
        Try
            ' CInt on a Boolean gives -1 for True and 0 for False. ReadSettings turns these back
            ' into Booleans with "<> 0", so -1 reads as checked.
            settings.PutSetting("Jumps/Enabled", CInt(chkJumpPoints.Checked))
            ' MaxJumps is stored as trimmed text, not as a number. ReadSettings puts it straight
            ' back into the text box.
            settings.PutSetting("Jumps/MaxJumps", Trim(txtMaxJumps.Text))
            settings.PutSetting("Jumps/Prefix", Trim(txtPrefix.Text))
            settings.PutSetting("Jumps/Create", Trim(txtCreate.Text))
            settings.PutSetting("Jumps/Delete", Trim(txtDelete.Text))
            settings.PutSetting("Jumps/List", Trim(txtList.Text))
            settings.PutSetting("Jumps/Random", Trim(txtRandom.Text))
            settings.PutSetting("Jumps/Info", Trim(txtInfo.Text))
            settings.PutSetting("Jumps/Bold", CInt(chkJumpBold.Checked))
            settings.PutSetting("Jumps/Italic", CInt(chkJumpItalic.Checked))
            settings.PutSetting("Jumps/BotName", CInt(chkBotName.Checked))

            'Settings for jump points
            Form1.Jump_Enabled = chkJumpPoints.Checked
            ' btnOK_Click checks that this box holds a whole number before the save, so CInt does
            ' not throw here.
            Form1.Jump_MaxPoints = CInt(Trim(txtMaxJumps.Text))
            ' The Form1 fields receive the same trimmed strings that were just written to the
            ' settings, so the two stay in step after OK.
            Form1.Jump_Prefix = Trim(txtPrefix.Text)
            Form1.Jump_Create = Trim(txtCreate.Text)
            Form1.Jump_Delete = Trim(txtDelete.Text)
            Form1.Jump_List = Trim(txtList.Text)
            Form1.Jump_Random = Trim(txtRandom.Text)
            Form1.Jump_Info = Trim(txtInfo.Text)
            Form1.Jump_Bold = chkJumpBold.Checked
            Form1.Jump_Italic = chkJumpItalic.Checked
            Form1.Jump_BotName = chkBotName.Checked

            ' Jump_Regular has no control on this form. Its current Form1 value is written back
            ' unchanged.
            settings.PutSetting("Jumps/Regular", CInt(Form1.Jump_Regular))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ReadSettings()
        Dim settings As New QuickNDirtyXML.Settings
        Try
            ' If the key is absent, the default 0 leaves the box unchecked.
            chkJumpPoints.Checked = settings.GetSetting("Jumps/Enabled", 0) <> 0
            ' With the defaults, the prefix "<j" and create command "/create" give the full
            ' command "<j/create", as the tooltips describe.
            txtMaxJumps.Text = settings.GetSetting("Jumps/MaxJumps", "50")
            txtPrefix.Text = settings.GetSetting("Jumps/Prefix", "<j")
            txtCreate.Text = settings.GetSetting("Jumps/Create", "/create")
            txtDelete.Text = settings.GetSetting("Jumps/Delete", "/delete")
            txtList.Text = settings.GetSetting("Jumps/List", "/list")
            txtRandom.Text = settings.GetSetting("Jumps/Random", "/random")
            txtInfo.Text = settings.GetSetting("Jumps/Info", "/info")
            chkJumpBold.Checked = settings.GetSetting("Jumps/Bold", 0) <> 0
            chkJumpItalic.Checked = settings.GetSetting("Jumps/Italic", 0) <> 0
            chkBotName.Checked = settings.GetSetting("Jumps/BotName", 0) <> 0


            ' VB reads &HFFFF0000 as a negative Integer, so it can go straight to Color.FromArgb.
            ' Only the button is colored here; Form1.Jump_Color is not set by this method.
            btnJumpColor.BackColor = Color.FromArgb(settings.GetSetting("Jumps/Color", &HFFFF0000))

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only the color picked with btnJumpColor stays saved after Cancel, because that handler
    ''' writes it on its own.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub txtMaxJumps_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaxJumps.KeyPress
        ' Only digits and backspace get through. Enter returns early with Handled left False.
        ' Anything else, including a minus sign, is suppressed, so a negative number can't be
        ' typed.
        Dim allowedChars As String = "0123456789" & vbBack
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then Return
        If allowedChars.IndexOf(e.KeyChar) = -1 Then
            ' Invalid Character 
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Typed spaces are dropped here and in each command box below, so a command can't contain a
    ''' space. That keeps it apart from the name that follows it in chat, as the tooltips show.
    ''' </summary>
    Private Sub txtPrefix_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrefix.KeyPress
        e.Handled = (e.KeyChar = " "c)
    End Sub
    Private Sub txtCreate_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCreate.KeyPress
        e.Handled = (e.KeyChar = " "c)
    End Sub
    Private Sub txtDelete_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDelete.KeyPress
        e.Handled = (e.KeyChar = " "c)
    End Sub
    Private Sub txtList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtList.KeyPress
        e.Handled = (e.KeyChar = " "c)
    End Sub
    Private Sub txtRandom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRandom.KeyPress
        e.Handled = (e.KeyChar = " "c)
    End Sub
    Private Sub txtInfo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInfo.KeyPress
        e.Handled = (e.KeyChar = " "c)
    End Sub

    Private Sub btnJumpColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJumpColor.Click
        ' The dialog opens on Form1's stored color, not the button's color, so the two may differ
        ' after ReadSettings.
        ColorDialog1.Color = Color.FromArgb(CInt(Form1.Jump_Color))
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnJumpColor.BackColor = ColorDialog1.Color
            ' Form1 takes the picked color as an ARGB integer cast to AW.Color. This is the same
            ' number that is written to the settings below.
            Form1.Jump_Color = CType(ColorDialog1.Color.ToArgb, AW.Color)
            Dim settings As New QuickNDirtyXML.Settings
            ' The color is persisted at once, on its own Settings instance, whether the form later
            ' closes by OK or Cancel.
            settings.PutSetting("Jumps/Color", btnJumpColor.BackColor.ToArgb())
        End If
    End Sub

    Private Sub txtDelete_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDelete.MouseHover
        Static msg As New ToolTip()
        msg.AutoPopDelay = 10000
        msg.InitialDelay = 500
        msg.ReshowDelay = 100
        msg.ShowAlways = True
        msg.IsBalloon = True
        msg.ToolTipIcon = ToolTipIcon.Info
        msg.ToolTipTitle = "Delete a Jump Point"
        msg.SetToolTip(Me.txtDelete, "This command (along with the Prefix) is used to delete a Jump Point" & vbCrLf & _
                       "For example if you add ""/delete"" here and the prefix is ""<j"" the total command will be ""<j/delete""." & vbCrLf & _
                       "So to remove a Jump Point you need to say: <j/delete [and the name of the jump point] ")
    End Sub

    ''' <summary>
    ''' Unlike the other tooltips, this one gives no example. The combined examples appear on the
    ''' command boxes.
    ''' </summary>
    Private Sub txtPrefix_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrefix.MouseHover
        Static msg As New ToolTip()
        msg.AutoPopDelay = 10000
        msg.InitialDelay = 500
        msg.ReshowDelay = 100
        msg.ShowAlways = True
        msg.IsBalloon = True
        msg.ToolTipIcon = ToolTipIcon.Info
        msg.ToolTipTitle = "Prefix"
        msg.SetToolTip(Me.txtPrefix, "Prefix is used so the bot will know what commands to listen for.")
    End Sub

    Private Sub txtList_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtList.MouseHover
        Static msg As New ToolTip()
        msg.AutoPopDelay = 10000
        msg.InitialDelay = 500
        msg.ReshowDelay = 100
        msg.ShowAlways = True
        msg.IsBalloon = True
        msg.ToolTipIcon = ToolTipIcon.Info
        msg.ToolTipTitle = "List Jump Points"
        msg.SetToolTip(Me.txtList, "This command (along with the Prefix) is used to show you a list of the Jump Points you have created" & vbCrLf & _
               "For example if you add ""/list"" here and the prefix is ""<j"" the total command will be ""<j/list"".")
    End Sub

    Private Sub txtRandom_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRandom.MouseHover
        Static msg As New ToolTip()
        msg.AutoPopDelay = 10000
        msg.InitialDelay = 500
        msg.ReshowDelay = 100
        msg.ShowAlways = True
        msg.IsBalloon = True
        msg.ToolTipIcon = ToolTipIcon.Info
        msg.ToolTipTitle = "Random"
        msg.SetToolTip(Me.txtRandom, "This command (along with the Prefix) is used to teleport you to any Jump Point added to the bot" & vbCrLf & _
               "For example if you add ""/random"" here and the prefix is ""<j"" the total command will be ""<j/random"".")

    End Sub

    ''' <summary>
    ''' Like create and delete, the info command expects a jump point name after it. List and random
    ''' take none.
    ''' </summary>
    Private Sub txtInfo_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInfo.MouseHover
        Static msg As New ToolTip()
        msg.AutoPopDelay = 10000
        msg.InitialDelay = 500
        msg.ReshowDelay = 100
        msg.ShowAlways = True
        msg.IsBalloon = True
        msg.ToolTipIcon = ToolTipIcon.Info
        msg.ToolTipTitle = "Info about a Jump Point"
        msg.SetToolTip(Me.txtInfo, "This command (along with the Prefix) is used to view the info about a known Jump Point" & vbCrLf & _
               "For example if you add ""/info"" here and the prefix is ""<j"" the total command will be ""<j/info""." & vbCrLf & _
               "So to view the info about a Jump Point you need to say: <j/info [and the name of the jump point] ")

    End Sub
End Class
