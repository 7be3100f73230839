
' Object Queries (frmQuery), opened from Form1's menu with the bot logged in to the server stand-in.
<TestFixture>
Public Class QueryTests

    <Test>
    Public Sub PropdumpOfTheBotsWorldHoldsTheObjectsOfEveryCell()
        Using server As New ServerStandIn(
            "[citizens]" & vbLf & "1|Lead Owner|secret|" & vbLf &
            "[world Dumpworld]" & vbLf & "WorldBotsRight=*" & vbLf &
            "[objects Dumpworld]" & vbLf & "1|1|1700000000|0 0 0|0 0 0|0|first.rwx|||" & vbLf &
            "2|1|1700000000|1500 0 -500|0 0 0|0|second.rwx|||" & vbLf & "3|1|1700000000|12000 0 8000|0 0 0|0|third.rwx|||" & vbLf)
            server.LogIn("Dumper", "Dumpworld")
            Forms.Form1.ObjectQueriesToolStripMenuItem.PerformClick()
            Dim query = Forms.frmQuery
            query.txtWorld.Text = "dumpworld"
            query.chkDump.Checked = True
            Dim dump As String = DataPath("Propdumps\dumpworld_" & Format(Now, "yyyy-MM-dd") & ".txt")
            File.Delete(dump)
            Dim acceptSave As Timer = AnswerDialog()
            query.Button1.PerformClick()
            acceptSave.Stop()
            Assert.IsTrue(PumpUntil(Function() query.lblStatus.Text.StartsWith("Query complete"), 20), query.lblStatus.Text)
            Dim lines As String = File.ReadAllText(dump)
            StringAssert.Contains("first.rwx", lines)
            StringAssert.Contains("second.rwx", lines)
            StringAssert.Contains("third.rwx", lines)
            query.Close()
        End Using
    End Sub

End Class
