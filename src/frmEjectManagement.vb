Imports AW

Public Class frmEjectManagement

    Private Sub frmEjectManagement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
        ListEjections()
    End Sub

    ''' <summary>
    ''' Fills the list with the ejections the server holds. EjectionNext returns the
    ''' ejection after the one whose address is set, so the walk starts at address 0 and each
    ''' answer becomes the start of the next call; a nonzero Result ends the list.
    ''' </summary>
    Private Sub ListEjections()
        lvEjects.Items.Clear()
        Try
            Dim result As Result
            Form1.greeterAW.Attributes.EjectionAddress = 0
            result = EjectionNext()
            Do While result = 0
                Dim address As Integer = Form1.greeterAW.Attributes.EjectionAddress
                Dim item As New ListViewItem(AddressText(address))
                item.SubItems.Add(EjectionTime(Form1.greeterAW.Attributes.EjectionExpirationTime))
                item.SubItems.Add(EjectionTime(Form1.greeterAW.Attributes.EjectionCreationTime))
                item.SubItems.Add(Form1.greeterAW.Attributes.EjectionComment)
                ' The address is kept in Tag so Lift can hand it back to the server.
                item.Tag = address
                lvEjects.Items.Add(item)
                result = EjectionNext()
            Loop
        Catch ex As Exception
            MsgBox(ex.Message, , "Error!")
        End Try
        lblCount.Text = lvEjects.Items.Count & " ejections"
    End Sub

    ''' <summary>
    ''' The address as the SDK keeps it, first byte first, the same way get_addressAW reads it.
    ''' </summary>
    Private Function AddressText(ByVal address As Integer) As String
        Dim scaleip = BitConverter.GetBytes(address)
        Return CStr(scaleip(0)) & "." & CStr(scaleip(1)) & "." & CStr(scaleip(2)) & "." & CStr(scaleip(3))
    End Function

    ''' <summary>
    ''' Server times are seconds since 1970 (UTC); shown in local time.
    ''' </summary>
    Private Function EjectionTime(ByVal seconds As Integer) As String
        If seconds = 0 Then Return ""
        Return New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(seconds).ToLocalTime.ToString("yyyy-MM-dd HH:mm")
    End Function

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ListEjections()
    End Sub

    Private Sub btnLift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLift.Click
        If lvEjects.SelectedItems.Count = 0 Then Exit Sub
        Dim item As ListViewItem = lvEjects.SelectedItems(0)
        Try
            Dim result As Result
            Form1.greeterAW.Attributes.EjectionAddress = CInt(item.Tag)
            result = EjectionDelete()
            If result = 0 Then
                lvEjects.Items.Remove(item)
                lblCount.Text = lvEjects.Items.Count & " ejections"
            Else
                MsgBox("The eject of " & item.Text & " could not be lifted (" & result.ToString & ")", MsgBoxStyle.Exclamation, Me.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "Error!")
        End Try
    End Sub

    ''' <summary>The world's ejections; frmEjectManagementUNI lists the universe's.</summary>
    Protected Overridable Function EjectionNext() As Result
        Return Form1.greeterAW.WorldEjectionNext()
    End Function

    Protected Overridable Function EjectionDelete() As Result
        Return Form1.greeterAW.WorldEjectionDelete()
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
