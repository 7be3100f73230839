Imports System.Runtime.InteropServices

Imports System.Threading
Imports System.ServiceModel
Imports AW


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Namespaces "

    ''' <summary>
    ''' Sort key for the address list: one IP and one user name, ordered by IP first and then by
    ''' name.
    ''' </summary>
    Public Class MyObject
        Implements IComparable
        ''' <summary>
        ''' Both fields must be set before sorting, because CompareTo calls a method on IPSortIP
        ''' directly.
        ''' </summary>
        Public IPSortIP, IPSortName As String

        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
            ' Nothing also fails this type test, so comparing against Nothing throws instead of
            ' returning a positive value.
            If Not (TypeOf obj Is MyObject) Then Throw New Exception("Object is not MyObject")
            Dim Other As MyObject = CType(obj, MyObject)
            Dim Result As Integer = IPSortIP.CompareTo(Other.IPSortIP)
            If (Result = 0) Then
                ' Only equal IPs reach the name comparison, so users who share an address sort
                ' alphabetically. String.Compare places a Nothing name before any text.
                Result = String.Compare(IPSortName, Other.IPSortName)
            End If
            Return Result
        End Function
    End Class

    ''' <summary>
    ''' Win32 entry points declared with Auto, so the runtime picks the character set for the
    ''' platform.
    ''' </summary>
    Public Class User32
        'API to get the handle of the current form
        Public Declare Auto Function GetActiveWindow Lib "user32" () As Integer
        'API to allow us to pass the handle of the current window to SetActiveWindow
        Public Declare Auto Function SetActiveWindow Lib "user32" Alias _
            "SetActiveWindow" (ByVal hwnd As Integer) As Integer
    End Class
#End Region

    ''' <summary>
    ''' Shows the counters the arrival and departure handlers keep: the total in lblUsers and
    ''' citizens and bots apart in lblUsers2, or "No users near the bot" when both are 0.
    ''' </summary>
    Public Sub CountUsersAW()
        Dim intUsers As Integer = int_citsAW + int_botsAW

        If int_citsAW = 0 And int_botsAW = 0 Then
            lblUsers.Text = "No users near the bot"
            lblUsers2.Text = "No users near the bot"
        Else
            If intUsers = 1 Then
                lblUsers.Text = CStr(intUsers) & " user near the bot"
            Else
                lblUsers.Text = CStr(intUsers) & " users near the bot"
            End If
            lblUsers2.Text = "Citizens: " & CStr(int_citsAW) & "  Bots: " & CStr(int_botsAW)
        End If
    End Sub

    ''' <summary>
    ''' Peacekeeper option "Click on avatar to get user info": when a peacekeeper session recorded
    ''' on arrival (int_PK, int_PKcit) clicks an avatar, the USER INFO block that a pick in the
    ''' visitor list writes to txtAW is built for the clicked avatar and whispered to the clicker
    ''' line by line.
    ''' </summary>
    Public Sub AW_EventAvatarClick(ByVal sender As AW.IInstance)
        Try
            Dim ClickerSession As Integer = sender.Attributes.AvatarSession
            Dim ClickedSession As Integer = sender.Attributes.ClickedSession

            If (user = 911) AndAlso bolAvatarClickPK Then
                If ClickerSession <> 0 And (ClickerSession = int_PK Or ClickerSession = int_PKcit) Then
                    Dim ClickedName As String = Nothing
                    For Each usersLine As String() In users_aw
                        If usersLine(1) = ClickedSession Then
                            ClickedName = usersLine(0)
                            Exit For
                        End If
                    Next
                    If ClickedName = Nothing Then Exit Sub

                    ' The block is whatever cboAW_SelectedIndexChanged appends to txtAW for the
                    ' clicked name. Picking the name that is already selected raises no event, so
                    ' the handler is called directly then.
                    Dim BlockStart As Integer = Len(txtAW.Text)
                    If CType(cboAW.SelectedItem, String) = ClickedName Then
                        cboAW_SelectedIndexChanged(cboAW, EventArgs.Empty)
                    Else
                        cboAW.SelectedItem = ClickedName
                    End If
                    Dim UserInfo As String = Mid(txtAW.Text, BlockStart + 1)

                    For Each InfoLine As String In UserInfo.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                        ' The star rules around the block are left out.
                        If InfoLine.Trim.Trim("*"c) <> "" Then
                            sender.Whisper(ClickerSession, InfoLine.Replace(vbTab, " ").Trim)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
