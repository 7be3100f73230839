' The peacekeeper options of a bot owned by citizen 911, against the server stand-in
' (stubs/AWServer, built beside the tests) on a loopback port.
<TestFixture>
Public Class PeacekeeperTests

    Private Const World As String =
        "[universe]" & vbLf & "UniverseWelcomeMessage=Welcome" & vbLf &
        "[citizens]" & vbLf & "911|Peace Office|secret|" & vbLf & "5|Pat Keeper|patpw|" & vbLf & "6|Vic|vicpw|" & vbLf &
        "[world Testworld]" & vbLf & "WorldAvatarRefreshRate=10" & vbLf & "WorldBotsRight=*" & vbLf

    ''' <summary>
    ''' The three options ticked in the settings window and kept with OK, which closes the window,
    ''' still work: arrivals, addresses, departures and avatar clicks are whispered to the keeper.
    ''' </summary>
    <Test>
    Public Sub OptionsKeptWithOKWhisperArrivalsAddressesDeparturesAndClickedUsersInfo()
        Dim settingsFile As String = DataPath("settings.xml")
        Dim settingsBackup As Byte() = If(File.Exists(settingsFile), File.ReadAllBytes(settingsFile), Nothing)
        Dim form1 = Forms.Form1
        Dim oldUser As Integer = form1.user
        Dim oldPKcit As String = form1.str_PKcit
        Try
            Using server As New ServerStandIn(World)
                server.LogIn("Keeper", "Testworld", 911)
                form1.str_PKcit = "Pat Keeper"
                server.Send("arrive ""Pat Keeper"" citizen=5")
                Assert.IsTrue(PumpUntil(Function() form1.cboAW.Items.Contains("Pat Keeper"), 10), "keeper not listed")
                ' The settings window is closed with OK before each step.
                For Each [step] In {({"arrive Vic citizen=6 ip=10.6.6.6", """IP for Vic:  (10.6.6.6)"}), ({"click ""Pat Keeper"" Vic", """User name: Vic"""}), ({"leave Vic", """Vic just left"})}
                    form1.SettingsToolStripMenuItem.PerformClick()
                    Forms.frmSettings.chkWhisperPK.Checked = True
                    Forms.frmSettings.chkIPWhisperPK.Checked = True
                    Forms.frmSettings.chkAvatarClickPK.Checked = True
                    Forms.frmSettings.Button1.PerformClick()
                    server.Send([step](0))
                    Assert.IsTrue(PumpUntil(Function() server.Output.Contains([step](1)), 10), [step](1) & " not whispered: " & server.Output)
                Next

                Dim toKeeper = server.Output.Split({vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries).Where(Function(line) line.Contains("Whisper to Pat Keeper#"))
                For Each expected In {"""Vic (cit#: 6, Session#: ", """IP for Vic:  (10.6.6.6)", """User name: Vic""", """Citizen #: 6""", """Vic just left"}
                    Assert.IsTrue(toKeeper.Any(Function(line) line.Contains(expected)), expected & " not in: " & String.Join(vbLf, toKeeper))
                Next
                form1.KillBotToolStripMenuItem.PerformClick()
            End Using
        Finally
            form1.user = oldUser
            form1.str_PKcit = oldPKcit
            If File.Exists(settingsFile) Then File.Delete(settingsFile)
            If settingsBackup IsNot Nothing Then File.WriteAllBytes(settingsFile, settingsBackup)
        End Try
    End Sub
End Class
