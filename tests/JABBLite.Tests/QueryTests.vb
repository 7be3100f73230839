
' Object Queries (frmQuery), opened from Form1's menu with the bot logged in to the server stand-in.
<TestFixture>
Public Class QueryTests

    ''' <summary>
    ''' Four objects of one owner at different coordinates, so a dump must cover more than one cell.
    ''' The fourth carries a description and an action containing question marks, for the load test.
    ''' </summary>
    Private Const DumpWorld As String =
        "[citizens]" & vbLf & "1|Lead Owner|secret|" & vbLf &
        "[world Dumpworld]" & vbLf & "WorldBotsRight=*" & vbLf &
        "[objects Dumpworld]" & vbLf & "1|1|1700000000|0 0 0|0 0 0|0|first.rwx|||" & vbLf &
        "2|1|1700000000|1500 0 -500|0 0 0|0|second.rwx|||" & vbLf & "3|1|1700000000|12000 0 8000|0 0 0|0|third.rwx|||" & vbLf &
        "4|1|1700000000|3000 0 3000|0 0 0|0|fourth.rwx|why?|create sign; activate url http://x/?id=3|" & vbLf

    ''' <summary>Runs a propdump of the bot's own world in the open query window and returns the file's text.</summary>
    Private Function Propdump() As String
        ' Uses the shared frmQuery, so the Object Queries window must already be open. lblStatus
        ' is cleared so the wait only sees this run's 'Query complete'.
        Dim query = Forms.frmQuery
        query.txtWorld.Text = "dumpworld"
        query.chkDump.Checked = True
        query.lblStatus.Text = ""
        ' The name is the world plus today's date, so the file is deleted first and a dump left
        ' from an earlier run that day cannot pass.
        Dim dump As String = DataPath("Propdumps\dumpworld_" & Format(Now, "yyyy-MM-dd") & ".txt")
        File.Delete(dump)
        ' The timer must already run when Button1 is clicked, because the click raises the save
        ' dialog it answers.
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
                ' Splitting on the model name yields one piece more than its matches. One match
                ' gives two pieces, so Length - 1 counts it, and two dumps in one window must not
                ' double it.
                Assert.AreEqual(1, Split(lines, model).Length - 1, lines)
            Next
            Forms.frmQuery.Close()
        End Using
    End Sub

    <Test>
    Public Sub LoadedPropdumpKeepsTheQuestionMarksOfAnAction()
        Using server As New ServerStandIn(DumpWorld)
            server.LogIn("Dumper", "Dumpworld")
            Forms.Form1.ObjectQueriesToolStripMenuItem.PerformClick()
            Propdump()
            Dim query = Forms.frmQuery
            ' The dump's path is handed to AnswerDialog for the load dialog to pick.
            Dim pick As Timer = AnswerDialog(DataPath("Propdumps\dumpworld_" & Format(Now, "yyyy-MM-dd") & ".txt"))
            query.btnLoadDump.PerformClick()
            pick.Stop()
            Assert.IsTrue(PumpUntil(Function() query.lblStatus.Text.StartsWith("Loading done"), 20), query.lblStatus.Text)
            ' Every cell of every row is flattened to strings, so the action text is found
            ' whatever column holds it.
            Dim cells As String() = query.dg.Rows.Cast(Of DataGridViewRow)().SelectMany(Function(row) row.Cells.Cast(Of DataGridViewCell)()).Select(Function(cell) CStr(cell.Value)).ToArray()
            Assert.IsTrue(cells.Any(Function(cell) cell IsNot Nothing AndAlso cell.Contains("url http://x/?id=3")), String.Join("|", cells))
            query.Close()
        End Using
    End Sub

    <Test>
    Public Sub ErrorSearchWithALineItCannotReadGivesTheWindowBack()
        Using server As New ServerStandIn(DumpWorld)
            server.LogIn("Dumper", "Dumpworld")
            Forms.Form1.ObjectQueriesToolStripMenuItem.PerformClick()
            Forms.frmQuery.chkDumpShow.Checked = True
            Propdump()
            Forms.frmQuery.btnErrorSearch.PerformClick()
            Dim search = Forms.frmErrorSearch
            search.chkKeepOpen.Checked = True
            ' A line whose address has no dot; the test expects an error shown and Button1 enabled
            ' again.
            search.TextBox1.Text = "Warning: unable to download http://x/nodot (404)"
            DialogText = Nothing
            Dim answer As Timer = AnswerDialog()
            search.Button1.PerformClick()
            answer.Stop()
            Assert.IsNotNull(DialogText, "the error was not shown")
            Assert.IsTrue(search.Button1.Enabled, "search button left disabled")
            search.Close()
            Forms.frmQuery.Close()
        End Using
    End Sub

    <Test>
    Public Sub CitizenRangeQueryAfterTheConnectionDropsGivesTheWindowBack()
        ' No Using block, because the server is disposed mid-test to drop the connection.
        Dim server As New ServerStandIn(DumpWorld)
        server.LogIn("Dumper", "Dumpworld")
        Forms.Form1.CitizenQueriesToolStripMenuItem.PerformClick()
        server.Dispose()
        Threading.Thread.Sleep(1000)
        Dim cits = Forms.frmQueryCits
        cits.TextBox1.Text = "1"
        cits.TextBox2.Text = "2"
        cits.Button1.PerformClick()
        ' The failure is expected in Form1's txtAW text rather than a dialog, so no answering
        ' timer is started.
        StringAssert.Contains("Connection to the server is down!", Forms.Form1.txtAW.Text)
        Assert.IsTrue(cits.TextBox1.Enabled, "range boxes left disabled")
        cits.Close()
    End Sub

End Class
