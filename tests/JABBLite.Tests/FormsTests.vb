Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The jobs of the small forms.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class FormsTests

    ''' <summary>
    ''' Tools > WhoIs with a user's address set by the caller: the lookup runs as the form shows, asks
    ''' the server in the server box on port 43 with the address as one line, and shows the answer.
    ''' </summary>
    <Test>
    Public Sub WhoisLookupShowsTheServersAnswer()
        Dim listener As New TcpListener(IPAddress.Loopback, 43)
        listener.Start()
        Dim received As String = Nothing
        Dim server As New Thread(Sub()
                                     Using client As TcpClient = listener.AcceptTcpClient()
                                         Dim stream As NetworkStream = client.GetStream()
                                         received = New StreamReader(stream).ReadLine()
                                         Dim answer As Byte() = System.Text.Encoding.ASCII.GetBytes("NetRange: 10.0.0.0 - 10.255.255.255" & vbLf & "OrgName: Test Network" & vbLf)
                                         stream.Write(answer, 0, answer.Length)
                                     End Using
                                 End Sub)
        server.IsBackground = True
        server.Start()

        Dim form As New JABB_Lite.Whois
        Try
            form.txtServer.Text = "127.0.0.1"
            form.txtDomain.Text = "10.1.2.3"
            form.whois_search = True
            form.Show()
            Dim deadline As Date = Date.Now.AddSeconds(10)
            While form.txtResult.Text = "" And Date.Now < deadline
                Application.DoEvents()
                Thread.Sleep(20)
            End While

            Assert.AreEqual("10.1.2.3", received)
            StringAssert.Contains("OrgName: Test Network", form.txtResult.Text)
            StringAssert.Contains("NetRange: 10.0.0.0 - 10.255.255.255" & vbCrLf, form.txtResult.Text)
        Finally
            form.Close()
            listener.Stop()
        End Try
    End Sub

    ''' <summary>Help > About opens the about box, which shows the program's version.</summary>
    <Test>
    Public Sub AboutBoxFromTheHelpMenuShowsTheVersion()
        Forms.Form1.AboutToolStripMenuItem.PerformClick()
        Assert.IsTrue(Forms.AboutBox1.Visible)
        StringAssert.Contains(JABB_Lite.My.MyProject.Application.Info.Version.ToString, Forms.AboutBox1.LabelVersion.Text)
        Forms.AboutBox1.Close()
    End Sub

    ''' <summary>Tools > Translate: the text goes through the translator stand-in, which marks it with the target language.</summary>
    <Test>
    Public Sub TranslateShowsTheTranslatorsAnswer()
        Forms.Form1.TranslateToolStripMenuItem1.PerformClick()
        Dim form = Forms.frmTranslate
        form.txtText.Text = "good morning"
        form.cboLanguage.SelectedItem = "es"
        form.btnTranslate.PerformClick()
        Assert.AreEqual("[es] good morning", form.txtTranslation.Text)
        form.Close()
    End Sub

    ''' <summary>Tools > Reader: Read passes the text to the speech synthesizer, whose stand-in writes it to standard output.</summary>
    <Test>
    Public Sub ReaderSpeaksItsText()
        Forms.Form1.ToolStripMenuItem11.PerformClick()
        Dim form = Forms.frmReader
        form.txtText.Text = "read this aloud"
        Dim spoken As New StringWriter
        Dim before As TextWriter = Console.Out
        Console.SetOut(spoken)
        Try
            form.btnRead.PerformClick()
        Finally
            Console.SetOut(before)
        End Try
        StringAssert.StartsWith("[speech ", spoken.ToString)
        StringAssert.Contains("] read this aloud", spoken.ToString)
        form.Close()
    End Sub

    ''' <summary>
    ''' The notice of EventsHUD (shown directly: Mono lacks the user32 call) stays for the Interval
    ''' the caller sets, then closes itself.
    ''' </summary>
    <Test>
    Public Sub HudNoticeClosesItselfAfterItsInterval()
        Dim notice As New JABB_Lite.frmShowHUD
        notice.Label1.Text = "Alice arrived"
        notice.Timer1.Interval = 1500
        notice.Show()
        PumpUntil(Function() False, 1)
        Assert.IsTrue(notice.Visible, "closed before its interval")
        Assert.IsTrue(PumpUntil(Function() notice.IsDisposed, 3), "still open after its interval")
    End Sub

End Class
