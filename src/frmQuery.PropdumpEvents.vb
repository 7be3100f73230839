' Turns each object a world query reports into one text line appended to the already open
' oFileStream, counts it in object_count and refreshes the progress bar and status labels. When
' chkDumpShow is ticked, the object is also added to aw_objects and shown as a coloured row in the
' dg grid. The cell-result callback records the query position and the current cell, and sets
' query_all_complete when it gets a nonzero error code. The object callback then reports
' completion. Two helpers turn cell coordinates into N/S and E/W text, and GetLineCount counts the
' lines in a file.
Imports System.IO

Partial Class frmQuery
    Inherits System.Windows.Forms.Form

    ' Tallies the objects found in queries and dumps

    ' Array list to store objects


#Region "Callbacks"

    'Callback check
    'The core function. Queries come back here cell by cell
    Private Sub queryBot_EventCellObjectAll(ByVal sender As AW.Instance)



        ' Runs once per object. It reads every attribute from sender, encodes the values, writes
        ' one record, then updates the UI. The file write comes first, so a display failure cannot
        ' lose the record.
        Dim objectOwner As Integer
        Dim objectClass As Integer
        Dim objectDisplay As Integer

        objectDisplay = sender.Attributes.ObjectType
        objectClass = sender.Attributes.ObjectType()
        ' Passing an Integer to GetBytes converts it to its decimal text first, so every numeric
        ' field is stored as digits; for example, class 5 is written as the single byte "5".
        Dim asc_objectClass() As Byte = System.Text.Encoding.ASCII.GetBytes(objectClass)
        Dim objectId As Integer
        objectId = sender.Attributes.ObjectId()
        Dim asc_objectId() As Byte = System.Text.Encoding.ASCII.GetBytes(objectId)

        Dim objectNumber As Integer
        objectNumber = sender.Attributes.ObjectNumber()
        Dim asc_objectNumber() As Byte = System.Text.Encoding.ASCII.GetBytes(objectNumber)
        Dim asc_objectOwner() As Byte
        Dim id_player_object As String
        ' The owner goes through a String before encoding, which gives the same decimal text as
        ' the other numeric fields.
        objectOwner = sender.Attributes.ObjectOwner()
        id_player_object = objectOwner
        asc_objectOwner = System.Text.Encoding.ASCII.GetBytes(id_player_object)
        Dim objectBuilTimestamp As Integer
        objectBuilTimestamp = sender.Attributes.ObjectBuildTimestamp()
        Dim asc_objectBuildTimestamp() As Byte = System.Text.Encoding.ASCII.GetBytes(objectBuilTimestamp)

        Dim objectX As Integer
        Dim str_X As String = Nothing
        objectX = sender.Attributes.ObjectX()

        If chkDumpShow.Checked Then
            str_X = ConvertX(objectX)
        End If

        ' The file always receives the raw integer coordinate; the converted text in str_X, str_Y
        ' and str_Z is only used for the grid.
        Dim asc_objectX() As Byte = System.Text.Encoding.ASCII.GetBytes(objectX)

        Dim objectZ As Integer
        Dim str_Z As String = Nothing
        objectZ = sender.Attributes.ObjectZ()
        If chkDumpShow.Checked Then
            str_Z = ConvertZ(objectZ)
        End If
        Dim asc_objectZ() As Byte = System.Text.Encoding.ASCII.GetBytes(objectZ)

        Dim objectY As Integer
        Dim str_Y As String = Nothing
        objectY = sender.Attributes.ObjectY()
        If chkDumpShow.Checked Then
            str_Y = ConvertY(objectY)
        End If
        Dim asc_objectY() As Byte = System.Text.Encoding.ASCII.GetBytes(objectY)

        Dim objectYaw As Integer
        objectYaw = sender.Attributes.ObjectYaw()
        Dim asc_objectYaw() As Byte = System.Text.Encoding.ASCII.GetBytes(objectYaw)
        Dim objectTilt As Integer
        objectTilt = sender.Attributes.ObjectTilt()
        Dim asc_objectTilt() As Byte = System.Text.Encoding.ASCII.GetBytes(objectTilt)
        Dim objectRoll As Integer
        objectRoll = sender.Attributes.ObjectRoll()
        Dim asc_objectRoll() As Byte = System.Text.Encoding.ASCII.GetBytes(objectRoll)
        Dim objectModel As String
        objectModel = sender.Attributes.ObjectModel()
        Dim asc_objectModel() As Byte = System.Text.Encoding.ASCII.GetBytes(objectModel)
        Dim asc_objectDescription() As Byte
        Dim objectDescription As String = Nothing
        objectDescription = sender.Attributes.ObjectDescription()
        ' Description and action use the Default encoding, so their byte counts can differ from
        ' their character counts, and the length fields below count bytes.
        asc_objectDescription = System.Text.Encoding.Default.GetBytes(objectDescription)
        ' Carriage return and line feed bytes become &H80 and &H7F, so the newline written at the
        ' end of the record stays the only line break in it.
        If asc_objectDescription.Length <> 0 Then
            Dim i As Integer
            For i = 0 To asc_objectDescription.Length - 1
                If asc_objectDescription(i) = &HD Then
                    asc_objectDescription(i) = &H80
                End If
                If asc_objectDescription(i) = &HA Then
                    asc_objectDescription(i) = &H7F
                End If
            Next i
        End If

        Dim asc_objectAction() As Byte
        Dim objectAction As String = Nothing
        objectAction = sender.Attributes.ObjectAction()
        asc_objectAction = System.Text.Encoding.Default.GetBytes(objectAction)

        If asc_objectAction.Length <> 0 Then
            Dim i As Integer
            For i = 0 To asc_objectAction.Length - 1
                If asc_objectAction(i) = "&H0D" Then
                    asc_objectAction(i) = "&H80"
                End If
                If asc_objectAction(i) = "&H0A" Then
                    asc_objectAction(i) = "&H7F"
                End If
            Next i
        End If

        Dim Data As String
        Dim asc_objectDataLegth() As Byte
        Dim asc_objectData() As Byte
        Dim objectData() As Byte

        objectData = sender.Attributes.ObjectData()
        If (Not objectData Is Nothing) Then
            Data = Me.ByteArrayToHex(objectData).ToLower()
            asc_objectData = System.Text.Encoding.ASCII.GetBytes(Data)
            ' The length field holds the raw byte count, not the hex text length; for example, 3
            ' data bytes give length "3" followed later by 6 hex characters such as "a1b2c3".
            asc_objectDataLegth = System.Text.Encoding.ASCII.GetBytes(objectData.Length)
        Else
            ' Without data, asc_objectData stays Nothing, so the write further down is skipped and
            ' the length field reads "0".
            asc_objectDataLegth = System.Text.Encoding.Default.GetBytes("0")
        End If

        Dim asc_objectModelLegth() As Byte
        ' Each length is the byte count of the encoded array, written as decimal text, so a reader
        ' can split the concatenated strings at the end of the record.
        asc_objectModelLegth = System.Text.Encoding.ASCII.GetBytes(asc_objectModel.Length)
        Dim asc_objectDescriptionLegth() As Byte
        asc_objectDescriptionLegth = System.Text.Encoding.ASCII.GetBytes(asc_objectDescription.Length)
        Dim asc_objectActionLegth() As Byte
        asc_objectActionLegth = System.Text.Encoding.ASCII.GetBytes(asc_objectAction.Length)

        ' Counted only after its record has been written in full, so the totals match the file.

        Dim asc_space() As Byte
        asc_space = System.Text.Encoding.Default.GetBytes(" ")

        'paragraph code= \r\n
        Dim asc_space1() As Byte
        asc_space1 = System.Text.Encoding.Default.GetBytes("" & vbNewLine)


        ' On a write error the partial record is cut off again and the query is marked stopped.
        Dim recordStart As Long = -1
        Try
            recordStart = oFileStream.Position
            ' The record layout is owner, timestamp, X, Y, Z, yaw, tilt, roll and class, then the
            ' model, description, action and data lengths, each followed by a space.
            oFileStream.Write(asc_objectOwner, 0, asc_objectOwner.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectBuildTimestamp, 0, asc_objectBuildTimestamp.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectX, 0, asc_objectX.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectY, 0, asc_objectY.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectZ, 0, asc_objectZ.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectYaw, 0, asc_objectYaw.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectTilt, 0, asc_objectTilt.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectRoll, 0, asc_objectRoll.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectClass, 0, asc_objectClass.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectModelLegth, 0, asc_objectModelLegth.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectDescriptionLegth, 0, asc_objectDescriptionLegth.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectActionLegth, 0, asc_objectActionLegth.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            oFileStream.Write(asc_objectDataLegth, 0, asc_objectDataLegth.Length)
            oFileStream.Write(asc_space, 0, asc_space.Length)
            ' Model, description, action and hex data follow with no separators; for example,
            ' model "tree.rwx", description "hi", no action and no data give "8 2 0 0 tree.rwxhi".
            oFileStream.Write(asc_objectModel, 0, asc_objectModel.Length)
            If (Not asc_objectDescription Is Nothing) Then
                oFileStream.Write(asc_objectDescription, 0, asc_objectDescription.Length)
            End If

            If (Not asc_objectAction Is Nothing) Then
                oFileStream.Write(asc_objectAction, 0, asc_objectAction.Length)
            End If

            If (Not asc_objectData Is Nothing) Then
                oFileStream.Write(asc_objectData, 0, asc_objectData.Length)
            End If

            ' The record ends with vbNewLine, so a file of N complete records has N lines.
            oFileStream.Write(asc_space1, 0, asc_space1.Length)
            ' Flushing after every record keeps the file complete up to the last object if the
            ' program stops mid-query.
            oFileStream.Flush()
            object_count += 1
        Catch ex As Exception
            Try
                If recordStart >= 0 Then oFileStream.SetLength(recordStart)
            Catch
            End Try
            queryStop = True
        End Try
        Try
            ' Any error here, for example Value going past Maximum, is swallowed, so the labels
            ' simply keep their last text.
            ProgressBar1.Value = ProgressBar1.Value + 1
            ' Format rounds to three decimals as text, and the result is turned back into a
            ' Double; for example, 250 of 1000 gives "25.000", then 25, shown as "25 %".
            Dim Percent As Double = Format(ProgressBar1.Value / ProgressBar1.Maximum * 100, "0.000")
            Me.lblPercent.Text = Percent & " %"

            Dim output As String
            output = String.Format("{0:#,##0}", WorldObjCount)
        Catch ex As Exception
        End Try

        Dim StatusOutput As String
        StatusOutput = String.Format("{0:#,##0}", object_count)


        ' lblStatus shows the current cell and the running count against str_WorldObjCount while
        ' queryStop is False.
        If queryStop = False Then
            Me.lblStatus.Text = "(P-" & WorldSize & ")    Querying " & CellZ & " " & CellX & "....." & "Please wait" & "     (" & StatusOutput & " / " & str_WorldObjCount & ")"
        Else
            ' Once queryStop is True, every later callback also takes this branch, hiding the
            ' status line and re-enabling the query inputs and the dump loader.
            Me.lblStatus.Visible = False
            Me.lblStop.Visible = True
            Me.lblStop.Text = "Query stopped: " & StatusOutput & " objects found before interruption"
            Me.txtCoords.Enabled = True
            Me.chk5x5.Enabled = True
            Me.chk3x3.Enabled = True
            Me.txtOwner.Enabled = True
            Me.txtAction.Enabled = True
            Me.txtDescription.Enabled = True
            Me.txtModel.Enabled = True
            Me.Button2.Enabled = True

            ' Clearing the checkbox here also skips the grid block below for this same object.
            chkDumpShow.Enabled = False
            chkDumpShow.Checked = False

            Me.btnLoadDump.Enabled = True
        End If

        ' This check runs after the branch above, so the completion text replaces the running
        ' status text.
        If query_all_complete = True Then
            Me.lblStatus.Text = "Query complete: " & StatusOutput & " objects found in the world " & Trim(Me.txtWorld.Text.ToLower) & " (P-" & WorldSize & ")"
        End If


        '---look up the objectClass to update the list
        If chkDumpShow.Checked = True Then

            Dim timoFromVRT As DateTime
            timoFromVRT = TimeVRT(sender.Attributes.ObjectBuildTimestamp)

            ' Classes 1, 2, 3, 5 and 6 show a fixed type name instead of the model name; any other
            ' class keeps its model.
            If objectClass = 1 Then
                objectModel = "Unknown Data Type"
            ElseIf objectClass = 2 Then
                objectModel = "Zone"
            ElseIf objectClass = 3 Then
                objectModel = "Particle Emitter"
            ElseIf objectClass = 5 Then
                objectModel = "Camera"
            ElseIf objectClass = 6 Then
                objectModel = "Cloth"
            End If

            '---Compile text for output
            Dim xYZ As String = str_Z & " " & str_X & " " & str_Y
            '---add the objects to the list for exporting/importing/viewing
            aw_objects.Add(New String() {xYZ, objectModel, objectDescription, objectAction, objectOwner, timoFromVRT, objectId, "", "", "", objectClass})
            ' aw_objects receives eleven strings with three empty slots. The grid row gets a
            ' trailing space on most fields, and its Z X Y text comes from the converted
            ' coordinates.
            dg.Rows.Add(New Object() {xYZ, objectModel & " ", objectDescription & " ", objectAction & " ", objectOwner, timoFromVRT & " ", objectId & " "})

            ' Colours the grid row at index Count - 1 by class; classes other than 1 to 6 keep the
            ' default colour.
            If objectClass = 2 Then
                Dim newrow As Integer = Me.dg.Rows.Count
                newrow = newrow - 1
                Me.dg.Rows.Item(newrow).DefaultCellStyle.BackColor = Color.SpringGreen
            ElseIf objectClass = 3 Then
                Dim newrow As Integer = Me.dg.Rows.Count
                newrow = newrow - 1
                Me.dg.Rows.Item(newrow).DefaultCellStyle.BackColor = Color.Pink
            ElseIf objectClass = 4 Then
                Dim newrow As Integer = Me.dg.Rows.Count
                newrow = newrow - 1
                Me.dg.Rows.Item(newrow).DefaultCellStyle.BackColor = Color.LightSkyBlue
            ElseIf objectClass = 1 Then
                Dim newrow As Integer = Me.dg.Rows.Count
                newrow = newrow - 1
                Me.dg.Rows.Item(newrow).DefaultCellStyle.BackColor = Color.Red
            ElseIf objectClass = 5 Then
                Dim newrow As Integer = Me.dg.Rows.Count
                newrow = newrow - 1
                Me.dg.Rows.Item(newrow).DefaultCellStyle.BackColor = Color.Turquoise
            ElseIf objectClass = 6 Then
                Dim newrow As Integer = Me.dg.Rows.Count
                newrow = newrow - 1
                Me.dg.Rows.Item(newrow).DefaultCellStyle.BackColor = Color.Yellow
            End If

        End If


    End Sub

    Private Sub AW_OnCallbackCellResult(ByVal sender As AW.Instance, ByVal [error] As Integer)
        Dim xmlReader As New QuickNDirtyXML.Settings()
        ' The iterator is copied to int_CellIterator on every cell result. When chkSafeDump is
        ' ticked, it is also saved to the current user's registry, and any registry error is
        ' ignored.
        int_CellIterator = sender.Attributes.CellIterator
        If chkSafeDump.Checked = True Then
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\JABB_Lite", "Propdump", int_CellIterator)
            Catch ex As Exception
            End Try
        End If

        ' CellX and CellZ feed the status text the object callback builds.
        CellX = Convert_Cell_X(sender.Attributes.CellX)
        CellZ = Convert_Cell_Z(sender.Attributes.CellZ)
        ' Any nonzero error code sets query_all_complete, which the object callback reads the next
        ' time it runs.
        If [error] <> 0 Then
            query_all_complete = True
        End If

    End Sub
#End Region

#Region "Coordinate conversion"
    'Converts coordinates to text for output

    Public Function GetLineCount(ByVal FileName As String) As Integer
        ' Counts line-feed characters chunk by chunk, so a missing file or an empty file returns
        ' 0.
        Dim LineCount As Integer = 0
        Dim n As Integer
        If IO.File.Exists(FileName) Then
            ' VB array bounds are inclusive, so this buffer holds 32769 characters.
            Dim aryText(32768) As Char ' 32K
            Dim iRead As Integer
            With IO.File.OpenText(FileName)
                iRead = .Read(aryText, 0, aryText.Length)
                Do While iRead > 0
                    n = 0 : Do While n < iRead
                        If aryText(n) = vbLf Then LineCount += 1
                        n += 1
                    Loop
                    iRead = .Read(aryText, 0, aryText.Length)
                Loop
                .Close()
            End With
            ' After the loop, n still holds the size of the last chunk read, so a final line
            ' without a trailing line feed is counted; "a" + vbLf + "b" gives 2, and the same text
            ' with a final line feed also gives 2.
            If n > 0 AndAlso aryText(n - 1) <> vbLf Then LineCount += 1
        End If
        Return LineCount
    End Function

    'Convert Aws coordinate to viewable output
    Function Convert_Cell_Z(CoordZ As Single) As String

        Dim int_Z As Single
        Dim str_Z As String
        int_Z = CoordZ

        If int_Z < 0 Then
            str_Z = CStr(int_Z)
            ' A negative value is flipped positive and tagged S, so -3 becomes "3S"; zero and
            ' positive values get N, for example "0N". The fixed en-US culture keeps "." as the
            ' decimal point.
            str_Z = (CDbl(str_Z) * -1).ToString(New System.Globalization.CultureInfo("en-US", False)) & "S"
        Else
            str_Z = int_Z.ToString(New System.Globalization.CultureInfo("en-US", False)) & "N"
        End If
        Return str_Z
    End Function
    'Convert Aws coordinate to viewable output
    Function Convert_Cell_X(CoordX As Single) As String

        Dim int_X As Single
        Dim str_X As String
        int_X = CoordX
        If int_X < 0 Then
            str_X = CStr(int_X)
            ' The same sign rule applies with E for negative and W otherwise, so -12 gives "12E"
            ' and 7 gives "7W".
            str_X = (CDbl(str_X) * -1).ToString(New System.Globalization.CultureInfo("en-US", False)) & "E"
        Else
            str_X = int_X.ToString(New System.Globalization.CultureInfo("en-US", False)) & "W"
        End If
        Return str_X

    End Function

#End Region


End Class
