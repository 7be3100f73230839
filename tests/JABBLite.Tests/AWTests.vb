Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

' The login-and-arrival path through LoginForm1 and Form1, against the server stand-in
' (stubs/AWServer, built beside the tests) on a loopback port.
<TestFixture>
Public Class AWTests

    Private _server As Process
    Private ReadOnly _output As New StringBuilder
    Private _worldFile As String
    Private _port As Integer

    Private Const World As String =
        "[universe]" & vbLf & "UniverseWelcomeMessage=Welcome" & vbLf &
        "[citizens]" & vbLf & "1|Lead Owner|secret|" & vbLf & "3|Carol|carolpw|" & vbLf &
        "[world Testworld]" & vbLf & "WorldAvatarRefreshRate=10" & vbLf & "WorldBotsRight=*" & vbLf & "Caretakers=1" & vbLf

    Private Function ServerOutput() As String
        SyncLock _output
            Return _output.ToString()
        End SyncLock
    End Function

    <OneTimeSetUp>
    Public Sub StartServer()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        _port = port
        probe.Stop()
        _worldFile = Path.Combine(Path.GetTempPath(), "awtests-world-" & port & ".txt")
        File.WriteAllText(_worldFile, World)
        Dim exe As String = DataPath("AWServer.exe")
        Dim onMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
        Dim info As New ProcessStartInfo(If(onMono, "mono", exe), If(onMono, """" & exe & """ ", "") & port & " """ & _worldFile & """")
        info.UseShellExecute = False
        info.RedirectStandardInput = True
        info.RedirectStandardOutput = True
        _server = Process.Start(info)
        AddHandler _server.OutputDataReceived, Sub(s, e)
                                                   SyncLock _output
                                                       _output.AppendLine(e.Data)
                                                   End SyncLock
                                               End Sub
        _server.BeginOutputReadLine()
        Assert.IsTrue(PumpUntil(Function() ServerOutput().Contains("listening"), 20), "server did not start")
    End Sub

    <OneTimeTearDown>
    Public Sub StopServer()
        Try
            _server.Kill()
        Catch ex As Exception
        End Try
        File.Delete(_worldFile)
    End Sub

    <Test>
    Public Sub BotLogsInGreetsAnArrivalListsHimAndShowsHisChat()
        ' Form1 restores its saved size; with none saved it sets 0 x 0, which Mono cannot paint.
        Dim settings As New JABB_Lite.QuickNDirtyXML.Settings
        settings.PutSetting("Settings/FormHeight", 600)
        settings.PutSetting("Settings/FormWidth", 800)
        Dim login = Forms.LoginForm1
        login.Show()
        login.txtCitNR.Text = "1"
        login.txtPW.Text = "secret"
        login.txtBotName.Text = "Greeter"
        login.txtWorld.Text = "Testworld"
        Forms.Form1.UNIHost = "127.0.0.1"
        Forms.Form1.UNIPort = _port
        login.OK.PerformClick()
        Assert.IsTrue(PumpUntil(Function() ServerOutput().Contains("Enter Testworld"), 20), "bot did not enter: " & ServerOutput())

        ' The greeting as frmMessages sets it: whispered, [name] replaced by the arrival's name.
        Forms.Form1.MessGreet = True
        Forms.Form1.MessGreetWhisper = True
        Forms.Form1.MessGreetMessage = "Welcome [name]!"
        _server.StandardInput.WriteLine("arrive ""Carol Ann"" citizen=3")
        _server.StandardInput.Flush()
        Assert.IsTrue(PumpUntil(Function() ServerOutput().Contains("Whisper to Carol Ann#") AndAlso ServerOutput().Contains("""Welcome Carol Ann!"""), 20),
                      "no greeting: " & ServerOutput())
        Assert.IsTrue(Forms.Form1.cboAW.Items.Cast(Of Object).Any(Function(item) CStr(item).Contains("Carol Ann")), "not in the user list")

        _server.StandardInput.WriteLine("say ""Carol Ann"" hello from Carol")
        _server.StandardInput.Flush()
        Assert.IsTrue(PumpUntil(Function() Forms.Form1.txtAW.Text.Contains("hello from Carol"), 20), "chat not shown: " & Forms.Form1.txtAW.Text)
    End Sub
End Class
