' The login-and-arrival path through LoginForm1 and Form1, against the server stand-in
' (stubs/AWServer, built beside the tests) on a loopback port.
<TestFixture>
Public Class AWTests

    ''' <summary>
    ''' Carol is citizen 3, the number the arrival below claims for "Carol Ann"; the owner line, the
    ''' universe welcome and the world's settings give the bot a world it can log in to and enter.
    ''' </summary>
    Private Const World As String =
        "[universe]" & vbLf & "UniverseWelcomeMessage=Welcome" & vbLf &
        "[citizens]" & vbLf & "1|Lead Owner|secret|" & vbLf & "3|Carol|carolpw|" & vbLf &
        "[world Testworld]" & vbLf & "WorldAvatarRefreshRate=10" & vbLf & "WorldBotsRight=*" & vbLf & "Caretakers=1" & vbLf

    <Test>
    Public Sub BotLogsInGreetsAnArrivalListsHimAndShowsHisChat()
        ' The Using block disposes the server even when an assertion throws, so a failed run does
        ' not leave the loopback port held.
        Using server As New ServerStandIn(World)
            server.LogIn("Greeter", "Testworld")

            ' The greeting as frmMessages sets it: whispered, [name] replaced by the arrival's name.
            Forms.Form1.MessGreet = True
            Forms.Form1.MessGreetWhisper = True
            Forms.Form1.MessGreetMessage = "Welcome [name]!"
            ' The name is quoted because it has a space; with [name] replaced, the whisper should
            ' go to "Carol Ann#" and read "Welcome Carol Ann!".
            server.Send("arrive ""Carol Ann"" citizen=3")
            Assert.IsTrue(PumpUntil(Function() server.Output.Contains("Whisper to Carol Ann#") AndAlso server.Output.Contains("""Welcome Carol Ann!"""), 20),
                          "no greeting: " & server.Output)
            Assert.IsTrue(Forms.Form1.cboAW.Items.Cast(Of Object).Any(Function(item) CStr(item).Contains("Carol Ann")), "not in the user list")
            ' One arrival, so one user; after the leave the label switches to its zero wording.
            Assert.IsTrue(PumpUntil(Function() Forms.Form1.lblUsers.Text = "1 user near the bot", 10), "arrival not counted: " & Forms.Form1.lblUsers.Text)

            server.Send("say ""Carol Ann"" hello from Carol")
            Assert.IsTrue(PumpUntil(Function() Forms.Form1.txtAW.Text.Contains("hello from Carol"), 20), "chat not shown: " & Forms.Form1.txtAW.Text)

            server.Send("leave ""Carol Ann""")
            Assert.IsTrue(PumpUntil(Function() Forms.Form1.lblUsers.Text = "No users near the bot", 10), "departure not counted: " & Forms.Form1.lblUsers.Text)
        End Using
    End Sub
End Class
