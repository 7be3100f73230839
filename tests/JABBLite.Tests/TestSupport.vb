Imports System.Threading

' What the tests share: the program's own default form instances, and a message pump that lets
' the program's timers (Form1.AWTimer, which raises the SDK's events) run while a test waits.
<Assembly: Apartment(ApartmentState.STA)>

Friend Module TestSupport

    Friend ReadOnly Property Forms As JABB_Lite.My.MyProject.MyForms
        Get
            Return JABB_Lite.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Pumps window messages until the condition holds; False when the time runs out.</summary>
    Friend Function PumpUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(20)
        Loop While Now < deadline
        Return condition()
    End Function

    ''' <summary>
    ''' Answers the next dialog that is not one of the program's forms (a message box, an input box
    ''' or a file dialog given the text) as a user would, with the button of that caption or its
    ''' accept button.
    ''' </summary>
    Friend DialogText As String

    Friend Function AnswerDialog(Optional ByVal text As String = Nothing, Optional ByVal caption As String = "OK") As System.Windows.Forms.Timer
        Dim answer As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        If open.GetType.Namespace <> "JABB_Lite" AndAlso open.Visible Then
                                            If text IsNot Nothing Then
                                                For Each box As Control In open.Controls.OfType(Of TextBox)().Cast(Of Control)().Concat(open.Controls.OfType(Of ComboBox)())
                                                    box.Text = text
                                                Next
                                            End If
                                            Dim press As Button = If(open.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = caption), TryCast(open.AcceptButton, Button))
                                            answer.Stop()
                                            ' Mono draws a message box's text itself and keeps it in a field of the form.
                                            DialogText = open.Text & " " & String.Join(" ", open.GetType.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                                                Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(open))))
                                            If press IsNot Nothing Then press.PerformClick() Else open.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        answer.Start()
        Return answer
    End Function

    ''' <summary>A path in the program's folder (Application.StartupPath), where it keeps its data files.</summary>
    Friend Function DataPath(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, name)
    End Function
End Module

''' <summary>
''' The universe server stand-in (stubs/AWServer, built beside the tests) on a free loopback port,
''' with its world file in the temporary folder and its output collected.
''' </summary>
Friend Class ServerStandIn
    Implements IDisposable

    Private ReadOnly _server As Process
    Private ReadOnly _output As New System.Text.StringBuilder
    Private ReadOnly _worldFile As String
    Friend ReadOnly Port As Integer

    Friend Sub New(ByVal world As String)
        Dim probe As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, System.Net.IPEndPoint).Port
        probe.Stop()
        _worldFile = Path.Combine(Path.GetTempPath(), "world-" & Port & ".txt")
        File.WriteAllText(_worldFile, world)
        Dim exe As String = DataPath("AWServer.exe")
        Dim onMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
        Dim info As New ProcessStartInfo(If(onMono, "mono", exe), If(onMono, """" & exe & """ ", "") & Port & " """ & _worldFile & """")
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
        Assert.IsTrue(PumpUntil(Function() Output.Contains("listening"), 20), "server did not start")
    End Sub

    Friend ReadOnly Property Output As String
        Get
            SyncLock _output
                Return _output.ToString()
            End SyncLock
        End Get
    End Property

    ''' <summary>A line on the server's input: makes the people in the world act.</summary>
    Friend Sub Send(ByVal line As String)
        _server.StandardInput.WriteLine(line)
        _server.StandardInput.Flush()
    End Sub

    ''' <summary>Logs the bot in from the login window, as a user would, and waits until it has entered.</summary>
    Friend Sub LogIn(ByVal botName As String, ByVal world As String, Optional ByVal citizen As Integer = 1)
        If Forms.Form1.KillBotToolStripMenuItem.Enabled Then Forms.Form1.KillBotToolStripMenuItem.PerformClick()
        Dim login = Forms.LoginForm1
        login.Show()
        login.txtCitNR.Text = CStr(citizen)
        login.txtPW.Text = "secret"
        login.txtBotName.Text = botName
        login.txtWorld.Text = world
        login.txtCoords.Text = ""
        login.chkGlobal.Checked = False
        Forms.Form1.UNIHost = "127.0.0.1"
        Forms.Form1.UNIPort = Port
        login.OK.PerformClick()
        Assert.IsTrue(PumpUntil(Function() Output.Contains("Enter " & world) AndAlso Forms.Form1.greeterAW IsNot Nothing, 20), "bot did not enter: " & Output)
        PumpUntil(Function() False, 1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            _server.Kill()
        Catch ex As Exception
        End Try
        File.Delete(_worldFile)
    End Sub
End Class
