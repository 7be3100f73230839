' The alert list and the database of people, each reloaded by the program's own path, with the
' bot logged in to the server stand-in (stubs/AWServer) on a loopback port.
<TestFixture>
Public Class ReloadTests

    ''' <summary>
    ''' Citizen 8 is the visitor who arrives in the database test.
    ''' </summary>
    Private Const World As String =
        "[citizens]" & vbLf & "1|Lead Owner|secret|" & vbLf & "8|Frank|frankpw|" & vbLf &
        "[world Testworld]" & vbLf & "WorldAvatarRefreshRate=10" & vbLf & "WorldBotsRight=*" & vbLf

    <Test>
    Public Sub AlertsLoadedAtEachLoginAreListedOnce()
        Dim alerts As String = DataPath("Alerts.txt")
        ' An existing Alerts.txt is kept as bytes and written back in Finally.
        Dim backup As Byte() = If(File.Exists(alerts), File.ReadAllBytes(alerts), Nothing)
        Try
            ' Two alert lines are written, so two entries are expected.
            File.WriteAllText(alerts, "Chat Text|spam|True||" & vbCrLf & "IP Address|10.9.|False||" & vbCrLf)
            Using server As New ServerStandIn(World)
                server.LogIn("Alerter", "Testworld")
                server.LogIn("Alerter", "Testworld")
                ' Both logins load the alert file; a count of 2, not 4, shows the second load
                ' replaces the list.
                Assert.AreEqual(2, Forms.Form1.AlertsArr.Count)
                Forms.Form1.KillBotToolStripMenuItem.PerformClick()
                File.Delete(DataPath("db-" & server.Port & ".txt"))
            End Using
        Finally
            File.Delete(alerts)
            If backup IsNot Nothing Then File.WriteAllBytes(alerts, backup)
        End Try
    End Sub

    <Test>
    Public Sub PersonDeletedInTheDatabaseWindowIsRecordedAgainOnReturn()
        Dim form1 = Forms.Form1
        Using server As New ServerStandIn(World)
            Dim db As String = DataPath("db-" & server.Port & ".txt")
            Try
                server.LogIn("Recorder", "Testworld")
                ' Form1 is shared, so recording is switched on only here and off again in Finally.
                form1.bol_AddToDB = True
                server.Send("arrive Frank citizen=8 ip=10.8.8.8")
                Assert.IsTrue(PumpUntil(Function() File.ReadAllText(db).Contains("Frank|10.8.8.8|8|"), 10), "Frank not recorded")

                form1.DatabaseToolStripMenuItem.PerformClick()
                Assert.IsTrue(PumpUntil(Function() Forms.frmData.Visible AndAlso Forms.frmData.dg.Rows.Count > 0, 10), "database window not shown")
                Dim data = Forms.frmData
                Dim frank As DataGridViewRow = data.dg.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "Frank")
                ' The row is made current and the only selection, so Delete acts on that row
                ' alone.
                data.dg.CurrentCell = frank.Cells(0)
                data.dg.ClearSelection()
                frank.Selected = True
                ' The delete confirmation is answered with Yes.
                Dim answer = AnswerDialog(caption:="Yes")
                data.DeleteToolStripMenuItem.PerformClick()
                answer.Stop()
                StringAssert.DoesNotContain("Frank", File.ReadAllText(db))
                data.Close()

                ' A departure and a new arrival must write the deleted row again.
                server.Send("leave Frank")
                server.Send("arrive Frank citizen=8 ip=10.8.8.8")
                Assert.IsTrue(PumpUntil(Function() File.ReadAllText(db).Contains("Frank|10.8.8.8|8|"), 10), "Frank not recorded again")
            Finally
                form1.bol_AddToDB = False
                form1.KillBotToolStripMenuItem.PerformClick()
                File.Delete(db)
            End Try
        End Using
    End Sub
End Class
