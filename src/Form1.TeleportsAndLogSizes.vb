' Handles saved teleport locations, avatar position tracking and log rotation for the form. Both
' the teleport saver and the avatar-change handler divide raw coordinates by 1000 and yaw by 10.
' They then write Z with an N or S suffix, X with W or E, and Y with "a". Saved locations are
' appended to Teleports.txt as pipe-separated lines, and the combo is then reloaded. LogSize moves
' the main rtf log into Logs\OldLogs under a dated name once it passes 1 MB.
Imports AW
Imports System.Text
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Security
Imports System.Runtime.InteropServices
Imports AutoUpdate 'this is our namespace required for the external auto update EXE
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub RememberCurrentCocationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RememberCurrentCocationToolStripMenuItem.Click

        ' InputBox returns an empty string on Cancel, so cancelling or leaving the box blank saves
        ' nothing.
        Dim input As String = InputBox("Please enter a description", "Description")

        If input <> "" Then

            Dim x As Double
            Dim y As Double
            Dim Z As Double
            Dim yaw As Integer

            Dim strX As String
            Dim strY As String
            Dim strZ As String

            Z = greeterAW.Attributes.MyZ / 1000
            x = greeterAW.Attributes.MyX / 1000
            y = greeterAW.Attributes.MyY / 1000
            yaw = CInt(greeterAW.Attributes.MyYaw / 10)

            ' A negative value loses its sign and takes the opposite letter, so a raw Z of -2500
            ' becomes -2.5 and is written as "2.5S".
            If Z < 0 Then
                strZ = Z
                strZ = (strZ * -1) & "S"
            Else
                strZ = Z & "N"
            End If

            If x < 0 Then
                strX = x
                strX = (strX * -1) & "E"
            Else
                strX = x & "W"
            End If

            strY = y & "a"

            Dim tmpRoom As String = greeterAW.GetString(AW.Attributes.SaveRoom)

            ' Append mode creates the file if it is missing and adds one line per save, in the
            ' order room, Z, X, Y, yaw, description.
            Dim objWrite As New System.IO.StreamWriter(Application.StartupPath & "\Teleports.txt", True)
            objWrite.WriteLine(tmpRoom & "|" & strZ & "|" & strX & "|" & strY & "|" & yaw.ToString() & "|" & input)
            objWrite.Close()

            Me.cboTeleports.Text = ""
            ' Reload the items in the combo
            LoadTeleports()


        End If

    End Sub

    Private Sub cboTeleports_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTeleports.SelectedIndexChanged
        ' This sub is called when the user selects a item from the teleport drop down
        SearchTeleports()
    End Sub

    Private Function GetFileSize(ByVal MyFilePath As String) As Long
        Dim MyFile As FileInfo = New FileInfo(MyFilePath)
        Return MyFile.Length
    End Function

    ''' <summary>
    ''' Opens the URL only to read the Content-Length response header, so the result is the size the
    ''' server reports; Long.Parse throws if that value is not numeric.
    ''' </summary>
    Public Shared Function GetFileSizeGeoIP(ByVal url As String) As Long
        Using webClient As New WebClient()
            Using webStream As Stream = webClient.OpenRead(url)
                GetFileSizeGeoIP = Long.Parse(webClient.ResponseHeaders("Content-Length").ToString())
            End Using
        End Using
    End Function


    Private Sub LogSize()
        Dim strNewFileName As String

        Try
            ' Builds a zero-padded year-month-day stamp, so month 3 becomes "03" and names sort by
            ' date.
            Dim strToday As String = DateTime.Today.Year & "-" & Format(DateTime.Today.Month, "00") & "-" & Format(DateTime.Today.Day, "00")

            If File.Exists(Application.StartupPath + "\Logs\JABB_Lite.rtf") Then
                strNewFileName = "JABB_Lite_" & strToday & ".rtf"

                ' Bytes divided by 1024 give kilobytes, and rotation happens above 1024 KB; a
                ' 1,100,000-byte log is about 1074 KB and is moved.
                If CLng(GetFileSize(Application.StartupPath + "\Logs\JABB_Lite.rtf") / 1024) > 1024 Then ' if > 1 MB

                    If Not Directory.Exists(Application.StartupPath & "\Logs\OldLogs\") Then
                        Directory.CreateDirectory(Application.StartupPath & "\Logs\OldLogs\")
                    End If

                    ' A second rotation on the same day targets an existing name; the resulting
                    ' exception is caught and shown in a message box.
                    Rename(Application.StartupPath + "\Logs\JABB_Lite.rtf", Application.StartupPath + "\Logs\OldLogs\" & strNewFileName)

                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Sub AW_EventAvatarChange(ByVal sender As AW.IInstance)

        Dim x, y, z As Double
        Dim new_x, new_y, new_z As String
        Dim hdg As String

        Try
            'find the user in My userlist that just moved
            Dim my_index As Integer = sender.GetInt(AW.Attributes.AvatarSession)
            ' Each users_aw entry holds the avatar session in element 1, and the first match has
            ' its position text replaced in element 5.
            For Each temp_string() As String In users_aw
                If temp_string(1) = my_index Then

                    z = sender.GetInt(AW.Attributes.AvatarZ) / 1000
                    x = sender.GetInt(AW.Attributes.AvatarX) / 1000
                    y = sender.GetInt(AW.Attributes.AvatarY) / 1000

                    hdg = sender.GetInt(AW.Attributes.AvatarYaw) / 10

                    ' Rounds to two decimals by formatting and parsing back, so 12.3456 becomes
                    ' 12.35.
                    z = CDbl(Format(z, "0.00"))
                    x = CDbl(Format(x, "0.00"))
                    y = CDbl(Format(y, "0.00"))

                    If z < 0 Then
                        ' en-US formatting keeps a dot as the decimal separator whatever the
                        ' system culture is.
                        new_z = (z * -1).ToString(New CultureInfo("en-US", False)) & "S"
                    Else
                        new_z = z.ToString(New CultureInfo("en-US", False)) & "N"
                    End If

                    If x < 0 Then
                        new_x = (x * -1).ToString(New CultureInfo("en-US", False)) & "E"
                    Else
                        new_x = x.ToString(New CultureInfo("en-US", False)) & "W"
                    End If

                    new_y = y.ToString(New CultureInfo("en-US", False)) & "a"


                    ' Stored space-separated, so raw values Z -2500, X -1250, Y 0 and yaw 1805
                    ' give "2.5S 1.25E 0a 180.5".
                    temp_string(5) = new_z & " " & new_x & " " & new_y & " " & hdg
                    Exit For
                End If
            Next
        Catch
            'do nothing, as most likely we are in the index drawing process at login
        End Try


    End Sub

End Class
