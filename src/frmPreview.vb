''' <summary>
''' Shows an eject report as rich text and saves it to an .rtf file whose name counts up for each
''' report filed on the same eject date. While this form is open, the report form's ToolStripButton1
''' is disabled, and closing the form turns it back on. Saving works in four steps. It reads the
''' last saved date and number from the Visual Basic registry settings and the last folder from the
''' XML settings. It then picks a file name, and after a confirmed save it writes all three values
''' back. Finally it clears the fields on the report and multi-eject forms and closes the preview.
''' </summary>
Public Class frmPreview
    ''' <summary>
    ''' Runs however the form closes, including the Me.Close after a save, so the button comes back
    ''' whether the user saves or just closes the preview.
    ''' </summary>
    Private Sub frmPreview_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmEjectReport.ToolStripButton1.Enabled = True
    End Sub

    Private Sub frmPreview_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.EARTH
        ' Disabled while the preview is shown; frmPreview_FormClosed is the step that enables it
        ' again.
        frmEjectReport.ToolStripButton1.Enabled = False
    End Sub

    ''' <summary>
    ''' The saved Date and Nr values choose one of three branches: nothing saved, a different date,
    ''' or the same date. The file is written, the settings updated and the fields cleared only when
    ''' the save dialog returns OK. A cancel leaves everything as it was and the preview open.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Dim settings As New QuickNDirtyXML.Settings

        ' Empty when no report date has been saved yet, which sends control to the first branch
        ' below.
        Dim sValue As String = System.Convert.ToString(GetSetting("Peacekeepers", "E-reports", "Date", ""))

        'Getting setting from the saved E-report number.
        Dim iValue As String = System.Convert.ToString(GetSetting("Peacekeepers", "E-reports", "Nr", ""))
        'If a number was found format it with two digits.
        If iValue <> "" Then
            ' A saved "3" becomes "03" here, which is the form the same-date branch puts into the
            ' file name.
            iValue = Microsoft.VisualBasic.Format(CInt(iValue), "00")
        End If

        ' Built in the same year-month-day shape that is saved under Date, with month and day
        ' padded to two digits, so the two can be compared as dates below.
        Dim dateValue As String = frmEjectReport.dtEjectDate.Value.Year & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Month, "00") & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Day, "00")


        ' The folder the save dialog opens in: the folder of the last saved report, or empty if
        ' none was stored.
        Dim directoryPath As String = settings.GetSetting("Eject/E_Path", "")

        Try
            ' The value is not kept; the conversion only checks that the PK number is numeric
            ' before it goes into the file name, and a failure stops the save with a warning.
            Dim pkNum As Integer = CInt(frmEjectReport.txtEjectPkNum.Text)
        Catch ex As Exception
            MessageBox.Show("Please enter a valid PK number.", "E-report", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        'If no saved vars in reg then save as the first E-report of the date.
        If sValue = Nothing Then
            ' The name is E, the date, the two-digit PK number and then 01, so PK number 7 gives
            ' "-07-01.rtf". An empty or non-numeric PK number is turned away before this point.
            Dim saveLocation As String = "E" & CInt(frmEjectReport.dtEjectDate.Value.Year) & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Month, "00") & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Day, "00") & "-" & Microsoft.VisualBasic.Format(CInt(frmEjectReport.txtEjectPkNum.Text), "00") & "-" & "01" & ".rtf"
            ' Reached also when Date holds an empty string, since in Visual Basic "" compares
            ' equal to Nothing. The dialog offers the suggested name in the last used folder and
            ' lists only .rtf files.
            SaveFileDialog1.CreatePrompt = False
            SaveFileDialog1.FileName = saveLocation
            SaveFileDialog1.Filter = "Rich Text Format (*.rtf)|*.rtf"
            SaveFileDialog1.InitialDirectory = directoryPath

            'Time to save that shit!
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtEject.SaveFile(SaveFileDialog1.FileName)
                ' The integer 2 is stored as the string "2": this report took number 01, so the
                ' next one on the same date gets 02.
                iValue = 2
                ' Only the folder is kept, so the next save dialog opens where this report went.
                Dim filePath As String = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)

                SaveSetting("Peacekeepers", "E-reports", "Date", frmEjectReport.dtEjectDate.Value.Year & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Month, "00") & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Day, "00"))
                SaveSetting("Peacekeepers", "E-reports", "Nr", iValue)
                settings.PutSetting("Eject/E_Path", filePath)
                ' Clearing runs before closing, so the report form is empty when the user returns
                ' to it.
                ClearFields()
                Me.Close()
            End If

            'If dates don't match then reset number and update saved E-report date var.
        ElseIf CDate(sValue) <> CDate(dateValue) Then
            ' Same name as a first report, ending in 01: a new date restarts the count whatever
            ' number was stored for the old date.
            Dim saveLocation As String = "E" & CInt(frmEjectReport.dtEjectDate.Value.Year) & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Month, "00") & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Day, "00") & "-" & Microsoft.VisualBasic.Format(CInt(frmEjectReport.txtEjectPkNum.Text), "00") & "-" & "01" & ".rtf"
            SaveFileDialog1.CreatePrompt = False
            SaveFileDialog1.FileName = saveLocation
            SaveFileDialog1.Filter = "Rich Text Format (*.rtf)|*.rtf"
            SaveFileDialog1.InitialDirectory = directoryPath

            'Time to save that shit!
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtEject.SaveFile(SaveFileDialog1.FileName)
                iValue = 2
                Dim filePath As String = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)

                SaveSetting("Peacekeepers", "E-reports", "Date", frmEjectReport.dtEjectDate.Value.Year & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Month, "00") & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Day, "00"))
                SaveSetting("Peacekeepers", "E-reports", "Nr", iValue)
                settings.PutSetting("Eject/E_Path", filePath)
                ClearFields()
                Me.Close()
            End If

            'If dates match then use the saved number for additional E-reports, save number and advance it by 1.
        ElseIf CDate(sValue) = CDate(dateValue) Then
            ' Uses the stored number already padded to two digits, so a stored "3" gives a name
            ' ending "-03.rtf".
            Dim saveLocation As String = "E" & CInt(frmEjectReport.dtEjectDate.Value.Year) & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Month, "00") & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Day, "00") & "-" & Microsoft.VisualBasic.Format(CInt(frmEjectReport.txtEjectPkNum.Text), "00") & "-" & iValue & ".rtf"
            SaveFileDialog1.CreatePrompt = False
            SaveFileDialog1.FileName = saveLocation
            SaveFileDialog1.Filter = "Rich Text Format (*.rtf)|*.rtf"
            SaveFileDialog1.InitialDirectory = directoryPath

            'Time to save that shit!
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim filePath As String = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
                txtEject.SaveFile(SaveFileDialog1.FileName)
                ' With a string and an integer, + adds numerically here, so "03" becomes 4 and is
                ' stored as "4". The next same-date report then ends in 04.
                iValue = iValue + 1
                SaveSetting("Peacekeepers", "E-reports", "Date", frmEjectReport.dtEjectDate.Value.Year & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Month, "00") & "-" & Microsoft.VisualBasic.Format(frmEjectReport.dtEjectDate.Value.Day, "00"))
                SaveSetting("Peacekeepers", "E-reports", "Nr", iValue)
                settings.PutSetting("Eject/E_Path", filePath)
                ClearFields()
                Me.Close()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Resets the entry fields on frmEjectReport and the numbered sets 2 to 5 on frmMultiEject so
    ''' the next report starts empty. An index of -1 removes a combo box selection. The preview's
    ''' own text box is not cleared.
    ''' </summary>
    Sub ClearFields()
        ' Unchecks the date picker's check box rather than changing its date.
        frmEjectReport.dtEjectDate.Checked = False
        frmEjectReport.cboEjectHour.SelectedIndex = -1
        frmEjectReport.cboEjectHour.SelectedIndex = -1
        frmEjectReport.cboEjectMin.SelectedIndex = -1
        frmEjectReport.cboEjectWorld.SelectedIndex = -1
        frmEjectReport.txtEjectName.Clear()
        frmEjectReport.txtEjectCitNr.Clear()
        frmEjectReport.txtEjectIP.Clear()
        frmEjectReport.cboEjectReason.SelectedIndex = -1
        frmEjectReport.txtEjectComments.Clear()
        frmEjectReport.txtEjectTranscript.Clear()

        ' Only the second set has a check box to clear; sets 3 to 5 reset just their combo boxes
        ' and text boxes.
        frmMultiEject.chkEj2.Checked = False
        frmMultiEject.cboEjectHour2.SelectedIndex = -1
        frmMultiEject.cboEjectMin2.SelectedIndex = -1
        frmMultiEject.cboEjectWorld2.SelectedIndex = -1
        frmMultiEject.txtEjectName2.Clear()
        frmMultiEject.txtEjectCitNr2.Clear()
        frmMultiEject.txtEjectIP2.Clear()
        frmMultiEject.cboEjectReason2.SelectedIndex = -1

        frmMultiEject.cboEjectHour3.SelectedIndex = -1
        frmMultiEject.cboEjectMin3.SelectedIndex = -1
        frmMultiEject.cboEjectWorld3.SelectedIndex = -1
        frmMultiEject.txtEjectName3.Clear()
        frmMultiEject.txtEjectCitNr3.Clear()
        frmMultiEject.txtEjectIP3.Clear()
        frmMultiEject.cboEjectReason3.SelectedIndex = -1

        frmMultiEject.cboEjectHour4.SelectedIndex = -1
        frmMultiEject.cboEjectMin4.SelectedIndex = -1
        frmMultiEject.cboEjectWorld4.SelectedIndex = -1
        frmMultiEject.txtEjectName4.Clear()
        frmMultiEject.txtEjectCitNr4.Clear()
        frmMultiEject.txtEjectIP4.Clear()
        frmMultiEject.cboEjectReason4.SelectedIndex = -1

        frmMultiEject.cboEjectHour5.SelectedIndex = -1
        frmMultiEject.cboEjectMin5.SelectedIndex = -1
        frmMultiEject.cboEjectWorld5.SelectedIndex = -1
        frmMultiEject.txtEjectName5.Clear()
        frmMultiEject.txtEjectCitNr5.Clear()
        frmMultiEject.txtEjectIP5.Clear()
        frmMultiEject.cboEjectReason5.SelectedIndex = -1

    End Sub

End Class
