' Runs a full cell-by-cell object query of a world and holds small string and hex helpers. The
' query uses the greeter instance when it is already in the world named in txtWorld, otherwise a
' second instance logged in as "QueryBot". Results arrive through queryBot_EventCellObjectAll and
' AW_OnCallbackCellResult while a DoEvents loop keeps calling CellNext. The start cell comes from
' int_CellIterator after a universe disconnect, from the registry "Propdump" value when resuming,
' or 0 otherwise. A finished run clears the resume data in the registry and the XML settings, and
' either ending re-enables the form's controls.
Option Strict Off
Option Explicit On

Imports System.Text

Partial Class frmQuery
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both branches follow the same steps: attach handlers, read world size and object count, set
    ''' the start cell, loop on CellNext, then finish up. Only the instance differs, Form1.queryBot
    ''' in the Yes branch and Form1.greeterAW after the queryin label.
    ''' </summary>
    Private Sub CreateNewFormQueryAll()
        'THE BELOW CODE IS NOW TO INITIALISE ANOTHER BOT TO THE FORM SO THINGS DON'T GET TANGLED IF A QUERY IS RUNNING AND A BUY IS CLICKED IN THE CROPRICES
        'CAPACITY SO BUT SETS OF INSTANCES ARE POSSIBLE

        Dim newFrm As New System.Windows.Forms.Form
        Dim oxmlSettings As New JABB_Lite.QuickNDirtyXML.Settings
        Dim newTxt As New System.Windows.Forms.TextBox

        newFrm.Size = New System.Drawing.Size(487, 416)
        newFrm.Name = "Form6"
        newFrm.Text = "Form6"
        newFrm.Location = New System.Drawing.Point(0, 0)

        newTxt.Name = "text1"
        newTxt.Size = New System.Drawing.Size(100, 20)
        newTxt.Location = New System.Drawing.Point(54, 37)

        newFrm.BackColor = System.Drawing.Color.Gray

        newFrm.Activate()
        newFrm.Controls.Add(newTxt)

        ' Both sides are lowercased but only the textbox is trimmed, so a world name with
        ' surrounding spaces never matches and leads to the second-bot prompt.
        If Form1.greeterAW.Attributes.WorldName.ToLower = Trim(txtWorld.Text.ToLower) Then
            'full steam ahead with that old query. As greeter obviously in that world should not not butt into another's query with its
            'chatter
            GoTo queryin
        Else
            Dim reply As Microsoft.VisualBasic.MsgBoxResult
            reply = MsgBox("This will log in a second bot as the query is in another world" & vbNewLine & "Do you want to proceed?", MsgBoxStyle.YesNo, "Second Bot?")
            Select Case reply
                Case MsgBoxResult.Yes

                    ' CheckConn returns a string. When it is "False" and bol_UniDisconnect is
                    ' True, nothing in this branch runs and control reaches the Exit Sub after the
                    ' Select, so no query starts.
                    If Form1.CheckConn() = "False" Then
                        If bol_UniDisconnect = False Then
                            MsgBox("No connection to the Universe!")
                            Exit Sub
                        End If
                    Else

                        Try
                            'MOST OF THE BELOW CODE NOT REQUIRED FOR THIS PROGRAM, BUT STICKING WITH THE COPY AND PASTE AS IT WORKS DOESN'T IT?
                            Form1.queryBot = New AW.Instance(Form1.UNIHost, Form1.UNIPort)
                            AddHandler Form1.queryBot.CallbackCellResult, AddressOf AW_OnCallbackCellResult
                            AddHandler Form1.queryBot.EventCellObject, AddressOf queryBot_EventCellObjectAll
                            AddHandler Form1.queryBot.EventWorldDisconnect, AddressOf queryBot_EventWorldDisconnect
                            AddHandler Form1.queryBot.EventUniverseDisconnect, AddressOf queryBot_EventUniverseDisconnect
                            Me.lblStatus.Text = ("Instance created....")
                        Catch ex As AW.InstanceAttributeException
                            MsgBox("Failed to create instance" & " (Reason: " & ex.ErrorCode & ")")
                            Exit Sub
                        End Try

                        Try
                            ' The owner and privilege password come from Form1. Any failure from
                            ' here on calls DestroyBot before leaving.
                            Form1.queryBot.Attributes.LoginName = "QueryBot"
                            Form1.queryBot.Attributes.LoginOwner = Form1.user
                            Form1.queryBot.Attributes.LoginPrivilegePassword = Form1.password
                            Form1.queryBot.Login()
                            Me.lblStatus.Text = ("Bot login successful.....")
                            Application.DoEvents()
                        Catch ex As AW.InstanceAttributeException
                            MsgBox("Failed to login" & " (Reason: " & ex.ErrorCode & ")")
                            DestroyBot()
                            Exit Sub
                        End Try

                        Try
                            Me.lblStatus.Text = ("Entering world.....")
                            'World to be queried!
                            If bol_resumeQuery Then
                                ' When resuming, the world comes from the XML settings and
                                ' txtWorld is ignored. The default is an empty string when no
                                ' world was saved.
                                Dim strWorld As String = oxmlSettings.GetSetting("Query/QueryInProgressWorld", "")

                                Form1.queryBot.Enter(strWorld)
                            Else
                                Form1.queryBot.Enter(Trim(txtWorld.Text))
                                Me.lblStatus.Text = ("Entered world successfully.....")
                                Application.DoEvents()
                            End If

                        Catch ex As AW.InstanceAttributeException
                            ' Error 467 gets its own message about bot rights; any other code gets
                            ' the generic enter-world message.
                            If ex.ErrorCode = 467 Then
                                MsgBox("Citizenship of the owner does not have bot rights in the world" & " (" & ex.ErrorCode & ")")
                                DestroyBot()
                                Exit Sub
                            Else
                                MsgBox("Failed to enter world" & " (Reason: " & ex.ErrorCode & ")")
                                DestroyBot()
                                Exit Sub
                            End If
                        End Try

                        ' These attributes are read only after Enter has succeeded, because they
                        ' describe the world that was entered.
                        WorldSize = Form1.queryBot.Attributes.WorldSize 'We can do this as the query bot has entered the world
                        WorldObjCount = Form1.queryBot.Attributes.WorldObjectCount
                        ' For example, 1234567 becomes "1,234,567", and 0 becomes "0".
                        str_WorldObjCount = String.Format("{0:#,##0}", WorldObjCount)

                        ProgressBar1.Visible = True
                        lblPercent.Visible = True

                        ' Setting Value outside Minimum..Maximum throws
                        ' ArgumentOutOfRangeException, which is swallowed here. For example,
                        ' object_count 500 with a Maximum of 300 leaves the bar unchanged.
                        Try
                            ProgressBar1.Minimum = 0
                            ProgressBar1.Maximum = WorldObjCount
                            ProgressBar1.Value = object_count

                        Catch ex As Exception

                        End Try

                        If bol_UniDisconnect Then
                            'We don't need to get the World Size and World Object Count again - no need for object_count to be reset as this will be overwritten with the same value eventually
                            Form1.queryBot.Attributes.CellIterator = int_CellIterator
                        ElseIf bol_resumeQuery Then
                            ' With Option Strict Off, a missing value returns Nothing, which
                            ' converts to 0, so the query starts from the first cell.
                            Dim int_FromRegistry As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\JABB_Lite", "Propdump", Nothing)
                            Form1.queryBot.Attributes.CellIterator = int_FromRegistry
                        Else
                            Form1.queryBot.Attributes.CellIterator = 0
                        End If

                        Form1.queryBot.Attributes.CellCombine = True

                        ' The flag is cleared before the loop, so only a disconnect during this
                        ' run (queryBot_EventUniverseDisconnect) sets it again.
                        bol_UniDisconnect = False

                        ' Each pass asks for the next cells and pumps the message queue so events
                        ' and clicks are handled. Because of And, queryStop is tested on every
                        ' pass, even after CellNext has returned 74 or the iterator has reached
                        ' -1.
                        Do While (Form1.queryBot.CellNext <> 74 AndAlso Form1.queryBot.Attributes.CellIterator <> -1) And queryStop = False
                            Application.DoEvents()
                        Loop


                        ' A finished run deletes the JABB_Lite key holding the saved iterator.
                        ' DeleteSubKey throws if the key is missing, and that error is ignored.
                        If Not queryStop Then
                            queryComplete = True
                            query_all_complete = True
                            Try
                                'Query all completed! So no need to resume - delete the relevant registry key
                                My.Computer.Registry.CurrentUser.DeleteSubKey("JABB_Lite")
                            Catch ex As Exception

                            End Try

                            ' Clearing both settings stops the next start from being treated as a
                            ' resume.
                            oxmlSettings.PutSetting("Query/QueryInProgressFile", "")
                            oxmlSettings.PutSetting("Query/QueryInProgressWorld", "")
                        End If

                        If chkSort.Checked = True Then SortList()
                        If queryStop = False Then
                            ' Example: object_count 1234 in world "Foo" of size 100 gives "Query
                            ' complete: 1,234 objects in the world foo (P-100)".
                            Me.lblStatus.Text = ("Query complete: " & String.Format("{0:#,##0}", object_count) & " objects in the world " & txtWorld.Text.ToLower & " (P-" & WorldSize & ")")

                            Try
                                ' Only the completed branch closes oFileStream; an error while
                                ' closing is ignored.
                                oFileStream.Close()
                            Catch ex As Exception

                            End Try

                            EnableControls()
                            txtCoords.Enabled = True
                            chk5x5.Enabled = True
                            chk3x3.Enabled = True
                            txtOwner.Enabled = True
                            txtAction.Enabled = True
                            txtDescription.Enabled = True
                            txtModel.Enabled = True
                            Button2.Enabled = True
                            chkDumpShow.Enabled = True
                            chkDumpShow.Checked = False
                            btnLoadDump.Enabled = True
                            chkDump.Checked = False
                            chkSafeDump.Checked = False

                            ProgressBar1.Visible = False
                            lblPercent.Visible = False

                            If chkSort.Checked = True Then SortList()
                        Else
                            ' The stop message replaces lblStatus, and queryStop is reset so the
                            ' next query can run.
                            lblStatus.Visible = False
                            lblStop.Visible = True
                            lblStop.Text = "Query stopped: " & String.Format("{0:#,##0}", object_count) & " objects found before interruption"
                            EnableControls()
                            txtCoords.Enabled = True
                            chk5x5.Enabled = True
                            chk3x3.Enabled = True
                            txtOwner.Enabled = True
                            txtAction.Enabled = True
                            txtDescription.Enabled = True
                            txtModel.Enabled = True
                            Button2.Enabled = True
                            chkDumpShow.Enabled = True
                            chkDumpShow.Checked = False
                            btnLoadDump.Enabled = True
                            chkDump.Checked = False
                            chkSafeDump.Checked = False

                            ProgressBar1.Visible = False
                            lblPercent.Visible = False
                            queryStop = False
                            If chkSort.Checked = True Then SortList()
                        End If
                    End If

                Case MsgBoxResult.No
                    Exit Sub
            End Select

            ' Ends the method after either answer, so the greeter section below runs only when the
            ' worlds matched.
            Exit Sub
        End If

queryin:
        ' The delegate is stored in _EventCellObjectAll so that RemoveHandler detaches the same
        ' handler; removal happens only in the completed branch.
        _EventCellObjectAll = New AW.InstanceEventHandler(AddressOf queryBot_EventCellObjectAll)
        AddHandler Form1.greeterAW.EventCellObject, _EventCellObjectAll
        AddHandler Form1.greeterAW.CallbackCellResult, AddressOf AW_OnCallbackCellResult

        WorldSize = Form1.greeterAW.Attributes.WorldSize
        WorldObjCount = Form1.greeterAW.Attributes.WorldObjectCount
        str_WorldObjCount = String.Format("{0:#,##0}", WorldObjCount)

        ProgressBar1.Visible = True
        lblPercent.Visible = True

        Try
            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = WorldObjCount
            ProgressBar1.Value = object_count

        Catch ex As Exception

        End Try

        ' Same start-cell choice as for the second bot: the saved iterator after a disconnect, the
        ' registry value on resume, otherwise 0.
        If bol_UniDisconnect Then
            'We don't need to get the World Size and World Object Count again - no need for object_count to be reset as this will be overwritten with the same value eventually
            Form1.greeterAW.Attributes.CellIterator = int_CellIterator
        ElseIf bol_resumeQuery Then
            Dim int_FromRegistry As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\JABB_Lite", "Propdump", Nothing)
            Form1.greeterAW.Attributes.CellIterator = int_FromRegistry
        Else
            Form1.greeterAW.Attributes.CellIterator = 0
        End If

        Form1.greeterAW.Attributes.CellCombine = True

        bol_UniDisconnect = False

        ' Same loop as the second-bot path, driven through the greeter instance.
        Do While (Form1.greeterAW.CellNext <> 74 AndAlso Form1.greeterAW.Attributes.CellIterator <> -1) And queryStop = False
            Application.DoEvents()
        Loop


        If Not queryStop Then
            queryComplete = True
            query_all_complete = True
            RemoveHandler Form1.greeterAW.EventCellObject, _EventCellObjectAll
            RemoveHandler Form1.greeterAW.CallbackCellResult, AddressOf AW_OnCallbackCellResult
            Try
                'Query all completed! So no need to resume - delete the relevant registry key
                My.Computer.Registry.CurrentUser.DeleteSubKey("JABB_Lite")
            Catch ex As Exception

            End Try

            oxmlSettings.PutSetting("Query/QueryInProgressFile", "")
            oxmlSettings.PutSetting("Query/QueryInProgressWorld", "")
        End If

        If chkSort.Checked = True Then SortList()
        If queryStop = False Then
            Me.lblStatus.Text = ("Query complete: " & String.Format("{0:#,##0}", object_count) & " objects in the world " & txtWorld.Text.ToLower & " (P-" & WorldSize & ")")

            Try
                oFileStream.Close()
            Catch ex As Exception

            End Try

            EnableControls()
            txtCoords.Enabled = True
            chk5x5.Enabled = True
            chk3x3.Enabled = True
            txtOwner.Enabled = True
            txtAction.Enabled = True
            txtDescription.Enabled = True
            txtModel.Enabled = True
            Button2.Enabled = True
            chkDumpShow.Enabled = True
            chkDumpShow.Checked = False
            btnLoadDump.Enabled = True
            chkDump.Checked = False
            chkSafeDump.Checked = False

            ProgressBar1.Visible = False
            lblPercent.Visible = False

            If chkSort.Checked = True Then SortList()
            ' The greeter path alone enables btnErrorSearch, and only when aw_objects holds at
            ' least one object.
            If aw_objects.Count <> 0 Then btnErrorSearch.Enabled = True
        Else
            lblStatus.Visible = False
            lblStop.Visible = True
            lblStop.Text = "Query stopped: " & String.Format("{0:#,##0}", object_count) & " objects found before interruption"
            EnableControls()
            txtCoords.Enabled = True
            chk5x5.Enabled = True
            chk3x3.Enabled = True
            txtOwner.Enabled = True
            txtAction.Enabled = True
            txtDescription.Enabled = True
            txtModel.Enabled = True
            Button2.Enabled = True
            chkDumpShow.Enabled = True
            chkDumpShow.Checked = False
            btnLoadDump.Enabled = True
            chkDump.Checked = False
            chkSafeDump.Checked = False

            ProgressBar1.Visible = False
            lblPercent.Visible = False
            queryStop = False
            If chkSort.Checked = True Then SortList()
            If aw_objects.Count <> 0 Then btnErrorSearch.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' During a query-all, this records a deadline 15 seconds from now and flags the disconnect, so
    ''' the next run restarts from int_CellIterator. The query bot is disposed and cleared in every
    ''' case, and sender is not used.
    ''' </summary>
    Public Sub queryBot_EventUniverseDisconnect(ByVal sender As AW.Instance)
        If bol_QueryAll = True Then
            Timeout = Now.AddSeconds(15)
            bol_UniDisconnect = True
        End If
        Form1.queryBot.Dispose()
        Form1.queryBot = Nothing
    End Sub

    ''' <summary>
    ''' Attached in CreateNewFormQueryAll, so world-disconnect events have a target; it does
    ''' nothing.
    ''' </summary>
    Public Sub queryBot_EventWorldDisconnect(ByVal sender As AW.Instance)
    End Sub

    ''' <summary>
    ''' Round-trips the text through UTF-8. GetBytes adds no byte-order mark, so the result equals
    ''' the input except that unpaired surrogates become U+FFFD.
    ''' </summary>
    Public Shared Function encode(ByVal str As String) As String
        Dim enc As New System.Text.UTF8Encoding(True)
        Dim data() As Byte = enc.GetBytes(str)

        Return enc.GetString(data)
    End Function

    ''' <summary>
    ''' Each byte becomes two uppercase hex digits, high nibble first. Nibbles above 9 add &amp;H37
    ''' so that 10 maps to "A"; others add &amp;H30 to reach "0". Example: &amp;H3C gives "3" and
    ''' 12+55=67, "C", so "3C". An empty array gives an empty string.
    ''' </summary>
    Private Shared Function ByteArrayToHex(ByVal barray() As Byte) As String

        Dim c(barray.Length * 2 - 1) As Char
        Dim b As Byte

        For i As Integer = 0 To barray.Length - 1
            b = CByte(barray(i) >> 4)
            c(i * 2) = ChrW(If(b > 9, b + &H37, b + &H30))
            b = CByte(barray(i) And &HF)
            c(i * 2 + 1) = ChrW(If(b > 9, b + &H37, b + &H30))
        Next

        Return New String(c)

    End Function

    ''' <summary>
    ''' Each character's Asc code becomes hex, padded to two digits and preceded by a space, so "AB"
    ''' gives " 41 42" with a leading space. An empty input leaves Hexstr unassigned, so the
    ''' function returns Nothing.
    ''' </summary>
    Public Function StringToHex(ByVal StrToHex As String) As String
        Dim Hexstr As String
        Dim Word As String
        Dim ctr As Long
        For ctr = 1 To Len(StrToHex)
            Word = Hex$(Asc(Mid(StrToHex, ctr, 1)))
            If Len(Word) = 1 Then
                Word = "0" & Word
            End If
            Hexstr = Hexstr & Space(1) + Word
        Next
        StringToHex = Hexstr
    End Function

    ''' <summary>
    ''' Reads two hex digits at a time and appends the matching character, so "4142" gives "AB". A
    ''' trailing odd digit is skipped because the loop stops at Length - 2, and separators such as
    ''' spaces make Convert.ToByte throw.
    ''' </summary>
    Public Function HexToString(ByVal hex As String) As String
        Dim Sb As New StringBuilder(hex.Length \ 2)
        For i As Integer = 0 To hex.Length - 2 Step 2
            Sb.Append(ChrW(Convert.ToByte(hex.Substring(i, 2), 16)))
        Next
        Return Sb.ToString()
    End Function

    ''' <summary>
    ''' Each byte is mapped through Chr, so the result depends on the current ANSI code page for
    ''' values above 127.
    ''' </summary>
    Private Function Byte2Str(ByVal gByte() As Byte) As String

        'This function converts byte to string.
        Dim n As Integer
        Byte2Str = ""

        For n = 0 To gByte.Length - 1

            Byte2Str = Byte2Str & Chr(gByte(n))

        Next
    End Function

    ''' <summary>
    ''' Parses pairs of hex digits into bytes, then decodes them with the given encoding; "4869"
    ''' with UTF-8 gives "Hi". An odd-length input makes the last Substring throw, because it starts
    ''' one character before the end.
    ''' </summary>
    Public Shared Function ConvertHexToString(ByVal hexInput As String, ByVal encoding As System.Text.Encoding) As String
        Dim numberChars As Integer = hexInput.Length
        Dim bytes As Byte() = New Byte(numberChars \ 2 - 1) {}
        For i As Integer = 0 To numberChars - 1 Step 2
            bytes(i \ 2) = Convert.ToByte(hexInput.Substring(i, 2), 16)
        Next
        Return encoding.GetString(bytes)
    End Function

    ''' <summary>
    ''' CRLF is replaced before lone LF so the LF inside each CRLF is not converted separately.
    ''' Because the test is IndexOf &gt; 0, a string whose first line break is at index 0 is
    ''' returned unchanged, even if later breaks exist.
    ''' </summary>
    Public Function EscapeString(ByVal s As String) As String

        If s.IndexOf(vbCrLf) > 0 Then
            s = s.Replace(vbCrLf, Chr(128) & Chr(127))
        End If

        If s.IndexOf(vbLf) > 0 Then
            s = s.Replace(vbLf, Chr(127))
        End If

        Return s
    End Function

End Class
