Imports System.Threading

''' <summary>
''' The jobs of the eject report and eject management forms.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class EjectFormsTests

    ''' <summary>
    ''' An eject report with one extra eject ticked in frmMultiEject is previewed and saved by
    ''' frmPreview as E&lt;date&gt;-&lt;PK number&gt;-01.rtf, and the file holds both ejects. The forms
    ''' are the program's default instances, the ones frmPreview reads. The save dialog is
    ''' Mono's own form, accepted by a timer as a user would press Save.
    ''' </summary>
    <Test>
    Public Sub ReportWithExtraEjectIsSavedAsFirstReportOfTheDay()
        If Type.GetType("Mono.Runtime") Is Nothing Then Assert.Ignore("drives Mono's save dialog")

        Dim folder As String = Path.Combine(Path.GetTempPath(), "ejectreport-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        ' The day's report count lives in the user's settings store; keep it and put it back.
        Dim oldDate As String = GetSetting("Peacekeepers", "E-reports", "Date", "")
        Dim oldNr As String = GetSetting("Peacekeepers", "E-reports", "Nr", "")
        Dim settings As New JABB_Lite.QuickNDirtyXML.Settings
        Dim oldPath As String = settings.GetSetting("Eject/E_Path", "")
        settings.PutSetting("Eject/E_Path", folder)
        SaveSetting("Peacekeepers", "E-reports", "Date", "2000-01-01")

        Dim forms = JABB_Lite.My.MyProject.Forms
        Dim acceptSave As System.Windows.Forms.Timer = Nothing
        Try
            Dim report = forms.frmEjectReport
            report.Show()
            report.dtEjectDate.Value = New Date(2001, 2, 3)
            report.cboEjectHour.Text = "07"
            report.cboEjectMin.Text = "05"
            report.cboEjectWorld.Text = "Alphaworld"
            report.txtEjectName.Text = "Bob Builder"
            report.txtEjectCitNr.Text = "1234"
            report.txtEjectIP.Text = "10.1.2.3"
            report.txtEjectPkNum.Text = "7"
            report.cboEjectReason.Text = "Harassment"
            report.txtEjectTranscript.Text = "Bob Builder: spam spam"

            report.ToolStripButton2.PerformClick()
            Dim multi = forms.frmMultiEject
            multi.cboEjectHour2.Text = "07"
            multi.cboEjectMin2.Text = "09"
            multi.cboEjectWorld2.Text = "Alphaworld"
            multi.txtEjectName2.Text = "Eve Second"
            multi.txtEjectIP2.Text = "10.9.9.9"
            multi.chkEj2.Checked = True
            multi.Close()

            report.ToolStripButton1.PerformClick()
            Application.DoEvents()
            acceptSave = AnswerDialog()
            forms.frmPreview.ToolStripButton1.PerformClick()

            Dim saved As String = Path.Combine(folder, "E2001-02-03-07-01.rtf")
            Assert.IsTrue(File.Exists(saved), "no " & saved)
            Using box As New RichTextBox
                box.LoadFile(saved)
                StringAssert.Contains("Bob Builder", box.Text)
                StringAssert.Contains("10.1.2.3", box.Text)
                StringAssert.Contains("Eve Second", box.Text)
                StringAssert.Contains("10.9.9.9", box.Text)
                StringAssert.Contains("spam spam", box.Text)
            End Using
        Finally
            If acceptSave IsNot Nothing Then acceptSave.Stop()
            forms.frmEjectReport.Close()
            settings.PutSetting("Eject/E_Path", oldPath)
            If oldDate = "" Then
                DeleteSetting("Peacekeepers", "E-reports")
            Else
                SaveSetting("Peacekeepers", "E-reports", "Date", oldDate)
                SaveSetting("Peacekeepers", "E-reports", "Nr", oldNr)
            End If
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>
    ''' Tools > Eject Management lists the world's ejection and Lift removes it from the server;
    ''' Admin tools > Eject Management Universe does the same with the universe's ejection.
    ''' </summary>
    <Test>
    Public Sub EjectManagementListsAndLiftsTheWorldsAndTheUniversesEjections()
        Dim settingsFile As String = DataPath("settings.xml")
        Dim settingsBackup As Byte() = If(File.Exists(settingsFile), File.ReadAllBytes(settingsFile), Nothing)
        Dim universeFile As String = Nothing
        Try
            Using server As New ServerStandIn(
                "[citizens]" & vbLf & "1|Lead Owner|secret|" & vbLf &
                "[world Ejectworld]" & vbLf & "WorldAvatarRefreshRate=10" & vbLf & "WorldBotsRight=*" & vbLf & "Caretakers=1" & vbLf &
                "[ejections Ejectworld]" & vbLf & "10.9.9.9|2000000000|1700000000|spammer" & vbLf &
                "[universe ejections]" & vbLf & "10.8.8.8|2000000000|1700000000|universe spammer" & vbLf)
                ' The login keeps a file of the universe's people, named for the port.
                universeFile = DataPath("db-" & server.Port & ".txt")
                server.LogIn("Ejector", "Ejectworld")

                Forms.Form1.EjectManagementToolStripMenuItem.PerformClick()
                Dim world = Forms.frmEjectManagement
                Assert.AreEqual(1, world.lvEjects.Items.Count)
                Assert.AreEqual("10.9.9.9", world.lvEjects.Items(0).Text)
                Assert.AreEqual("spammer", world.lvEjects.Items(0).SubItems(3).Text)
                world.lvEjects.Items(0).Selected = True
                world.btnLift.PerformClick()
                Assert.IsTrue(PumpUntil(Function() server.Output.Contains("WorldEjectionDelete 10.9.9.9"), 10), server.Output)
                world.btnRefresh.PerformClick()
                Assert.AreEqual(0, world.lvEjects.Items.Count)
                world.Close()

                Forms.Form1.EjectManagementUniverseToolStripMenuItem.PerformClick()
                Dim universe = Forms.frmEjectManagementUNI
                Assert.AreEqual(1, universe.lvEjects.Items.Count)
                Assert.AreEqual("10.8.8.8", universe.lvEjects.Items(0).Text)
                Assert.AreEqual("universe spammer", universe.lvEjects.Items(0).SubItems(3).Text)
                universe.lvEjects.Items(0).Selected = True
                universe.btnLift.PerformClick()
                Assert.IsTrue(PumpUntil(Function() server.Output.Contains("UniverseEjectionDelete 10.8.8.8"), 10), server.Output)
                universe.btnRefresh.PerformClick()
                Assert.AreEqual(0, universe.lvEjects.Items.Count)
                universe.Close()
            End Using
        Finally
            If File.Exists(settingsFile) Then File.Delete(settingsFile)
            If settingsBackup IsNot Nothing Then File.WriteAllBytes(settingsFile, settingsBackup)
            If universeFile IsNot Nothing Then File.Delete(universeFile)
        End Try
    End Sub

End Class
