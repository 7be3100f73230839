' Loads a propdump text file into the dg grid and the aw_objects list, and later filters that list
' back into the grid by object type. BuildPropdump reads the file one line at a time and peels
' space-separated fields off the front of each line's bytes. It then cuts owner, action and
' description out of the rest of the line, using the lengths given in those fields. Each parsed
' object becomes one grid row plus one 11-element string array in aw_objects, which FilterByType
' and the Label12 click read back, so the row layout and type colors written at load time must
' match theirs. The btnLoadDump handler picks the file, remembers its folder, warns about very
' large files, clears aw_objects and hands the file to LoadPropdump.
Imports System.IO
Imports System.Windows.Forms.DataGridView
Imports System.Threading
Imports System.ComponentModel

Partial Friend Class frmQuery
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parses the file at file_path into grid rows and aw_objects entries, appending to aw_objects
    ''' without clearing it. The inputs stay off until the whole file has been read, because
    ''' Application.DoEvents inside the loop lets clicks through. Without that, a search or another
    ''' load could start in the middle of a load. Header lines and lines that throw add nothing;
    ''' object_count counts added rows and error_count counts caught exceptions.
    ''' </summary>
    Private Sub BuildPropdump(ByVal file_path As String)
        ' If chkDump was checked, clearing it raises chkDump_CheckedChanged, and that handler
        ' turns the inputs and btnLoadDump back on, so it is cleared before they are turned off.
        chkDump.Checked = False
        DisableControls()
        ' DisableControls is followed by explicit disables of every query input, so none of them
        ' can be used while lines are being read.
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
        ' The grid and both counters are reset here, but aw_objects is not; Button4_Click clears
        ' it before calling LoadPropdump.
        dg.Rows.Clear()
        object_count = 0
        error_count = 0

        Dim data As Byte() = Nothing
        ' The field buffers are declared once, outside the loop, and reused for every line, and
        ' Array.Resize gives each one the exact length of the field it receives. The parsing order
        ' below, not the names, decides which field lands in which buffer.
        Dim aw_coordinates(), aw_owner(), aw_model() As Byte
        Dim aw_action(), aw_description() As Byte
        Dim aw_type, owner_begin, action_begin, description_begin, model_begin As Integer
        Dim owner, action, description As String

        ' Encoding.Default is used here and in every GetBytes and GetString call below, so text is
        ' decoded and re-encoded with the same system code page.
        Dim sr As StreamReader = New StreamReader(file_path, System.Text.Encoding.Default)
        ' Each pass handles one line. The loop stops only when the Catch sets data to Nothing at
        ' end of file.
        Do
            Try
                ' At end of file ReadLine returns Nothing and GetBytes throws. The Catch then sets
                ' data to Nothing, which ends the loop. Any other exception skips just that line
                ' and the load goes on with the next one.
                data = System.Text.Encoding.Default.GetBytes(sr.ReadLine())
                ' A line whose Byte2Str text contains "propdump version" is taken as a header and
                ' adds no row.
                If Byte2Str(data).Contains("propdump version") Then
                Else
                    'model count
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Array.Resize(aw_description, x)
                            Dim count As Integer = 0
                            For y = 0 To x - 1
                                aw_description.SetValue(data(count), y)
                                count += 1
                            Next
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next
                    'update time
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Array.Resize(aw_action, x)
                            Dim count As Integer = 0
                            For y = 0 To x - 1
                                aw_action.SetValue(data(count), y)
                                count += 1
                            Next
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next
                    'x coordinates
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Array.Resize(aw_coordinates, x)
                            Dim count As Integer = 0
                            For y = 0 To x - 1
                                aw_coordinates.SetValue(data(count), y)
                                count += 1
                            Next
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next
                    'y coordinates
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Array.Resize(aw_owner, x)
                            Dim count As Integer = 0
                            For y = 0 To x - 1
                                aw_owner.SetValue(data(count), y)
                                count += 1
                            Next
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next
                    'z coordinates
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Array.Resize(aw_model, x)
                            Dim count As Integer = 0
                            For y = 0 To x - 1
                                aw_model.SetValue(data(count), y)
                                count += 1
                            Next
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next
                    'skip bytes
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next

                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next

                    'type
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Dim data2 As Byte() = Nothing
                            Array.Resize(data2, x)
                            Dim count As Integer = 0
                            For y = 0 To x - 1
                                data2.SetValue(data(count), y)
                                count += 1
                            Next
                            ' The string is converted implicitly to Integer, so a non-numeric
                            ' field throws and that line is skipped.
                            aw_type = Byte2Str(data2)
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next
                    'Length of owner
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Dim data2 As Byte() = Nothing
                            Array.Resize(data2, x)
                            Dim count As Integer = 0
                            For y = 0 To x - 1
                                data2.SetValue(data(count), y)
                                count += 1
                            Next
                            owner_begin = Byte2Str(data2)
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next
                    'Length of action
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Dim data2 As Byte() = Nothing
                            Array.Resize(data2, x)
                            Dim count As Integer = 0
                            For y = 0 To x - 1
                                data2.SetValue(data(count), y)
                                count += 1
                            Next
                            ' The text here comes from GetString instead of Byte2Str, but the same
                            ' implicit Integer conversion applies.
                            action_begin = System.Text.Encoding.Default.GetString(data2)
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next
                    'Length of description
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Dim data2 As Byte() = Nothing
                            Array.Resize(data2, x)
                            Dim count As Integer = 0
                            For y = 0 To x - 1
                                data2.SetValue(data(count), y)
                                count += 1
                            Next
                            description_begin = Byte2Str(data2)
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next
                    'Length of model
                    For x = 0 To data.Length - 1
                        If data(x) = &H20 Then
                            Dim data2 As Byte() = Nothing
                            Array.Resize(data2, x)
                            Dim count As Integer = 0
                            For y = 0 To x - 1
                                data2.SetValue(data(count), y)
                                count += 1
                            Next
                            model_begin = Byte2Str(data2)
                            Dim newdata As Byte() = New Byte(UBound(data) - x - 1) {}
                            Dim count2 As Integer = 0
                            For i As Integer = x + 1 To UBound(data)
                                newdata.SetValue(data(i), count2)
                                count2 += 1
                            Next
                            Array.Resize(data, newdata.Length)
                            newdata.CopyTo(data, 0)
                            Exit For
                        End If
                    Next
                    ByteArrayToHex(data)
                    ' After the numeric fields, data holds only the free text. It is decoded once
                    ' and sliced by the lengths: owner, then action, then description. With
                    ' owner_begin 3, action_begin 10, description_begin 2 and s = "Bobcreate
                    ' boxhi", owner is "Bob", action is "create box" and description is "hi".
                    ' Because slicing goes by length, these fields may contain spaces. A length
                    ' that runs past the end of s makes Substring throw, and the line is skipped.
                    Dim s As String = System.Text.Encoding.Default.GetString(data)
                    owner = s.Substring(0, owner_begin)
                    action = s.Substring(owner_begin, action_begin)
                    ' The action text is turned back into bytes so its line-break markers can be
                    ' swapped one byte at a time, and is then decoded again.
                    Dim data3() As Byte = System.Text.Encoding.Default.GetBytes(action)
                    For i As Integer = 0 To (data3.Length - 1)
                        ' The "&H.." strings are converted to numbers for the comparison. &H80
                        ' becomes carriage return and &H7F becomes line feed.
                        If data3(i) = "&H80" Then data3(i) = "&H0D"
                        If data3(i) = "&H7F" Then data3(i) = "&H0A"
                    Next
                    action = System.Text.Encoding.Default.GetString(data3)
                    description = s.Substring(owner_begin + action_begin, description_begin)
                    ' The description gets the same line-break replacement as the action.
                    Dim data4() As Byte = System.Text.Encoding.Default.GetBytes(description)
                    For i As Integer = 0 To (data4.Length - 1)
                        If data4(i) = "&H80" Then data4(i) = "&H0D"
                        If data4(i) = "&H7F" Then data4(i) = "&H0A"
                    Next
                    description = System.Text.Encoding.Default.GetString(data4)

                    ' For these types the owner text is replaced by a type label, which then
                    ' appears in the owner column and is stored in aw_objects. Type 4 and any
                    ' value not listed keep the real owner.
                    If aw_type = 1 Then
                        owner = "Unknown Data Type"
                    ElseIf aw_type = 2 Then
                        owner = "Zone"
                    ElseIf aw_type = 3 Then
                        owner = "Particle Emitter"
                    ElseIf aw_type = 5 Then
                        owner = "Camera"
                    ElseIf aw_type = 6 Then
                        owner = "Cloth"
                    End If

                    ' The combined coordinate string is ordered z, x, y, separated by single
                    ' spaces, even though the fields were read as x, y, z.
                    Dim xcoord As String = ConvertX(Byte2Str(aw_coordinates))
                    Dim zcoord As String = ConvertZ(Byte2Str(aw_model))
                    Dim ycoord As String = ConvertY(Byte2Str(aw_owner))
                    Dim coordinates As String = zcoord + " " + xcoord + " " + ycoord
                    Dim model_count As String = Byte2Str(aw_description)
                    ' TimeVRT turns the second field into a DateTime. That value is joined with "
                    ' " for the grid and stored in aw_objects as a string.
                    Dim updatedate As DateTime = TimeVRT(Byte2Str(aw_action))
                    ' The grid gets seven cells. The text cells carry a trailing space, and the
                    ' last cell is a lone space.
                    Me.dg.Rows.Add(coordinates, owner + " ", action + " ", description + " ", model_count, updatedate + " ", " ")
                    object_count += 1
                    ' aw_type is stored in its string form at index 10, and FilterByType compares
                    ' that against "2" and so on. This layout must stay in step with FilterByType.
                    aw_objects.Add(New String() {coordinates, owner, action, description, model_count, updatedate, "", "", "", "", aw_type})
                    ' The running count is updated for every object, and the DoEvents at the end
                    ' of the pass lets it repaint.
                    lblStatus.Text = "Loading.....Please wait     (" & object_count & ")"

                    ' These colors must match the ladder in FilterByType so filtered rows look the
                    ' same as loaded ones.
                    If aw_type = 2 Then
                        ' Each branch colors the row just added, which is the last row in dg. Type
                        ' values outside 1 to 6 keep the default color.
                        Dim row = dg.Rows.Count - 1
                        dg.Rows(row).DefaultCellStyle.BackColor = System.Drawing.Color.SpringGreen
                    ElseIf aw_type = 3 Then
                        Dim row = dg.Rows.Count - 1
                        dg.Rows(row).DefaultCellStyle.BackColor = System.Drawing.Color.Pink
                    ElseIf aw_type = 4 Then
                        Dim row = dg.Rows.Count - 1
                        dg.Rows(row).DefaultCellStyle.BackColor = System.Drawing.Color.LightSkyBlue
                    ElseIf aw_type = 1 Then
                        Dim row = dg.Rows.Count - 1
                        dg.Rows(row).DefaultCellStyle.BackColor = System.Drawing.Color.Red
                    ElseIf aw_type = 5 Then
                        Dim row = dg.Rows.Count - 1
                        dg.Rows(row).DefaultCellStyle.BackColor = System.Drawing.Color.Turquoise
                    ElseIf aw_type = 6 Then
                        Dim row = dg.Rows.Count - 1
                        dg.Rows(row).DefaultCellStyle.BackColor = System.Drawing.Color.Yellow
                    End If
                    ' DoEvents lets the form repaint and handle input between lines, which is why
                    ' the inputs were turned off before the loop.
                    Application.DoEvents()
                End If
            Catch ex As Exception
                ' End of file is detected here, not in the loop condition. The final Nothing from
                ' ReadLine also passes through this Catch, so a file that ends normally still adds
                ' one to error_count. If the last real line fails to parse, EndOfStream is already
                ' true, so the loop ends with that line counted as an error.
                If sr.EndOfStream Then data = Nothing
                error_count += 1
            End Try
        Loop Until data Is Nothing
        sr.Close()
        EnableControls()
        ' The query inputs come back on, but chkDumpShow stays disabled and unchecked, as it was
        ' set before the loop.
        txtCoords.Enabled = True
        chk5x5.Enabled = True
        chk3x3.Enabled = True
        txtOwner.Enabled = True
        txtAction.Enabled = True
        txtDescription.Enabled = True
        txtModel.Enabled = True
        Button2.Enabled = True
        chkDumpShow.Enabled = False
        chkDumpShow.Checked = False
        If chkSort.Checked = True Then
            ' Sorting runs once, after all rows are in, not once per row.
            SortList()
        End If
        Dim rowcount As Integer = dg.Rows.Count
        lblStatus.Text = "Loading done..... " & object_count & " objects loaded"

    End Sub


    ''' <summary>
    ''' Lets the user pick a propdump file, then hands it to LoadPropdump after an optional size
    ''' check. The folder is read from the "Query/LoadDump" setting, and Application.StartupPath is
    ''' the fallback when nothing has been saved there.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadDump.Click
        Dim settings As New QuickNDirtyXML.Settings
        Dim openDia As New OpenFileDialog()
        Dim loadpath As String
        loadpath = settings.GetSetting("Query/LoadDump", Application.StartupPath)
        Dim propdump_path As String
        openDia.Title = "Open a Prodump file"
        openDia.FilterIndex = 1
        openDia.FileName = ""
        openDia.InitialDirectory = loadpath
        openDia.Filter = "Text (*.txt) |*.txt"
        openDia.FilterIndex = 1
        If openDia.ShowDialog() = Windows.Forms.DialogResult.OK Then
            propdump_path = openDia.FileName
            loadpath = System.IO.Path.GetDirectoryName(openDia.FileName)
            ' The folder is saved before the size prompt, so it is remembered even if the user
            ' then declines the load.
            settings.PutSetting("Query/LoadDump", loadpath)
        Else
            ' Cancelling leaves aw_objects and the grid exactly as they were.
            Exit Sub
        End If
        ' The whole file is read here only to count its lines, and one is taken off for the
        ' header. A file of 50,002 lines gives 50,001 objects and triggers the prompt; a file of
        ' 50,001 lines gives exactly 50,000 and does not.
        Dim totalObjects As Integer = IO.File.ReadAllLines(propdump_path).Length
        totalObjects -= 1
        If totalObjects > 50000 Then
            If MsgBox("The file contains " & totalObjects & " objects to load!" & vbCrLf & "Are you sure you want to continue?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Large file to load!") = vbNo Then
                Exit Sub
            End If
        End If

        ' aw_objects is cleared only after the user has committed to the load, so declining keeps
        ' the previous data available to the filters.
        aw_objects.Clear()
        LoadPropdump(propdump_path, totalObjects)

    End Sub

    ''' <summary>
    ''' Builds a byte array with one byte per character of inString, using each character's Asc
    ''' code. ReDim Preserve grows the array by one element per character. For an empty string or
    ''' Nothing the loop never runs, and the result is Nothing, not an empty array. A character
    ''' whose Asc code is outside 0 to 255 makes CByte throw OverflowException.
    ''' </summary>
    Function StringToBytes(ByVal inString As String) As Byte()
        Dim outByteArray() As Byte
        For x As Integer = 0 To Len(inString) - 1
            ReDim Preserve outByteArray(x)
            outByteArray(x) = CByte(Asc(Mid(inString, x + 1, 1)))
        Next x
        StringToBytes = outByteArray
    End Function

    Private Sub chkDump_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDump.CheckedChanged
        ' Checking chkDump turns off the manual query inputs, the load button and btnBuild, and
        ' enables chkDumpShow. Unchecking reverses that and also unchecks chkDumpShow, so
        ' chkDumpShow cannot stay checked once chkDump is cleared.
        If chkDump.Checked = True Then
            txtCoords.Enabled = False
            chk5x5.Enabled = False
            chk3x3.Enabled = False
            txtOwner.Enabled = False
            txtAction.Enabled = False
            txtDescription.Enabled = False
            txtModel.Enabled = False
            Button2.Enabled = False
            chkDumpShow.Enabled = True
            btnLoadDump.Enabled = False
            btnBuild.Enabled = False
        Else
            txtCoords.Enabled = True
            chk5x5.Enabled = True
            chk3x3.Enabled = True
            txtOwner.Enabled = True
            txtAction.Enabled = True
            txtDescription.Enabled = True
            txtModel.Enabled = True
            Button2.Enabled = True
            chkDumpShow.Enabled = False
            chkDumpShow.Checked = False
            btnLoadDump.Enabled = True
            btnBuild.Enabled = True

        End If
    End Sub

    Private Sub chkDumpShow_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDumpShow.MouseHover
        ' Static keeps one ToolTip per form instance across hovers, so repeated hovers reuse it
        ' instead of creating a new one. Its settings and text are reapplied on every hover. The
        ' delays are in milliseconds, so the balloon appears after half a second and stays up for
        ' at most ten seconds.
        Static tooltip1 As New ToolTip()
        tooltip1.AutoPopDelay = 10000
        tooltip1.InitialDelay = 500
        tooltip1.ReshowDelay = 50
        tooltip1.ShowAlways = True
        tooltip1.IsBalloon = True
        tooltip1.ToolTipIcon = ToolTipIcon.Info
        tooltip1.ToolTipTitle = "Show Objects"
        tooltip1.SetToolTip(Me.chkDumpShow, "Enabling this option will let you see all objects in the world." & vbCrLf & "It will however make the search go a bit slower while adding the objects and also make them searchable when the dump is created." & vbCrLf & vbCrLf & "It is not recommended to enable this with worlds larger than P100 as you may run out of internal memory!")
    End Sub

#Region "Quick Filter"
    Private Sub Label12_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label12.MouseHover
        ' The hand cursor is shown only once objects are loaded.
        If aw_objects.Count = 0 Then Exit Sub
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        ' The label works as a toggle. The first click shows only rows of type "2", which
        ' BuildPropdump labels Zone, and the next click restores all rows through LoadAll. All
        ' other search_ flags are cleared in both cases, so at most the zone flag is set after
        ' this handler. With nothing loaded, a click does nothing.
        If aw_objects.Count = 0 Then Exit Sub
        If search_zone = False Then
            FilterByType("2")
            search_zone = True
            search_PE = False
            search_mover = False
            search_camera = False
            search_cloth = False
            search_unknown = False
        Else
            LoadAll()
            search_zone = False
            search_PE = False
            search_mover = False
            search_camera = False
            search_cloth = False
            search_unknown = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from aw_objects with only the rows whose type string equals object_data.
    ''' The match is plain string equality, so object_data must use the same form the type was
    ''' stored in.
    ''' </summary>
    Private Sub FilterByType(ByVal object_data As String)
        ' The grid is cleared and refilled from aw_objects, which is not changed, so filters can
        ' be switched without reading the file again.
        dg.Rows.Clear()
        lblStop.Visible = False
        lblStatus.Visible = True
        object_countSearch = 0
        lblStatus.Text = "Searching.....Please wait!"
        ' DoEvents lets the cleared grid and the status text paint before the loop, which does not
        ' yield until it ends.
        Application.DoEvents()
        For Each row As String() In aw_objects
            Dim coordinates As String = row(0)
            Dim owner As String = row(1)
            Dim action As String = row(2)
            Dim description As String = row(3)
            Dim modelcount As String = row(4)
            Dim updated As String = row(5)
            ' Index 6 is shown in the last column, and BuildPropdump stores an empty string there.
            Dim ap As String = row(6)
            Dim aw_type As String = row(10)
            ' Only exact string matches are added, so "02" or " 2" would not match "2".
            If aw_type = object_data Then
                object_countSearch += 1
                Me.dg.Rows.Add(coordinates, owner + " ", action + " ", description + " ", modelcount, updated + " ", ap + " ")
                ' Same color ladder as in BuildPropdump, keyed here by the type string instead of
                ' the Integer.
                If aw_type = "2" Then
                    Dim color_row = dg.Rows.Count - 1
                    dg.Rows(color_row).DefaultCellStyle.BackColor = System.Drawing.Color.SpringGreen
                ElseIf aw_type = "3" Then
                    Dim color_row = dg.Rows.Count - 1
                    dg.Rows(color_row).DefaultCellStyle.BackColor = System.Drawing.Color.Pink
                ElseIf aw_type = "4" Then
                    Dim color_row = dg.Rows.Count - 1
                    dg.Rows(color_row).DefaultCellStyle.BackColor = System.Drawing.Color.LightSkyBlue
                ElseIf aw_type = "1" Then
                    Dim color_row = dg.Rows.Count - 1
                    dg.Rows(color_row).DefaultCellStyle.BackColor = System.Drawing.Color.Red
                ElseIf aw_type = "5" Then
                    Dim color_row = dg.Rows.Count - 1
                    dg.Rows(color_row).DefaultCellStyle.BackColor = System.Drawing.Color.Turquoise
                ElseIf aw_type = "6" Then
                    Dim color_row = dg.Rows.Count - 1
                    dg.Rows(color_row).DefaultCellStyle.BackColor = System.Drawing.Color.Yellow
                End If
            End If
        Next
        ' The singular or plural message is chosen from dg.Rows.Count. object_count is the total
        ' from the last load, so with 3 zone rows out of 1200 loaded, the text reads "3 objects
        ' found among 1200 total objects".
        If dg.Rows.Count = 0 Then
            lblStatus.Text = "Search complete: No objects found among " & object_count & " total objects at sector (" & query_x & "," & query_z & ")"
        ElseIf dg.Rows.Count = 1 Then
            lblStatus.Text = "Search complete: " & object_countSearch & " object found among " & object_count & " total objects at sector (" & query_x & "," & query_z & ")"
        Else
            lblStatus.Text = "Search complete: " & object_countSearch & " objects found among " & object_count & " total objects at sector (" & query_x & "," & query_z & ")"
        End If
        Timer1.Stop()
        If chkSort.Checked = True Then
            ' When chkSort is checked, the filtered rows are sorted the same way BuildPropdump
            ' sorts after a load.
            SortList()
        End If
        Exit Sub
    End Sub

#End Region


End Class
