
' Object Queries (frmQuery), opened from Form1's menu with the bot logged in to the server stand-in.
<TestFixture>
Public Class QueryTests

    Private Const DumpWorld As String =
        "[citizens]" & vbLf & "1|Lead Owner|secret|" & vbLf &
        "[world Dumpworld]" & vbLf & "WorldBotsRight=*" & vbLf &
        "[objects Dumpworld]" & vbLf & "1|1|1700000000|0 0 0|0 0 0|0|first.rwx|||" & vbLf &
        "2|1|1700000000|1500 0 -500|0 0 0|0|second.rwx|||" & vbLf & "3|1|1700000000|12000 0 8000|0 0 0|0|third.rwx|||" & vbLf

    ''' <summary>Runs a propdump of the bot's own world in the open query window and returns the file's text.</summary>
    Private Function Propdump() As String
        Dim query = Forms.frmQuery
        query.txtWorld.Text = "dumpworld"
        query.chkDump.Checked = True
        query.lblStatus.Text = ""
        Dim dump As String = DataPath("Propdumps\dumpworld_" & Format(Now, "yyyy-MM-dd") & ".txt")
        File.Delete(dump)
        Dim acceptSave As Timer = AnswerDialog()
        query.Button1.PerformClick()
        acceptSave.Stop()
        Assert.IsTrue(PumpUntil(Function() query.lblStatus.Text.StartsWith("Query complete"), 20), query.lblStatus.Text)
        Return File.ReadAllText(dump)
    End Function

    <Test>
    Public Sub PropdumpOfTheBotsWorldHoldsTheObjectsOfEveryCell()
        Using server As New ServerStandIn(DumpWorld)
            server.LogIn("Dumper", "Dumpworld")
            Forms.Form1.ObjectQueriesToolStripMenuItem.PerformClick()
            Dim lines As String = Propdump()
            StringAssert.Contains("first.rwx", lines)
            StringAssert.Contains("second.rwx", lines)
            StringAssert.Contains("third.rwx", lines)
            Forms.frmQuery.Close()
        End Using
    End Sub

    <Test>
    Public Sub SecondPropdumpInTheSameWindowHoldsEachObjectOnce()
        Using server As New ServerStandIn(DumpWorld)
            server.LogIn("Dumper", "Dumpworld")
            Forms.Form1.ObjectQueriesToolStripMenuItem.PerformClick()
            Propdump()
            Dim lines As String = Propdump()
            For Each model In {"first.rwx", "second.rwx", "third.rwx"}
                Assert.AreEqual(1, Split(lines, model).Length - 1, lines)
            Next
            Forms.frmQuery.Close()
        End Using
    End Sub

End Class
