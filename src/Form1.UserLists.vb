' Keeps UserInfo.rtf in Logs under 512 KB by moving it to OldLogs, writes Users/IP listings to
' txtAW and the log, and loads the pipe-delimited UniDB file on background workers before showing
' frmData. Both listings join the names with their users_aw records and get world rights through
' greeterAW. The name listing follows the order of cboAW, while the IP listing fills arr_IP, sorts
' it, then clears it. UniTime stores a seconds offset between server time and the local clock, and
' TimeVRT and DateTimeVRT add that offset to DateTime.Now, so they track server time only after
' UniTime has run. The other handlers toggle options, play the alert sound and open forms.
Imports AW
Imports AU = AutoUpdate

Imports System.IO
Imports Ionic.Zip
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.ServiceModel
Imports System.IO.Ports
Imports System.Deployment.Application
Imports Newtonsoft.Json
Imports JABB_Lite.HelperFunctions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "File operations"
    ''' <summary>
    ''' Any error in the checks or the move is swallowed by the empty Catch, so callers never see a
    ''' failure and the file simply stays where it is.
    ''' </summary>
    Private Sub UserInfoSize()
        Try
            ' Zero-pads month and day so the stamp is always year-MM-dd; a second move on the same
            ' day targets the same name, and the resulting Rename exception is absorbed by the
            ' Catch.
            Dim TimeVRT As String = CStr(Date.Today.Year) & "-" & Format(Date.Today.Month, "00") & "-" & Format(Date.Today.Day, "00")
            Dim newFileName As String
            If File.Exists(Application.StartupPath + "\Logs\UserInfo.rtf") Then
                newFileName = "UserInfo_" & TimeVRT & ".rtf"
                ' Divides the GetFileSize result by 1024 and rounds with CLng; e.g. a result of
                ' 525,000 gives 512.7, rounded to 513, which is over 512 and triggers the move,
                ' while 524,288 gives exactly 512 and does not.
                If CLng(GetFileSize(Application.StartupPath + "\Logs\UserInfo.rtf") / 1024) > 512 Then
                    ' Rename does not create folders, so OldLogs must exist before the move.
                    If Not Directory.Exists(Application.StartupPath + "\Logs\OldLogs\") Then
                        Directory.CreateDirectory(Application.StartupPath + "\Logs\OldLogs\")
                    End If
                    ' Rename moves rather than copies, so no UserInfo.rtf remains in Logs after
                    ' this.
                    FileSystem.Rename(Application.StartupPath + "\Logs\UserInfo.rtf", Application.StartupPath + "\Logs\OldLogs\" + newFileName)
                End If
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "Users/IP List"
    ''' <summary>
    ''' Only a checked SortByName gives the name order; every other state, including both options
    ''' unchecked, uses the IP-sorted listing.
    ''' </summary>
    Private Sub btnListUsers_ButtonClick(sender As Object, e As EventArgs) Handles btnListUsers.ButtonClick
        If SortByName.Checked Then
            ListUsersName()
        Else
            ListUsersIP()
        End If
    End Sub
    ''' <summary>
    ''' Prints one line per cboAW entry in combo order, using the first users_aw record whose field
    ''' 0 equals the name; names with no record print nothing. Fields used: 0 name, 2 IP, 3 and 4
    ''' the two numbers checked for rights, 6 a label for field 4, 7 a pipe-separated geo string.
    ''' </summary>
    Private Sub ListUsersName()
        Dim user As String
        Dim IP As String
        Dim strStatus As String = Nothing
        Dim Pass As String
        Dim SysOpPass As String
        Dim GeoIPCountry As String
        Dim Version As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
        ' An empty combo prints nothing, not even the header.
        If cboAW.Items.Count <> 0 Then
            ' Moves the caret to the end and sets red text with a 120-pixel hanging indent; text
            ' inserted through SelectedText after this takes that formatting.
            txtAW.SelectionStart = Len(txtAW.Text)
            txtAW.SelectionHangingIndent = 120
            txtAW.SelectionColor = Color.Red
            txtAW.SelectedText = vbCrLf + "****************************************** Users/IP List  (JABB_Lite v" & Version & ") ******************************************"
            WriteLog("****************************************** Users/IP List  (JABB_Lite v" & Version & ") ******************************************", False)
            For Each user In cboAW.Items
                For Each arr As String() In users_aw
                    If arr(0) = user Then
                        arr(0) = user
                        IP = arr(2)
                        Dim Vexi As String = arr(7)
                        If IP = "" Or IP = "0.0.0.0" Then
                            IP = "N/A"
                            GeoIPCountry = ""
                        Else
                            Try
                                If GeoIP = True Then
                                    ' Uses the text before the first pipe as the country. If field
                                    ' 7 is Nothing the exception is swallowed and GeoIPCountry
                                    ' keeps the previous user's value, because the variable is
                                    ' declared outside the loop.
                                    GeoIPCountry = Vexi.Split("|")(0)
                                Else
                                    GeoIPCountry = ""
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                        Pass = arr(3)
                        SysOpPass = arr(4)
                        Dim HasPass, HasSysPass, HasEditors, HasSysEditors As Boolean
                        ' Checks three rights for each number, and a right held by either the
                        ' field-3 or the field-4 number counts. With Booleans, "HasPass Or
                        ' HasSysPass = True" gives the same result as "HasPass Or HasSysPass".
                        HasPass = greeterAW.HasWorldRight(Pass, Attributes.WorldEminentDomainRight)
                        HasSysPass = greeterAW.HasWorldRight(SysOpPass, Attributes.WorldEminentDomainRight)
                        HasEditors = greeterAW.HasWorldRight(Pass, Attributes.WorldEjectRight)
                        HasSysEditors = greeterAW.HasWorldRight(SysOpPass, Attributes.WorldEjectRight)
                        Dim HasSysEditors2, HasEditors2 As Boolean
                        HasEditors2 = greeterAW.HasWorldRight(Pass, Attributes.WorldPublicSpeakerRight)
                        HasSysEditors2 = greeterAW.HasWorldRight(SysOpPass, Attributes.WorldPublicSpeakerRight)

                        ' Builds the tag in the fixed order ED, E, PS, adding ", " only when
                        ' something comes before; e.g. eject plus public speaker without eminent
                        ' domain gives "(E, PS)".
                        If HasPass Or HasSysPass = True Then
                            strStatus = strStatus & "ED"
                        End If
                        If HasEditors Or HasSysEditors = True Then
                            ' After ", E" is appended the string is no longer empty, so at most
                            ' one of these two branches adds text.
                            If strStatus <> "" Then
                                strStatus = strStatus & ", E"
                            End If
                            If strStatus = "" Then
                                strStatus = strStatus & "E"
                            End If
                        End If
                        If HasEditors2 Or HasSysEditors2 = True Then
                            If strStatus <> "" Then
                                strStatus = strStatus & ", PS"
                            End If
                            If strStatus = "" Then
                                strStatus = strStatus & "PS"
                            End If
                        End If
                        If strStatus <> "" Then
                            strStatus = "(" & strStatus & ")"
                        End If
                        ' Pads the name to 16 characters so the tab columns line up; longer names
                        ' are not cut.
                        user = user.PadRight(16)
                        ' Only an address shown with a country is padded to 30 characters.
                        If IP = "" Or IP = "0.0.0.0" Or IP = "N/A" Then
                            IP = "IP: " & IP
                        Else
                            Try
                                If GeoIP = True Then
                                    IP = "IP: " & IP & " (" & GeoIPCountry & ")"
                                    IP = IP.PadRight(30)
                                Else
                                    IP = "IP: " & IP
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                        ' add password to list
                        If SysOpPass = Pass Then
                            ' When both numbers are equal the second column is dropped, because
                            ' Nothing concatenates as empty, and the line ends with a bare tab.
                            SysOpPass = Nothing
                        Else
                            ' Field 6 is the preferred label. If it is empty, UsersArr is scanned
                            ' for an entry whose first element equals the number, and the last
                            ' match wins because the loop never stops early.
                            Dim SysOpPassVar As String = arr(6)
                            ' In VB a String compared "= Nothing" is True for both Nothing and "",
                            ' so an empty field also triggers the lookup.
                            If SysOpPassVar = Nothing Then
                                For Each uArr In UsersArr
                                    If uArr(0) = SysOpPass Then
                                        SysOpPassVar = uArr(1)
                                    End If
                                Next
                            End If
                            SysOpPass = "Ppw: " & SysOpPass & " (" & SysOpPassVar & ")"
                            SysOpPass = SysOpPass.PadRight(15)
                        End If
                        ' E.g. number 123 becomes "#: 123", padded to 9 characters.
                        Pass = "#: " & Pass
                        Pass = Pass.PadRight(9)
                        ' add status to list
                        If strStatus = "" Then
                            txtAW.SelectedText = vbCrLf & user & vbTab & IP & vbTab & Pass & vbTab & SysOpPass
                            WriteLog(user & vbTab & IP & vbTab & Pass & vbTab & SysOpPass, False)
                        Else
                            txtAW.SelectedText = vbCrLf & user & vbTab & IP & vbTab & Pass & vbTab & SysOpPass & vbTab & strStatus
                            WriteLog(user & vbTab & IP & vbTab & Pass & vbTab & SysOpPass & vbTab & strStatus, False)
                        End If
                        ' strStatus must be reset here or the next user would inherit this tag;
                        ' Exit For means a name repeated in users_aw lists only its first record.
                        strStatus = ""
                        Exit For
                    End If
                Next
            Next
            txtAW.SelectedText = vbCrLf & "*****************************************************************************************************************************" & vbCrLf & vbCrLf
            WriteLog("*****************************************************************************************************************************", False)
        End If
    End Sub
    ''' <summary>
    ''' Gives the same line format as ListUsersName, but the order comes from arr_IP, which holds
    ''' one MyObject per users_aw record sorted by MyObject's own comparison. Every users_aw record
    ''' is listed, whatever cboAW holds, once the combo is non-empty.
    ''' </summary>
    Private Sub ListUsersIP()
        Dim user As String
        Dim IP As String
        Dim strStatus As String = Nothing
        Dim Pass As String
        Dim SysOpPass As String
        Dim GeoIPCountry As String
        Dim Version As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
        If cboAW.Items.Count <> 0 Then
            For Each arr As String() In users_aw
                ' Pairs each record's IP with its name so the record can be found again after
                ' sorting.
                Dim arr_IP2 = New MyObject With {.IPSortIP = arr(2), .IPSortName = arr(0)}
                arr_IP.Add(arr_IP2)
            Next
            arr_IP.Sort()
            txtAW.SelectionStart = Len(txtAW.Text)
            txtAW.SelectionHangingIndent = 120
            txtAW.SelectionColor = Color.Red
            txtAW.SelectedText = vbCrLf + "****************************************** Users/IP List  (JABB_Lite v" & Version & ") ******************************************"
            WriteLog("****************************************** Users/IP List  (JABB_Lite v" & Version & ") ******************************************", False)
            For Each obArr As MyObject In arr_IP
                For Each arr As String() In users_aw
                    ' Matching on both IP and name finds the record; two records with the same
                    ' name and IP both resolve to the first one, so it prints twice.
                    If arr(2) = obArr.IPSortIP And arr(0) = obArr.IPSortName Then
                        IP = arr(2)
                        Dim Vexi As String = arr(7)
                        If IP = "" Or IP = "0.0.0.0" Then
                            ' Unlike the name listing, a missing address or a failed lookup gives
                            ' the country "N/A". The country here is the text after the first
                            ' pipe, so a field 7 with no pipe throws and the Catch sets "N/A".
                            IP = "N/A"
                            GeoIPCountry = "N/A"
                        Else
                            Try
                                If GeoIP = True Then
                                    GeoIPCountry = Vexi.Split("|")(1)
                                Else
                                    GeoIPCountry = "N/A"
                                End If
                            Catch ex As Exception
                                GeoIPCountry = "N/A"
                            End Try
                        End If
                        ' The name comes from the record, not from cboAW.
                        user = arr(0)
                        Pass = arr(3)
                        SysOpPass = arr(4)
                        Dim HasPass, HasSysPass, HasEditors, HasSysEditors As Boolean
                        HasPass = greeterAW.HasWorldRight(Pass, Attributes.WorldEminentDomainRight)
                        HasSysPass = greeterAW.HasWorldRight(SysOpPass, Attributes.WorldEminentDomainRight)
                        HasEditors = greeterAW.HasWorldRight(Pass, Attributes.WorldEjectRight)
                        HasSysEditors = greeterAW.HasWorldRight(SysOpPass, Attributes.WorldEjectRight)
                        Dim HasSysEditors2, HasEditors2 As Boolean
                        HasEditors2 = greeterAW.HasWorldRight(Pass, Attributes.WorldPublicSpeakerRight)
                        HasSysEditors2 = greeterAW.HasWorldRight(SysOpPass, Attributes.WorldPublicSpeakerRight)

                        If HasPass Or HasSysPass = True Then
                            strStatus = strStatus & "ED"
                        End If
                        If HasEditors Or HasSysEditors = True Then
                            If strStatus <> "" Then
                                strStatus = strStatus & ", E"
                            End If
                            If strStatus = "" Then
                                strStatus = strStatus & "E"
                            End If
                        End If
                        If HasEditors2 Or HasSysEditors2 = True Then
                            If strStatus <> "" Then
                                strStatus = strStatus & ", PS"
                            End If
                            If strStatus = "" Then
                                strStatus = strStatus & "PS"
                            End If
                        End If
                        If strStatus <> "" Then
                            strStatus = "(" & strStatus & ")"
                        End If
                        user = user.PadRight(16)
                        If IP = "" Or IP = "0.0.0.0" Or IP = "N/A" Then
                            IP = "IP: " & IP
                        Else
                            Try
                                If GeoIP = True Then
                                    IP = "IP: " & IP & " (" & GeoIPCountry & ")"
                                    IP = IP.PadRight(30)
                                Else
                                    IP = "IP: " & IP
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                        ' add password to list
                        If SysOpPass = Pass Then
                            SysOpPass = Nothing
                        Else
                            Dim SysOpPassVar As String = arr(6)
                            If SysOpPassVar = Nothing Then
                                For Each uArr In UsersArr
                                    If uArr(0) = SysOpPass Then
                                        SysOpPassVar = uArr(1)
                                    End If
                                Next
                            End If
                            SysOpPass = "Ppw: " & SysOpPass & " (" & SysOpPassVar & ")"
                            SysOpPass = SysOpPass.PadRight(15)
                        End If
                        Pass = "#: " & Pass
                        Pass = Pass.PadRight(9)
                        ' add status to list
                        If strStatus = "" Then
                            txtAW.SelectedText = vbCrLf & user & vbTab & IP & vbTab & Pass & vbTab & SysOpPass
                            WriteLog(user & vbTab & IP & vbTab & Pass & vbTab & SysOpPass, False)
                        Else
                            txtAW.SelectedText = vbCrLf & user & vbTab & IP & vbTab & Pass & vbTab & SysOpPass & vbTab & strStatus
                            WriteLog(user & vbTab & IP & vbTab & Pass & vbTab & SysOpPass & vbTab & strStatus, False)
                        End If
                        strStatus = ""
                        Exit For
                    End If
                Next
            Next
            txtAW.SelectedText = vbCrLf & "*****************************************************************************************************************************" & vbCrLf & vbCrLf
            WriteLog("*****************************************************************************************************************************", False)
            ' Empties arr_IP; without this each run would add its records again and the next
            ' listing would repeat entries.
            arr_IP.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Keeps the two sort options exclusive by clearing the other one.
    ''' </summary>
    Private Sub SortByName_Click(sender As Object, e As EventArgs) Handles SortByName.Click
        SortByIP.Checked = False
    End Sub

    Private Sub SortByIP_Click(sender As Object, e As EventArgs) Handles SortByIP.Click
        SortByName.Checked = False
    End Sub
#End Region

#Region "Have We Met"
    ''' <summary>
    ''' Returns True only when an IPArray entry matches name, IP and num in its first three fields;
    ''' an empty IPArray gives False. tIP is an Object, so the comparison is late-bound.
    ''' </summary>
    Private Function IPinDB(ByRef tName As String, ByVal tIP As Object, num As String) As Boolean
        For Each arr In IPArray
            If (arr(0) = tName And arr(1) = tIP And arr(2) = num) Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Clears the grid and arrTextData, then starts a new load. HaveWeMetName and HaveWeMetIP are
    ''' assigned after the worker starts, and DoWork here reads neither.
    ''' </summary>
    Private Sub HaveWeMet(ByRef tName As String, ByVal tIP As Object)
        frmData.dg.Rows.Clear()
        arrTextData.Clear()
        ' Assigning a new worker to the WithEvents field re-attaches the Handles TestWorkerMet
        ' handlers to it.
        TestWorkerMet = New System.ComponentModel.BackgroundWorker()
        ' set properties
        TestWorkerMet.WorkerReportsProgress = True
        TestWorkerMet.WorkerSupportsCancellation = True
        TestWorkerMet.RunWorkerAsync()
        HaveWeMetName = tName
        HaveWeMetIP = tIP
    End Sub
    ''' <summary>
    ''' From btnMetAW this holds a String array of the dot-separated address parts.
    ''' </summary>
    Public HaveWeMetIP As Object
    Private Sub TestWorker_DoWorkMet(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles TestWorkerMet.DoWork
        ' True asks the reader to detect the encoding from a byte order mark. A missing file
        ' throws on the worker thread, the error ends up in RunWorkerCompleted's e.Error, which is
        ' not checked, and frmData still opens.
        Dim sr As IO.StreamReader = New System.IO.StreamReader(Application.StartupPath() & "\" & UniDB, True)
        ' Use a While statement to loop through the file 
        Dim sLine As Object = sr.ReadLine()
        While Not sLine Is Nothing
            ' Each line becomes an array of its pipe-separated fields in arrTextData, which
            ' frmData is shown over once the worker completes.
            arrTextData.Add(sLine.Split("|"))
            sLine = sr.ReadLine()
        End While
        sr.Close()
    End Sub
    Private Sub TestWorkerMet_RunWorkerCompleted(sender As Object, _
                             e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles TestWorkerMet.RunWorkerCompleted
        ' The Database menu path sets AllData to True; this path sets it to False.
        frmData.AllData = False
        frmData.Show()
    End Sub
    Private Sub btnMetAW_Click(sender As Object, e As System.EventArgs) Handles btnMetAW.Click
        Dim user As String
        user = cboAW.SelectedItem
        ' With no selection, SelectedItem is Nothing, and Nothing = "" is True in VB, so the
        ' message shows.
        If user = "" Then
            txtAW.SelectionStart = Len(txtAW.Text)
            txtAW.SelectionHangingIndent = 120
            txtAW.SelectionColor = Color.Red
            txtAW.SelectedText = vbTab + "No user was selected!" + vbCrLf
            Exit Sub
        End If
        For Each arr As String() In users_aw
            If arr(0) = user Then
                arr(0) = user
                Dim IP As String() = arr(2).Split(".")
                HaveWeMet(user, IP)
                Exit For
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Rewrites UniDB with its whole lines sorted by ArrayList's default comparer, which compares
    ''' strings by current culture. Timer1 is disabled here and is not turned back on in this
    ''' method.
    ''' </summary>
    Private Sub IPSort()
        Timer1.Enabled = False
        Dim fs As FileStream
        If Not File.Exists(Application.StartupPath() & "\" & UniDB) Then
            ' Creates an empty file first so the reader below does not throw.
            File.CreateText(Application.StartupPath() & "\" & UniDB).Close()
        End If
        Dim sr As IO.StreamReader = New System.IO.StreamReader(Application.StartupPath() & "\" & UniDB, True)
        ' Use a While statement to loop through the file 
        Dim s As Object = sr.ReadLine()
        Dim ss As New ArrayList()
        While Not s Is Nothing
            ss.Add(s)
            s = sr.ReadLine()
        End While
        sr.Close()
        ' Holds the whole file in memory; because whole lines are compared, lines that share a
        ' leading field end up next to each other.
        ss.Sort()

        ' FileMode.Create truncates the existing file before the sorted lines are written back.
        fs = New FileStream(Application.StartupPath() & "\" & UniDB, FileMode.Create, FileAccess.Write)

        Dim sw As New StreamWriter(fs)

        'Write entries in dictionary. 
        For Each element As String In ss
            sw.WriteLine(element.ToString())
        Next

        ' Closing the writer flushes it and also closes fs.
        sw.Close()
        ss.Clear()
    End Sub

    Private Sub txtAW_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles txtAW.LinkClicked
        Dim target As Uri = Nothing
        If Not Uri.TryCreate(e.LinkText, UriKind.Absolute, target) Then
            If Not Uri.TryCreate("http://" & e.LinkText, UriKind.Absolute, target) Then
                Exit Sub
            End If
        End If
        ' Only http and https links are opened; any other scheme is ignored.
        If target.Scheme <> Uri.UriSchemeHttp AndAlso target.Scheme <> Uri.UriSchemeHttps Then
            Exit Sub
        End If
        System.Diagnostics.Process.Start(target.AbsoluteUri)
    End Sub

    Public Sub UniTime()
        Try
            ' Converts the universe time in seconds to a DateTime from the base used below. offset
            ' is target minus now in seconds, so it is positive when the server is ahead; any
            ' error leaves offset unchanged.
            Dim num As Int32 = greeterAW.GetInt(Attributes.UniverseTime)
            Dim tmpUnixTime = (New DateTime(1969, 12, 31, 22, 0, 0).AddSeconds(CInt(num)))
            Dim tmpDateTime = DateTime.Now
            ' E.g. if the server value maps to 10:00:30 and the local clock reads 10:00:00, offset
            ' becomes 30.
            offset = CInt(DateAndTime.DateDiff(DateInterval.Second, tmpDateTime, tmpUnixTime))
        Catch
        End Try
    End Sub
    ' AW time offset
    ''' <summary>
    ''' Local clock shifted by the server offset from UniTime. DateTimeVRT returns the same value.
    ''' </summary>
    Public Function TimeVRT() As DateTime
        Return DateTime.Now.AddSeconds(CDbl(offset))
    End Function
    Private Function DateTimeVRT() As DateTime
        Return DateTime.Now.AddSeconds(CDbl(offset))
    End Function

    ''' <summary>
    ''' Plays sounds\alert.wav once and disables the timer, so each enable gives one alert; a
    ''' missing file throws in Load, and the Catch still disables the timer.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Runs Alert
        Try
            Dim player As New System.Media.SoundPlayer
            player.SoundLocation = Application.StartupPath() + "\sounds\alert.wav"
            player.Load()
            ' Play is asynchronous, so the tick returns at once.
            player.Play()
            Timer2.Enabled = False
        Catch ex As Exception
            Timer2.Enabled = False
        End Try
    End Sub
    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        frmSettings.Show()
    End Sub

    Private Sub AlwaysOnTopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlwaysOnTopToolStripMenuItem.Click
        ' Flips the check mark and TopMost together so the menu always shows the window's state.
        If AlwaysOnTopToolStripMenuItem.Checked = False Then
            AlwaysOnTopToolStripMenuItem.Checked = True
            TopMost = True
        Else
            AlwaysOnTopToolStripMenuItem.Checked = False
            TopMost = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same loading pattern as HaveWeMet, but with TestWorker, whose completion shows
    ''' frmData with AllData True.
    ''' </summary>
    Private Sub DatabaseToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles DatabaseToolStripMenuItem.Click
        frmData.dg.Rows.Clear()
        arrTextData.Clear()
        TestWorker = New System.ComponentModel.BackgroundWorker()
        ' set properties
        TestWorker.WorkerReportsProgress = True
        TestWorker.WorkerSupportsCancellation = True
        TestWorker.RunWorkerAsync()
    End Sub
    Private Sub TestWorker_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles TestWorker.DoWork
        Try
            ' A missing file shows a message from the worker thread and exits; the completed
            ' handler still shows frmData with nothing loaded.
            If Not File.Exists(Application.StartupPath() & "\" & UniDB) Then
                MsgBox("Database is empty")
                Exit Sub
            End If
            ' Any read error is swallowed, which can leave arrTextData only partly filled.
            Dim sr As IO.StreamReader = New System.IO.StreamReader(Application.StartupPath() & "\" & UniDB, True)
            ' Use a While statement to loop through the file 
            Dim sLine As Object = sr.ReadLine()
            While Not sLine Is Nothing
                arrTextData.Add(sLine.Split("|"))
                sLine = sr.ReadLine()
            End While
            sr.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TestWorker_RunWorkerCompleted(sender As Object, _
                             e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles TestWorker.RunWorkerCompleted
        frmData.AllData = True
        frmData.Show()
        ' arrTextData is cleared as soon as Show returns, whereas the Have We Met path leaves it
        ' filled.
        arrTextData.Clear()
    End Sub

    Private Sub AlertsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlertsToolStripMenuItem.Click
        frmAlerts.Show()
    End Sub
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

End Class
