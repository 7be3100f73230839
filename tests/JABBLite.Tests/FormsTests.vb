Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The jobs of the small forms of the forms issue.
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

End Class
