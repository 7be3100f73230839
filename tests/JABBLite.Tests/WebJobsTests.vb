Imports System.Net
Imports System.Threading

''' <summary>
''' The web-backed jobs, against the files kept in stubs/www.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class WebJobsTests

    ''' <summary>
    ''' Serves the URLs of one placeholder host from stubs/www, in the paths the URLs name, without
    ''' a network: WebRequest.Create (and WebClient through it) hands them to a file request.
    ''' </summary>
    Private Class StaticFolderRequestCreator
        Implements IWebRequestCreate

        Public Function Create(ByVal uri As Uri) As WebRequest Implements IWebRequestCreate.Create
            Return WebRequest.Create(New Uri(Path.Combine(If(ServedFolder, WwwFolder()), uri.AbsolutePath.TrimStart("/"c))))
        End Function
    End Class

    ''' <summary>When set, the folder served instead of stubs/www; an empty one answers every URL with an error.</summary>
    Private Shared ServedFolder As String

    Private Shared Function WwwFolder() As String
        Dim folder As DirectoryInfo = New DirectoryInfo(Application.StartupPath)
        Do While folder IsNot Nothing
            If Directory.Exists(Path.Combine(folder.FullName, "stubs", "www")) Then Return Path.Combine(folder.FullName, "stubs", "www")
            folder = folder.Parent
        Loop
        Throw New DirectoryNotFoundException("stubs/www above " & Application.StartupPath)
    End Function

    ''' <summary>
    ''' Help > Update the Users.txt file, answered Yes: the Users.zip served at
    ''' https://files.example/aw/bots/Users.zip replaces Users.txt in the program's folder and the
    ''' program's users list (Form1.UsersArr, the "newest citizen" menu line) holds the new names.
    ''' </summary>
    <Test>
    Public Sub UpdateUsersTxtReplacesTheFileAndReloadsTheNames()
        If Type.GetType("Mono.Runtime") Is Nothing Then Assert.Ignore("answers Mono's message box")

        WebRequest.RegisterPrefix("https://files.example/", New StaticFolderRequestCreator)

        Dim usersFile As String = DataPath("Users.txt")
        Dim settingsFile As String = DataPath("settings.xml")
        Dim oldUsers As String = If(File.Exists(usersFile), File.ReadAllText(usersFile), Nothing)
        Dim oldSettings As String = If(File.Exists(settingsFile), File.ReadAllText(settingsFile), Nothing)
        Dim oldDirectory As String = Environment.CurrentDirectory
        ' The job downloads and moves files by names relative to the current folder.
        Environment.CurrentDirectory = Application.StartupPath

        Dim answerYes As System.Windows.Forms.Timer = Nothing
        Try
            File.WriteAllText(usersFile, "1 Oldname" & vbCrLf)
            Dim program = Forms.Form1
            program.UniUsers = "Users.txt"
            program.LoadUsersDBArr()
            Assert.That(program.UsersArr.Count, [Is].EqualTo(1), "the old Users.txt was not loaded")

            program.UpdateTheUserstxtFileToolStripMenuItem.Visible = True
            answerYes = AnswerDialog(caption:="Yes")
            program.UpdateTheUserstxtFileToolStripMenuItem.PerformClick()
            answerYes.Stop()

            StringAssert.Contains("2 Bram Stoker [builder]", File.ReadAllText(usersFile))
            StringAssert.DoesNotContain("Oldname", File.ReadAllText(usersFile))
            Assert.IsFalse(File.Exists(DataPath("Users.zip")), "Users.zip left behind")
            Dim names As List(Of String) = program.UsersArr.Cast(Of String()).Select(Function(u) u(1)).ToList()
            CollectionAssert.AreEqual(New String() {"Ada", "Bram Stoker", "Cora", "Dmitri", "Elena Ruiz"}, names)
            Assert.That(program.UsersArr.Cast(Of String()).First(Function(u) u(1) = "Bram Stoker")(2), [Is].EqualTo("builder"))
            Assert.That(program.LastUserToolStripMenuItem.Text, [Is].EqualTo("Newest citizen encountered: Elena Ruiz #5"))
        Finally
            If answerYes IsNot Nothing Then answerYes.Stop()
            Environment.CurrentDirectory = oldDirectory
            If File.Exists(usersFile) Then File.Delete(usersFile)
            If oldUsers IsNot Nothing Then File.WriteAllText(usersFile, oldUsers)
            If File.Exists(settingsFile) Then File.Delete(settingsFile)
            If oldSettings IsNot Nothing Then File.WriteAllText(settingsFile, oldSettings)
        End Try
    End Sub

    <Test>
    Public Sub UpdateUsersTxtWithTheServerUnreachableSaysSoAndKeepsTheFile()
        If Type.GetType("Mono.Runtime") Is Nothing Then Assert.Ignore("answers Mono's message box")

        WebRequest.RegisterPrefix("https://files.example/", New StaticFolderRequestCreator)
        Dim usersFile As String = DataPath("Users.txt")
        Dim oldUsers As String = If(File.Exists(usersFile), File.ReadAllText(usersFile), Nothing)
        Dim answerYes As System.Windows.Forms.Timer = Nothing
        ServedFolder = Path.Combine(Path.GetTempPath(), "nothing-served")
        Try
            File.WriteAllText(usersFile, "1 Oldname" & vbCrLf)
            Dim program = Forms.Form1
            program.UpdateTheUserstxtFileToolStripMenuItem.Visible = True
            answerYes = AnswerDialog(caption:="Yes")
            program.UpdateTheUserstxtFileToolStripMenuItem.PerformClick()
            answerYes.Stop()

            StringAssert.EndsWith("Unable to connect to the update server" & vbLf & vbLf, program.txtAW.Text.Replace(vbCr, ""))
            Assert.AreEqual("1 Oldname" & vbCrLf, File.ReadAllText(usersFile))
            Assert.IsFalse(Application.OpenForms.OfType(Of JABB_Lite.frmWait)().Any(Function(wait) wait.Visible), "wait window left open")
        Finally
            ServedFolder = Nothing
            If answerYes IsNot Nothing Then answerYes.Stop()
            If File.Exists(usersFile) Then File.Delete(usersFile)
            If oldUsers IsNot Nothing Then File.WriteAllText(usersFile, oldUsers)
        End Try
    End Sub
End Class
