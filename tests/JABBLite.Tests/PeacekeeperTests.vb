' The peacekeeper options of a bot owned by citizen 911, against the server stand-in
' (stubs/AWServer, built beside the tests) on a loopback port.
<TestFixture>
Public Class PeacekeeperTests

    Private Const World As String =
        "[universe]" & vbLf & "UniverseWelcomeMessage=Welcome" & vbLf &
        "[citizens]" & vbLf & "911|Peace Office|secret|" & vbLf & "5|Pat Keeper|patpw|" & vbLf & "6|Vic|vicpw|" & vbLf &
        "[world Testworld]" & vbLf & "WorldAvatarRefreshRate=10" & vbLf & "WorldBotsRight=*" & vbLf

    <Test>
    Public Sub PeacekeeperClickingAnAvatarIsWhisperedItsUserInfo()
        Dim settingsFile As String = DataPath("settings.xml")
        Dim settingsBackup As Byte() = If(File.Exists(settingsFile), File.ReadAllBytes(settingsFile), Nothing)
        Dim form1 = Forms.Form1
        Dim oldUser As Integer = form1.user
        Dim oldPKcit As String = form1.str_PKcit
        Dim oldClick As Boolean = Forms.frmSettings.chkAvatarClickPK.Checked
        Try
            Using server As New ServerStandIn(World)
                server.LogIn("Keeper", "Testworld", 911)
                form1.str_PKcit = "Pat Keeper"
                Forms.frmSettings.chkAvatarClickPK.Checked = True
                server.Send("arrive Vic citizen=6 ip=10.6.6.6")
                server.Send("arrive ""Pat Keeper"" citizen=5")
                Assert.IsTrue(PumpUntil(Function() form1.cboAW.Items.Contains("Pat Keeper") AndAlso form1.cboAW.Items.Contains("Vic"), 10), "arrivals not listed")
                PumpUntil(Function() False, 1)

                server.Send("click ""Pat Keeper"" Vic")
                Assert.IsTrue(PumpUntil(Function() server.Output.Contains("Whisper to Pat Keeper#") AndAlso server.Output.Contains("""IP: "), 10), "no user info whispered: " & server.Output)
                Dim toKeeper = server.Output.Split({vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries).Where(Function(line) line.Contains("Whisper to Pat Keeper#"))
                Assert.IsTrue(toKeeper.Any(Function(line) line.Contains("""User name: Vic""")), String.Join(vbLf, toKeeper))
                Assert.IsTrue(toKeeper.Any(Function(line) line.Contains("""Citizen #: 6""")), String.Join(vbLf, toKeeper))
                Assert.IsTrue(toKeeper.Any(Function(line) line.Contains("10.6.6.6")), String.Join(vbLf, toKeeper))
                form1.KillBotToolStripMenuItem.PerformClick()
            End Using
        Finally
            form1.user = oldUser
            form1.str_PKcit = oldPKcit
            Forms.frmSettings.chkAvatarClickPK.Checked = oldClick
            If File.Exists(settingsFile) Then File.Delete(settingsFile)
            If settingsBackup IsNot Nothing Then File.WriteAllBytes(settingsFile, settingsBackup)
        End Try
    End Sub
End Class
