Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' Tools > WhoIs: asks the whois server in txtServer (TCP port 43) about txtDomain and shows the
''' answer. When the caller sets whois_search (a user's address from the list), the lookup runs as
''' the form shows; otherwise it runs on btnLookup.
''' </summary>
Public Class Whois

    Public whois_search As Boolean

    Private Sub Whois_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.EARTH
    End Sub

    Private Sub Whois_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If whois_search Then
            ' Paint the form first, so it is not blank while the server is asked.
            Application.DoEvents()
            LookUp()
        End If
    End Sub

    Private Sub btnLookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLookup.Click
        LookUp()
    End Sub

    ''' <summary>
    ''' Sends the query as one line and shows all that the server writes before it closes the
    ''' connection. A failure is shown in txtResult.
    ''' </summary>
    Private Sub LookUp()
        If txtDomain.Text.Trim = "" Or txtServer.Text.Trim = "" Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        txtResult.Text = ""
        Try
            Using client As New TcpClient(txtServer.Text.Trim, 43)
                client.ReceiveTimeout = 15000
                client.SendTimeout = 15000
                Dim stream As NetworkStream = client.GetStream()
                Dim writer As New StreamWriter(stream, System.Text.Encoding.ASCII)
                writer.Write(txtDomain.Text.Trim & vbCrLf)
                writer.Flush()
                Dim reader As New StreamReader(stream, System.Text.Encoding.UTF8)
                ' Servers answer with bare LF line ends, which a multi-line TextBox does not break on.
                txtResult.Text = reader.ReadToEnd().Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            End Using
        Catch ex As Exception
            txtResult.Text = "Whois lookup failed: " & ex.Message
        End Try
        Me.Cursor = Cursors.Default
    End Sub

End Class
