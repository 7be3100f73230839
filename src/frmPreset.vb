''' <summary>
''' Lets the user add, rename, update or delete a named login preset, stored as one pipe-separated
''' line per preset in Preset.txt beside the executable. Each line holds nine fields: the item
''' selected in LoginForm1.cboUNI, the description, txtCitNR, the encrypted password, bot name,
''' world, coordinates, and the global and invisible flags. A description is unique only within one
''' cboUNI value, so every lookup matches the first two fields together. Each save or delete reads
''' the whole file into a list of split arrays, changes the list, then rewrites or appends to the
''' file. It then calls LoginForm1.LoadPresets, reselects a preset and closes the form.
''' </summary>
Public Class frmPreset
    ''' <summary>
    ''' When set to True before Load, the form works on an existing preset: the save button updates
    ''' instead of adding, and the delete button is shown.
    ''' </summary>
    Public EditPreset As Boolean
    ''' <summary>
    ''' Holds the description the preset had when the form loaded; on save it is compared with the
    ''' text box to tell a rename from an in-place update.
    ''' </summary>
    Private strOrgDescription

    ''' <summary>
    ''' Invisible depends on global. It can only be set while global is checked, and clearing global
    ''' also clears invisible, so a non-global preset is never saved as invisible.
    ''' </summary>
    Private Sub chkGlobal_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkGlobal.CheckedChanged
        If chkGlobal.Checked = True Then
            chkInvisible.Enabled = True
        Else
            chkInvisible.Enabled = False
            chkInvisible.Checked = False
        End If
    End Sub

    Private Sub btnSavePreset_Click(sender As System.Object, e As System.EventArgs) Handles btnSavePreset.Click
        ' Comparing a String to Nothing in VB is also True for "", so empty boxes are caught. A
        ' box holding only spaces passes this check and is later stored trimmed to empty.
        If txtDescription.Text = Nothing Or txtCitNR.Text = Nothing Or txtPW.Text = Nothing Or txtBotName.Text = Nothing Or txtWorld.Text = Nothing Or txtCoords.Text = Nothing Then
            MsgBox("Please add all required feilds!", MsgBoxStyle.Critical, "Missing fields!")
        Else
            Dim thisPwd As String
            ' Creating an empty file first lets the readers below open it without a missing-file
            ' exception.
            If Not System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Preset.txt") Then
                System.IO.File.CreateText(System.Windows.Forms.Application.StartupPath & "\Preset.txt").Close()
            End If
            If EditPreset = True Then
                ' Every line is loaded as a string array split on "|". Each rewrite below uses
                ' elements 0 through 8, so every stored line must split into at least nine fields,
                ' and any field past the ninth is dropped when the file is rewritten.
                Dim sr As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath & "\Preset.txt", True)

                Dim buffer As String = ""
                Dim usernamelist As New ArrayList
                Do
                    buffer = sr.ReadLine()

                    If buffer IsNot Nothing Then
                        usernamelist.Add(buffer.Split("|"))
                    End If
                Loop Until buffer Is Nothing
                sr.Close()
                ' When the description has changed, the rename is done as delete-old plus
                ' append-new. A name already used under the same cboUNI value is refused first.
                If strOrgDescription <> txtDescription.Text Then
                    Dim uni As String
                    uni = LoginForm1.cboUNI.SelectedItem
                    Dim foundrecord As Boolean
                    For Each i In usernamelist
                        If uni = i(0) And i(1) = txtDescription.Text Then
                            MsgBox("The description already exists! Please choose another description", MsgBoxStyle.Critical, "Exist")
                            txtDescription.Text = Nothing
                            txtDescription.Focus()
                            Exit Sub
                        End If
                    Next
                    For Each i In usernamelist
                        If uni = i(0) And i(1) = strOrgDescription Then
                            ' Removing from the ArrayList inside For Each works only because Exit
                            ' For follows at once; continuing the enumeration after the change
                            ' would throw.
                            usernamelist.Remove(i)
                            foundrecord = True
                            Exit For
                        End If
                    Next
                    ' The file is rewritten without the old line only when that line was found.
                    ' The new line is appended either way, so an unmatched original still yields
                    ' one added preset.
                    If foundrecord = True Then
                        Dim sw As New System.IO.StreamWriter(System.Windows.Forms.Application.StartupPath & "\Preset.txt", False)
                        For Each i In usernamelist
                            sw.WriteLine(i(0) & "|" & i(1) & "|" & i(2) & "|" & i(3) & "|" & i(4) & "|" & i(5) & "|" & i(6) & "|" & i(7) & "|" & i(8))
                        Next
                        sw.Close()
                    End If
                    thisPwd = RijndaelCrypt.Encrypt(Trim(txtPW.Text), Form1.passPhrase, Form1.saltValue, Form1.hashAlgorithm, Form1.passwordIterations, Form1.initVector, Form1.keySize)
                    ' Append mode puts the renamed preset at the end of the file, after the
                    ' rewrite above has dropped its old line.
                    Dim writer As New IO.StreamWriter(System.Windows.Forms.Application.StartupPath & "\Preset.txt", True)
                    writer.WriteLine(uni & "|" & Trim(txtDescription.Text) & "|" & Trim(txtCitNR.Text) & "|" & thisPwd & "|" & Trim(txtBotName.Text) & "|" & Trim(txtWorld.Text) & "|" & Trim(txtCoords.Text) & "|" & chkGlobal.Checked & "|" & chkInvisible.Checked)
                    writer.Close()
                    LoginForm1.LoadPresets()
                    LoginForm1.cboPreset.SelectedItem = txtDescription.Text
                    Me.Close()
                Else
                    ' When the description is unchanged, fields 2 to 8 of the matching record are
                    ' overwritten in place and the password is re-encrypted. The whole file is
                    ' then rewritten, so the preset keeps its position.
                    Dim uni As String
                    uni = LoginForm1.cboUNI.SelectedItem
                    For Each i In usernamelist
                        If uni = i(0) And i(1) = txtDescription.Text Then
                            thisPwd = RijndaelCrypt.Encrypt(Trim(txtPW.Text), Form1.passPhrase, Form1.saltValue, Form1.hashAlgorithm, Form1.passwordIterations, Form1.initVector, Form1.keySize)
                            i(2) = txtCitNR.Text
                            i(3) = thisPwd
                            i(4) = txtBotName.Text
                            i(5) = txtWorld.Text
                            i(6) = txtCoords.Text
                            ' Booleans are stored through string conversion, which writes "True"
                            ' or "False" to the file.
                            i(7) = chkGlobal.Checked
                            i(8) = chkInvisible.Checked
                            Exit For
                        End If
                    Next
                    ' The file is rewritten even when no record matched; in that case its content
                    ' comes out unchanged.
                    Dim sw As New System.IO.StreamWriter(System.Windows.Forms.Application.StartupPath & "\Preset.txt", False)
                    For Each k In usernamelist
                        sw.WriteLine(k(0) & "|" & k(1) & "|" & k(2) & "|" & k(3) & "|" & k(4) & "|" & k(5) & "|" & k(6) & "|" & k(7) & "|" & k(8))
                    Next
                    sw.Close()
                    LoginForm1.LoadPresets()
                    LoginForm1.cboPreset.SelectedItem = txtDescription.Text
                    Me.Close()
                End If

            Else
                ' For a new preset, a description already used under the current cboUNI value is
                ' refused; otherwise one line is appended.
                Dim currentuni As String
                currentuni = LoginForm1.cboUNI.SelectedItem
                Dim sr2 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath & "\Preset.txt", True)
                Dim loadata As String = ""
                Dim namelist As New ArrayList
                Dim foundrecord As Boolean

                Do
                    loadata = sr2.ReadLine()

                    If loadata IsNot Nothing Then
                        namelist.Add(loadata.Split("|"))
                    End If
                Loop Until loadata Is Nothing
                sr2.Close()
                For Each i In namelist
                    ' Example: the file holds only "A|Home|...". Adding " Home " under A trims to
                    ' "Home" and is refused, while adding "Home" under B is accepted.
                    If currentuni = i(0) And i(1) = Trim(txtDescription.Text) Then
                        foundrecord = True
                    End If
                Next
                If foundrecord = True Then
                    MsgBox("The description already exists! Please choose another description", MsgBoxStyle.Critical, "Exist")
                    txtDescription.Text = Nothing
                    txtDescription.Focus()
                Else
                    ' The password is trimmed, then encrypted with the parameters held on Form1,
                    ' and the result is stored as field 3.
                    thisPwd = RijndaelCrypt.Encrypt(Trim(txtPW.Text), Form1.passPhrase, Form1.saltValue, Form1.hashAlgorithm, Form1.passwordIterations, Form1.initVector, Form1.keySize)
                    Dim writer As New IO.StreamWriter(System.Windows.Forms.Application.StartupPath & "\Preset.txt", True)
                    writer.WriteLine(currentuni & "|" & Trim(txtDescription.Text) & "|" & Trim(txtCitNR.Text) & "|" & thisPwd & "|" & Trim(txtBotName.Text) & "|" & Trim(txtWorld.Text) & "|" & Trim(txtCoords.Text) & "|" & chkGlobal.Checked & "|" & chkInvisible.Checked)
                    writer.Close()
                    LoginForm1.LoadPresets()
                    LoginForm1.cboPreset.SelectedItem = txtDescription.Text
                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the preset whose cboUNI value and description match the form, after a Yes/No prompt.
    ''' Answering No leaves the file untouched. When no line matches, nothing is written and the
    ''' form stays open.
    ''' </summary>
    Private Sub btnDeletePreset_Click(sender As System.Object, e As System.EventArgs) Handles btnDeletePreset.Click
        Dim sr As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath & "\Preset.txt", True)

        Dim buffer As String = ""
        Dim presetList As New ArrayList
        Do
            buffer = sr.ReadLine()

            If buffer IsNot Nothing Then
                presetList.Add(buffer.Split("|"))
            End If
        Loop Until buffer Is Nothing
        sr.Close()
        Dim uni As String = LoginForm1.cboUNI.SelectedItem
        Dim foundrecord As Boolean
        For Each i In presetList
            If uni = i(0) And i(1) = txtDescription.Text Then
                Select Case MsgBox("Are you sure you want to delete this preset?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete?")
                    Case MsgBoxResult.Yes
                        presetList.Remove(i)
                        foundrecord = True
                        Exit For
                    Case Else
                        Exit Sub
                End Select
            End If
        Next
        If foundrecord = True Then
            Dim sw As New System.IO.StreamWriter(System.Windows.Forms.Application.StartupPath & "\Preset.txt", False)
            For Each i In presetList
                sw.WriteLine(i(0) & "|" & i(1) & "|" & i(2) & "|" & i(3) & "|" & i(4) & "|" & i(5) & "|" & i(6) & "|" & i(7) & "|" & i(8))
            Next
            sw.Close()
            LoginForm1.LoadPresets()
            ' The deleted description is no longer in the reloaded list, so the first entry is
            ' selected instead.
            LoginForm1.cboPreset.SelectedIndex = 0
            Me.Close()
        End If
    End Sub

    Private Sub txtDescription_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescription.KeyPress
        ' "|" is the field separator in Preset.txt, so typing it is blocked. IndexOf returns 0
        ' only when the key is "|", and -1 otherwise.
        If ("|").IndexOf(e.KeyChar) = 0 Then
            ' Mark as handled. 
            e.Handled = True
        End If
    End Sub

    Private Sub txtCitNR_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCitNR.KeyPress
        ' Only digits and Backspace reach this box; any other key, including "|", is swallowed.
        If ("0123456789" & Chr(Keys.Back)).IndexOf(e.KeyChar) = -1 Then
            ' Setting this property will prevent the key from being processed further
            e.Handled = True
        End If
    End Sub

    Private Sub txtBotName_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBotName.KeyPress
        ' This is the same separator guard as on the description box.
        If ("|").IndexOf(e.KeyChar) = 0 Then
            ' Mark as handled. 
            e.Handled = True
        End If
    End Sub

    Private Sub txtWorld_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtWorld.KeyPress
        ' This is the same separator guard as on the description box.
        If ("|").IndexOf(e.KeyChar) = 0 Then
            ' Mark as handled. 
            e.Handled = True
        End If
    End Sub

    Private Sub txtCoords_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCoords.KeyPress
        ' This is the same separator guard as on the description box.
        If ("|").IndexOf(e.KeyChar) = 0 Then
            ' Mark as handled. 
            e.Handled = True
        End If
    End Sub

    Private Sub frmPreset_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        ' strOrgDescription is captured here, so the caller must fill txtDescription before the
        ' form is shown, or every save will be treated as a rename.
        If EditPreset = True Then
            strOrgDescription = txtDescription.Text
            btnSavePreset.Text = "Update preset"
            btnDeletePreset.Visible = True
        End If
    End Sub

End Class
