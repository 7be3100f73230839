Imports System.Text

''' <summary>
''' The program's own settings file, cipher and jump-point ini: settings that survive a restart of
''' the login window, the jump-point chat commands, and the rules they rest on.
''' </summary>
<TestFixture>
Public Class OwnClassesTests

    ''' <summary>
    ''' Every test here may write this file beside the executable, so SetUp moves an existing copy
    ''' aside and TearDown restores it.
    ''' </summary>
    Private ReadOnly SettingsFile As String = Path.Combine(Application.StartupPath, "settings.xml")
    ''' <summary>
    ''' Holds the text of a settings.xml found before the test. It is Nothing when none existed,
    ''' which tells TearDown whether to restore anything.
    ''' </summary>
    Private SettingsBackup As String

    ' The same key set Form1 uses.
    Private Const PassPhrase As String = "YOUR_PASSPHRASE"
    Private Const SaltValue As String = "YOUR_SALT"
    Private Const HashAlgorithm As String = "SHA1"
    Private Const PasswordIterations As Integer = 4
    Private Const InitVector As String = "YOUR_IV_16_CHARS"
    Private Const KeySize As Integer = 256

    <SetUp>
    Public Sub SetUp()
        ' Reset on each run so a backup from an earlier test is never written back after a test
        ' that found no file.
        SettingsBackup = Nothing
        If File.Exists(SettingsFile) Then
            SettingsBackup = File.ReadAllText(SettingsFile)
            ' Deleted so each test starts with no settings at all.
            File.Delete(SettingsFile)
        End If
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' The test's file is removed first. With no backup, the folder ends without settings.xml,
        ' as it began.
        If File.Exists(SettingsFile) Then File.Delete(SettingsFile)
        If SettingsBackup IsNot Nothing Then File.WriteAllText(SettingsFile, SettingsBackup)
    End Sub

    <Test>
    Public Sub LoginFieldsComeBackAfterRestart()
        ' Saving and reading use two separate LoginForm1 instances, so values can only come back
        ' through settings.xml and not from the first form's controls.
        Dim login As New LoginForm1
        login.txtCitNR.Text = "1234"
        login.txtBotName.Text = "Greeter"
        login.chkGlobal.Checked = True
        login.chkInvisible.Checked = False
        login.txtPW.Text = "s3cret pass"
        login.txtWorld.Text = "testworld"
        login.txtCoords.Text = "12.5N 3.2W 0.1a 90"
        login.SaveSettings()
        login.Dispose()

        Assert.That(File.Exists(SettingsFile), "SaveSettings wrote no settings.xml")
        ' The password must be kept, but not as plain text; the read-back below shows it is still
        ' recoverable.
        Assert.That(File.ReadAllText(SettingsFile), Does.Not.Contain("s3cret pass"), "password stored in clear")

        Dim again As New LoginForm1
        again.ReadSettings()
        Assert.That(again.txtCitNR.Text, [Is].EqualTo("1234"))
        Assert.That(again.txtBotName.Text, [Is].EqualTo("Greeter"))
        Assert.That(again.chkGlobal.Checked, [Is].True)
        Assert.That(again.chkInvisible.Checked, [Is].False)
        Assert.That(again.txtPW.Text, [Is].EqualTo("s3cret pass"))
        Assert.That(again.txtWorld.Text, [Is].EqualTo("testworld"))
        Assert.That(again.txtCoords.Text, [Is].EqualTo("12.5N 3.2W 0.1a 90"))
        again.Dispose()
    End Sub

    <Test>
    Public Sub MissingKeyGivesDefault()
        ' Two Settings objects are used: the first reads with no file present, the second after
        ' PutSetting has written one.
        Dim settings As New QuickNDirtyXML.Settings
        ' No file at all.
        Assert.That(settings.GetSetting("Own/Missing", "fallback"), [Is].EqualTo("fallback"))

        ' A Boolean and an ARGB integer are stored, and read back through CBool and
        ' Color.FromArgb.
        settings.PutSetting("Own/Present", CBool(True))
        settings.PutSetting("Own/Colour", Color.Red.ToArgb)

        Dim reread As New QuickNDirtyXML.Settings
        ' The file exists, the key does not.
        Assert.That(CInt(reread.GetSetting("Own/Missing", 7)), [Is].EqualTo(7))
        ' 'Other/Present' differs from the stored 'Own/Present' only in its first part, so getting
        ' the default 'none' shows the lookup uses the whole path.
        Assert.That(reread.GetSetting("Other/Present", "none"), [Is].EqualTo("none"))
        ' The default 0 is not used because the key exists; CBool turns the stored value back into
        ' True.
        Assert.That(CBool(reread.GetSetting("Own/Present", 0)), [Is].True)
        Assert.That(Color.FromArgb(reread.GetSetting("Own/Colour", 0)).ToArgb, [Is].EqualTo(Color.Red.ToArgb))
    End Sub

    <Test>
    Public Sub WrongPassPhraseThrows()
        ' A round trip with identical parameters must return the plain text, and the cipher text
        ' must differ from it.
        Dim cipherText As String = RijndaelCrypt.Encrypt("s3cret pass", PassPhrase, SaltValue, HashAlgorithm, PasswordIterations, InitVector, KeySize)
        Assert.That(cipherText, [Is].Not.EqualTo("s3cret pass"))
        Assert.That(RijndaelCrypt.Decrypt(cipherText, PassPhrase, SaltValue, HashAlgorithm, PasswordIterations, InitVector, KeySize), [Is].EqualTo("s3cret pass"))

        ' A wrong pass phrase must raise an exception instead of returning other text;
        ' Assert.Catch accepts any exception type.
        Assert.Catch(Of Exception)(Sub() RijndaelCrypt.Decrypt(cipherText, "another phrase", SaltValue, HashAlgorithm, PasswordIterations, InitVector, KeySize))
        ' A typed code that is not even Base64 is a wrong code too.
        Assert.Catch(Of Exception)(Sub() RijndaelCrypt.Decrypt("not a code!", PassPhrase, SaltValue, HashAlgorithm, PasswordIterations, InitVector, KeySize))
    End Sub

    <Test>
    Public Sub DeletingKeyLeavesSectionsOtherKeys()
        ' A file name used only here keeps this test apart from the chat test's ini.
        Dim iniFile As String = Path.Combine(Application.StartupPath, "JumpPoints-inirule.ini")
        If File.Exists(iniFile) Then File.Delete(iniFile)
        Try
            Dim jmp As New INI(iniFile)
            ' Two keys go into section 1234 and one into 99. Writing Nothing under 'home' in lower
            ' case then removes 'Home': the match ignores case, only that key goes, and both
            ' sections stay in the order first written.
            jmp.WriteString("1234", "Home", "12.5N 3.2W 0.1a 90")
            jmp.WriteString("99", "Far", "1N 1E 0a 0")
            jmp.WriteString("1234", "Shop", "2S 4W 0a 180")
            jmp.WriteString("1234", "home", Nothing)

            Assert.That(File.ReadAllLines(iniFile, Encoding.Default),
                        [Is].EqualTo(New String() {"[1234]", "Shop=2S 4W 0a 180", "[99]", "Far=1N 1E 0a 0"}))
        Finally
            If File.Exists(iniFile) Then File.Delete(iniFile)
        End Try
    End Sub

    <Test>
    Public Sub JumpPointCreateAndDeleteThroughChat()
        ' With Jump_World set to 'jumptest', the chat commands are expected to write this file
        ' beside the executable.
        Dim iniFile As String = Path.Combine(Application.StartupPath, "JumpPoints-jumptest.ini")
        If File.Exists(iniFile) Then File.Delete(iniFile)
        ' A new Form1 instead of the shared one, so the jump settings below reach no other test.
        Dim bot As New Form1
        Try
            bot.bot_name = "Greeter"
            bot.user = 1
            bot.Jump_Regular = True
            ' Commands are Jump_Prefix followed by the action word, so '<j/create Home' creates
            ' and '<j/delete Home' deletes.
            bot.Jump_Prefix = "<j/"
            bot.Jump_Create = "create"
            bot.Jump_Delete = "delete"
            bot.Jump_List = "/list"
            bot.Jump_Random = "/random"
            bot.Jump_Info = "/info"
            bot.Jump_MaxPoints = 50
            bot.Jump_World = "jumptest"
            ' The speaker's row: name, session, IP, citizen, privilege, position.
            bot.users_aw.Add(New String() {"Tester", "7", "", "1234", "1234", "12.5N 3.2W 0.1a 90", "", ""})

            bot.AW_EventChat(ChatLine("<j/create Home"))
            bot.AW_EventChat(ChatLine("<j/create Shop"))
            ' Two creates by one speaker store the same position under two names in one section,
            ' in the order created.
            Assert.That(File.ReadAllLines(iniFile, Encoding.Default),
                        [Is].EqualTo(New String() {"[1234]", "Home=12.5N 3.2W 0.1a 90", "Shop=12.5N 3.2W 0.1a 90"}))

            bot.AW_EventChat(ChatLine("<j/delete Home"))
            ' Deleting one point leaves the other and the section header.
            Assert.That(File.ReadAllLines(iniFile, Encoding.Default),
                        [Is].EqualTo(New String() {"[1234]", "Shop=12.5N 3.2W 0.1a 90"}))
        Finally
            bot.Dispose()
            If File.Exists(iniFile) Then File.Delete(iniFile)
        End Try
    End Sub

    ''' <summary>A chat event from citizen 1234, session 7, as the bot's instance carries it.</summary>
    Private Function ChatLine(ByVal message As String) As AW.Instance
        ' Only attributes are set; CID 7 and citizen 1234 tie the event to the row the jump test
        ' adds to users_aw.
        Dim chat As New AW.Instance("127.0.0.1", 0)
        chat.Attributes.ChatMessage = message
        chat.Attributes.ChatType = 1
        chat.Attributes.AvatarCitizen = 1234
        chat.Attributes.AvatarPrivilege = 1234
        chat.SetInt(AW.Attributes.CID, 7)
        chat.SetString(AW.Attributes.DisplayName, "Tester")
        Return chat
    End Function

End Class
