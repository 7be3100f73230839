' Teleports a chosen user to coordinates typed as text or picked from saved teleports in
' Teleports.txt. On load, the form fills the teleport list from that file and the user list from
' Form1.users_aw, then restores the last coordinate text from settings. The text is saved again
' when the form closes. Choosing a saved teleport copies its fields into the coordinate box. The
' teleport button parses that box into the Form1.greeterAW teleport attributes and calls Teleport
' for the selected user.
Imports System.IO
Public Class frmTeleportUser

    Private Sub frmTeleportUser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including via Cancel, so whatever is in the coordinate box is
        ' restored next time.
        SaveSettings()
    End Sub

    Private Sub frmTeleportUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.EARTH
        LoadTeleports()
        ' Restoring after LoadTeleports leaves the box showing the saved text, because adding list
        ' items selects nothing and no search runs.
        ReadSettings()
        cboEjectName.Items.Clear()
        ' Each users_aw entry is a string array whose first field is the name shown here;
        ' btnTeleport_Click matches on that same field.
        For Each u As String() In Form1.users_aw
            cboEjectName.Items.Add(u(0))
        Next
    End Sub

    Private Sub cboTeleports_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTeleports.SelectedIndexChanged
        SearchTeleports()
    End Sub
    ''' <summary>
    ''' Finds the line whose sixth pipe field equals the selected teleport name and writes its first
    ''' five fields, space-joined, into txtCoords. Any read or parse error is silently ignored.
    ''' </summary>
    Sub SearchTeleports()
        Try
            If Not File.Exists(Application.StartupPath & "\Teleports.txt") Then
                MsgBox("No teleports saved")
                Exit Sub
            End If
            Dim mystring As String = Nothing
            Dim sr As New Global.System.IO.StreamReader(Application.StartupPath & "\Teleports.txt", True)

            Dim line As Object

            Dim arr As New ArrayList

            Do
                line = sr.ReadLine

                If line Is Nothing = False Then
                    If Not cboTeleports.SelectedItem = Nothing Then
                        ' Contains is only a cheap prefilter; the exact match on field 5 below
                        ' decides which line is used.
                        If line.Contains(cboTeleports.SelectedItem) Then
                            arr.Add(line.Split("|"))
                            For Each line In arr
                                If line(5) = cboTeleports.SelectedItem Then
                                    ' Quotes are stripped from the world field, so a line such as
                                    ' "w"|1N|2W|0a|90|Home becomes w 1N 2W 0a 90.
                                    mystring = Replace(line(0), """", "") & " " & line(1) & " " & line(2) & " " & line(3) & " " & line(4)
                                    txtCoords.Text = mystring
                                End If
                            Next
                        End If
                    End If
                End If
            Loop Until line Is Nothing
            sr.Close()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Lists the sixth field of each line as a teleport name, in file order; duplicates are listed
    ''' as often as they occur.
    ''' </summary>
    Sub LoadTeleports()

        cboTeleports.Items.Clear()

        If File.Exists(Application.StartupPath & "\Teleports.txt") Then

            Dim sr As New Global.System.IO.StreamReader(Application.StartupPath & "\Teleports.txt", True)
            Dim line As String = ""
            Dim arr As New ArrayList

            Do
                line = sr.ReadLine
                If line Is Nothing = False Then
                    ' Lines with fewer than six pipe-separated fields are skipped below.
                    arr.Add(line.Split("|"))
                End If
            Loop Until line Is Nothing
            sr.Close()

            For Each entry As Object In arr
                If entry.Length > 5 Then
                    cboTeleports.Items.Add(entry(5).ToString)
                End If
            Next

        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub ReadSettings()
        Dim set1 As New QuickNDirtyXML.Settings
        Try
            txtCoords.Text = set1.GetSetting("Teleport/Coords", "")

        Catch ex As Exception

        End Try

    End Sub
    Private Sub SaveSettings()
        Dim set1 As New QuickNDirtyXML.Settings
        Try
            set1.PutSetting("Teleport/Coords", Trim(txtCoords.Text))

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Parses "world N/S W/E altitude [yaw]". Each of the three coordinates is multiplied by 1000
    ''' and yaw by 10. For example, "w 12.5N 3,2W 1a 90" gives Z 12500, X 3200, Y 1000 and yaw 900.
    ''' </summary>
    Private Sub btnTeleport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeleport.Click 'q and dirty parses
        Dim trimmedChild As String = Nothing
        Dim mostNeg As Integer
        Dim bigNeg As Integer
        Dim numfix As Integer
        Dim yaw As Integer
        Dim posns As Integer

        Dim coordParts As New ArrayList
        Dim ary As Object = Nothing

        ' Without a selected user, the click does nothing.
        If cboEjectName.SelectedItem <> Nothing Then
            ary = Trim(txtCoords.Text)
            If ary IsNot Nothing Then
                coordParts.Add(ary.Split(" "))
                For Each ary In coordParts
                    If ary.Length < 4 Then
                        MsgBox("Enter at least world, N/S, W/E and altitude")
                        Exit Sub
                    End If
                    trimmedChild = ary(0)
                    If ary(1).Contains("N") Then
                        Replace(ary(1), "N", "")
                        ' Val reads only the leading number, so a trailing N or S is ignored.
                        ' Commas become dots, so either decimal mark is accepted. If neither
                        ' letter is present, the value stays 0.
                        mostNeg = CStr(Val(Replace(ary(1), ",", ".")) * 1000)
                    ElseIf ary(1).Contains("S") Then
                        Replace(ary(1), "S", "")
                        mostNeg = CStr(Val(Replace(ary(1), ",", ".")) * -1 * 1000)
                    End If

                    If ary(2).Contains("W") Then
                        Replace(ary(2), "W", "")
                        bigNeg = CStr(Val(Replace(ary(2), ",", ".")) * 1000)
                    ElseIf ary(2).Contains("E") Then
                        Replace(ary(2), "E", "")
                        bigNeg = CStr(Val(Replace(ary(2), ",", ".")) * -1 * 1000)
                    End If

                    If ary(3).contains("a") Then
                        Replace(ary(3), "a", "")
                        numfix = CStr(Val(Replace(ary(3), ",", ".")) * 1000)
                    Else
                        numfix = CStr(Val(Replace(ary(3), ",", ".")) * 1000)
                    End If

                    ' Yaw stays 0 unless a numeric fifth field is given.
                    If ary.Length > 4 AndAlso ary(4) <> Nothing Then
                        If IsNumeric(ary(4)) Then
                            yaw = (ary(4) * 10)
                        End If
                    End If
                Next

                ' The second field of the matching users_aw entry is the value passed to Teleport;
                ' with no match it stays 0.
                For Each arr As String() In Form1.users_aw
                    If arr(0) = cboEjectName.SelectedItem Then
                        posns = arr(1)
                        Exit For
                    End If
                Next
                Form1.greeterAW.Attributes.TeleportX = bigNeg
                Form1.greeterAW.Attributes.TeleportY = numfix
                Form1.greeterAW.Attributes.TeleportZ = mostNeg
                Form1.greeterAW.Attributes.TeleportYaw = yaw
                Form1.greeterAW.Attributes.TeleportWorld = Trim(trimmedChild)
                ' All attributes are set before calling Teleport, which is given the value found
                ' above.
                Form1.greeterAW.Attributes.TeleportWarp = False
                Form1.greeterAW.Teleport(posns)
            End If
        End If
    End Sub
End Class
