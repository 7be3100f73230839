''' <summary>
''' A conference roster form. conf_users holds active members and conf_left holds away members, and
''' both are shown in DataGrid. Choosing a name in cboUsers looks up its session id in
''' Form1.users_aw and adds the member once. The join is announced through Form1.Conf_Chat, and the
''' newcomer is whispered the roster through Form1.greeterAW. Closing the form or clicking Button1
''' whispers a removal notice to each member, then clears the roster and sets Conference to False.
''' The conference colour is kept as an ARGB integer string in the settings store.
''' </summary>
Public Class frmConference

    ''' <summary>
    ''' Each entry is a String array with the name at index 0 and the numeric id as text at index 1.
    ''' The whisper calls parse index 1 with CInt.
    ''' </summary>
    Public conf_users As New ArrayList
    ''' <summary>
    ''' Holds bare names. LoadList displays them with an " (Away)" suffix, and the removal handler
    ''' strips that suffix to find them again.
    ''' </summary>
    Public conf_left As New ArrayList
    ''' <summary>
    ''' Set True after a cboUsers selection unless the name was already a member, and set False when
    ''' the roster is dismissed.
    ''' </summary>
    Public Conference As Boolean
    ''' <summary>
    ''' A signed ARGB integer held as text. For example, the default -65536 is 0xFFFF0000, which is
    ''' opaque red.
    ''' </summary>
    Public ConfColor As String

    Private Sub frmConference_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conference = False
    End Sub

    Private Sub frmConference_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The inner Try lets the remaining members still get their notice if one whisper
            ' throws. Names containing "(Away)" get no whisper.
            For Each u As String() In conf_users
                Try
                    If u(0).Contains("(Away)") = False Then
                        Form1.greeterAW.Whisper(CInt(u(1)), "**** You have been removed from the conference! ****")
                    End If
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
        ' The roster is cleared only after the loop, so every member is enumerated before the list
        ' empties.
        conf_users.Clear()
        Conference = False
        DataGrid.Rows.Clear()
    End Sub

    Private Sub frmConference_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        Dim loader As New QuickNDirtyXML.Settings
        ' -65536 is passed to GetSetting as the fallback value for this key.
        ConfColor = CStr(loader.GetSetting("Settings/ConferenceColor", -65536))
        btnConfColor.BackColor = System.Drawing.Color.FromArgb(CInt(ConfColor))
        AddUsers()
    End Sub

    Sub AddUsers()
        cboUsers.Items.Clear()
        Dim a As String
        ' Only display names are copied. The ids are resolved later from Form1.users_aw when a
        ' name is picked.
        For Each a In Form1.cboAW.Items
            cboUsers.Items.Add(a)
        Next
    End Sub

    Private Sub cboUsers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUsers.SelectedIndexChanged
        Dim itm As String = CStr(cboUsers.SelectedItem)
        For Each u As String() In Form1.users_aw
            If u(0) = itm Then
                u(0) = itm
                Dim newid As Integer = CInt(u(1))
                ' A name that is already a member exits here, before Conference is set, and
                ' nothing is announced.
                For Each k As String() In conf_users
                    If k(0) = itm Then
                        Exit Sub
                    End If
                Next
                Form1.Conf_Chat("", "**** " & itm & " did just join the conference! ****")
                conf_users.Add(New String() {itm, CStr(newid)})
                ' The grid is redrawn before the whispers, so it already shows the newcomer.
                LoadList()
                Form1.greeterAW.Whisper(CInt(newid), "**** You have just joined a conference " & itm & "! ****")
                Dim listing As String = "Connected users: "
                For Each k As String() In conf_users
                    Dim nm As String = k(0)
                    listing = listing & nm & ", "
                Next
                ' The newcomer is in conf_users by now, so the text has grown. The trailing ", "
                ' is cut off, so "Connected users: Ann, Bob, " becomes "Connected users: Ann,
                ' Bob".
                If listing <> "Connected users: " Then
                    listing = listing.Substring(0, listing.Length - 2)
                    Form1.greeterAW.Whisper(CInt(newid), "**** " & listing & " ****")
                End If
                Form1.greeterAW.Whisper(CInt(newid), "**** (Whisper ""users"" to me anytime to see who currently is in the conference) ****")
            End If
        Next
        ' Also reached when the chosen name has no entry in Form1.users_aw.
        Conference = True
    End Sub

    Sub LoadList()
        DataGrid.Rows.Clear()
        For Each k As String() In conf_users
            ' Blank entries are skipped so that no empty rows appear.
            If k(0) <> Nothing Then
                With DataGrid
                    .Rows.Add(k(0))
                End With
            End If
        Next

        For Each s As String In conf_left
            If s <> Nothing Then
                With DataGrid
                    .Rows.Add(s & " (Away)")
                End With
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            For Each u As String() In conf_users
                Try
                    If u(0).Contains("(Away)") = False Then
                        Form1.greeterAW.Whisper(CInt(u(1)), "**** You have been removed from the conference! ****")
                    End If
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception
        End Try

        conf_users.Clear()
        Conference = False
        DataGrid.Rows.Clear()
    End Sub

    Private Sub DataGrid_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim hti As DataGridView.HitTestInfo = DataGrid.HitTest(e.X, e.Y)
            ' Making the clicked cell current lets the context-menu handler read that row through
            ' CurrentRow.
            If hti.Type = DataGridViewHitTestType.Cell Then
                Me.DataGrid.CurrentCell = DataGrid(hti.ColumnIndex, hti.RowIndex)
                ContextMenuStrip1.Show(MousePosition)
            End If
        End If
    End Sub

    Private Sub RemoveUserFromTheConferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveUserFromTheConferenceToolStripMenuItem.Click
        If DataGrid.SelectedCells.Count > 0 Then
            ' Column 0 holds either a member name or "name (Away)", so the code tries conf_users
            ' first and then conf_left.
            Dim name As String = Trim(CStr(DataGrid.CurrentRow.Cells.Item(0).Value))
            If name <> Nothing Then
                For Each u As Object In conf_users
                    Dim temp As String() = CType(u, String())
                    If temp(0) = name Then
                        If temp(0).Contains("(Away)") = False Then
                            Form1.greeterAW.Whisper(CInt(temp(1)), "**** You have been removed from the conference! ****")
                        End If
                        ' Exit Sub follows soon after, so the For Each never moves on after the
                        ' list has changed.
                        conf_users.Remove(u)
                        Form1.Conf_Chat("", "**** " & name & " have been removed from the conference! ****")
                        LoadList()
                        Exit Sub
                    End If
                Next
                ' " (Away)" is seven characters, so "Ann (Away)" becomes "Ann" to match the entry
                ' in conf_left.
                Dim namza As String = name.Substring(0, name.Length - 7)
                For Each away_name As String In conf_left
                    If away_name = namza Then
                        conf_left.Remove(away_name)
                        Form1.Conf_Chat("", "**** " & namza & " have been removed from the conference! ****")
                        LoadList()
                        Exit Sub
                    End If
                Next
            End If
        End If
    End Sub


    Private Sub btnConfColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfColor.Click
        ' The dialog opens on the colour currently stored in ConfColor.
        ColorDialog1.Color = System.Drawing.Color.FromArgb(CInt(ConfColor))
        Dim cresult As DialogResult = ColorDialog1.ShowDialog()
        If cresult = Windows.Forms.DialogResult.OK Then
            btnConfColor.BackColor = ColorDialog1.Color
            ' ConfColor and the saved setting both take the same ToArgb integer, so the next Load
            ' restores this colour.
            ConfColor = CStr(ColorDialog1.Color.ToArgb)
            Dim ssaver As New QuickNDirtyXML.Settings
            ssaver.PutSetting("Settings/ConferenceColor", btnConfColor.BackColor.ToArgb)
        End If
    End Sub

End Class
