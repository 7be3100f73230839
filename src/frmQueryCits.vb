''' <summary>
''' Looks up citizens through Form1.greeterAW and writes each outcome, in red, at the end of the
''' Form1.txtAW rich text box. One lookup goes from name to number, another from number to name, and
''' a range scan walks every number from TextBox1 to TextBox2. When the server answers
''' NotAuthorized, the number lookups fall back to the pairs in Form1.UsersArr, matching element 0
''' against the number and printing element 1. TextChanged handlers clear any text that does not
''' parse as an Integer, and KeyUp handlers let Enter trigger the matching button.
''' </summary>
Public Class frmQueryCits

    Private Sub btnQueryNameAW_Click(sender As System.Object, e As System.EventArgs) Handles btnQueryNameAW.Click
        If Not txtQueryNameAW.Text = "" Then
            ' An empty box does nothing; otherwise the name goes to the SDK, and any non-Success
            ' result is reported and ends the handler before Attributes is read.
            Dim result As AW.Result = Form1.greeterAW.CitizenAttributesByName(txtQueryNameAW.Text)

            If Not result = AW.Result.Success Then
                If result = AW.Result.NotAuthorized Then
                    ' Putting SelectionStart at the text length, then setting colour and
                    ' SelectedText, appends the message in red at the end of the log instead of
                    ' overwriting a selection; every message in this form uses the same pattern.
                    Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                    Form1.txtAW.SelectionColor = Color.Red
                    Form1.txtAW.SelectedText = ControlChars.Tab
                    Form1.txtAW.SelectedText = "Error: Not authorized to perform the operation!" & ControlChars.NewLine
                    txtQueryNameAW.Text = ""
                    Exit Sub
                Else
                    Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                    Form1.txtAW.SelectionColor = Color.Red
                    Form1.txtAW.SelectedText = ControlChars.Tab
                    ' Other failures print both the enum member name and its integer value in
                    ' parentheses.
                    Form1.txtAW.SelectedText = "Error: " & result.ToString & " (" & CInt(result) & ")" & ControlChars.NewLine
                    txtQueryNameAW.Text = ""
                    Exit Sub
                End If
            End If

            Dim usrnum As String = CStr(Form1.greeterAW.Attributes.CitizenNumber)

            ' A citizen number of 0 after a successful call is reported as no such user.
            If usrnum = 0 Then
                Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                ' The hanging indent, in pixels, keeps wrapped lines of a long message indented
                ' under the first.
                Form1.txtAW.SelectionHangingIndent = 120
                Form1.txtAW.SelectionColor = Color.Red
                Form1.txtAW.SelectedText = ControlChars.Tab
                Form1.txtAW.SelectedText = "No such user!" & ControlChars.NewLine
                txtQueryNameAW.Text = ""
                Exit Sub
            End If
            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
            Form1.txtAW.SelectionHangingIndent = 120
            Form1.txtAW.SelectionColor = Color.Red
            Form1.txtAW.SelectedText = ControlChars.Tab
            Form1.txtAW.SelectedText = "Citizen " & txtQueryNameAW.Text & " is number " & usrnum & ControlChars.NewLine
            txtQueryNameAW.Text = ""
        End If
    End Sub


    Private Sub btnQueryNumAW_Click(sender As System.Object, e As System.EventArgs) Handles btnQueryNumAW.Click
        Dim found As Boolean
        Dim usrnam As String
        If Not txtQueryNumAW.Text = "" Then
            ' CInt relies on the TextChanged handler below having left only text that parses as an
            ' Integer.
            Dim result As AW.Result = Form1.greeterAW.CitizenAttributesByNumber(CInt(txtQueryNumAW.Text))

            If Not result = AW.Result.Success Then
                If result = AW.Result.NotAuthorized Then
                    ' On NotAuthorized the UsersArr pairs are searched; a match supplies the name
                    ' and sets found, so the code falls through to the normal output instead of
                    ' the error.
                    For Each item In Form1.UsersArr
                        If item(0) = txtQueryNumAW.Text Then
                            usrnam = item(1)
                            found = True
                            Exit For
                        End If
                    Next
                    If Not found Then
                        Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                        Form1.txtAW.SelectionColor = Color.Red
                        Form1.txtAW.SelectedText = ControlChars.Tab
                        Form1.txtAW.SelectedText = "Error: Not authorized to perform the operation!" & ControlChars.NewLine
                        txtQueryNumAW.Text = ""
                        Exit Sub
                    End If
                Else
                    Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                    Form1.txtAW.SelectionColor = Color.Red
                    Form1.txtAW.SelectedText = ControlChars.Tab
                    Form1.txtAW.SelectedText = "Error: " & result.ToString & " (" & CInt(result) & ")" & ControlChars.NewLine
                    txtQueryNumAW.Text = ""
                    Exit Sub
                End If
            End If
            ' found stays False after a Success result, so the name then comes from the SDK's
            ' Attributes.
            If Not found Then usrnam = Form1.greeterAW.Attributes.CitizenName

            ' VB string comparison treats Nothing and an empty string alike, so either one is
            ' reported as no such user.
            If usrnam = Nothing Then
                Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                Form1.txtAW.SelectionHangingIndent = 120
                Form1.txtAW.SelectionColor = Color.Red
                Form1.txtAW.SelectedText = ControlChars.Tab
                Form1.txtAW.SelectedText = "No such user!" & ControlChars.NewLine
                txtQueryNumAW.Text = ""
                Exit Sub
            End If
            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
            Form1.txtAW.SelectionHangingIndent = 120
            Form1.txtAW.SelectionColor = Color.Red
            Form1.txtAW.SelectedText = ControlChars.Tab
            Form1.txtAW.SelectedText = "Number " & txtQueryNumAW.Text & " is citizen  " & usrnam & ControlChars.NewLine
            txtQueryNumAW.Text = ""
        End If
    End Sub


    Private Sub txtQueryNameAW_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtQueryNameAW.KeyUp
        ' Key value 13 is Enter; PerformClick runs the same handler as a mouse click.
        If e.KeyValue = 13 Then
            Call btnQueryNameAW.PerformClick()
        End If
    End Sub


    Private Sub txtQueryNumAW_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtQueryNumAW.KeyUp
        If e.KeyValue = 13 Then
            ' Enter runs the number lookup exactly as clicking its button would.
            Call btnQueryNumAW.PerformClick()
        End If
    End Sub


    Private Sub txtQueryNumAW_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtQueryNumAW.TextChanged
        Dim number1 As Integer = 0
        ' Anything that does not parse as an Integer is cleared, so CInt later gets a whole
        ' number in range.
        If Not Integer.TryParse(txtQueryNumAW.Text, number1) Then txtQueryNumAW.Text = ""
    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Both bounds are required; grr1 is the current number and grr2 the inclusive upper bound,
        ' so 5 and 7 query numbers 5, 6 and 7.
        If TextBox1.Text = "" Or TextBox2.Text = "" Then Exit Sub
        Dim grr1 As Integer = TextBox1.Text
        Dim grr2 As Integer = TextBox2.Text
        ' A start above the end is rejected and focus returns to the start box.
        If grr1 > grr2 Then
            MsgBox("Wrong numbers added", MsgBoxStyle.Exclamation)
            Call TextBox1.Focus()
            Exit Sub
        End If
        Dim abortloop As Boolean
        Try

            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
            Form1.txtAW.SelectedText = ControlChars.NewLine

            ' The loop ends once grr1 passes the upper bound, which is re-read from TextBox2 on
            ' each pass, or when abortloop is True.
            Do Until grr1 = CInt(TextBox2.Text) + 1 Or abortloop = True

                ' Inputs and buttons are disabled during the scan because Application.DoEvents
                ' inside the loop lets the form handle clicks and typing meanwhile.
                Button1.Enabled = False
                TextBox1.Enabled = False
                TextBox2.Enabled = False

                txtQueryNameAW.Enabled = False
                txtQueryNumAW.Enabled = False

                btnQueryNameAW.Enabled = False
                btnQueryNumAW.Enabled = False


                If TextBox1.Text = "" And TextBox2.Text = "" Then Exit Sub

                Dim result As AW.Result = Form1.greeterAW.CitizenAttributesByNumber(grr1)

                If Not result = AW.Result.Success Then


                    ' AttributeUnavailable skips the number without output.
                    If result = AW.Result.AttributeUnavailable Then
                        grr1 += 1
                        Call Application.DoEvents()
                        GoTo cont
                    ElseIf result = AW.Result.NotAuthorized Then
                        ' NotAuthorized falls back to UsersArr and prints a line only when a
                        ' stored number matches grr1; the number is advanced either way.
                        For Each item In Form1.UsersArr
                            If item(0) = grr1 Then
                                Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                                Form1.txtAW.SelectionHangingIndent = 120
                                Form1.txtAW.SelectionColor = Color.Red
                                Form1.txtAW.SelectedText = "#" & grr1 & "  " & item(1) & ControlChars.NewLine
                                Exit For
                            End If
                        Next
                        grr1 += 1
                        Call Application.DoEvents()
                        GoTo cont
                    ElseIf result = AW.Result.NotInitialized Then
                        ' NotInitialized, NoInstance and ConnectionDown print a message and leave
                        ' the loop with Exit Do, so the closing blank line and the re-enable code
                        ' still run.
                        Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                        Form1.txtAW.SelectionHangingIndent = 120
                        Form1.txtAW.SelectionColor = Color.Red
                        Form1.txtAW.SelectedText = "SDK API has not been initialized!" & ControlChars.NewLine
                        Exit Do
                    ElseIf result = AW.Result.NoInstance Then
                        Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                        Form1.txtAW.SelectionHangingIndent = 120
                        Form1.txtAW.SelectionColor = Color.Red
                        Form1.txtAW.SelectedText = "No instance!" & ControlChars.NewLine
                        Exit Do
                    ElseIf result = AW.Result.ConnectionDown Then
                        Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                        Form1.txtAW.SelectionHangingIndent = 120
                        Form1.txtAW.SelectionColor = Color.Red
                        Form1.txtAW.SelectedText = "Connection to the server is down!" & ControlChars.NewLine
                        Exit Do
                    End If
                    ' Any other failure moves on to the next number without output.
                    grr1 += 1
                    GoTo cont
                End If

                ' On Success the name is read from Attributes and printed as a hash sign, the
                ' number, two spaces and the name.
                Dim usernam As String = Form1.greeterAW.Attributes.CitizenName
                Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
                Form1.txtAW.SelectionHangingIndent = 120
                Form1.txtAW.SelectionColor = Color.Red
                Form1.txtAW.SelectedText = "#" & grr1 & "  " & usernam & ControlChars.NewLine
                grr1 += 1
                ' DoEvents lets the form repaint, so lines appear while the scan runs.
                Call Application.DoEvents()

cont:
            Loop

            ' A blank line closes the block of results, matching the one written before the loop.
            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
            Form1.txtAW.SelectedText = ControlChars.NewLine
        Catch ex As Exception

        End Try
        ' Re-enabling follows the Try/Catch, so the controls come back even when an exception ends
        ' the scan.
        Button1.Enabled = True
        TextBox1.Enabled = True
        TextBox2.Enabled = True

        txtQueryNameAW.Enabled = True
        txtQueryNumAW.Enabled = True

        btnQueryNameAW.Enabled = True
        btnQueryNumAW.Enabled = True
    End Sub


    ''' <summary>
    ''' Same Integer-only filter as for txtQueryNumAW, so the Integer assignments in Button1_Click
    ''' receive parsable text.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        Dim number1 As Integer = 0
        If Not Integer.TryParse(TextBox1.Text, number1) Then TextBox1.Text = ""
    End Sub

    Private Sub TextBox2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox2.TextChanged
        Dim number1 As Integer = 0
        ' Clearing unparsable text keeps the CInt in the loop condition working on a valid
        ' Integer.
        If Not Integer.TryParse(TextBox2.Text, number1) Then TextBox2.Text = ""
    End Sub
End Class
