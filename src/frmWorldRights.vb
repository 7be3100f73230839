' Shows a world's access rights, held in the shared greeterAW instance on Form1, as raw strings
' and can rewrite them as readable citizen names. LoadWorldRights fills the text boxes from the
' world attributes, and the Names radio button passes each rights box through Names, which looks
' up each citizen number. Editing is offered only with caretaker capability and always works on
' the raw number form. OK writes every box back, commits with WorldAttributesChange, then reloads.
' bol_error is shared between Names and the names view so that unresolved numbers are flagged on
' the radio button.
Imports AW
Public Class frmWorldRights
    Public str_Bots As String
    Public str_Build As String
    Public str_Eject As String
    Public str_ED As String
    Public str_Enter As String
    Public str_PS As String
    Public str_Speak As String
    Public str_SpecialCommands As String
    Public str_SpecialCmdList As String
    Public str_SpecialObjects As String
    Public str_Terrain As String
    Public str_V4 As String
    Public str_Voice As String
    ''' <summary>
    ''' Set by Names when a citizen number cannot be resolved; cleared only by ReloadWorldRights, so
    ''' it stays set across later switches to the names view.
    ''' </summary>
    Dim bol_error As Boolean

    Private Sub frmWorldRights_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        LoadWorldRights()
        ' The edit button stays disabled unless the instance has caretaker capability, so rights
        ' can only be rewritten through btnOk by a caretaker.
        If Form1.greeterAW.Attributes.WorldCaretakerCapability Then
            btnEditRights.Enabled = True
        Else
            btnEditRights.Enabled = False
        End If
    End Sub

    Private Sub radNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNumber.CheckedChanged
        ' The names view overwrites the text boxes, so going back to numbers has to re-read the
        ' raw strings from the attributes instead of converting the text back.
        If radNumber.Checked = True Then
            ErrorProvider1.Clear()
            LoadWorldRights()
        End If
    End Sub

    ''' <summary>
    ''' Copies all thirteen raw strings, including the special command list, which is not a rights
    ''' string, into the boxes; the boxes then hold exactly what btnOk would write back.
    ''' </summary>
    Sub LoadWorldRights()
        txtBots.Text = Form1.greeterAW.GetString(Attributes.WorldBotsRight)
        txtBuild.Text = Form1.greeterAW.GetString(Attributes.WorldBuildRight)
        txtEject.Text = Form1.greeterAW.GetString(Attributes.WorldEjectRight)
        txtED.Text = Form1.greeterAW.GetString(Attributes.WorldEminentDomainRight)
        txtEnter.Text = Form1.greeterAW.GetString(Attributes.WorldEnterRight)
        txtPS.Text = Form1.greeterAW.GetString(Attributes.WorldPublicSpeakerRight)
        txtSpeak.Text = Form1.greeterAW.GetString(Attributes.WorldSpeakRight)
        txtSpecialCommands.Text = Form1.greeterAW.GetString(Attributes.WorldSpecialCommandsRight)
        txtSpecialCmdList.Text = Form1.greeterAW.GetString(Attributes.WorldSpecialCommands)
        txtSpecialObjects.Text = Form1.greeterAW.GetString(Attributes.WorldSpecialObjectsRight)
        txtTerrain.Text = Form1.greeterAW.GetString(Attributes.WorldTerrainRight)
        txtV4.Text = Form1.greeterAW.GetString(Attributes.WorldV4ObjectsRight)
        txtVoice.Text = Form1.greeterAW.GetString(Attributes.WorldVoipRight)
    End Sub

    ''' <summary>
    ''' Turns a space-separated rights string into readable text, appending one entry per word with
    ''' ", " between entries. For example, "1~100 -5 0" gives "Citizens between 1 and 100, (Not
    ''' &lt;name of 5&gt;), (Tourists)". Each lookup is a server call, so DoEvents is called to keep
    ''' the form painting.
    ''' </summary>
    Private Function Names(ByVal text As String)
        Dim strName As String
        Dim strCitName As String
        Dim strSpeak As String()
        strSpeak = text.Split(" "c)
        Dim strCitizens As String
        For Each word As String In strSpeak
            Application.DoEvents()
            ' A range "a~b" is only reworded to "a and b"; its ends are not looked up.
            If word.Contains("~") Then
                word = word.Replace("~", " and ")
                If strCitizens <> Nothing Then
                    strCitizens = strCitizens & ", Citizens between " & word
                Else
                    strCitizens = "Citizens between " & word
                End If
            Else
                If word = "0" Then
                    If strCitizens <> Nothing Then
                        strCitizens = strCitizens & ", (Tourists)"
                    Else
                        strCitizens = "(Tourists)"
                    End If
                Else
                    ' A leading "-" marks an excluded citizen: the dash is stripped and the name
                    ' is shown as "(Not name)".
                    If word.StartsWith("-") Then
                        word = word.Remove(0, 1)
                        Try
                            ' When the server refuses the lookup as Unauthorized, the name comes
                            ' from Form1.UsersArr instead. Each entry's element 0 is compared with
                            ' the number text, and its element 1 is taken as the name.
                            If Form1.greeterAW.CitizenAttributesByNumber(CInt(word)) = Result.Unauthorized Then
                                For Each myUser As Object In Form1.UsersArr
                                    If myUser(0) = word Then
                                        strName = myUser(1)
                                        Exit For
                                    End If
                                Next
                            Else
                                strName = Form1.greeterAW.GetString(Attributes.CitizenName)
                                Application.DoEvents()
                            End If
                            If strName = "" Then
                                If strCitizens <> Nothing Then
                                    strCitizens = strCitizens & ", (#" & word & " don't exist!)"
                                    bol_error = True
                                Else
                                    strCitizens = "(#" & word & " don't exist!)"
                                    bol_error = True
                                End If
                            Else
                                If strCitizens <> Nothing Then
                                    strCitizens = strCitizens & ", (Not " & strName & ")"
                                Else
                                    strCitizens = "(Not " & strName & ")"
                                End If
                            End If
                            ' Skips the plain-number handling below, since this word has already
                            ' been added.
                            Continue For
                        Catch ex As AW.InstanceAttributeException
                            ' Error code 3 is reported in the text as a nonexistent number. Any
                            ' other error code shows a message box and falls through to the
                            ' plain-number handling with the dash already removed.
                            If ex.ErrorCode = 3 Then
                                If strCitizens <> Nothing Then
                                    strCitizens = strCitizens & ", (#" & word & " don't exist!)"
                                Else
                                    strCitizens = "(#" & word & " don't exist!)"
                                End If
                                Continue For
                            Else
                                MsgBox(ex.Message)
                            End If
                        End Try
                    End If
                    ' "*" replaces everything built so far with "(Everyone)"; words after it are
                    ' still appended.
                    If word = "*" Then
                        strCitizens = "(Everyone)"
                    Else
                        If word <> "" Then
                            Try
                                ' Same lookup as the excluded case, but the name is read from
                                ' Attributes.CitizenName rather than through GetString.
                                Dim citizenResult As Result = Form1.greeterAW.CitizenAttributesByNumber(CInt(word))
                                Application.DoEvents()
                                If citizenResult = Result.Unauthorized Then
                                    For Each myUser As Object In Form1.UsersArr
                                        If myUser(0) = word Then
                                            strCitName = myUser(1)
                                            Exit For
                                        End If
                                    Next
                                Else
                                    strCitName = Form1.greeterAW.Attributes.CitizenName
                                    Application.DoEvents()
                                End If
                                If strCitName = "" Then
                                    If strCitizens <> Nothing Then
                                        strCitizens = strCitizens & ", (#" & word & " don't exist!)"
                                        bol_error = True
                                    Else
                                        strCitizens = "(#" & word & " don't exist!)"
                                        bol_error = True
                                    End If
                                Else
                                    If strCitizens <> Nothing Then
                                        strCitizens = strCitizens & ", " & strCitName
                                    Else
                                        strCitizens = strCitName
                                    End If
                                End If
                                ' Cleared after every word so that an Unauthorized lookup with no
                                ' UsersArr match yields "" and is reported as missing, instead of
                                ' reusing the previous word's name.
                                strCitName = Nothing
                            Catch ex As AW.InstanceAttributeException
                                If ex.ErrorCode = 3 Then
                                    If strCitizens <> Nothing Then
                                        strCitizens = strCitizens & ", (#" & word & " don't exist!)"
                                    Else
                                        strCitizens = "(#" & word & " don't exist!)"
                                    End If
                                    bol_error = True
                                Else
                                    MsgBox(ex.Message)
                                End If
                            End Try
                        Else
                            strCitizens = ""
                        End If
                    End If
                End If
            End If
        Next
200:    Return strCitizens
    End Function
    Private Sub radNames_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNames.CheckedChanged
        ' Converts every rights box except txtSpecialCmdList, which holds a command list rather
        ' than citizen numbers. The label and DoEvents calls let the wait message show during the
        ' slow lookups.
        If radNames.Checked = True Then
            lblNames.Text = "Please wait while the names are fetched from the server"
            Application.DoEvents()
            txtBots.Text = Names(txtBots.Text)
            Application.DoEvents()
            txtBuild.Text = Names(txtBuild.Text)
            Application.DoEvents()
            txtEject.Text = Names(txtEject.Text)
            Application.DoEvents()
            txtED.Text = Names(txtED.Text)
            Application.DoEvents()
            txtEnter.Text = Names(txtEnter.Text)
            Application.DoEvents()
            txtPS.Text = Names(txtPS.Text)
            Application.DoEvents()
            txtSpeak.Text = Names(txtSpeak.Text)
            Application.DoEvents()
            txtSpecialCommands.Text = Names(txtSpecialCommands.Text)
            Application.DoEvents()
            txtSpecialObjects.Text = Names(txtSpecialObjects.Text)
            Application.DoEvents()
            txtTerrain.Text = Names(txtTerrain.Text)
            txtV4.Text = Names(txtV4.Text)
            Application.DoEvents()
            txtVoice.Text = Names(txtVoice.Text)
            lblNames.Text = ""
            ' Because bol_error is not reset here, the error mark can come from an earlier names
            ' conversion as well as this one.
            If bol_error = True Then
                ErrorProvider1.SetError(radNames, "One of the fields contains a error")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting radNumber.Checked raises CheckedChanged only when the value actually changes, so
    ''' LoadWorldRights is called again explicitly to cover the case where the number view was
    ''' already selected.
    ''' </summary>
    Public Sub ReloadWorldRights()
        ErrorProvider1.Clear()
        bol_error = False
        radNumber.Checked = True
        LoadWorldRights()

    End Sub

    Private Sub btnEditRights_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditRights.Click
        ' Editing must start from the raw number form, because names text such as "(Tourists)" is
        ' not a valid rights string to write back.
        If radNames.Checked Then
            radNumber.Checked = True
        End If
        ' radNames stays disabled for the whole edit so the boxes cannot be turned into names text
        ' before btnOk saves them.
        radNames.Enabled = False
        txtBots.ReadOnly = False
        txtBuild.ReadOnly = False
        txtEject.ReadOnly = False
        txtED.ReadOnly = False
        txtEnter.ReadOnly = False
        txtPS.ReadOnly = False
        txtSpeak.ReadOnly = False
        txtSpecialCommands.ReadOnly = False
        txtSpecialCmdList.ReadOnly = False
        txtSpecialObjects.ReadOnly = False
        txtTerrain.ReadOnly = False
        txtV4.ReadOnly = False
        txtVoice.ReadOnly = False
        btnEditRights.Visible = False
        btnOk.Visible = True
        btnCancel.Visible = True
    End Sub

    ''' <summary>
    ''' Only restores the read-only view state and buttons; it does not re-read the attributes, so
    ''' edited text stays in the boxes.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        radNames.Enabled = True
        txtBots.ReadOnly = True
        txtBuild.ReadOnly = True
        txtEject.ReadOnly = True
        txtED.ReadOnly = True
        txtEnter.ReadOnly = True
        txtPS.ReadOnly = True
        txtSpeak.ReadOnly = True
        txtSpecialCommands.ReadOnly = True
        txtSpecialCmdList.ReadOnly = True
        txtSpecialObjects.ReadOnly = True
        txtTerrain.ReadOnly = True
        txtV4.ReadOnly = True
        txtVoice.ReadOnly = True
        btnEditRights.Visible = True
        btnOk.Visible = False
        btnCancel.Visible = False
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' All thirteen attributes are assigned before WorldAttributesChange, so they are sent to
        ' the server together in a single change.
        Form1.greeterAW.Attributes.WorldBotsRight = txtBots.Text
        Form1.greeterAW.Attributes.WorldBuildRight = txtBuild.Text
        Form1.greeterAW.Attributes.WorldEjectRight = txtEject.Text
        Form1.greeterAW.Attributes.WorldEminentDomainRight = txtED.Text
        Form1.greeterAW.Attributes.WorldEnterRight = txtEnter.Text
        Form1.greeterAW.Attributes.WorldPublicSpeakerRight = txtPS.Text
        Form1.greeterAW.Attributes.WorldSpeakRight = txtSpeak.Text
        Form1.greeterAW.Attributes.WorldSpecialCommandsRight = txtSpecialCommands.Text
        Form1.greeterAW.Attributes.WorldSpecialCommands = txtSpecialCmdList.Text
        Form1.greeterAW.Attributes.WorldSpecialObjectsRight = txtSpecialObjects.Text
        Form1.greeterAW.Attributes.WorldTerrainRight = txtTerrain.Text
        Form1.greeterAW.Attributes.WorldV4ObjectsRight = txtV4.Text
        Form1.greeterAW.Attributes.WorldVoipRight = txtVoice.Text
        Form1.greeterAW.WorldAttributesChange()
        ' Reuses the cancel handler to lock the boxes and restore the buttons. ReloadWorldRights
        ' then shows the values as re-read after the change.
        btnCancel.PerformClick()
        ReloadWorldRights()
    End Sub
End Class
