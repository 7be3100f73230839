' Lets the operator pick a listed user and eject them from the world for a chosen time through the
' greeter connection on Form1. Choosing a name fills the session, citizen number, privileges and
' IP boxes from Form1.users_aw and stores the session in intEjectSession. The Eject button then
' passes that session and the duration to WorldEject. On success the eject is echoed to Form1's
' chat box and log, appended to a separate eject log file and copied into frmEjectReport, and then
' the form closes. Duration choices are restored on load and saved on every close.
Imports JABB_Lite.QuickNDirtyXML
Imports AW
Imports System
Imports System.Convert

Public Class frmEject

    ''' <summary>
    ''' Filled by cboEjectName_SelectedIndexChanged and read by btnEject_Click as the session to
    ''' eject.
    ''' </summary>
    Public intEjectSession As Integer

    Private Sub frmEject_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close, including the one that follows a successful eject, so the last
        ' duration choice is remembered.
        SaveSettings()
    End Sub

    Private Sub frmEject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        ReadSettings()
        cboEjectName.Items.Clear()
        ' Each entry is a string array whose first element is the display name, and the lookup on
        ' selection matches on that same element.
        For Each u As String() In Form1.users_aw
            cboEjectName.Items.Add(u(0))
        Next
    End Sub

    Private Sub ReadSettings()
        ' read eject settings from last run
        Dim oSettings As New Settings
        Try

            ' Flags are stored as VB integers, where True is -1 and False is 0. The -1 default
            ' leaves the 5-minute box checked when nothing has been saved yet, because CBool(-1)
            ' gives True.
            chkEject5mins.Checked = CBool(oSettings.GetSetting("Eject/Min", -1))
            chkEjectHour.Checked = CBool(oSettings.GetSetting("Eject/Hour", 0))
            chkEjectDay.Checked = CBool(oSettings.GetSetting("Eject/Day", 0))
            chkEjectWeek.Checked = CBool(oSettings.GetSetting("Eject/Week", 0))
            chkEjectUser.Checked = CBool(oSettings.GetSetting("Eject/User", 0))
            txtEjectUser.Text = CStr(oSettings.GetSetting("Eject/UserMin", ""))


        Catch ex As Exception
            ' we don't care if this fails, probably first run
        End Try
    End Sub

    Private Sub SaveSettings()
        ' store eject settings for next time
        Dim oSettings As New Settings

        Try
            ' CInt on a Boolean gives -1 for True and 0 for False, the values ReadSettings turns
            ' back into check states with CBool.
            oSettings.PutSetting("Eject/Min", CInt(chkEject5mins.Checked))
            oSettings.PutSetting("Eject/Hour", CInt(chkEjectHour.Checked))
            oSettings.PutSetting("Eject/Day", CInt(chkEjectDay.Checked))
            oSettings.PutSetting("Eject/Week", CInt(chkEjectWeek.Checked))
            oSettings.PutSetting("Eject/User", CInt(chkEjectUser.Checked))
            oSettings.PutSetting("Eject/UserMin", Trim(txtEjectUser.Text))


        Catch ex As Exception
            ' we don't care if this fails, probably closing because Windows is shutting down
        End Try
    End Sub

    Private Sub chkEjectUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEjectUser.CheckedChanged
        ' The minutes box can be edited only while the custom option is checked.
        If chkEjectUser.Checked Then
            txtEjectUser.Enabled = True
        Else
            txtEjectUser.Enabled = False
        End If
    End Sub

    Private Sub btnEject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEject.Click
        Try

            Dim ejectFont As New Font(Form1.txtAW.Font, FontStyle.Bold)
            Dim seconds As Integer
            Dim dis_text As String

            ' Several boxes may be checked at once, and each later test overwrites the earlier
            ' one, so custom minutes win over week, week over day, and so on.
            If chkEject5mins.Checked = True Then seconds = 300 : dis_text = "5 minutes"
            If chkEjectHour.Checked = True Then seconds = 3600 : dis_text = "one hour"
            If chkEjectDay.Checked = True Then seconds = 86400 : dis_text = "one day"
            If chkEjectWeek.Checked = True Then seconds = 604800 : dis_text = "one week"
            ' Text that is not a number throws, so the catch below reports it and nothing is
            ' ejected. Example: 90 minutes gives 5400 seconds.
            If chkEjectUser.Checked = True Then seconds = CInt(CDbl(txtEjectUser.Text) * 60) : dis_text = txtEjectUser.Text & " minutes"
            ' Only the custom minutes can make this negative, because the text box keeps any text
            ' Double.TryParse accepts, such as a pasted -5, which gives -300 seconds.
            If seconds < 0 Then
                MessageBox.Show("The number of minutes cannot be negative.")
                Exit Sub
            End If

            Dim result As Result
            ' The status text is captured before the eject call and appended in brackets to the
            ' chat and log lines.
            Dim cur_state As String = Form1.ToolStripStatusLabel2.Text


            If cboEjectName.SelectedItem Is Nothing Then
                MessageBox.Show("Select a name to eject first.")
                Exit Sub
            End If

            ' WorldEject reads the session and duration from the greeter's attributes, so both
            ' must be set before the call.
            Form1.greeterAW.Attributes.EjectSession = intEjectSession
            Form1.greeterAW.Attributes.EjectDuration = seconds
            result = Form1.greeterAW.WorldEject
            ' A nonzero result converts to True and means failure. Connection-level failures go to
            ' Form1.Connection_error, any other code is shown as its number, and nothing is
            ' logged.
            If result Then
                If result = Result.ConnectionToServerIsDown Then
                    Form1.Connection_error("Connection to the server is down")
                    Exit Sub
                ElseIf result = Result.NoInstance Then
                    Form1.Connection_error("No instance")
                    Exit Sub
                ElseIf result = Result.NotSDKInitialized Then
                    Form1.Connection_error("SDK API has not been initialized")
                    Exit Sub
                Else
                    MessageBox.Show("Eject failed with error " & CInt(result).ToString)
                    Exit Sub
                End If
            End If

            ' The report form's fields are prefilled from this form so the eject can be reported
            ' without retyping.
            frmEjectReport.cboEjectWorld.SelectedText = Form1.greeterAW.Attributes.WorldName
            frmEjectReport.txtEjectName.Text = CStr(cboEjectName.SelectedItem)
            frmEjectReport.txtEjectCitNr.Text = txtEjectCitNum.Text
            frmEjectReport.txtEjectIP.Text = txtEjectIP.Text

            ' The caret is moved to the end and the selection formatting is set before
            ' SelectedText is assigned, so only the appended line is red, bold and
            ' hanging-indented.
            Form1.txtAW.SelectionStart = Len(Form1.txtAW.Text)
            Form1.txtAW.SelectionHangingIndent = 240
            Form1.txtAW.SelectionColor = Color.Red
            Form1.txtAW.SelectionFont = ejectFont
            Form1.txtAW.SelectedText = vbCrLf & vbTab & cboEjectName.SelectedItem.ToString & " (# " & txtEjectCitNum.Text & ", IP: " & txtEjectIP.Text & ") has been ejected for " & dis_text & " (" & cur_state & ")" & vbCrLf & vbCrLf
            Form1.WriteLog("---------------------------------------------------------------------------", False)
            Form1.WriteLog(vbTab & cboEjectName.SelectedItem.ToString & " (# " & txtEjectCitNum.Text & ", IP: " & txtEjectIP.Text & ") has been ejected for " & dis_text & " (" & cur_state & ")", True)
            Form1.WriteLog("---------------------------------------------------------------------------", False)

            Dim eventLog As String = Application.StartupPath & "\Logs\Eject_Log.txt"
            ' The file is opened in append mode and created if absent. If the Logs folder is
            ' missing, this throws and the catch below reports it.
            Dim sweeventLog As New System.IO.StreamWriter(eventLog, True)

            sweeventLog.WriteLine(Form1.TimeVRT & " VRT - " & " " & cboEjectName.SelectedItem.ToString & " (# " & txtEjectCitNum.Text & ", IP: " & txtEjectIP.Text & ") has been ejected for " & dis_text)
            sweeventLog.WriteLine("---------------------------------------------------------------------------" & vbCrLf)
            sweeventLog.Close()
            ' Closing raises FormClosed, which saves the duration settings.
            Me.Close()
            Exit Sub

        Catch ex As Exception
            ' We're engineers. When we get errors, we blame the user.
            MessageBox.Show("Eject failed: " & ex.Message)

        End Try
    End Sub

    Private Sub txtEjectUser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEjectUser.TextChanged
        ' Only accept numbers
        Dim tmpDbl As Double = 0
        ' Text that does not parse is wiped, so a minus sign typed as the first character is
        ' cleared too.
        If Not Double.TryParse(txtEjectUser.Text, tmpDbl) Then
            txtEjectUser.Text = ""
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub cboEjectName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEjectName.SelectedIndexChanged

        Dim ejectName As String = CStr(cboEjectName.SelectedItem)
        Dim name2 As String
        Dim intsession As Integer
        Dim intcit As Integer
        Dim intPrivs As Integer

        For Each user As String() In Form1.users_aw
            ' The first entry whose name matches is used. Its fields are read by position: 1 is
            ' the session, 2 is shown in the IP box, 3 is the citizen number and 4 is the
            ' privileges.
            If user(0) = ejectName Then


                user(0) = ejectName

                name2 = user(2)
                intsession = CInt(user(1))

                intcit = CInt(user(3))
                intPrivs = CInt(user(4))
                intEjectSession = intsession

                txtEjectCitNum.Text = CStr(intcit)
                txtEjectPrivs.Text = CStr(intPrivs)
                txtEjectIP.Text = name2


                Exit For
            End If
        Next

    End Sub

    Private Sub txtEjectIP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEjectIP.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click on the IP box opens the context menu at the cursor, and its Copy item
            ' puts the IP text on the clipboard.
            ContextMenuStrip1.Show(MousePosition)
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Clipboard.SetText(txtEjectIP.Text.ToString)
    End Sub
End Class
