''' <summary>
''' Edits the bot's greeting and timed-message options. On load the options are read from the
''' QuickNDirtyXML settings store into the controls. Apply and OK write the controls back to the
''' store and then copy them into Form1's Mess fields; Cancel closes without doing either. Flags are
''' stored as integers, where CInt(True) gives -1 and False gives 0, and reading treats any nonzero
''' value as checked. Colors are stored as ARGB integers.
''' </summary>
Public Class frmMessages

    ''' <summary>
    ''' Single store instance, used by both ReadSettings and SaveSettings under the "Messages/"
    ''' keys.
    ''' </summary>
    Dim settings As New QuickNDirtyXML.Settings

    Private Sub frmMessages_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH

        ReadSettings()

    End Sub

    Private Sub ReadSettings()

        chkGreet.Checked = (settings.GetSetting("Messages/Greet", 0) <> 0)
        ' The whisper default of -1 means whisper is selected when the key has never been saved.
        radGreetWhisper.Checked = settings.GetSetting("Messages/GreetWhisper", -1) <> 0
        ' Only one button of each radio pair is stored, so the other one is set here to make sure
        ' the group always has a selection.
        If radGreetWhisper.Checked = False Then
            radGreetSpeak.Checked = True
        End If
        txtGreetMess.Text = settings.GetSetting("Messages/GreetMess", "")
        txtGreetMess2.Text = settings.GetSetting("Messages/GreetMess2", "")
        radGlobReg.Checked = settings.GetSetting("Messages/GreetNormal", -1) <> 0
        If radGlobReg.Checked = False Then
            radGlobBold.Checked = True
        End If
        ' The default -16777216 is the ARGB value of opaque black (alpha 255, red, green and blue
        ' all 0), which FromArgb turns back into a Color.
        btnColor.BackColor = Color.FromArgb(CInt(settings.GetSetting("Messages/GreetColor", -16777216)))
        chkGreetBotName.Checked = settings.GetSetting("Messages/GreetBotName", 0) <> 0
        chkSendMess.Checked = (settings.GetSetting("Messages/SendMess", 0) <> 0)
        ' The interval stays text, with a default of "1", and txtMinutes_TextChanged checks it as
        ' the user types.
        txtMinutes.Text = settings.GetSetting("Messages/SendMessMin", "1")
        radSendMessWhisper.Checked = settings.GetSetting("Messages/SendMessWhisper", 0) <> 0
        txtSendMess.Text = settings.GetSetting("Messages/SendMessage", "")
        radSendMessReg.Checked = settings.GetSetting("Messages/SendMessNormal", -1) <> 0
        If radSendMessReg.Checked = False Then
            radSendMessBold.Checked = True
        End If
        btnSendMessColor.BackColor = Color.FromArgb(CInt(settings.GetSetting("Messages/SendMessColor", -16777216)))
        chkSendMessBotName.Checked = settings.GetSetting("Messages/SendMessBotName", 0) <> 0

    End Sub

    Private Sub SaveSettings()

        ' CInt on a Boolean gives -1 or 0, which matches the nonzero test used in ReadSettings.
        settings.PutSetting("Messages/Greet", CInt(chkGreet.Checked))
        settings.PutSetting("Messages/GreetWhisper", CInt(radGreetWhisper.Checked))
        settings.PutSetting("Messages/GreetMess", Trim(txtGreetMess.Text))
        settings.PutSetting("Messages/GreetMess2", Trim(txtGreetMess2.Text))
        settings.PutSetting("Messages/GreetNormal", CInt(radGlobReg.Checked))
        ' ToArgb keeps the alpha channel, so FromArgb in ReadSettings restores exactly the same
        ' color.
        settings.PutSetting("Messages/GreetColor", CInt(btnColor.BackColor.ToArgb))
        settings.PutSetting("Messages/GreetBotName", CInt(chkGreetBotName.Checked))
        settings.PutSetting("Messages/SendMess", CInt(chkSendMess.Checked))
        settings.PutSetting("Messages/SendMessMin", Trim(txtMinutes.Text))
        settings.PutSetting("Messages/SendMessWhisper", CInt(radSendMessWhisper.Checked))
        settings.PutSetting("Messages/SendMessage", Trim(txtSendMess.Text))
        settings.PutSetting("Messages/SendMessNormal", CInt(radSendMessReg.Checked))
        settings.PutSetting("Messages/SendMessColor", CInt(btnSendMessColor.BackColor.ToArgb))
        settings.PutSetting("Messages/SendMessBotName", CInt(chkSendMessBotName.Checked))

    End Sub


    ''' <summary>
    ''' Pushes the current control values into Form1's fields, so they take effect without
    ''' re-reading the store; the interval is passed on as trimmed text.
    ''' </summary>
    Private Sub LoadSettingsToForm()

        Form1.MessGreet = chkGreet.Checked
        Form1.MessGreetWhisper = radGreetWhisper.Checked
        Form1.MessGreetRegular = radGlobReg.Checked
        Form1.MessGreetBotName = chkGreetBotName.Checked
        Form1.MessGreetMessage = Trim(txtGreetMess.Text)
        Form1.MessGreetMessage2 = Trim(txtGreetMess2.Text)
        Form1.MessGreetColor = btnColor.BackColor
        Form1.MessSendMess = chkSendMess.Checked
        Form1.MessSendMessMin = Trim(txtMinutes.Text)
        Form1.MessSendMessRegular = radSendMessReg.Checked
        Form1.MessSendMessBotName = chkSendMessBotName.Checked
        Form1.MessSendMessColor = btnSendMessColor.BackColor
        Form1.MessSendMessMessage = Trim(txtSendMess.Text)

    End Sub

    ''' <summary>
    ''' Keeps the minutes box numeric. If the new text does not parse as a Double, the final
    ''' character is dropped and the caret moves to the end; for example, "12a" becomes "12".
    ''' Assigning Text raises this event again, so the shortened text is checked too. On empty text,
    ''' Substring gets a length of -1 and throws, the empty Catch swallows it, and so an empty box
    ''' is left as it is.
    ''' </summary>
    Private Sub txtMinutes_TextChanged(sender As Object, e As EventArgs) Handles txtMinutes.TextChanged
        Try
            Dim X As Double = 0
            Dim z As String = txtMinutes.Text.Substring(0, txtMinutes.Text.Length - 1)
            If Double.TryParse(txtMinutes.Text, X) = False Then
                txtMinutes.Text = z ' Move back 1
                txtMinutes.SelectionStart = Len(txtMinutes.Text)
            End If
        Catch
        End Try
    End Sub
    Private Sub txtGreetMess_MouseHover(sender As Object, e As EventArgs) Handles txtGreetMess.MouseHover
        ' Static makes one ToolTip per handler that lives across hovers; each hover only sets its
        ' options and text again.
        Static TIP As New ToolTip
        With TIP
            .AutoPopDelay = 5000
            .InitialDelay = 1000
            .ReshowDelay = 100
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Greet Message"
            .SetToolTip(txtGreetMess, "Message that is said or whispered to a user that enters near the bot" & vbNewLine & _
                        "(Or enters the world if the bot is in Global mode)" & vbNewLine & _
                        "Leave empty to disable" & vbNewLine & vbNewLine & _
            "To include the name of the user just insert this somewhere in the message: [name]" & vbNewLine & _
            "e.g. Hello [name]! Welcome")
        End With
    End Sub
    Private Sub txtGreetMess2_MouseHover(sender As Object, e As EventArgs) Handles txtGreetMess2.MouseHover
        Static TIP As New ToolTip
        With TIP
            .AutoPopDelay = 5000
            .InitialDelay = 1000
            .ReshowDelay = 100
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Greet Message"
            .SetToolTip(txtGreetMess2, "Message that is said or whispered to a user that enters near the bot" & vbNewLine & _
                        "(Or enters the world if the bot is in Global mode)" & vbNewLine & _
                        "Leave empty to disable" & vbNewLine & vbNewLine & _
            "To include the name of the user just insert this somewhere in the message: [name]" & vbNewLine & _
            "e.g. Hello [name]! Welcome")
        End With
    End Sub
    Private Sub btnColor_MouseHover(sender As Object, e As EventArgs) Handles btnColor.MouseHover
        Static TIP As New ToolTip
        With TIP
            .AutoPopDelay = 5000
            .InitialDelay = 1000
            .ReshowDelay = 100
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Color"
            .SetToolTip(btnColor, "The color of the text the bot will have if it's on global")
        End With
    End Sub
    Private Sub btnSendMessColor_MouseHover(sender As Object, e As EventArgs) Handles btnSendMessColor.MouseHover
        Static TIP As New ToolTip
        With TIP
            .AutoPopDelay = 5000
            .InitialDelay = 1000
            .ReshowDelay = 100
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Color"
            .SetToolTip(btnSendMessColor, "The color of the text the bot will have if it's on global")
        End With
    End Sub
    Private Sub txtSendMess_MouseHover(sender As Object, e As EventArgs) Handles txtSendMess.MouseHover
        Static TIP As New ToolTip
        With TIP
            .AutoPopDelay = 5000
            .InitialDelay = 1000
            .ReshowDelay = 100
            .ShowAlways = True
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Message"
            .SetToolTip(txtSendMess, "Message that shows at a specified time to all users near the bot" & vbNewLine & _
                        vbNewLine & "(Do NOT include the name of the user here)")
        End With
    End Sub
    ''' <summary>
    ''' Hex gives uppercase digits without a leading zero, so each channel is padded to two
    ''' characters. For example, R=10, G=255, B=0 gives "0A", "FF" and "00", which is "#0AFF00".
    ''' </summary>
    Public Function RGB2HTMLColor(ByVal R As Byte, ByVal G As Byte, ByVal B As Byte) As String
        On Error GoTo L0
        Dim cR, cG, cb
        cR = Hex(R)
        cG = Hex(G)
        cb = Hex(B)

        If Len(cR) < 2 Then cR = "0" & cR
        If Len(cG) < 2 Then cG = "0" & cG
        If Len(cb) < 2 Then cb = "0" & cb

        RGB2HTMLColor = "#" & cR & cG & cb
L0:
    End Function
    Public Function HEXCOL2RGB(ByVal HexColor As String) As String

        'Convert Internet color in hex format to RGB format

        HexColor = Replace(HexColor, "#", "")

        ' In VB.NET all four of these names are String, so the Val results are stored as text and
        ' turned back into numbers when RGB is called.
        Dim r, G, b, Col As String

        ' Each pair of hex digits is read with Val and the "&H" prefix, and the pairs are taken in
        ' red, green, blue order.
        r = Val("&H" & Mid(HexColor, 1, 2))
        G = Val("&H" & Mid(HexColor, 3, 2))
        b = Val("&H" & Mid(HexColor, 5, 2))

        ' RGB puts red in the low byte, so the value is r + G*256 + b*65536. For "#0AFF00" that is
        ' 10 + 255*256 = 65290, returned as the string "65290".
        Col = RGB(r, G, b)
        HEXCOL2RGB = Col

    End Function

    Private Sub btnColor_Click(sender As Object, e As EventArgs) Handles btnColor.Click

        ' Borrows the color dialog from frmAttributes and starts it from the color last applied to
        ' Form1, not from the button's current color. The button changes only on OK, and nothing
        ' is stored until Apply or OK.
        frmAttributes.ColorDialog1.Color = Form1.MessGreetColor
        If (frmAttributes.ColorDialog1.ShowDialog() = DialogResult.OK) Then
            btnColor.BackColor = frmAttributes.ColorDialog1.Color
        End If

    End Sub

    Private Sub btnSendMessColor_Click(sender As Object, e As EventArgs) Handles btnSendMessColor.Click

        ' Works the same way as btnColor_Click, but for the timed-message color.
        frmAttributes.ColorDialog1.Color = Form1.MessSendMessColor
        If (frmAttributes.ColorDialog1.ShowDialog() = DialogResult.OK) Then
            btnSendMessColor.BackColor = frmAttributes.ColorDialog1.Color
        End If

    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Saves first and then pushes to Form1, so the store and Form1 end up with the same values
        ' before the form closes.
        SaveSettings()
        LoadSettingsToForm()
        Close()
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        ' Does the same as OK but keeps the form open for further edits.
        SaveSettings()
        LoadSettingsToForm()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Any unsaved control changes are dropped; the store and Form1 keep their last applied
        ' values.
        Close()
    End Sub
End Class
