
' Handlers, each reached the way the program joins it (its menu item, button or
' event), with the bot logged in to the server stand-in (stubs/AWServer) on a loopback port.
<TestFixture>
Public Class JoinedHandlersTests

    ''' <summary>
    ''' Citizens 2 to 4 are Alice, Bob and Carol, whose numbers the arrivals below give. The title
    ''' and the eject right "1 7" are what the attributes and world-rights tests read back.
    ''' </summary>
    Private Const World As String =
        "[universe]" & vbLf & "UniverseWelcomeMessage=Welcome" & vbLf &
        "[citizens]" & vbLf & "1|Lead Owner|secret|" & vbLf & "2|Alice|alicepw|" & vbLf & "3|Bob|bobpw|" & vbLf & "4|Carol|carolpw|" & vbLf &
        "[world Testworld]" & vbLf & "WorldTitle=Joined world" & vbLf & "WorldAvatarRefreshRate=10" & vbLf & "WorldBotsRight=*" & vbLf &
        "WorldBuildRight=*" & vbLf & "WorldEjectRight=1 7" & vbLf & "Caretakers=1" & vbLf

    ''' <summary>
    ''' One server serves the whole fixture: created in the one-time setup, disposed in the one-time
    ''' teardown. Its output and the bot's login state carry from test to test, so a test that
    ''' changes them puts them back.
    ''' </summary>
    Private _server As ServerStandIn

    ''' <summary>
    ''' The output only grows, so tests note its length first and take a Substring to see just the
    ''' lines after their own step.
    ''' </summary>
    Private Function ServerOutput() As String
        Return _server.Output
    End Function

    ''' <summary>
    ''' Sends one line to the server, such as an arrive, say, move, leave or hudclick, which the bot
    ''' then receives as that event.
    ''' </summary>
    Private Sub Server(ByVal line As String)
        _server.Send(line)
    End Sub

    <OneTimeSetUp>
    Public Sub LogIn()
        _server = New ServerStandIn(World)
        _server.LogIn("Joiner", "Testworld")
    End Sub

    <OneTimeTearDown>
    Public Sub StopServer()
        _server.Dispose()
    End Sub

    <Test>
    Public Sub ViewLogsOpenTheCurrentAndUserInformationLogsInTheLogViewer()
        ' Creating the folder first keeps AppendAllText from failing when no log has been written
        ' yet.
        Directory.CreateDirectory(DataPath("Logs"))
        ' Format pads the month to two digits, so month 3 gives "-03.txt" after the year.
        Dim current As String = DataPath("Logs\" & Now.Year & "-" & Format(Now.Month, "00") & ".txt")
        File.AppendAllText(current, "current log marker" & vbCrLf)
        Forms.Form1.CurrentLogToolStripMenuItem.PerformClick()
        Assert.IsTrue(Forms.frmLogViewer.Visible)
        StringAssert.Contains("current log marker", Forms.frmLogViewer.rtbLogs.Text)

        ' Saved through RichTextBox so the file is real RTF, which the log viewer loads.
        Using box As New RichTextBox
            box.Text = "user info marker"
            box.SaveFile(DataPath("Logs\UserInfo.rtf"))
        End Using
        Forms.Form1.UserInformationLogToolStripMenuItem.PerformClick()
        StringAssert.Contains("user info marker", Forms.frmLogViewer.rtbLogs.Text)
        Forms.frmLogViewer.Close()
    End Sub

    <Test>
    Public Sub SeedMenuItemsAddTheObjectAtTheBotAndAtTypedCoordinates()
        ' The bot sits at the origin, so the coordinates shown start "0N 0W 0a"; the world name
        ' comes back lower-cased.
        Forms.Form1.SeedToolStripMenuItem.PerformClick()
        Assert.AreEqual("testworld", Forms.frmSeed.txtWorld.Text)
        StringAssert.StartsWith("0N 0W 0a", Forms.frmSeed.txtCoords.Text)
        ' The timer answers the dialog the OK click raises; it is stopped right after so it cannot
        ' answer a later dialog.
        Dim answer As Timer = AnswerDialog()
        Forms.frmSeed.btnOK.PerformClick()
        answer.Stop()
        Assert.IsTrue(PumpUntil(Function() ServerOutput().Contains("ObjectAdd") AndAlso ServerOutput().Contains("at x=0 y=0 z=0"), 10), ServerOutput())

        Forms.Form1.SeedAObjectAtLocationToolStripMenuItem.PerformClick()
        Assert.AreEqual("testworld", Forms.frmSeed.txtWorld.Text)
        Forms.frmSeed.txtCoords.Text = "1N 1W 5a"
        answer = AnswerDialog()
        Forms.frmSeed.btnOK.PerformClick()
        answer.Stop()
        ' One unit of N, W and a is 1000 here: 1N sets z=1000, 1W sets x=1000 and 5a sets y=5000.
        Assert.IsTrue(PumpUntil(Function() ServerOutput().Contains("at x=1000 y=5000 z=1000"), 10), ServerOutput())
        ' Without an altitude the object goes to altitude 0, not to the one typed before.
        Forms.Form1.SeedAObjectAtLocationToolStripMenuItem.PerformClick()
        ' 1.5N gives z=1500 and 2W gives x=2000; with no altitude, y is 0 rather than the 5000
        ' from the last seed.
        Forms.frmSeed.txtCoords.Text = "1.5N 2W"
        answer = AnswerDialog()
        Forms.frmSeed.btnOK.PerformClick()
        answer.Stop()
        Assert.IsTrue(PumpUntil(Function() ServerOutput().Contains("at x=2000 y=0 z=1500"), 10), ServerOutput())
    End Sub

    <Test>
    Public Sub TranslateOnTheSelectedChatTextPrintsTheTranslation()
        Dim form1 = Forms.Form1
        ' Spanish becomes the target language of the translation.
        form1.ISO_language = "es"
        form1.txtAW.AppendText("Alice:" & vbTab & "good morning" & vbCrLf)
        ' Only the selected phrase is translated, not the "Alice:" prefix or the rest of the chat.
        form1.txtAW.Select(form1.txtAW.Text.IndexOf("good morning"), "good morning".Length)
        form1.TranslateToolStripMenuItem.PerformClick()
        StringAssert.Contains("[es] Translated from English:  [es] good morning", form1.txtAW.Text)
    End Sub

    <Test>
    Public Sub WorldRightsOpensWithTheWorldsRights()
        Forms.Form1.WorldRightsToolStripMenuItem.PerformClick()
        Assert.IsTrue(Forms.frmWorldRights.Visible)
        ' "1 7" is WorldEjectRight exactly as the world text sets it.
        Assert.AreEqual("1 7", Forms.frmWorldRights.txtEject.Text)
        Forms.frmWorldRights.Close()
    End Sub

    <Test>
    Public Sub EjectButtonEjectsAPersonPresent()
        Server("arrive Bob citizen=3 ip=127.0.0.2")
        ' The arrival is handled asynchronously; waiting until Bob is offered avoids opening the
        ' form before he is known.
        Assert.IsTrue(PumpUntil(Function() Forms.frmEject.cboEjectName.Items.Contains("Bob"), 10), "Bob not offered for eject")
        Forms.Form1.btnEject.PerformClick()
        Assert.IsTrue(Forms.frmEject.Visible)
        Forms.frmEject.cboEjectName.SelectedItem = "Bob"
        Forms.frmEject.chkEject5mins.Checked = True
        Forms.frmEject.btnEject.PerformClick()
        Assert.IsTrue(PumpUntil(Function() ServerOutput().Contains("WorldEject Bob"), 10), ServerOutput())
        Assert.IsTrue(PumpUntil(Function() Forms.Form1.txtAW.Text.Contains("Bob (# 3, IP: 127.0.0.2) has been ejected for"), 10), Forms.Form1.txtAW.Text)
        ' A finished eject closes the window.
        Assert.IsFalse(Forms.frmEject.Visible, "eject window still open")
    End Sub

    <Test>
    Public Sub TeleportButtonTeleportsAPersonPresent()
        Server("arrive Alice citizen=2 ip=127.0.0.3")
        Assert.IsTrue(PumpUntil(Function() Forms.frmTeleportUser.cboEjectName.Items.Contains("Alice"), 10), "Alice not offered")
        Forms.Form1.btnTeleport.PerformClick()
        Assert.IsTrue(Forms.frmTeleportUser.Visible)
        Forms.frmTeleportUser.cboEjectName.SelectedItem = "Alice"
        ' 3W becomes x=3000, the same scale as the seed test.
        Forms.frmTeleportUser.txtCoords.Text = "Testworld 2N 3W 0a"
        Forms.frmTeleportUser.btnTeleport.PerformClick()
        Assert.IsTrue(PumpUntil(Function() ServerOutput().Contains("Teleport Alice") AndAlso ServerOutput().Contains("to x=3000"), 10), ServerOutput())
        Forms.frmTeleportUser.Close()
    End Sub

    <Test>
    Public Sub HudPresetSavedWithButton4IsListedAndReloadsItsValues()
        ' Removing the presets file means the only preset listed afterwards is the one this test
        ' saves.
        File.Delete(DataPath("HUD-Presets.txt"))
        Dim hud = Forms.frmHUD
        hud.Show()
        hud.txtPicHUD1.Text = "http://127.0.0.1/sign.png"
        ' The transparency is set to its minimum so an edge value is saved and reloaded.
        hud.trkTranspHUD1.Value = hud.trkTranspHUD1.Minimum
        hud.txtPicHUDShow.Text = "http://127.0.0.1/open.png"
        ' The timer types "Evening" into the name prompt that Button4 raises.
        Dim answer As Timer = AnswerDialog("Evening")
        hud.Button4.PerformClick()
        answer.Stop()
        Assert.IsTrue(hud.cboPreset.Items.Contains("Evening"), "preset not listed")

        hud.txtPicHUD1.Text = "changed"
        hud.txtPicHUDShow.Text = "changed"
        ' Picking the preset overwrites both "changed" boxes with the saved addresses.
        hud.cboPreset.SelectedItem = "Evening"
        Assert.AreEqual("http://127.0.0.1/sign.png", hud.txtPicHUD1.Text)
        Assert.AreEqual("http://127.0.0.1/open.png", hud.txtPicHUDShow.Text)
        hud.Close()
        File.Delete(DataPath("HUD-Presets.txt"))
    End Sub

    <Test>
    Public Sub HudApplyWithABlankBoxCopiesTheOtherSettings()
        Dim hud = Forms.frmHUD
        Dim settingsFile As String = DataPath("settings.xml")
        ' The applies below may write settings.xml; its bytes are written back in the Finally
        ' whatever the asserts do.
        Dim oldSettings As Byte() = File.ReadAllBytes(settingsFile)
        hud.Show()
        hud.chkHUDenable.Checked = True
        ' Cleared so the later null check shows that no dialog text was set by the picture apply.
        DialogText = Nothing
        Dim answer As Timer = AnswerDialog()
        Try
            ' Text overlay, a later apply: the offset box emptied.
            hud.radHUDText.Checked = True
            Forms.Form1.text_enabled = False
            hud.txtOffsetText.Text = ""
            hud.btnApply.PerformClick()
            ' An emptied offset box is filled with "0" by the apply.
            Assert.AreEqual("0", hud.txtOffsetText.Text)
            ' Picture overlay, the first apply: the width of unused slot 2 emptied.
            hud.radHUDImages.Checked = True
            Forms.Form1.pic_enabled = True
            hud.chkOpen3.Checked = True
            hud.txtPicHUDWidth2.Text = ""
            hud.btnApply.PerformClick()
            ' The picture apply completes with chkOpen3 ticked and HUDPicHide set to 3, and no
            ' dialog is raised.
            Assert.AreEqual(3, Forms.Form1.HUDPicHide)
            Assert.IsNull(DialogText, DialogText)
            ' A lone minus, which the offset boxes let through, on a later apply.
            Forms.Form1.pic_origin = False
            hud.txtPicHUDOffsetUD2.Text = "-"
            hud.btnApply.PerformClick()
            ' After a lone "-" the HUD window is still open.
            Assert.IsTrue(hud.Visible)
        Finally
            answer.Stop()
            hud.Close()
            File.WriteAllBytes(settingsFile, oldSettings)
        End Try
    End Sub

    <Test>
    Public Sub HudToggleHidesTheButtonsOfEachClickerOnly()
        Dim form1 = Forms.Form1
        Server("arrive Dora ip=127.0.0.5")
        Server("arrive Edna ip=127.0.0.6")
        Assert.IsTrue(PumpUntil(Function() form1.cboAW.Items.Contains("Dora") AndAlso form1.cboAW.Items.Contains("Edna"), 10), "Dora and Edna did not arrive")
        ' HUD_ID with "655" appended, read as a number: HUD_ID 12 gives 12655, and CInt drops any
        ' leading zero.
        Dim toggle As String = CInt(form1.HUD_ID & "655").ToString
        ' Global mode, HUDs on and the text HUD (not pictures) are set so the click reaches the
        ' toggle handling.
        form1.bol_InGlobal = True
        form1.enable_HUD = True
        form1.HUDPictures = False
        Try
            ' Each one's first click hides that one's buttons, whatever the other did before.
            For Each name In {"Dora", "Edna"}
                ' The start of this person's slice of output, so an earlier person's answer cannot
                ' satisfy the check.
                Dim before As Integer = ServerOutput().Length
                Server("hudclick " & name & " " & toggle)
                ' The reply must address the clicker ("to Dora#") and carry the text "Show", the
                ' other person's earlier click notwithstanding.
                Assert.IsTrue(PumpUntil(Function() ServerOutput().Substring(before).Split({vbLf}, StringSplitOptions.None).Any(
                    Function(line) line.Contains("HudCreate id=" & toggle & " to " & name & "#") AndAlso line.TrimEnd().EndsWith("text=""Show""")), 10), ServerOutput().Substring(before))
            Next
        Finally
            form1.bol_InGlobal = False
            ' Cleared with the leaves so per-user HUD state does not reach later tests.
            form1.HUDusers.Clear()
            Server("leave Dora")
            Server("leave Edna")
        End Try
    End Sub

    <Test>
    Public Sub CitizenQueriesPassOverAnEmptyRangeBoxAndAnOutOfRangeNumber()
        Forms.Form1.CitizenQueriesToolStripMenuItem.PerformClick()
        Dim cits = Forms.frmQueryCits
        ' An empty lower bound with an upper bound of 3 is passed over without stopping the form.
        cits.TextBox1.Text = ""
        cits.TextBox2.Text = "3"
        cits.Button1.PerformClick()
        ' 99999999999 is larger than the Integer maximum 2147483647.
        cits.txtQueryNumAW.Text = "99999999999"
        cits.btnQueryNumAW.PerformClick()
        cits.TextBox1.Text = "2"
        ' With the range 2 to 3, Bob (#3) is printed to the chat.
        cits.Button1.PerformClick()
        StringAssert.Contains("#3  Bob", Forms.Form1.txtAW.Text)
        ' The box is enabled again after the queries.
        Assert.IsTrue(cits.TextBox1.Enabled)
        cits.Close()
    End Sub

    <Test>
    Public Sub AttributesWindowOpensFilled()
        Forms.frmAttributes.Show()
        Assert.AreEqual("Joined world", Forms.frmAttributes.txtTitle.Text)
        Forms.frmAttributes.Close()
    End Sub

    <Test>
    Public Sub FontPickedInFrmFontShowsInTheChatBox()
        Dim font = Forms.frmFont
        Dim before As Font = Forms.Form1.txtAW.Font
        font.Show()
        ' The font chosen must differ from the current one and support its style, so a Font of
        ' that family and style can be built.
        Dim other As String = font.cboFont.Items.Cast(Of String)().First(Function(name) name <> Forms.Form1.txtAW.Font.FontFamily.Name AndAlso New FontFamily(name).IsStyleAvailable(Forms.Form1.txtAW.Font.Style))
        font.cboFont.SelectedItem = other
        font.btnOK.PerformClick()
        Assert.AreEqual(other, Forms.Form1.txtAW.Font.FontFamily.Name)
        Assert.AreEqual(other, Forms.Form1.txtFreezeAW.Font.FontFamily.Name)
        Assert.IsFalse(font.Visible)
        ' Both chat boxes get their old font back for later tests.
        Forms.Form1.txtAW.Font = before
        Forms.Form1.txtFreezeAW.Font = before
    End Sub

    <Test>
    Public Sub StartBotAfterKillBotEntersInTheGlobalModeChosen()
        Dim form1 = Forms.Form1
        ' Kept and restored in the Finally, since the test switches the warning off.
        Dim oldHudWarn As Boolean = form1.HudWarn
        form1.KillBotToolStripMenuItem.PerformClick()
        ' Only output after the kill is searched for the new entry.
        Dim before As Integer = ServerOutput().Length
        form1.enter_global = True
        form1.bol_GlobalInvisible = False
        ' The question whether to disable the HUDs in global mode is not this test's.
        form1.HudWarn = False
        Try
            form1.StartBotToolStripMenuItem.PerformClick()
            Assert.IsTrue(PumpUntil(Function() ServerOutput().Substring(before).Contains("StateChange"), 20), "bot did not enter: " & ServerOutput().Substring(before))
            Dim entered As String = ServerOutput().Substring(before)
            ' Exactly one global entry line and no normal entry shows the start entered once, in
            ' the mode chosen.
            Assert.AreEqual(1, entered.Split({vbLf}, StringSplitOptions.None).Count(Function(line) line.Contains("] Enter Testworld global=True")), entered)
            StringAssert.DoesNotContain("global=False", entered)
            Assert.IsTrue(form1.bol_InGlobal, "not in global mode")
            Assert.IsTrue(form1.KillBotToolStripMenuItem.Enabled, "Kill Bot not offered after the start")
        Finally
            form1.HudWarn = oldHudWarn
            ' The other tests expect the bot in the world in normal mode; a normal entry leaves
            ' bol_InGlobal as it was.
            form1.bol_InGlobal = False
            ' Logging in again leaves the bot in the world in normal mode for the other tests.
            _server.LogIn("Joiner", "Testworld")
        End Try
    End Sub

    <Test>
    Public Sub JumpPointMadeAfterAMoveStoresThePlaceAndHeadingMovedTo()
        Dim form1 = Forms.Form1
        form1.Jump_Regular = True
        ' Jump point names are unique, and the points of earlier runs are loaded at login.
        Dim pointName As String = "porch" & Now.Ticks Mod 100000
        Server("arrive Carol citizen=4 x=1000 y=0 z=-2000 yaw=900 ip=127.0.0.4")
        Assert.IsTrue(PumpUntil(Function() form1.cboAW.Items.Contains("Carol"), 10), "Carol did not arrive")
        ' A citizen with no jump points who asks for the list still gets an answer.
        Dim whispers As Integer = Split(ServerOutput(), "Whisper to Carol").Length
        Server("say Carol <j/list")
        Assert.IsTrue(PumpUntil(Function() Split(ServerOutput(), "Whisper to Carol").Length > whispers, 10), "no list: " & ServerOutput())
        ' The move gives the stored point "5N 3W 0.5a 180": z 5000 is 5N, x 3000 is 3W, y 500 is
        ' 0.5a and yaw 1800 is heading 180.
        Server("move Carol 3000 500 5000 1800")
        ' A condition that is never true pumps messages for the whole limit, so the move is
        ' handled before the create.
        PumpUntil(Function() False, 2)
        Server("say Carol <j/create " & pointName)
        ' The point file is named after the bot's jump world.
        Dim ini As String = DataPath("JumpPoints-" & form1.Jump_World & ".ini")
        Assert.IsTrue(PumpUntil(Function() File.Exists(ini) AndAlso File.ReadAllText(ini).Contains(pointName), 10), "no jump point: " & ServerOutput())
        StringAssert.Contains(pointName & "=5N 3W 0.5a 180", File.ReadAllText(ini))
        ' A blank line before the point, as ini files often have, must not keep it from loading.
        File.WriteAllText(ini, "[2]" & vbCrLf & "Home=1N 1W 0a 0" & vbCrLf & vbCrLf & File.ReadAllText(ini))
        form1.CheckCTRights()
        Server("say Carol <j " & pointName)
        ' The teleport shows the point was loaded from the rewritten file.
        Assert.IsTrue(PumpUntil(Function() ServerOutput().Contains(" Teleport Carol"), 10), "no jump: " & ServerOutput())
        File.Delete(ini)
    End Sub
End Class
