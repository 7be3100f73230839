' Reads a text dump of objects line by line and adds one coloured row per object to the dg grid
' and one string array per object to aw_objects. Each line is split on spaces into leading tokens:
' an ID, a timestamp, three coordinates, three ignored tokens, a type code and four lengths. The
' rest of the line is one packed string, which the lengths slice into type text, name and owner.
' Controls are disabled for the whole read and re-enabled afterwards, and Application.DoEvents
' keeps the form painting between lines. The form-level counters object_count and error_count are
' reset here, then counted up, and the loop ends only through the Catch at end of file.
Imports System.Text
Imports System.IO
Partial Friend Class frmQuery
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' file_path is the dump to read. ObjectCount is the expected number of objects; it is used
    ''' only for the progress text and to decide whether btnErrorSearch is enabled at the end, and
    ''' it is never checked against the number of rows actually loaded.
    ''' </summary>
    Private Sub LoadPropdump(ByVal file_path As String, ByVal ObjectCount As Integer)

        Dim i As Integer


        ' Disabling these controls, btnLoadDump among them, matters because Application.DoEvents
        ' runs inside the loop, so user input is processed while the load is still going.
        DisableControls()   '-----------Disable Controls
        txtCoords.Enabled = False
        chk5x5.Enabled = False
        chk3x3.Enabled = False
        txtOwner.Enabled = False
        txtAction.Enabled = False
        txtDescription.Enabled = False
        txtModel.Enabled = False
        Button2.Enabled = False
        chkDumpShow.Enabled = False
        chkDumpShow.Checked = False
        btnLoadDump.Enabled = False
        chkDump.Checked = False
        btnErrorSearch.Enabled = False


        ' Each load replaces the grid contents. aw_objects is only added to in this method and is
        ' not cleared here.
        dg.Rows.Clear()

        ' The field buffers are declared outside the loop, so each one keeps its last contents
        ' from line to line. Array.Resize on a buffer that is still Nothing creates a new array of
        ' the requested size.
        Dim NPCLine, ObjectID, ObjectState, ObjectX, ObjectZ, ObjectY As Byte()
        ObjectID = Nothing
        ObjectState = Nothing
        NPCLine = Nothing
        ObjectX = Nothing
        ObjectY = Nothing
        ObjectZ = Nothing


        ' These are form-level counters. object_count counts the rows added, and error_count
        ' counts the exceptions caught in the loop.
        object_count = 0
        error_count = 0
        Dim FileVersion, PropdumpVersionLength, ObjectNameLength, ObjectOwnerLength, ObjectActionLength As Integer
        Dim ObjectInfo, ObjectType, ObjectName1, ObjectOwner As String
        ' The reader, GetBytes and GetString all use Encoding.Default, so each line's bytes go
        ' back and forth through one encoding. The byte-level space search and the
        ' character-length Substring calls line up only where that encoding maps one byte to one
        ' character.
        Dim iFile As New StreamReader(file_path, System.Text.Encoding.Default)

        FileVersion = 0
        PropdumpVersionLength = 0
        ObjectNameLength = 0
        ObjectOwnerLength = 0
        ObjectActionLength = 0

        ObjectInfo = Nothing
        ObjectType = Nothing
        ObjectName1 = Nothing
        ObjectOwner = Nothing

        Do
            Try
                ' The line is handled as raw bytes, so that the space search and the 0x80/0x7F
                ' mapping below work on byte values.
                NPCLine = Encoding.Default.GetBytes(iFile.ReadLine)
                ' Any line whose text contains "propdump version" is skipped without parsing and
                ' adds no row.
                If Byte2Str(NPCLine).Contains("propdump version") = False Then

                    ' The first token is the object ID, shown in the model column. Each block like
                    ' this one finds the first space at index i and copies bytes 0 to i-1 into the
                    ' field. It then shifts NPCLine left past the space. For example, "12 34 56"
                    ' has its space at i=2, so ObjectID becomes "12" and NPCLine becomes "34 56".
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Array.Resize(ObjectID, i)
                            Dim Toutput_byte_index As Integer = 0
                            For L = 0 To i - 1
                                ObjectID.SetValue(NPCLine(Toutput_byte_index), L)
                                Toutput_byte_index = Toutput_byte_index + 1
                            Next
                            ' The upper bound UBound - i - 1 gives Length - i - 1 elements, which
                            ' is exactly the bytes after the space. For "12 34", Length is 5 and i
                            ' is 2, so New Byte(1) holds the 2 bytes "34". A space in the last
                            ' position gives an empty array.
                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            ' NPCLine is resized to the remainder's length and then overwritten
                            ' with it. From here on, every later block searches from the start of
                            ' the shortened line.
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next
                    ' The second token is the timestamp that TimeVRT turns into a DateTime further
                    ' down.
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Array.Resize(ObjectState, i)
                            Dim Toutput_byte_index As Integer = 0
                            For L = 0 To i - 1
                                ObjectState.SetValue(NPCLine(Toutput_byte_index), L)
                                Toutput_byte_index = Toutput_byte_index + 1
                            Next
                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next

                    ' The third, fourth and fifth tokens are the X, Y and Z coordinates, in that
                    ' order in the file.
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Array.Resize(ObjectX, i)
                            Dim Toutput_byte_index As Integer = 0
                            For L = 0 To i - 1
                                ObjectX.SetValue(NPCLine(Toutput_byte_index), L)
                                Toutput_byte_index = Toutput_byte_index + 1
                            Next
                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Array.Resize(ObjectY, i)
                            Dim Toutput_byte_index As Integer = 0
                            For L = 0 To i - 1
                                ObjectY.SetValue(NPCLine(Toutput_byte_index), L)
                                Toutput_byte_index = Toutput_byte_index + 1
                            Next
                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Array.Resize(ObjectZ, i)
                            Dim Toutput_byte_index As Integer = 0
                            For L = 0 To i - 1
                                ObjectZ.SetValue(NPCLine(Toutput_byte_index), L)
                                Toutput_byte_index = Toutput_byte_index + 1
                            Next
                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next

                    ' This block and the next two drop the sixth, seventh and eighth tokens
                    ' without storing them.
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next

                    ' This is the type code, which picks the label and the row colour below. Text
                    ' that does not convert to Integer throws and the line is skipped.
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Dim PropdumpInfo_Temp As Byte() = Nothing
                            Array.Resize(PropdumpInfo_Temp, i)
                            Dim Toutput_byte_index As Integer = 0
                            For L = 0 To i - 1
                                PropdumpInfo_Temp.SetValue(NPCLine(Toutput_byte_index), L)
                                Toutput_byte_index = Toutput_byte_index + 1
                            Next
                            ' Byte2Str's text is assigned to an Integer, so it is converted
                            ' implicitly.
                            FileVersion = Byte2Str(PropdumpInfo_Temp)

                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next

                    ' The tenth token is the length, in characters, of the type text at the start
                    ' of the packed string.
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Dim PropdumpInfo_Temp As Byte() = Nothing
                            Array.Resize(PropdumpInfo_Temp, i)
                            Dim Toutput_byte_index As Integer = 0
                            For L = 0 To i - 1
                                PropdumpInfo_Temp.SetValue(NPCLine(Toutput_byte_index), L)
                                Toutput_byte_index = Toutput_byte_index + 1
                            Next
                            PropdumpVersionLength = Byte2Str(PropdumpInfo_Temp)
                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next

                    ' The eleventh token is the length of the object name that follows the type
                    ' text.
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Dim PropdumpInfo_Temp As Byte() = Nothing
                            Array.Resize(PropdumpInfo_Temp, i)
                            Dim Toutput_byte_index As Integer = 0
                            For L = 0 To i - 1
                                PropdumpInfo_Temp.SetValue(NPCLine(Toutput_byte_index), L)
                                Toutput_byte_index = Toutput_byte_index + 1
                            Next
                            ' This converts the token with Encoding.Default.GetString directly,
                            ' but it has the same effect as Byte2Str in the other blocks:
                            ' non-numeric text throws, and the line is skipped.
                            ObjectNameLength = Encoding.Default.GetString(PropdumpInfo_Temp)

                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next

                    ' The twelfth token is the owner's length, and the thirteenth, in the next
                    ' block, is stored in ObjectActionLength.
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Dim PropdumpInfo_Temp As Byte() = Nothing
                            Array.Resize(PropdumpInfo_Temp, i)
                            Dim Toutput_byte_index As Integer = 0
                            For L = 0 To i - 1
                                PropdumpInfo_Temp.SetValue(NPCLine(Toutput_byte_index), L)
                                Toutput_byte_index = Toutput_byte_index + 1
                            Next
                            ObjectOwnerLength = Byte2Str(PropdumpInfo_Temp)
                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next

                    ' After this block, NPCLine holds only the packed string with no leading
                    ' tokens.
                    For i = 0 To NPCLine.Length - 1
                        If NPCLine(i) = Asc(" ") Then
                            Dim PropdumpInfo_Temp As Byte() = Nothing
                            Array.Resize(PropdumpInfo_Temp, i)
                            Dim Toutput_byte_index As Integer = 0
                            For L = 0 To i - 1
                                PropdumpInfo_Temp.SetValue(NPCLine(Toutput_byte_index), L)
                                Toutput_byte_index = Toutput_byte_index + 1
                            Next
                            ObjectActionLength = Byte2Str(PropdumpInfo_Temp)
                            Dim temp_NPCLine As Byte() = New Byte(UBound(NPCLine) - i - 1) {}
                            Dim temp_NPCLine_output_index As Integer = 0
                            For L = i + 1 To UBound(NPCLine)
                                temp_NPCLine.SetValue(NPCLine(L), temp_NPCLine_output_index)
                                temp_NPCLine_output_index = temp_NPCLine_output_index + 1
                            Next
                            Array.Resize(NPCLine, temp_NPCLine.Length)
                            temp_NPCLine.CopyTo(NPCLine, 0)
                            Exit For
                        End If
                    Next

                    'Loading Done then Parse now out the information
                    ByteArrayToHex(NPCLine)
                    ' The packed string is laid out as type text, then name, then owner, each
                    ' taking the length read above. For example, with lengths 1, 4 and 3 and the
                    ' text "XNAMEABC", the type is "X", the name is Substring(1,4) = "NAME", and
                    ' the owner is Substring(5,3) = "ABC".
                    ObjectInfo = System.Text.Encoding.Default.GetString(NPCLine)

                    ' A length that runs past the end of ObjectInfo makes Substring throw, and the
                    ' line is counted as an error.
                    ObjectType = ObjectInfo.Substring(0, PropdumpVersionLength)
                    ObjectName1 = ObjectInfo.Substring(PropdumpVersionLength, ObjectNameLength)

                    'Convert mObject name to bytes
                    Dim bytearray As Byte()
                    bytearray = System.Text.Encoding.Default.GetBytes(ObjectName1)

                    ' Maps 0x80 to CR and 0x7F to LF, so the name can show line breaks that a
                    ' single line read by ReadLine cannot contain.
                    For i = 0 To bytearray.Length - 1
                        If bytearray(i) = &H80 Then
                            bytearray(i) = &HD
                        End If
                        If bytearray(i) = &H7F Then
                            bytearray(i) = &HA
                        End If
                    Next

                    'Convert back to string to handle line breaks
                    ObjectName1 = Encoding.Default.GetString(bytearray)

                    ' The owner starts right after the type text and name, so its offset is
                    ' PropdumpVersionLength + ObjectNameLength.
                    ObjectOwner = ObjectInfo.Substring(PropdumpVersionLength + ObjectNameLength, ObjectOwnerLength)

                    'Convert mObject owner to bytes
                    Dim bytearray1 As Byte()
                    bytearray1 = System.Text.Encoding.Default.GetBytes(ObjectOwner)

                    ' The owner gets the same 0x80 to CR and 0x7F to LF mapping as the name.
                    For i = 0 To bytearray1.Length - 1
                        If bytearray1(i) = &H80 Then
                            bytearray1(i) = &HD
                        End If
                        If bytearray1(i) = &H7F Then
                            bytearray1(i) = &HA
                        End If
                    Next

                    'Convert back to string to handle line breaks
                    ObjectOwner = Encoding.Default.GetString(bytearray1)

                    ' Only the codes 1, 2, 3, 5 and 6 replace ObjectType with a label. Code 4 and
                    ' any other code keep the type text sliced from the packed string.
                    If FileVersion = 1 Then
                        ObjectType = "Unknown Data Type"
                    ElseIf FileVersion = 2 Then
                        ObjectType = "Zone"
                    ElseIf FileVersion = 3 Then
                        ObjectType = "Particle Emitter"
                    ElseIf FileVersion = 5 Then
                        ObjectType = "Camera"
                    ElseIf FileVersion = 6 Then
                        ObjectType = "Cloth"
                    End If

                    ' CDbl parses the coordinate text using the current culture. Text it cannot
                    ' parse throws, and the line is skipped before any row is added.
                    Dim ObjectxX As String = ConvertX(CDbl(Byte2Str(ObjectX)))
                    Dim Objectzz As String = ConvertZ(CDbl(Byte2Str(ObjectZ)))
                    Dim Objectyy As String = ConvertY(CDbl(Byte2Str(ObjectY)))
                    ' The displayed coordinate string is ordered Z, X, Y, which differs from the
                    ' X, Y, Z order of the tokens in the file.
                    Dim FormatCoords As String = Objectzz & " " & ObjectxX & " " & Objectyy

                    Dim ObjectModelID As String = Byte2Str(ObjectID)
                    ' CInt throws on a timestamp that is not an integer or is outside the Integer
                    ' range, which skips the line.
                    Dim ObjectTimeNoVRT As DateTime = TimeVRT(CInt(Byte2Str(ObjectState)))
                    ' The row has seven cells. A space is appended to four of them, and the last
                    ' cell is a single space.
                    dg.Rows.Add(New Object() {FormatCoords, ObjectType & " ", ObjectName1 & " ", ObjectOwner & " ", ObjectModelID, ObjectTimeNoVRT & " ", " "})

                    object_count += 1
                    ' The stored array has eleven strings: the first six grid values without their
                    ' trailing spaces, four empty strings, and the type code as text at index 10.
                    aw_objects.Add(New String() {FormatCoords, ObjectType, ObjectName1, ObjectOwner, ObjectModelID, CStr(ObjectTimeNoVRT), "", "", "", "", CStr(FileVersion)})

                    ' The progress text shows the rows loaded so far against the caller's
                    ' ObjectCount, not against a count taken from the file.
                    lblStatus.Text = "Loading.....Please wait     (" & CStr(object_count) & " of " & CStr(ObjectCount) & ")"

                    ' The row colour follows the type code, with dg.Rows.Count - 1 indexing the
                    ' last row of the grid. Code 4 gets a colour here even though it got no label
                    ' above, and codes outside 1 to 6 leave the row with its default colour.
                    If FileVersion = 2 Then
                        Dim r As Integer = dg.Rows.Count - 1
                        dg.Rows(r).DefaultCellStyle.BackColor = Color.SpringGreen
                    ElseIf FileVersion = 3 Then
                        Dim r As Integer = dg.Rows.Count - 1
                        dg.Rows(r).DefaultCellStyle.BackColor = Color.Pink
                    ElseIf FileVersion = 4 Then
                        Dim r As Integer = dg.Rows.Count - 1
                        dg.Rows(r).DefaultCellStyle.BackColor = Color.LightSkyBlue
                    ElseIf FileVersion = 1 Then
                        Dim r As Integer = dg.Rows.Count - 1
                        dg.Rows(r).DefaultCellStyle.BackColor = Color.Red
                    ElseIf FileVersion = 5 Then
                        Dim r As Integer = dg.Rows.Count - 1
                        dg.Rows(r).DefaultCellStyle.BackColor = Color.Turquoise
                    ElseIf FileVersion = 6 Then
                        Dim r As Integer = dg.Rows.Count - 1
                        dg.Rows(r).DefaultCellStyle.BackColor = Color.Yellow
                    End If

                    ' DoEvents lets the status label and grid repaint between lines. It also
                    ' processes user input, which is why the load controls were disabled first.
                    Application.DoEvents()
                End If

            Catch
                ' Setting NPCLine to Nothing is the only way out of the loop. At end of file
                ' ReadLine returns Nothing and GetBytes throws, so every finished load passes
                ' through here once and error_count is at least 1. Any other exception on a line
                ' skips that line, counts it in error_count, and reading goes on.
                If iFile.EndOfStream Then
                    ' Once this is Nothing, the Loop Until test stops the loop. An empty file ends
                    ' the loop on its first ReadLine, with no rows added and error_count at 1.
                    NPCLine = Nothing
                End If
                error_count += 1
            End Try

        Loop Until (NPCLine Is Nothing)
        ' Close runs only after the loop ends normally.
        iFile.Close()


        EnableControls()   '-----------Enable Controls
        txtCoords.Enabled = True
        chk5x5.Enabled = True
        chk3x3.Enabled = True
        txtOwner.Enabled = True
        txtAction.Enabled = True
        txtDescription.Enabled = True
        txtModel.Enabled = True
        Button2.Enabled = True
        ' Unlike the other controls, chkDumpShow stays disabled and unchecked after the load.
        chkDumpShow.Enabled = False
        chkDumpShow.Checked = False
        ' This test uses the ObjectCount parameter, not object_count. The error search is enabled
        ' whenever the caller expected objects, even if none were loaded.
        If ObjectCount <> 0 Then
            btnErrorSearch.Enabled = True
        End If
        'Sort List
        If chkSort.Checked = True Then
            ' Sorting runs once, after every row has been added and coloured.
            SortList()
        End If
        Dim total_rows As Integer
        total_rows = dg.Rows.Count
        ' The final count comes from object_count, so lines skipped as errors or header lines are
        ' not included in it.
        lblStatus.Text = "Loading done..... " & CStr(object_count) & " objects loaded"

    End Sub

End Class
