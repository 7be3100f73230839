' Lets the user choose which chat channels the greeter bot listens to in the current world:
' universe, global and five world channels. Choices are saved per world through the XML settings
' helper. On load, saved checkbox states are read first, then CheckChannels copies channel names
' and colors from the world attributes into Form1's shared fields, rebuilds Form1's talk-channel
' list and disables channels the world or the bot cannot use. OK saves the states, calls
' ConnectChannels to build the listen mask and set Form1's connection flags, then closes the form.
' The frm_loaded and bol_changed fields decide whether a "listening to" notice is written to
' Form1's chat box.
Imports AW

Public Class frmGlobalChat

    ''' <summary>
    ''' Refreshed from the world name on every read and save, so each world gets its own keys; for a
    ''' world named Alpha, channel 1 is stored under "Chat_Alpha/Chan1".
    ''' </summary>
    Dim CurrWorld As String
    ''' <summary>
    ''' Set only by the global and channel 1 to 5 checkbox handlers below, since the universe
    ''' checkbox has no handler here. ConnectChannels writes its notice only while this is True, and
    ''' SaveSettings clears it after connecting.
    ''' </summary>
    Public bol_changed As Boolean
    ''' <summary>
    ''' Becomes True only at the end of Load, so checkbox changes made by ReadSettings and
    ''' CheckChannels during load are not counted as user changes.
    ''' </summary>
    Dim frm_loaded As Boolean

    Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        SaveSettings()
    End Sub

    ''' <summary>
    ''' CInt on a Boolean stores True as -1 and False as 0; ReadSettings turns any nonzero value
    ''' back into True. The settings are written before connecting, and bol_changed is cleared only
    ''' after ConnectChannels has used it.
    ''' </summary>
    Sub SaveSettings()
        Dim xmlSet As New QuickNDirtyXML.Settings
        CurrWorld = Form1.greeterAW.Attributes.WorldName

        xmlSet.PutSetting("Chat_" & CurrWorld & "/Uni", CInt(chkUni.Checked))
        xmlSet.PutSetting("Chat_" & CurrWorld & "/Global", CInt(chkGlobal.Checked))
        xmlSet.PutSetting("Chat_" & CurrWorld & "/Chan1", CInt(chkChannel1.Checked))
        xmlSet.PutSetting("Chat_" & CurrWorld & "/Chan2", CInt(chkChannel2.Checked))
        xmlSet.PutSetting("Chat_" & CurrWorld & "/Chan3", CInt(chkChannel3.Checked))
        xmlSet.PutSetting("Chat_" & CurrWorld & "/Chan4", CInt(chkChannel4.Checked))
        xmlSet.PutSetting("Chat_" & CurrWorld & "/Chan5", CInt(chkChannel5.Checked))
        ConnectChannels()
        bol_changed = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' The default of 0 leaves a box unchecked when this world has no saved value. The Object
    ''' returned by GetSetting is converted implicitly to Boolean.
    ''' </summary>
    Sub ReadSettings()

        Dim xmlSet As New QuickNDirtyXML.Settings
        CurrWorld = Form1.greeterAW.Attributes.WorldName

        chkUni.Checked = xmlSet.GetSetting("Chat_" & CurrWorld & "/Uni", 0)
        chkGlobal.Checked = xmlSet.GetSetting("Chat_" & CurrWorld & "/Global", 0)
        chkChannel1.Checked = xmlSet.GetSetting("Chat_" & CurrWorld & "/Chan1", 0)
        chkChannel2.Checked = xmlSet.GetSetting("Chat_" & CurrWorld & "/Chan2", 0)
        chkChannel3.Checked = xmlSet.GetSetting("Chat_" & CurrWorld & "/Chan3", 0)
        chkChannel4.Checked = xmlSet.GetSetting("Chat_" & CurrWorld & "/Chan4", 0)
        chkChannel5.Checked = xmlSet.GetSetting("Chat_" & CurrWorld & "/Chan5", 0)

    End Sub

    ''' <summary>
    ''' ReadSettings must run before CheckChannels so saved choices for channels that are missing or
    ''' not allowed get unchecked again; frm_loaded is set last so none of this counts as a change.
    ''' </summary>
    Private Sub frmGlobalChat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        ReadSettings()
        CheckChannels()
        frm_loaded = True
    End Sub


    ''' <summary>
    ''' Also changes Form1 directly: its channel name and color fields and its talk-channel list.
    ''' </summary>
    Sub CheckChannels()

        'read channel names and colors from world, store them in main screen variables
        Form1.ChanName1 = Form1.greeterAW.Attributes.WorldChatChannel1Name
        Form1.ChanName2 = Form1.greeterAW.Attributes.WorldChatChannel2Name
        Form1.ChanName3 = Form1.greeterAW.Attributes.WorldChatChannel3Name
        Form1.ChanName4 = Form1.greeterAW.Attributes.WorldChatChannel4Name
        Form1.ChanName5 = Form1.greeterAW.Attributes.WorldChatChannel5Name
        Form1.ChanColor1 = Form1.greeterAW.Attributes.WorldChatChannel1Color
        Form1.ChanColor2 = Form1.greeterAW.Attributes.WorldChatChannel2Color
        Form1.ChanColor3 = Form1.greeterAW.Attributes.WorldChatChannel3Color
        Form1.ChanColor4 = Form1.greeterAW.Attributes.WorldChatChannel4Color
        Form1.ChanColor5 = Form1.greeterAW.Attributes.WorldChatChannel5Color

        'clean & repopulate Talk Channel Box in main screen (refer to caretaker attribute)
        Form1.cboTalkChannel.Items.Clear()
        Form1.cboTalkChannel.Items.Add("Local Chat")
        Dim cara As Boolean
        ' Either the caretaker or the eject capability is enough to enable global chat and the
        ' named channels; without both, they stay disabled and unchecked.
        If Form1.greeterAW.Attributes.WorldCaretakerCapability Or _
           Form1.greeterAW.Attributes.WorldEjectCapability Then
            cara = True
        End If

        '--GLOBAL CHANNEL--
        If cara = True Then
            chkGlobal.Enabled = True
            Form1.cboTalkChannel.Items.Add("Global Chat")
        Else
            chkGlobal.Checked = False
            chkGlobal.Enabled = False
            Form1.cboTalkChannel.Items.Remove("Global Chat")
        End If

        '--CHANNEL 1--
        If Form1.ChanName1 <> Nothing Then
            If cara = True Then
                chkChannel1.Enabled = True
                Form1.cboTalkChannel.Items.Add(Form1.ChanName1)
            Else
                chkChannel1.Checked = False
                chkChannel1.Enabled = False
                Form1.cboTalkChannel.Items.Remove(Form1.ChanName1)
            End If
            ' Name and color are shown even when the channel is disabled for lack of capability.
            chkChannel1.ForeColor = Form1.ChanColor1
            chkChannel1.Text = Form1.ChanName1
        Else
            chkChannel1.Checked = False
            chkChannel1.Enabled = False
            ' An unused channel keeps no label, so its checkbox shows blank.
            chkChannel1.Text = Nothing
            Form1.cboTalkChannel.Items.Remove(Form1.ChanName1)
        End If

        If Form1.ChanName2 <> Nothing Then
            If cara = True Then
                chkChannel2.Enabled = True
                Form1.cboTalkChannel.Items.Add(Form1.ChanName2)
            Else
                chkChannel2.Checked = False
                chkChannel2.Enabled = False
                Form1.cboTalkChannel.Items.Remove(Form1.ChanName2)
            End If
            chkChannel2.ForeColor = Form1.ChanColor2
            chkChannel2.Text = Form1.ChanName2
        Else
            chkChannel2.Checked = False
            chkChannel2.Enabled = False
            chkChannel2.Text = Nothing
            Form1.cboTalkChannel.Items.Remove(Form1.ChanName2)
        End If

        If Form1.ChanName3 <> Nothing Then
            If cara = True Then
                chkChannel3.Enabled = True

                Form1.cboTalkChannel.Items.Add(Form1.ChanName3)
            Else
                chkChannel3.Checked = False
                chkChannel3.Enabled = False
                Form1.cboTalkChannel.Items.Remove(Form1.ChanName3)
            End If
            chkChannel3.ForeColor = Form1.ChanColor3
            chkChannel3.Text = Form1.ChanName3
        Else
            chkChannel3.Checked = False
            chkChannel3.Enabled = False
            chkChannel3.Text = Nothing
            Form1.cboTalkChannel.Items.Remove(Form1.ChanName3)
        End If

        If Form1.ChanName4 <> Nothing Then
            If cara = True Then
                chkChannel4.Enabled = True
                Form1.cboTalkChannel.Items.Add(Form1.ChanName4)
            Else
                chkChannel4.Checked = False
                chkChannel4.Enabled = False
                Form1.cboTalkChannel.Items.Remove(Form1.ChanName4)
            End If
            chkChannel4.ForeColor = Form1.ChanColor4
            chkChannel4.Text = Form1.ChanName4
        Else
            chkChannel4.Checked = False
            chkChannel4.Enabled = False
            chkChannel4.Text = Nothing
            Form1.cboTalkChannel.Items.Remove(Form1.ChanName4)
        End If

        If Form1.ChanName5 <> Nothing Then
            If cara = True Then
                chkChannel5.Enabled = True
                Form1.cboTalkChannel.Items.Add(Form1.ChanName5)
            Else
                chkChannel5.Checked = False
                chkChannel5.Enabled = False
                Form1.cboTalkChannel.Items.Remove(Form1.ChanName5)
            End If
            chkChannel5.ForeColor = Form1.ChanColor5
            chkChannel5.Text = Form1.ChanName5
        Else
            chkChannel5.Checked = False
            chkChannel5.Enabled = False
            chkChannel5.Text = Nothing
            Form1.cboTalkChannel.Items.Remove(Form1.ChanName5)
        End If

        ' The list was just rebuilt, so the selection is reset to the entry that always exists.
        Form1.cboTalkChannel.SelectedItem = "Local Chat"

    End Sub

    ''' <summary>
    ''' Builds the listen mask and a list of the channels to show in the notice, and sets Form1's
    ''' ChanConn flags. Each checked box adds its enum value once to a mask that starts at zero.
    ''' With Universe and Channel2 checked, the mask is Universe + Channel2 and arr_Chan has two
    ''' entries.
    ''' </summary>
    Sub ConnectChannels()
        ' Each entry is a two-element Object array, {display name, color}, kept in the order the
        ' boxes are tested.
        Dim arr_Chan As New ArrayList
        Dim font_bold As New Font(Form1.txtAW.Font, FontStyle.Bold)

        Dim channels As ChatChannels = Nothing

        ' Any exception in this block, for example from Listen, ends the method without a message;
        ' flags already set on Form1 keep their new values.
        Try

            If chkUni.Checked = True Then
                channels += ChatChannels.Universe
                arr_Chan.Add(New Object() {"Universe", Color.DarkCyan})
                Form1.ChanConnUni = True
            Else
                Form1.ChanConnUni = False
            End If

            If chkGlobal.Checked = True Then
                channels += ChatChannels.Global
                arr_Chan.Add(New Object() {"Global Chat", Color.Sienna})
                Form1.ChanConnGlob = True
            Else
                Form1.ChanConnGlob = False
            End If
            If chkChannel1.Checked = True Then
                channels += ChatChannels.Channel1
                arr_Chan.Add(New Object() {Form1.ChanName1, Form1.ChanColor1})
                Form1.ChanConn1 = True
            Else
                Form1.ChanConn1 = False
            End If
            If chkChannel2.Checked = True Then
                channels += ChatChannels.Channel2
                arr_Chan.Add(New Object() {Form1.ChanName2, Form1.ChanColor2})
                Form1.ChanConn2 = True
            Else
                Form1.ChanConn2 = False
            End If
            If chkChannel3.Checked = True Then
                channels += ChatChannels.Channel3
                arr_Chan.Add(New Object() {Form1.ChanName3, Form1.ChanColor3})
                Form1.ChanConn3 = True
            Else
                Form1.ChanConn3 = False
            End If
            If chkChannel4.Checked = True Then
                channels += ChatChannels.Channel4
                arr_Chan.Add(New Object() {Form1.ChanName4, Form1.ChanColor4})
                Form1.ChanConn4 = True
            Else
                Form1.ChanConn4 = False
            End If
            If chkChannel5.Checked = True Then
                channels += ChatChannels.Channel5
                arr_Chan.Add(New Object() {Form1.ChanName5, Form1.ChanColor5})
                Form1.ChanConn5 = True
            Else
                Form1.ChanConn5 = False
            End If

            Form1.cboTalkChannel.SelectedItem = "Local Chat"

            '========CONNECT========
            Form1.greeterAW.Listen(channels)

            ' The notice is written only when a channel box changed after load and at least one
            ' channel is being listened to.
            If Me.Created = False Then
                If bol_changed = True Then
                    If Not arr_Chan.Count = 0 Then
                        ' Moving the caret to the end of the text makes each SelectedText
                        ' assignment append; the bold red prefix starts on a new line with a
                        ' hanging indent of 120.
                        Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                        Form1.txtAW.SelectionHangingIndent = 120
                        Form1.txtAW.SelectionFont = font_bold
                        Form1.txtAW.SelectionColor = Color.Red
                        Form1.txtAW.SelectedText = vbCrLf & "You are listening to the channel(s): "

                        ' count holds the position of the current entry, so a comma goes between
                        ' entries but not after the last. For three entries A, B and C: 1≠3 adds a
                        ' comma, 2≠3 adds a comma, 3=3 adds none, which gives "A, B, C".
                        Dim count As Integer = 1
                        For Each item As Object In arr_Chan
                            ' Late-bound indexing into the Object array: index 1 is the color,
                            ' index 0 is the name.
                            Form1.txtAW.SelectionColor = item(1)
                            Form1.txtAW.SelectedText = item(0)
                            If count <> arr_Chan.Count Then
                                Form1.txtAW.SelectionColor = Color.Red
                                Form1.txtAW.SelectedText = ", "
                                count = count + 1
                            End If
                        Next
                        Form1.txtAW.SelectionColor = Color.Red
                        Form1.txtAW.SelectedText = vbCrLf & vbCrLf
                    End If
                End If
            Else
                ' Writes the same notice as the branch above, with the same conditions.
                If bol_changed = True Then
                    If Not arr_Chan.Count = 0 Then
                        Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                        Form1.txtAW.SelectionHangingIndent = 120
                        Form1.txtAW.SelectionFont = font_bold
                        Form1.txtAW.SelectionColor = Color.Red
                        Form1.txtAW.SelectedText = vbCrLf & "You are listening to the channel(s): "

                        Dim count As Integer = 1
                        For Each item As Object In arr_Chan
                            Form1.txtAW.SelectionColor = item(1)
                            Form1.txtAW.SelectedText = item(0)
                            If count <> arr_Chan.Count Then
                                Form1.txtAW.SelectionColor = Color.Red
                                Form1.txtAW.SelectedText = ", "
                                count = count + 1
                            End If
                        Next
                        Form1.txtAW.SelectionColor = Color.Red
                        Form1.txtAW.SelectedText = vbCrLf & vbCrLf
                    End If
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The same one-line guard is repeated for each channel box: only changes made after load mark
    ''' the form as changed.
    ''' </summary>
    Private Sub chkGlobal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGlobal.CheckedChanged
        If frm_loaded = True Then bol_changed = True
    End Sub

    Private Sub chkChannel1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChannel1.CheckedChanged
        If frm_loaded = True Then bol_changed = True
    End Sub

    Private Sub chkChannel2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChannel2.CheckedChanged
        If frm_loaded = True Then bol_changed = True
    End Sub

    Private Sub chkChannel3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChannel3.CheckedChanged
        If frm_loaded = True Then bol_changed = True
    End Sub

    Private Sub chkChannel4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChannel4.CheckedChanged
        If frm_loaded = True Then bol_changed = True
    End Sub

    Private Sub chkChannel5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChannel5.CheckedChanged
        If frm_loaded = True Then bol_changed = True
    End Sub


End Class
