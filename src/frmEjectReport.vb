Public Class frmEjectReport

    Private Sub frmEjectReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        FillWorlds(cboEjectWorld)
    End Sub

    Private Sub frmEjectReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' btnReport_Click disables the button while the report is open.
        Form1.btnReport.Enabled = True
    End Sub

    ''' <summary>
    ''' Puts the names of the worlds the bot knows (Form1.worlds, filled by AW_EventWorldInfo) into
    ''' a world box; the text already in the box is kept.
    ''' </summary>
    Friend Shared Sub FillWorlds(ByVal combo As ComboBox)
        Dim current As String = combo.Text
        Dim names As New List(Of String)
        Try
            For Each w1 As Object In Form1.worlds
                names.Add(CStr(w1(0)))
            Next
        Catch ex As Exception
        End Try
        names.Sort(StringComparer.OrdinalIgnoreCase)
        combo.Items.Clear()
        combo.Items.AddRange(names.ToArray)
        combo.Text = current
    End Sub

    Private Sub btnCopyAW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyAW.Click
        Dim chat As String = Form1.txtAW.SelectedText
        If chat = "" Then Exit Sub
        ' The chat box ends its lines with LF only; the transcript box needs CR LF.
        chat = chat.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
        If txtEjectTranscript.Text <> "" Then txtEjectTranscript.AppendText(vbCrLf)
        txtEjectTranscript.AppendText(chat)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        frmMultiEject.Show()
        frmMultiEject.BringToFront()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' frmPreview names the file after the PK number, so it must be a number.
        If Not IsNumeric(txtEjectPkNum.Text) Then
            MsgBox("Please enter your PK number", MsgBoxStyle.Exclamation, "Eject Report")
            txtEjectPkNum.Focus()
            Exit Sub
        End If

        WriteReport(frmPreview.txtEject)
        frmPreview.Show()
    End Sub

    ''' <summary>
    ''' Writes the report (and the ticked extra ejects of frmMultiEject) into the preview box.
    ''' </summary>
    Public Sub WriteReport(ByVal rtb As RichTextBox)
        Dim boldFont As New Font(rtb.Font, FontStyle.Bold)

        rtb.Clear()
        AddText(rtb, "Eject Report" & vbLf & vbLf, boldFont)
        AddField(rtb, "Date: ", dtEjectDate.Value.ToString("yyyy-MM-dd"), boldFont)
        AddField(rtb, "Time: ", cboEjectHour.Text & ":" & cboEjectMin.Text & " VRT", boldFont)
        AddField(rtb, "World: ", cboEjectWorld.Text, boldFont)
        AddField(rtb, "Name: ", txtEjectName.Text, boldFont)
        AddField(rtb, "Citizen #: ", txtEjectCitNr.Text, boldFont)
        AddField(rtb, "IP: ", txtEjectIP.Text, boldFont)
        AddField(rtb, "Reason: ", cboEjectReason.Text, boldFont)
        AddText(rtb, vbLf & "Comments:" & vbLf, boldFont)
        AddText(rtb, txtEjectComments.Text & vbLf, rtb.Font)

        If frmMultiEject.chkEj2.Checked Then
            For n As Integer = 2 To 5
                Dim name As String = FindText(frmMultiEject, "txtEjectName" & n)
                Dim ip As String = FindText(frmMultiEject, "txtEjectIP" & n)
                Dim citnr As String = FindText(frmMultiEject, "txtEjectCitNr" & n)
                ' A row left empty is not part of the report.
                If name = "" And ip = "" And citnr = "" Then Continue For
                AddText(rtb, vbLf & "Eject " & n & vbLf, boldFont)
                AddField(rtb, "Time: ", FindText(frmMultiEject, "cboEjectHour" & n) & ":" & FindText(frmMultiEject, "cboEjectMin" & n) & " VRT", boldFont)
                AddField(rtb, "World: ", FindText(frmMultiEject, "cboEjectWorld" & n), boldFont)
                AddField(rtb, "Name: ", name, boldFont)
                AddField(rtb, "Citizen #: ", citnr, boldFont)
                AddField(rtb, "IP: ", ip, boldFont)
                AddField(rtb, "Reason: ", FindText(frmMultiEject, "cboEjectReason" & n), boldFont)
            Next
        End If

        AddText(rtb, vbLf & "Transcript:" & vbLf, boldFont)
        AddText(rtb, txtEjectTranscript.Text & vbLf, rtb.Font)
    End Sub

    Private Function FindText(ByVal frm As Form, ByVal controlName As String) As String
        Dim found() As Control = frm.Controls.Find(controlName, True)
        If found.Length = 0 Then Return ""
        Return found(0).Text
    End Function

    Private Sub AddField(ByVal rtb As RichTextBox, ByVal caption As String, ByVal value As String, ByVal boldFont As Font)
        AddText(rtb, caption, boldFont)
        AddText(rtb, value & vbLf, rtb.Font)
    End Sub

    Private Sub AddText(ByVal rtb As RichTextBox, ByVal value As String, ByVal textFont As Font)
        ' The caret goes to the end so SelectedText appends, and the font applies only to this text.
        rtb.SelectionStart = Len(rtb.Text)
        rtb.SelectionFont = textFont
        rtb.SelectedText = value
    End Sub
End Class
