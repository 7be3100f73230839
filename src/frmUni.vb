''' <summary>
''' Adds, edits, renames or deletes a named host and port entry in UNI.txt next to the executable,
''' stored one entry per line as name|host|port. The caller sets bol_UniChange and fills txtUNIName
''' before the form loads, and Load then records the original name and relabels both buttons for
''' edit mode. Each save or delete reads the whole file into string arrays, changes them, and then
''' rewrites or appends to the file. It then calls LoginForm1.CheckUNI, sets the selection in
''' LoginForm1.cboUNI and closes. In add mode Button2 only closes the form.
''' </summary>
Public Class frmUni

    ''' <summary>
    ''' Must be set before the form is shown, because Load reads it only once to choose between add
    ''' mode and edit mode.
    ''' </summary>
    Public bol_UniChange As Boolean
    ''' <summary>
    ''' The name the entry had when the form opened, used as the key for its line even after the
    ''' user edits txtUNIName.
    ''' </summary>
    Private str_OrgUNIName As String

    Private Sub Uni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        If bol_UniChange = True Then
            Button1.Text = "Update UNI"
            Button2.Text = "Delete UNI"
            ' Captured here, so the caller must fill txtUNIName before Load runs or the key will
            ' be wrong.
            str_OrgUNIName = txtUNIName.Text
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim bol_delete As Boolean

        If bol_UniChange = True Then

            Dim readr As New IO.StreamReader(Application.StartupPath & "\UNI.txt", True)
            Dim line As String = ""
            Dim arr_txt As New ArrayList
            Do
                line = readr.ReadLine
                If Not line Is Nothing Then
                    ' Each line becomes a string array, and every write uses indices 0 to 2, so
                    ' each line needs at least three fields.
                    arr_txt.Add(line.Split("|"))
                End If
            Loop Until line Is Nothing
            readr.Close()

            ' Only the first line whose name matches is removed. Answering No leaves the file
            ' unchanged and the form open.
            For Each element In arr_txt
                If element(0) = str_OrgUNIName Then
                    If MsgBox("Are you sure you want to delete this preset?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete?") = MsgBoxResult.Yes Then
                        arr_txt.Remove(element)
                        bol_delete = True
                    Else
                        Exit Sub
                    End If

                    Exit For
                End If
            Next element

            If bol_delete = True Then

                ' False truncates the file, so it is rewritten with only the remaining entries.
                Dim writer As New IO.StreamWriter(Application.StartupPath & "\UNI.txt", False)
                For Each element In arr_txt
                    writer.WriteLine(element(0) & "|" & element(1) & "|" & element(2))
                Next element

                writer.Close()


                LoginForm1.CheckUNI()
                ' Setting index 0 throws if cboUNI has no items, for example after the last entry
                ' is deleted, and that exception is ignored.
                Try
                    LoginForm1.cboUNI.SelectedIndex = 0
                Catch ex As Exception

                End Try
                Me.Close()
            End If

        Else
            Me.Close()
        End If

    End Sub

    Private Sub txtPort_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPort.KeyPress
        ' Only digits and Chr(8), the backspace, get through. Any other key is marked handled so
        ' it never reaches the box.
        If Not ("0123456789" & Chr(8)).IndexOf(e.KeyChar) <> -1 Then
            e.Handled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Comparing with Nothing using = matches an empty string, so any blank field stops the
        ' save.
        If txtUNIName.Text = Nothing Or txtHost.Text = Nothing Or txtPort.Text = Nothing Then
            MsgBox("Please add all required feilds!", MsgBoxStyle.Critical, "Missing fields!")
            Exit Sub
        End If

        If bol_UniChange = True Then

            Dim readr As New IO.StreamReader(Application.StartupPath & "\UNI.txt", True)
            Dim line As String = ""
            Dim arr_txt As New ArrayList
            Do
                line = readr.ReadLine
                If Not line Is Nothing Then
                    arr_txt.Add(line.Split("|"))
                End If
            Loop Until line Is Nothing
            readr.Close()

            ' For a rename, the old line is removed and a new line is appended, so the entry moves
            ' to the end of the file.
            If str_OrgUNIName <> txtUNIName.Text Then

                For Each element In arr_txt
                    ' A match with the original name is allowed, so only clashes with other
                    ' entries are rejected.
                    If element(0) = Trim(txtUNIName.Text) And element(0) <> str_OrgUNIName Then
                        MsgBox("The UNI name already exists! Please choose another name", MsgBoxStyle.Critical, "Exist")
                        txtUNIName.Text = Nothing
                        txtUNIName.Focus()
                        Exit Sub
                    End If
                Next element

                Dim bol_delete As Boolean

                For Each element In arr_txt
                    If element(0) = str_OrgUNIName Then
                        arr_txt.Remove(element)
                        bol_delete = True
                        Exit For
                    End If
                Next element

                If bol_delete = True Then

                    Dim writer1 As New IO.StreamWriter(Application.StartupPath & "\UNI.txt", False)
                    For Each element In arr_txt
                        writer1.WriteLine(element(0) & "|" & element(1) & "|" & element(2))
                    Next element

                    writer1.Close()
                End If

                ' True appends to the file that was just rewritten without the old line.
                Dim writer As New IO.StreamWriter(Application.StartupPath & "\UNI.txt", True)
                writer.WriteLine(Trim(txtUNIName.Text) & "|" & Trim(txtHost.Text) & "|" & Trim(txtPort.Text))
                writer.Close()

                LoginForm1.CheckUNI()
                LoginForm1.cboUNI.SelectedItem = txtUNIName.Text

                Me.Close()

            Else

                ' When the name is unchanged, host and port are replaced in the parsed array,
                ' which keeps the entry in the same position when the file is rewritten.
                For Each element In arr_txt
                    If element(0) = txtUNIName.Text Then
                        element(1) = txtHost.Text
                        element(2) = txtPort.Text

                        Exit For
                    End If
                Next element

                Dim writer As New IO.StreamWriter(Application.StartupPath & "\UNI.txt", False)
                For Each element In arr_txt
                    writer.WriteLine(element(0) & "|" & element(1) & "|" & element(2))
                Next element

                writer.Close()

                LoginForm1.CheckUNI()
                LoginForm1.cboUNI.SelectedItem = txtUNIName.Text


                Me.Close()

            End If
        Else
            Dim readr As New IO.StreamReader(Application.StartupPath & "\UNI.txt", True)
            Dim line As String = ""
            Dim arr_txt As New ArrayList
            Do
                line = readr.ReadLine
                If Not line Is Nothing Then
                    arr_txt.Add(line.Split("|"))
                End If
            Loop Until line Is Nothing
            readr.Close()

            Dim bol_exist As Boolean

            ' Compares against the trimmed name, so " Home " clashes with an existing "Home".
            For Each element In arr_txt
                If element(0) = Trim(txtUNIName.Text) Then
                    bol_exist = True
                End If
            Next element

            If bol_exist = True Then
                MsgBox("The UNI name already exists! Please choose another name", MsgBoxStyle.Critical, "Exist")
                txtUNIName.Text = Nothing
                txtUNIName.Focus()
                Exit Sub
            End If

            ' A new entry is appended to the end of the file, and its name, host and port are
            ' trimmed.
            Dim writer As New IO.StreamWriter(Application.StartupPath & "\UNI.txt", True)
            writer.WriteLine(Trim(txtUNIName.Text) & "|" & Trim(txtHost.Text) & "|" & Trim(txtPort.Text))
            writer.Close()

            LoginForm1.CheckUNI()
            LoginForm1.cboUNI.SelectedItem = txtUNIName.Text

            Me.Close()
        End If

    End Sub
End Class
