' Rebuilds a world's objects from a propdump text file. If the world typed in txtWorld differs
' from the one Form1.greeterAW is in, it instead logs a separate Form1.queryBot into that world
' and returns without touching any objects. In the rebuild path the file is read twice.
' File.ReadAllLines counts its lines for the progress label, and a StreamReader splits each line
' on its first thirteen spaces, then cuts the remaining text into model, description and action
' using three declared lengths. DeleteAllObjects runs before parsing, and every row is parsed into
' an ArrayList before any object is loaded through greeterAW's attributes and ObjectLoad.
Imports System.Threading.Thread
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Text
Imports System.Runtime.CompilerServices
Imports System.Drawing.Imaging
Imports AW

Partial Friend Class frmQuery
    Inherits System.Windows.Forms.Form

#Region "Form Subs"


#Region "New Build Form"
    ''' <summary>
    ''' Takes no arguments; it reads txtWorld, writes lblStatus and uses shared members of Form1, so
    ''' Form1.greeterAW must be set before this runs because its world name is read to choose the
    ''' branch.
    ''' </summary>
    Private Sub CreateNewFormBuild()
        Dim form As New Form
        Dim text As New TextBox
        form.Size = New System.Drawing.Size(487, 416)
        form.Name = "Form6"
        form.Text = "Form6"
        form.Location = New System.Drawing.Point(0, 0)
        text.Name = "text1"
        text.Size = New System.Drawing.Size(100, 20)
        text.Location = New System.Drawing.Point(54, 37)

        form.BackColor = Color.Gray
        form.Activate()
        form.Controls.Add(text)

        Dim returncode As Result
        ' Both sides are lowercased, but only the textbox text is trimmed, so typing " MyWorld "
        ' while greeterAW is in "myworld" counts as a match and goes on to the file load. Any
        ' other value takes this branch, which always ends at the Exit Sub below, whatever the
        ' user answers.
        If Form1.greeterAW.Attributes.WorldName.ToLower <> Trim(txtWorld.Text.ToLower) Then
            Dim KSure As Microsoft.VisualBasic.MsgBoxResult = MsgBox("This will log in a second bot as the query is in another world" & vbCrLf _
                                                                    & "Do you want to proceed?", MsgBoxStyle.YesNo, "Second Bot?")
            ' Answering No skips straight to that Exit Sub, so no bot is logged in and nothing is
            ' rebuilt.
            If KSure = vbYes Then
                Try
                    Me.lblStatus.Text = "Starting bot...."
                    ' DoEvents lets the label repaint before the Instance constructor holds the UI
                    ' thread.
                    Application.DoEvents()
                    ' The new instance is stored in the shared Form1.queryBot; greeterAW is left
                    ' as it is by this whole branch.
                    Form1.queryBot = New Instance(Form1.UNIHost, Form1.UNIPort)
                    Me.lblStatus.Text = "Instance created...."

                Catch ex As InstanceAttributeException
                    ' The error code is read by casting the caught exception to the SDK's generic
                    ' wrapper exception type, and the method returns before any login is tried.
                    MsgBox("Failed to create instance (Reason: " & DirectCast(ex, SDKWrapperException(Of InstanceAttributeException)).ErrorCode & ")")
                    Exit Sub
                End Try
                Try
                    ' Login name, owner and privilege password are set on the attributes before
                    ' Login is called; the owner and password come from Form1.user and
                    ' Form1.password.
                    Form1.queryBot.Attributes.LoginName = "QueryBot"
                    Form1.queryBot.Attributes.LoginOwner = Form1.user
                    Form1.queryBot.Attributes.LoginPrivilegePassword = Form1.password
                    returncode = Form1.queryBot.Login()
                    ' Each non-success result, including ones not listed, calls DestroyBot before
                    ' showing its message and returning, so a failed login always ends this method
                    ' right after DestroyBot.
                    If returncode <> Result.Succeeded Then
                        Select Case returncode
                            Case Result.SDKNotInitialized
                                DestroyBot()
                                MsgBox("SDK API has not been initialized")
                                Exit Sub
                            Case Result.NoInstance
                                DestroyBot()
                                MsgBox("No instance")
                                Exit Sub
                            Case Result.ConnectionDown
                                DestroyBot()
                                MsgBox("Connection to the server is down")
                                Exit Sub
                            Case Result.WorldLogout
                                DestroyBot()
                                MsgBox("Disconnected from world due to ejection")
                                Exit Sub
                            Case Result.LoginBotLimit
                                DestroyBot()
                                MsgBox("Bot limit of the owner citizenship would be exceeded if the bot is logged in")
                                Exit Sub
                            Case Result.LoginUserNotCitizen
                                DestroyBot()
                                MsgBox("No citizenship with a matching citizen number was found")
                                Exit Sub
                            Case Result.LoginInvalidPrivilegePassword
                                DestroyBot()
                                MsgBox("Unable to login due to invalid password")
                                Exit Sub
                            Case Result.LoginDisableWarningOwner
                                DestroyBot()
                                MsgBox("Citizenship of the owner has been disabled")
                                Exit Sub
                            Case Result.LoginNameIsTooShort
                                DestroyBot()
                                MsgBox("Name must be at least 2 characters")
                                Exit Sub
                            Case Result.LoginNameIsTooLong
                                DestroyBot()
                                MsgBox("Name cannot be longer than 16 characters")
                                Exit Sub
                            Case Result.LoginNameHasInvalidCharacters
                                DestroyBot()
                                MsgBox("Name contains invalid character(s)")
                                Exit Sub
                            Case Result.LoginUserNotCitizen
                                DestroyBot()
                                MsgBox("No citizenship with a matching citizen number was found")
                                Exit Sub
                            Case Result.LoginNameHasEndBlank
                                DestroyBot()
                                MsgBox("Name cannot end with a blank")
                                Exit Sub
                            Case Result.LoginNameHasInvalidBlank
                                DestroyBot()
                                MsgBox("Name contains invalid blank(s)")
                                Exit Sub
                            Case Result.LoginExpiredWarningOwner
                                DestroyBot()
                                MsgBox("Citizenship of the owner has expired")
                                Exit Sub
                            Case Result.SDKOutOfDate
                                DestroyBot()
                                MsgBox("SDK build either contains a serious flaw or is outdated and must be upgraded")
                                Exit Sub
                            Case Else
                                DestroyBot()
                                MsgBox(returncode.ToString)
                                Exit Sub

                        End Select
                    End If
                    ' Reached only when Login returned Succeeded and threw nothing.
                    Me.lblStatus.Text = "Bot login successful....."
                    Application.DoEvents()
                Catch ex As Exception
                    MsgBox("Failed to log in (Reason: " & ex.Message & ")")
                    DestroyBot()
                    Exit Sub
                End Try
                Try
                    Me.lblStatus.Text = "Entering world....."
                    ' Enter gets the same trimmed world name that was compared above, without the
                    ' lowercasing.
                    returncode = Form1.queryBot.Enter(Trim(txtWorld.Text))
                    If returncode <> Result.Succeeded Then
                        ' Only the listed result codes call DestroyBot and return from here.
                        Select Case returncode
                            Case Result.SDKNotInitialized
                                DestroyBot()
                                MsgBox("SDK API has not been initialized")
                                Exit Sub
                            Case Result.NoInstance
                                DestroyBot()
                                MsgBox("No instance")
                                Exit Sub
                            Case Result.ConnectionDown
                                DestroyBot()
                                MsgBox("Connection to the server is down")
                                Exit Sub
                            Case Result.EnterNoWorld
                                DestroyBot()
                                MsgBox("No world with a matching name has been started on the server")
                                Exit Sub
                            Case Result.WorldLogout
                                DestroyBot()
                                MsgBox("Disconnected from world due to ejection")
                                Exit Sub
                            Case Result.EnterUnauthorizedBot
                                DestroyBot()
                                MsgBox("Citizenship of the owner does not have bot rights in the world")
                                Exit Sub
                            Case Result.AUTHNoSession
                                DestroyBot()
                                MsgBox("No user with a matching session number has entered the world")
                                Exit Sub
                        End Select
                    End If
                    Me.lblStatus.Text = "Entered world successfully....."
                    Application.DoEvents()

                Catch ex As Exception
                    MsgBox("Failed to enter world (Reason: " & ex.Message & ")")
                    DestroyBot()
                End Try

            End If
            Exit Sub
        End If
        ' From here on greeterAW is already in the typed world, and the rest of the method works
        ' only through it.
        Dim QNDX As New QuickNDirtyXML.Settings
        Dim ofdX As New OpenFileDialog()
        Dim ArrayList As New ArrayList()
        ' The folder stored under Query/LoadDump is read with Application.StartupPath as the
        ' second argument. After a file is chosen, its folder is written back with PutSetting so
        ' the dialog reopens there.
        Dim tmpFolder As String = QNDX.GetSetting("Query/LoadDump", Application.StartupPath)
        Dim ObjectFile As String = Nothing
        Dim ObjectCount As Integer
        ofdX.Title = "Open a Prodump file"
        ofdX.FilterIndex = 1
        ofdX.FileName = ""
        ofdX.InitialDirectory = tmpFolder
        ofdX.Filter = "Text (*.txt) |*.txt"
        ofdX.FilterIndex = 1

        ' Cancelling the dialog leaves the world's objects as they are, because nothing below
        ' runs.
        If ofdX.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ObjectFile = ofdX.FileName
            tmpFolder = Path.GetDirectoryName(ofdX.FileName)
            QNDX.PutSetting("Query/LoadDump", tmpFolder)
            ' objC counts every line, including the header, and the progress labels show objC - 1
            ' as the total, so a 101-line file shows "of 100".
            Dim objC As Integer = System.IO.File.ReadAllLines(ObjectFile).Length
            ' Every object in the world is deleted before the file is even parsed. If the delete
            ' fails, the method returns before reading the file, and ObjDeleteNoPrivilege gets its
            ' own message.
            returncode = Form1.greeterAW.DeleteAllObjects
            If returncode <> Result.Succeeded Then
                If returncode = Result.ObjDeleteNoPrivilege Then
                    MsgBox("Unauthorized! The bot must be on caretaker privs")
                Else
                    MsgBox(returncode.ToString)
                End If
                Exit Sub
            End If
            ' Each of these byte arrays receives one space-delimited token per line; they are
            ' reused from line to line and are resized and filled only when a space is found.
            Dim aw() As Byte = Nothing
            Dim ow() As Byte = Nothing
            Dim x() As Byte = Nothing
            Dim y() As Byte = Nothing
            Dim z() As Byte = Nothing
            Dim yaw() As Byte = Nothing
            Dim tilt() As Byte = Nothing
            Dim roll() As Byte = Nothing
            Dim model() As Byte = Nothing
            ' leng1 becomes the object type. leng2, leng3 and lenattrib are the character lengths
            ' of the model, description and action, which sit back to back at the end of each
            ' line.
            Dim leng1, leng2, leng3, lenattrib As Integer
            Dim cmdnum() As Byte = Nothing
            Dim fileline As String
            Dim modelname, objname, objattrib As String
            modelname = Nothing
            objname = Nothing
            objattrib = Nothing
            Dim sr As StreamReader
            ' The reader and the later GetBytes and GetString calls all use Encoding.Default, so
            ' each line goes to bytes and back in the same code page.
            sr = New StreamReader(ObjectFile, System.Text.Encoding.Default)
            ' Each line is handled inside its own Try, so one bad line does not stop the rest. The
            ' loop ends only when the Catch sets aw to Nothing.
            Do
                Try

                    aw = System.Text.Encoding.Default.GetBytes(sr.ReadLine())
                    fileline = Byte2Str(aw)
                    ' The header line containing "propdump version" is skipped and not counted.
                    ' Every other line is cut from the front, one token per space.
                    If Not fileline.Contains("propdump version") Then
                        'find first space
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                ' Token one, the bytes before the first space, goes into ow and is
                                ' later loaded as the object owner.
                                Array.Resize(ow, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    ow.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                ' Because the array is declared by its upper bound, it holds
                                ' aw.Length - intp - 1 bytes, everything after the space. For aw =
                                ' "12 34 5" (7 bytes) the space is at 2, so ow gets "12" and aw
                                ' becomes "34 5" (4 bytes). A space in the last byte gives an
                                ' upper bound of -1, which is an empty array.
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token two goes into x, which the load loop writes to
                        ' ObjectBuildTimestamp. Each later loop repeats the same cut on what is
                        ' left of aw.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Array.Resize(x, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    x.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token three goes into y and is loaded as ObjectX.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Array.Resize(y, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    y.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token four goes into z and is loaded as ObjectY.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Array.Resize(z, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    z.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token five goes into yaw and is loaded as ObjectZ.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Array.Resize(yaw, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    yaw.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token six goes into tilt and is loaded as ObjectYaw.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Array.Resize(tilt, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    tilt.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token seven goes into roll and is loaded as ObjectTilt.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Array.Resize(roll, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    roll.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token eight goes into model and is loaded as ObjectRoll; the model name
                        ' itself comes later from the text part.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Array.Resize(model, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    model.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token nine is parsed into leng1 and loaded as ObjectType.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Dim newobjLength As Byte() = Nothing
                                Array.Resize(newobjLength, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    newobjLength.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                ' A token that is not a whole number makes CInt throw, which skips
                                ' the line through the Catch.
                                leng1 = CInt(Byte2Str(newobjLength))
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token ten is the model name's length in characters; it is the start
                        ' offset of the description below.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Dim newobjLength As Byte() = Nothing
                                Array.Resize(newobjLength, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    newobjLength.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                leng2 = CInt(Byte2Str(newobjLength))
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token eleven is the description's length, decoded with Encoding.Default
                        ' directly instead of through Byte2Str.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Dim newobjLength As Byte() = Nothing
                                Array.Resize(newobjLength, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    newobjLength.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                leng3 = CInt(System.Text.Encoding.Default.GetString(newobjLength))
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token twelve is the action's length, the last of the three back-to-back
                        ' text fields.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Dim newobjLength As Byte() = Nothing
                                Array.Resize(newobjLength, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    newobjLength.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                lenattrib = CInt(Byte2Str(newobjLength))
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ' Token thirteen stays as raw bytes in cmdnum and is loaded as ObjectData.
                        ' No splitting happens after this cut, so spaces inside the model,
                        ' description and action text are kept.
                        For intp = 0 To aw.Length - 1
                            If aw(intp) = 32 Then
                                Array.Resize(cmdnum, intp)
                                Dim intfxx As Integer = 0
                                For intmmm = 0 To intp - 1
                                    cmdnum.SetValue(aw(intfxx), intmmm)
                                    intfxx = intfxx + 1
                                Next
                                Dim newFileBytes As Byte() = New Byte(UBound(aw) - (intp + 1)) {}
                                Dim intcounter As Integer = 0
                                For intxxx = (intp + 1) To UBound(aw)
                                    newFileBytes.SetValue(aw(intxxx), intcounter)
                                    intcounter = intcounter + 1
                                Next
                                Array.Resize(aw, newFileBytes.Length)
                                newFileBytes.CopyTo(aw, 0)
                                Exit For
                            End If
                        Next
                        ByteArrayToHex(aw)
                        'Get text from Byte array
                        fileline = System.Text.Encoding.Default.GetString(aw)
                        ' The three fields are cut by position, not by delimiter. With leng2 = 5,
                        ' leng3 = 3 and lenattrib = 4 on the text "tree1abcgo 1", the model is
                        ' "tree1", the description is "abc" and the action is "go 1".
                        modelname = fileline.Substring(0, leng2)
                        objname = fileline.Substring((leng2), (leng3))
                        ' Only the description and the action go through this byte mapping; the
                        ' model name is used as it was decoded.
                        Dim bstops As Byte() = System.Text.Encoding.Default.GetBytes(objname)
                        For znx As Integer = 0 To bstops.Length - 1
                            ' VB converts the string "&H80" to the number 128 before comparing
                            ' with the byte. Byte 0x80 becomes CR (0x0D) and 0x7F becomes LF
                            ' (0x0A), the reverse of the propdump writer.
                            If bstops(znx) = "&H80" Then
                                bstops(znx) = "&H0D"
                            End If
                            If bstops(znx) = "&H7F" Then
                                bstops(znx) = "&H0A"
                            End If
                        Next
                        objname = System.Text.Encoding.Default.GetString(bstops)
                        objattrib = fileline.Substring((leng2 + leng3), (lenattrib))
                        Dim bstops2 As Byte() = System.Text.Encoding.Default.GetBytes(objattrib)
                        For znx As Integer = 0 To bstops2.Length - 1
                            ' The action text gets the same 0x80 and 0x7F mapping as the
                            ' description above.
                            If bstops2(znx) = "&H80" Then
                                bstops2(znx) = "&H0D"
                            End If
                            If bstops2(znx) = "&H7F" Then
                                bstops2(znx) = "&H0A"
                            End If
                        Next
                        objattrib = System.Text.Encoding.Default.GetString(bstops2)
                        ' Each row holds thirteen entries: eight strings from the first tokens,
                        ' leng1 as an Integer, cmdnum as a byte array, then the model, description
                        ' and action. The load loop reads them by index, so the order here and
                        ' there must stay in step.
                        ArrayList.Add(New Object() {Byte2Str(ow), Byte2Str(x), Byte2Str(y), Byte2Str(z), Byte2Str(yaw), Byte2Str(tilt), Byte2Str(roll), Byte2Str(model), leng1, cmdnum, modelname, objname, objattrib})
                        ObjectCount += 1
                        ' The count goes up only for parsed lines, so every skipped line makes the
                        ' final figure fall that much short of objC - 1.
                        Me.lblStatus.Text = "Preparing the file.....Please wait (" & ObjectCount & " of " & objC - 1 & ")"
                    End If
                Catch
                    ' At end of file ReadLine returns Nothing, GetBytes throws on it, and setting
                    ' aw to Nothing here ends the loop, so error_count counts that normal end as
                    ' one. Any other exception on a line, such as CInt on a non-numeric length or
                    ' Substring past the end of the text, skips only that line.
                    If sr.EndOfStream Then aw = Nothing
                    error_count += 1
                End Try
            Loop Until aw Is Nothing
            ' The reader is closed once the whole file is in the list, before any object is sent
            ' to the world.
            sr.Close()
            ' The counter is reset so the build phase reports its progress from one again.
            ObjectCount = 0
            ' Rows are read late-bound through Object indexing, and the attribute setters receive
            ' the stored strings, Integer and byte array as they are.
            For Each line As Object In ArrayList
                ' All thirteen attributes are written from the row before ObjectLoad is called for
                ' it.
                Form1.greeterAW.Attributes.ObjectOwner = line(0)
                Form1.greeterAW.Attributes.ObjectBuildTimestamp = line(1)
                Form1.greeterAW.Attributes.ObjectX = line(2)
                Form1.greeterAW.Attributes.ObjectY = line(3)
                Form1.greeterAW.Attributes.ObjectZ = line(4)
                Form1.greeterAW.Attributes.ObjectYaw = line(5)
                Form1.greeterAW.Attributes.ObjectTilt = line(6)
                Form1.greeterAW.Attributes.ObjectRoll = line(7)
                Form1.greeterAW.Attributes.ObjectType = line(8)
                Form1.greeterAW.Attributes.ObjectData = line(9)
                Form1.greeterAW.Attributes.ObjectModel = line(10)
                Form1.greeterAW.Attributes.ObjectDescription = line(11)
                Form1.greeterAW.Attributes.ObjectAction = line(12)
                ' A failed load shows its result code, and the loop then goes on to the next row,
                ' so one message box can appear for each failing object.
                returncode = Form1.greeterAW.ObjectLoad
                If returncode <> Result.Succeeded Then
                    MsgBox(returncode.ToString)
                End If
                ObjectCount += 1
                Me.lblStatus.Text = "Building.....Please wait     (" & ObjectCount & " of " & objC - 1 & ")"
                ' The loop runs on the UI thread, so DoEvents keeps the form responsive and the
                ' label repainting during a long rebuild.
                Application.DoEvents()
            Next
        End If
    End Sub
#End Region
#End Region


End Class
