' The teleports window (frmTeleports) reached from Form1's Manage Teleports menu item, with its
' Teleports.txt in the program's folder.
<TestFixture>
Public Class TeleportsTests

    ''' <summary>
    ''' Writes seven rows, opens the window, clicks Button2, then checks which rows stay in the grid
    ''' and which rows the saved file holds.
    ''' </summary>
    <Test>
    Public Sub SearchForDuplicatesKeepsTheFirstOfEachPlaceAndSavesTheRest()
        ' The old bytes, or Nothing when there is no file, let the Finally block put back exactly
        ' what the program's folder held before the test.
        Dim teleportsFile As String = DataPath("Teleports.txt")
        Dim backup As Byte() = If(File.Exists(teleportsFile), File.ReadAllBytes(teleportsFile), Nothing)
        Try
            ' Only world, N/S, W/E and altitude make a duplicate; two follow each other and the
            ' last row is one.
            File.WriteAllText(teleportsFile,
                "aw|1N|1W|0a|0|home|" & vbCrLf &
                "aw|1N|1W|0a|90|home again|" & vbCrLf &
                "aw|1N|1W|0a|180|home third|" & vbCrLf &
                "aw|2N|2W|0a|0|shop|" & vbCrLf &
                "bw|1N|1W|0a|0|other world|" & vbCrLf &
                "aw|1N|1W|1a|0|above home|" & vbCrLf &
                "aw|2N|2W|0a|45|shop again|" & vbCrLf)
            ' Clicking the menu item opens the window on the file written above, and the count of
            ' 7 shows that every line was loaded.
            Forms.Form1.ManageTeleportsToolStripMenuItem.PerformClick()
            Dim teleports = Forms.frmTeleports
            Assert.IsTrue(teleports.Visible, "teleports window not shown")
            Assert.AreEqual(7, teleports.dgAlerts.Rows.Count)

            ' Rows 1 to 3 share aw|1N|1W|0a, so only "home" stays. Rows 4 and 7 share aw|2N|2W|0a,
            ' so only "shop" stays. "other world" differs by world and "above home" by altitude,
            ' which leaves 7 − 3 = 4 rows.
            teleports.Button2.PerformClick()
            ' Cell 5 holds the description, the sixth field of each line.
            Dim descriptions As String() = teleports.dgAlerts.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CStr(row.Cells(5).Value)).ToArray()
            CollectionAssert.AreEqual({"home", "shop", "other world", "above home"}, descriptions)
            Assert.AreEqual("The file contains 4 locations", teleports.lblNoTeleports.Text)

            ' The file is checked only after the window closes.
            teleports.Close()
            StringAssert.DoesNotContain("again", File.ReadAllText(teleportsFile))
            StringAssert.DoesNotContain("third", File.ReadAllText(teleportsFile))
            ' Blank lines are left out, so only saved locations are counted.
            Assert.AreEqual(4, File.ReadAllLines(teleportsFile).Count(Function(line) line <> ""))
        Finally
            If File.Exists(teleportsFile) Then File.Delete(teleportsFile)
            If backup IsNot Nothing Then File.WriteAllBytes(teleportsFile, backup)
        End Try
    End Sub

    ''' <summary>
    ''' The row removed with Delete must not come back when a new teleport is added afterwards.
    ''' </summary>
    <Test>
    Public Sub AddingATeleportKeepsTheRowsDeletedBefore()
        Dim teleportsFile As String = DataPath("Teleports.txt")
        Dim backup As Byte() = If(File.Exists(teleportsFile), File.ReadAllBytes(teleportsFile), Nothing)
        Try
            File.WriteAllText(teleportsFile, "aw|1N|1W|0a|0|home|" & vbCrLf & "aw|2N|2W|0a|0|shop|" & vbCrLf)
            Forms.Form1.ManageTeleportsToolStripMenuItem.PerformClick()
            Dim teleports = Forms.frmTeleports
            ' Row 0 ("home") becomes the current row, the one Delete removes.
            teleports.dgAlerts.CurrentCell = teleports.dgAlerts(0, 0)
            teleports.Delete.PerformClick()
            teleports.txtWorld.Text = "aw"
            teleports.txtNS.Text = "3N"
            teleports.txtWE.Text = "3W"
            teleports.txtA.Text = "0a"
            teleports.txtYaw.Text = "0"
            teleports.txtDesc.Text = "park"
            teleports.btnAdd.PerformClick()
            Dim descriptions As String() = teleports.dgAlerts.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CStr(row.Cells(5).Value)).ToArray()
            ' "park" follows the remaining "shop", and "home" stays gone.
            CollectionAssert.AreEqual({"shop", "park"}, descriptions)
            teleports.Close()
        Finally
            If File.Exists(teleportsFile) Then File.Delete(teleportsFile)
            If backup IsNot Nothing Then File.WriteAllBytes(teleportsFile, backup)
        End Try
    End Sub
End Class
