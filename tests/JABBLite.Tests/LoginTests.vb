''' <summary>
''' Drives the login window through its OK button and checks the message each refused login raises.
''' The cases are an empty password, a wrong password, a world without bot rights, a universe host
''' that cannot resolve and a malformed presets file. The server cases point Form1's UNIHost and
''' UNIPort at a ServerStandIn seeded with citizens and a world. Each one clears DialogText, starts
''' an AnswerDialog timer before the click and waits with PumpUntil until a message arrives. Form1
''' and LoginForm1 are shared across tests, so these cases first stop any bot still running.
''' </summary>
<TestFixture>
Public Class LoginTests

    <Test>
    Public Sub LoginWindowRefusesAnEmptyPrivilegePassword()
        Dim login = Forms.LoginForm1
        login.Show()
        login.txtCitNR.Text = "1"
        login.txtPW.Text = ""
        login.OK.PerformClick()
        ' No server or answering timer is set up, so the refusal is read from ErrorProvider1 on
        ' txtPW rather than from a dialog.
        Assert.AreEqual("Enter the Privilege Password!", login.ErrorProvider1.GetError(login.txtPW))
    End Sub

    <Test>
    Public Sub WrongPrivilegePasswordShowsTheProgramsOwnMessage()
        ' The seeded citizen 1 has the password secret and the world's WorldBotsRight is '*', so
        ' the typed password is the only mismatch.
        Using server As New ServerStandIn("[citizens]" & vbLf & "1|Lead Owner|secret|" & vbLf & "[world Testworld]" & vbLf & "WorldBotsRight=*" & vbLf)
            ' Kill Bot is clicked only when it is enabled, so a bot left running by an earlier
            ' test does not carry into this login.
            If Forms.Form1.KillBotToolStripMenuItem.Enabled Then Forms.Form1.KillBotToolStripMenuItem.PerformClick()
            Dim login = Forms.LoginForm1
            login.Show()
            login.txtCitNR.Text = "1"
            login.txtPW.Text = "wrong"
            login.txtBotName.Text = "Greeter"
            login.txtWorld.Text = "Testworld"
            Forms.Form1.UNIHost = "127.0.0.1"
            Forms.Form1.UNIPort = server.Port
            ' Clearing DialogText means the wait below only succeeds on a message raised by this
            ' click.
            DialogText = Nothing
            Dim answer = AnswerDialog()
            login.OK.PerformClick()
            ' The server's output goes into the failure text, to show how far the login got when
            ' no message came.
            Assert.IsTrue(PumpUntil(Function() DialogText IsNot Nothing, 20), "no message: " & server.Output)
            answer.Stop()
            StringAssert.Contains("Unable to login due to invalid password", DialogText)
            ' A refused login must not go on to enter the world.
            Assert.IsFalse(server.Output.Contains("Enter Testworld"))
        End Using
    End Sub

    <Test>
    Public Sub WorldWithoutBotRightsShowsTheMessageAndLeavesTheProgramUsable()
        ' WorldBotsRight is 2 rather than '*', so the correct password logs in but the world is
        ' expected to refuse the bot.
        Using server As New ServerStandIn("[citizens]" & vbLf & "1|Lead Owner|secret|" & vbLf & "[world Testworld]" & vbLf & "WorldBotsRight=2" & vbLf)
            If Forms.Form1.KillBotToolStripMenuItem.Enabled Then Forms.Form1.KillBotToolStripMenuItem.PerformClick()
            Dim login = Forms.LoginForm1
            login.Show()
            login.txtCitNR.Text = "1"
            login.txtPW.Text = "secret"
            login.txtBotName.Text = "Greeter"
            login.txtWorld.Text = "Testworld"
            login.chkGlobal.Checked = False
            Forms.Form1.UNIHost = "127.0.0.1"
            Forms.Form1.UNIPort = server.Port
            DialogText = Nothing
            Dim answer = AnswerDialog()
            login.OK.PerformClick()
            Assert.IsTrue(PumpUntil(Function() DialogText IsNot Nothing, 20), "no message: " & server.Output)
            answer.Stop()
            StringAssert.Contains("does not have bot rights", DialogText)
            ' The condition never holds, so this only lets pending events run for the whole limit
            ' before the state is checked.
            PumpUntil(Function() False, 2)
            ' After the refusal no greeterAW is kept and Start Bot is offered again, so the user
            ' can retry.
            Assert.IsNull(Forms.Form1.greeterAW)
            Assert.IsTrue(Forms.Form1.StartBotToolStripMenuItem.Enabled, "Start Bot not offered")
            StringAssert.DoesNotContain("StateChange", server.Output)
            File.Delete(DataPath("db-" & server.Port & ".txt"))
        End Using
    End Sub

    <Test>
    Public Sub UniverseHostThatDoesNotResolveShowsNoConnection()
        If Forms.Form1.KillBotToolStripMenuItem.Enabled Then Forms.Form1.KillBotToolStripMenuItem.PerformClick()
        Dim login = Forms.LoginForm1
        login.Show()
        login.txtCitNR.Text = "1"
        login.txtPW.Text = "secret"
        login.txtBotName.Text = "Greeter"
        login.txtWorld.Text = "Testworld"
        ' The .invalid top-level domain never resolves, so the login fails at name lookup without
        ' any server.
        Forms.Form1.UNIHost = "nohost.invalid"
        Forms.Form1.bol_UniDisconnect = False
        DialogText = Nothing
        Dim answer = AnswerDialog()
        login.OK.PerformClick()
        Assert.IsTrue(PumpUntil(Function() DialogText IsNot Nothing, 20), "no message")
        answer.Stop()
        StringAssert.Contains("No connection to the Universe!", DialogText)
    End Sub

    <Test>
    Public Sub MalformedPresetFileIsSetAsideOverAnEarlierCopy()
        Dim presets As String = DataPath("Preset.txt")
        Dim oldCopy As String = DataPath("Preset_old.txt")
        ' An earlier Preset_old.txt is written first, so the test shows that the malformed file
        ' replaces it instead of stopping because the target exists.
        File.WriteAllText(oldCopy, "earlier copy" & vbCrLf)
        File.WriteAllText(presets, "Local|1" & vbCrLf)
        DialogText = Nothing
        Dim answer = AnswerDialog()
        ' A new LoginForm1 is used rather than the shared one, so the presets are read when this
        ' form is shown.
        Using login As New JABB_Lite.LoginForm1
            Try
                login.Show()
                Assert.IsTrue(PumpUntil(Function() DialogText IsNot Nothing, 10), "no message")
                StringAssert.Contains("Wrong format on the Presets!", DialogText)
                ' Pumps briefly after the message so that setting the file aside can finish before
                ' the checks.
                PumpUntil(Function() False, 1)
                Assert.IsFalse(File.Exists(presets), "Preset.txt not set aside")
                ' The old copy now holds the malformed text exactly, trailing CRLF included.
                Assert.AreEqual("Local|1" & vbCrLf, File.ReadAllText(oldCopy))
            Finally
                answer.Stop()
                File.Delete(presets)
                File.Delete(oldCopy)
            End Try
        End Using
    End Sub
End Class
