' Keeps the query form's object list in step with events from a query bot: cell results and
' object-add events append to the shared aw_objects list, the aw_objects_ID list and the dg grid,
' while delete events remove from all three. Each stored entry is an 11-element string array
' (coords, model, description, action, owner, build time, ID, cell X, cell Z, object number,
' type). An entry gets a grid row only when it passes the search_model, search_desc, search_action
' and search_owner filters. object_count tracks every stored object and object_countSearch only
' the filtered ones, and both feed the status labels. FindValue pairs a stored entry with its row
' by ID and build time, SortCompare orders the grid by column kind, and cell-begin events record
' sequence numbers for a 3x3 block of sectors.
Imports System.Windows.Forms
Imports System.Media

Partial Friend Class frmQuery
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one object from a cell query. If its ID is known and the stored copy is older, the
    ''' old entry, its ID and its grid row are dropped before the new copy is added. If the stored
    ''' copy is as new or newer, the sub returns with nothing changed.
    ''' </summary>
    Public Sub queryBot_EventCellObject(ByVal sender As AW.Instance)
        'create objects or store existing objects
        Dim object_type As Integer = sender.Attributes.ObjectType
        Dim object_model As String = sender.Attributes.ObjectModel
        Dim object_desc As String = sender.Attributes.ObjectDescription

        ' Each coordinate is turned into display text here; the three parts are later joined in Z
        ' X Y order.
        Dim object_x As String = ConvertX(sender.Attributes.ObjectX)
        Dim object_z As String = ConvertZ(sender.Attributes.ObjectZ)
        Dim object_y As String = ConvertY(sender.Attributes.ObjectY)

        Dim object_ID As Integer = sender.Attributes.ObjectId
        Dim object_owner As Integer = sender.Attributes.ObjectOwner
        Dim object_cellX As Integer = sender.Attributes.CellX
        Dim object_cellZ As Integer = sender.Attributes.CellZ
        Dim object_number As Integer = sender.Attributes.ObjectNumber
        Dim object_coords As String
        Dim object_action As String = sender.Attributes.ObjectAction
        Dim object_build As String = sender.Attributes.ObjectBuildTimestamp
        ' The build time is parsed with TimeVRT, and this DateTime is what gets stored at index 5
        ' and compared with a stored copy.
        Dim object_dateandtime As DateTime = TimeVRT(sender.Attributes.ObjectBuildTimestamp)

        Try
            ' A known ID triggers a scan of aw_objects for the entry holding the same ID at index
            ' 6. Any exception during this search is swallowed by the outer Catch, and the object
            ' is then added below.
            For Each ID In aw_objects_ID
                If ID = object_ID Then
                    For Each entry As String() In aw_objects
                        If entry(6) = object_ID Then
                            ' Index 5 holds the build time as text, so it is converted back to
                            ' DateTime to compare by time: a stored 10:00 build loses to an
                            ' incoming 10:05 one.
                            Dim ArrayBuild As DateTime = entry(5)

                            If ArrayBuild < object_dateandtime Then
                                Dim entry2 As DataGridViewRow
                                ' The row is looked up by ID and the old build time, since those
                                ' are the values its cells got when the old copy was added.
                                entry2 = FindValue(dg, object_ID, object_coords, object_model, object_desc, object_action, object_owner, ArrayBuild)
                                Try
                                    object_count -= 1
                                    aw_objects.Remove(entry)
                                    aw_objects_ID.Remove(ID)
                                    dg.Rows.Remove(entry2)
                                    ' The old copy was counted in object_countSearch only if it
                                    ' passed the current filters, so the same test runs on its
                                    ' stored fields before decrementing. The owner filter compares
                                    ' numbers through Val, so "0042" matches owner 42.
                                    If (Trim(search_model) = "" Or Trim(entry(1).ToLower.Contains(Trim(search_model.ToLower))) = True) AndAlso (Trim(search_desc) = "" Or Trim(entry(2).ToLower.Contains(Trim(search_desc.ToLower))) = True) AndAlso (Trim(search_action) = "" Or Trim(entry(3).ToLower.Contains(Trim(search_action.ToLower))) = True) AndAlso (Trim(search_owner) = "" Or Val(entry(4)) = Val(Trim(search_owner))) Then
                                        object_countSearch -= 1
                                    End If
                                    Exit For
                                Catch
                                    Continue For
                                End Try
                            Else
                                ' A build as new or newer is already stored, so neither the lists
                                ' nor the status labels change.
                                Exit Sub
                                'No need to add below since object already in cell
                            End If
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
        End Try

        aw_objects_ID.Add(object_ID)
        object_count += 1
        ' Types 1, 2, 3, 5 and 6 have their model replaced by a type name, which is what both the
        ' grid and the model filter then see. Type 4 keeps its own model text.
        If object_type = 1 Then
            object_model = "Unknown Data Type"
        ElseIf object_type = 2 Then
            object_model = "Zone"
        ElseIf object_type = 3 Then
            object_model = "Particle Emitter"
        ElseIf object_type = 5 Then
            object_model = "Camera"
        ElseIf object_type = 6 Then
            object_model = "Cloth"
        End If

        object_coords = object_z + " " + object_x + " " + object_y

        ' EventObjectDelete and the duplicate check above rely on this index order: 5 build time,
        ' 6 ID, 7 and 8 cell X and Z, 9 object number, 10 type.
        aw_objects.Add(New String() {object_coords, object_model, object_desc, object_action, object_owner, object_dateandtime, object_ID, object_cellX, object_cellZ, object_number, object_type})
        ' Each text filter is a case-insensitive substring test that passes when the filter is
        ' blank. An object that fails is still stored and counted in object_count but gets no grid
        ' row.
        If (Trim(search_model) = "" Or Trim(object_model.ToLower.Contains(Trim(search_model.ToLower))) = True) AndAlso (Trim(search_desc) = "" Or Trim(object_desc.ToLower.Contains(Trim(search_desc.ToLower))) = True) AndAlso (Trim(search_action) = "" Or Trim(object_action.ToLower.Contains(Trim(search_action.ToLower))) = True) AndAlso (Trim(search_owner) = "" Or object_owner = Val(Trim(search_owner))) Then
            object_countSearch += 1
            ' A trailing space is appended to several cells; FindValue trims cell text, so lookups
            ' by ID and build time still match.
            dg.Rows.Add((object_coords), object_model + " ", object_desc + " ", object_action + " ", object_owner, object_dateandtime & " ", object_ID & " ")
            ' The row just added is the last one, so Count - 1 indexes it for colouring by type.
            If object_type = 2 Then
                'Zone
                Dim em As Integer = dg.Rows.Count - 1
                dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.SpringGreen
            ElseIf object_type = 3 Then
                'Particle Emitter
                Dim em As Integer = dg.Rows.Count - 1
                dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.Pink
            ElseIf object_type = 4 Then
                'Sound Clip
                Dim em As Integer = dg.Rows.Count - 1
                dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.LightSkyBlue
            ElseIf object_type = 1 Then
                'Unknown data type
                Dim em As Integer = dg.Rows.Count - 1
                dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.Red
            ElseIf object_type = 5 Then
                'Camera
                Dim em As Integer = dg.Rows.Count - 1
                dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.Turquoise
            ElseIf object_type = 6 Then
                'Cloth
                Dim em As Integer = dg.Rows.Count - 1
                dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.Yellow
            End If
        End If

        ' With no filter, only the total is shown. Otherwise both counts are shown as (matches,
        ' total). The format "#,##0" turns 1234 into "1,234" and 0 into "0".
        If Trim(search_model) = "" And Trim(search_desc) = "" And Trim(search_action) = "" And Trim(search_owner) = "" Then
            lblStatus.Text = "Querying.....Please wait     (" + String.Format("{0:#,##0}", object_count) + ")"
        Else
            lblStatus.Text = "Querying.....Please wait     (" + String.Format("{0:#,##0}", object_countSearch) + ", " + String.Format("{0:#,##0}", object_count) + ")"
        End If



        ' queryComplete and queryStop are read on every object, so after either is set, the next
        ' object to arrive replaces the running text with a final message.
        If queryComplete = True Then
            If Trim(search_model) = "" And Trim(search_desc) = "" And Trim(search_action) = "" And Trim(search_owner) = "" Then
                lblStatus.Text = "Query complete: " + String.Format("{0:#,##0}", object_count) + " objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
            Else
                ' The match count picks the wording: 0 gives "No objects found", 1 the singular
                ' "object", and anything larger the plural.
                If object_countSearch = 0 Then
                    lblStatus.Text = "Query complete: No objects found among " + String.Format("{0:#,##0}", object_count) + " total objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
                ElseIf object_countSearch = 1 Then
                    lblStatus.Text = "Query complete: " + String.Format("{0:#,##0}", object_countSearch) + " object found among " + String.Format("{0:#,##0}", object_count) + " total objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
                Else
                    lblStatus.Text = "Query complete: " + String.Format("{0:#,##0}", object_countSearch) + " objects found among " + String.Format("{0:#,##0}", object_count) + " total objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
                End If
            End If
        End If
        If queryStop = True Then
            If Trim(search_model) = "" And Trim(search_desc) = "" And Trim(search_action) = "" And Trim(search_owner) = "" Then
                ' On a stop, the running status label is hidden and lblStop shows the final counts
                ' instead.
                lblStatus.Visible = False
                lblStop.Visible = True
                lblStop.Text = "Query stopped: " + String.Format("{0:#,##0}", object_count) + " objects found before interruption"
            Else
                If object_countSearch = 0 Then
                    lblStatus.Visible = False
                    lblStop.Visible = True
                    lblStop.Text = "Query stopped: No objects found among " + String.Format("{0:#,##0}", object_count) + " total objects before interruption"
                ElseIf object_countSearch = 1 Then
                    lblStatus.Visible = False
                    lblStop.Visible = True
                    lblStop.Text = "Query stopped: " + String.Format("{0:#,##0}", object_countSearch) + " object found among " + String.Format("{0:#,##0}", object_count) + " total objects before interruption"
                Else
                    lblStatus.Visible = False
                    lblStop.Visible = True
                    lblStop.Text = "Query stopped: " + String.Format("{0:#,##0}", object_countSearch) + " objects found among " + String.Format("{0:#,##0}", object_count) + " total objects before interruption"
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handles an object added after the query. Unlike the cell handler, it does not check for an
    ''' existing ID, and it always writes the "Query complete" status. An exception anywhere in the
    ''' body ends the handler silently.
    ''' </summary>
    Public Sub queryBot_EventObjectAdd(ByVal sender As AW.Instance)
        Try
            Dim object_type As Integer = sender.Attributes.ObjectType
            Dim object_type1 As Integer = sender.Attributes.ObjectType
            Dim object_model As String = sender.Attributes.ObjectModel
            Dim object_desc As String = sender.Attributes.ObjectDescription

            Dim object_x As String = ConvertX(sender.Attributes.ObjectX)
            Dim object_z As String = ConvertZ(sender.Attributes.ObjectZ)
            Dim object_y As String = ConvertY(sender.Attributes.ObjectY)

            Dim object_ID As Integer = sender.Attributes.ObjectId
            Dim object_owner As Integer = sender.Attributes.ObjectOwner
            Dim object_coords As String
            Dim object_action As String = sender.Attributes.ObjectAction
            Dim object_build As DateTime = TimeVRT(sender.Attributes.ObjectBuildTimestamp)
            Dim object_cellX As Integer = sender.Attributes.CellX
            Dim object_cellZ As Integer = sender.Attributes.CellZ
            Dim object_number As Integer = sender.Attributes.ObjectNumber

            Temp_objID = object_ID
            ' Coordinates are joined in Z X Y order, the same as in the cell handler, so grid text
            ' and stored entries match across both paths.
            object_coords = object_z + " " + object_x + " " + object_y

            If object_type = 1 Then
                object_model = "Unknown Data Type"
            ElseIf object_type = 2 Then
                object_model = "Zone"
            ElseIf object_type = 3 Then
                object_model = "Particle Emitter"
            ElseIf object_type = 5 Then
                object_model = "Camera"
            ElseIf object_type = 6 Then
                object_model = "Cloth"
            End If
            aw_objects_ID.Add(object_ID)
            object_count += 1
            ' Same 11-field layout as the cell handler, with the parsed build time at index 5.
            aw_objects.Add(New String() {object_coords, object_model, object_desc, object_action, object_owner, object_build, object_ID, object_cellX, object_cellZ, object_number, object_type})
            If (Trim(search_model) = "" Or Trim(object_model.ToLower.Contains(Trim(search_model.ToLower))) = True) AndAlso (Trim(search_desc) = "" Or Trim(object_desc.ToLower.Contains(Trim(search_desc.ToLower))) = True) AndAlso (Trim(search_action) = "" Or Trim(object_action.ToLower.Contains(Trim(search_action.ToLower))) = True) AndAlso (Trim(search_owner) = "" Or object_owner = Val(Trim(search_owner))) Then
                object_countSearch += 1

                dg.Rows.Add((object_coords), object_model + " ", object_desc + " ", object_action + " ", object_owner, object_build & " ", object_ID & " ")
                If object_type = 2 Then
                    'Zone
                    Dim em As Integer = dg.Rows.Count - 1
                    dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.SpringGreen
                ElseIf object_type = 3 Then
                    'Particle Emitter
                    Dim em As Integer = dg.Rows.Count - 1
                    dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.Pink
                ElseIf object_type = 4 Then
                    'Sound Clip
                    Dim em As Integer = dg.Rows.Count - 1
                    dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.LightSkyBlue
                ElseIf object_type = 1 Then
                    'Unknown data type
                    Dim em As Integer = dg.Rows.Count - 1
                    dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.Red
                ElseIf object_type = 5 Then
                    'Camera
                    Dim em As Integer = dg.Rows.Count - 1
                    dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.Turquoise
                ElseIf object_type = 6 Then
                    'Cloth
                    Dim em As Integer = dg.Rows.Count - 1
                    dg.Rows.Item(em).DefaultCellStyle.BackColor = Color.Yellow
                End If
                ' Re-sorting happens only when a row was actually added and the sort box is
                ' checked.
                If chkSort.Checked = True Then
                    SortList()
                End If
            End If
            If Trim(search_model) = "" And Trim(search_desc) = "" And Trim(search_action) = "" And Trim(search_owner) = "" Then
                lblStatus.Text = "Query complete: " + String.Format("{0:#,##0}", object_count) + " objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
            Else
                If object_countSearch = 0 Then
                    lblStatus.Text = "Query complete: No objects found among " + String.Format("{0:#,##0}", object_count) + " total objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
                ElseIf object_countSearch = 1 Then
                    lblStatus.Text = "Query complete: " + String.Format("{0:#,##0}", object_countSearch) + " object found among " + String.Format("{0:#,##0}", object_count) + " total objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
                Else
                    lblStatus.Text = "Query complete: " + String.Format("{0:#,##0}", object_countSearch) + " objects found among " + String.Format("{0:#,##0}", object_count) + " total objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Handles a deleted object. The event carries cell X, cell Z and object number rather than an
    ''' ID, so the stored entry is found by indices 7, 8 and 9. Its stored ID and build time then
    ''' locate the grid row.
    ''' </summary>
    Public Sub queryBot_EventObjectDelete(ByVal sender As AW.Instance)
        Try
            Dim celX As String = sender.Attributes.CellX
            Dim celZ As String = sender.Attributes.CellZ
            Dim asso As String = sender.Attributes.ObjectNumber

            ' object_count drops before the search, whether or not a stored entry matches.
            object_count -= 1
            Dim object_desc As String
            Dim object_model As String
            Dim object_owner As String
            Dim object_action As String
            For Each entry In aw_objects
                Dim arrayName As String() = entry
                Dim objectID As String
                Dim curDate1 As String
                Dim object_coords As String
                If arrayName(7) = celX AndAlso arrayName(8) = celZ AndAlso arrayName(9) = asso Then

                    object_coords = arrayName(0)
                    object_model = arrayName(1)
                    object_desc = arrayName(2)
                    object_action = arrayName(3)
                    object_owner = arrayName(4)
                    curDate1 = arrayName(5)
                    objectID = arrayName(6)

                    Dim entry2 As DataGridViewRow
                    entry2 = FindValue(dg, objectID, object_coords, object_model, object_desc, object_action, object_owner, curDate1)
                    ' Only the first matching ID is removed before the loop exits.
                    For Each ID In aw_objects_ID
                        If ID = objectID Then
                            aw_objects_ID.Remove(ID)
                            Exit For
                        End If
                    Next
                    ' When the object had no row, for example because it failed the filter,
                    ' FindValue returns Nothing and Remove throws. The Catch swallows this, so
                    ' SortList is skipped but the entry is still removed from aw_objects.
                    Try
                        dg.Rows.Remove(entry2)
                        If chkSort.Checked = True Then
                            SortList()
                        End If
                    Catch
                    End Try
                    ' Exiting right after Remove ends the enumeration before the changed list is
                    ' read again.
                    aw_objects.Remove(entry)
                    Exit For
                End If
            Next

            Try        'Update Counter for how many objects the search found                           
                ' Blank text filters need no separate check here, because a blank filter trims to
                ' the empty string, which every string contains. If no entry matched, object_model
                ' is still Nothing, the call throws, and the Catch leaves object_countSearch
                ' unchanged.
                If Trim(object_model.ToLower.Contains(Trim(search_model.ToLower))) = True AndAlso Trim(object_desc.ToLower.Contains(Trim(search_desc.ToLower))) = True AndAlso Trim(object_action.ToLower.Contains(Trim(search_action.ToLower))) = True AndAlso (Trim(search_owner) = "" Or Val(object_owner) = Val(Trim(search_owner))) Then
                    object_countSearch -= 1
                End If
            Catch ex As Exception

            End Try
            If Trim(search_model) = "" And Trim(search_desc) = "" And Trim(search_action) = "" And Trim(search_owner) = "" Then
                lblStatus.Text = "Query complete: " + String.Format("{0:#,##0}", object_count) + " objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
            Else
                If object_countSearch = 0 Then
                    lblStatus.Text = "Query complete: No objects found among " + String.Format("{0:#,##0}", object_count) + " total objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
                ElseIf object_countSearch = 1 Then
                    lblStatus.Text = "Query complete: " + String.Format("{0:#,##0}", object_countSearch) + " object found among " + String.Format("{0:#,##0}", object_count) + " total objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
                Else
                    lblStatus.Text = "Query complete: " + String.Format("{0:#,##0}", object_countSearch) + " objects found among " + String.Format("{0:#,##0}", object_count) + " total objects at sector (" + query_x.ToString + "," + query_z.ToString + ")"
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Scans the rows in order and returns the first whose trimmed ObjID and Built cells equal id
    ''' and time, or Nothing if none do. The coords, model, desc, act and owner arguments take no
    ''' part in the match.
    ''' </summary>
    Public Function FindValue(ByRef dgv As DataGridView, ByVal id As Object, ByVal coords As String, ByVal model As String, ByVal desc As String, ByVal act As String, ByVal owner As String, ByVal time As Object) As DataGridViewRow
        For Each row As DataGridViewRow In dgv.Rows
            ' Trim strips the trailing space the add handlers append to the cell text.
            Dim id1 As String = Trim(row.Cells.Item("ObjID").Value)
            Dim time1 As String = Trim(row.Cells.Item("Built").Value)
            If id1 = id AndAlso time1 = time Then
                Return row
            End If
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Sorts columns by kind: 5 as dates, 4 and 6 as integers, and the rest as text. If a
    ''' conversion throws, e.Handled stays False and the grid falls back to its own comparison for
    ''' that pair.
    ''' </summary>
    Private Sub dgvDates_SortCompare(ByVal sender As Object, ByVal e As DataGridViewSortCompareEventArgs) Handles dg.SortCompare
        Try

            If (e.Column.Index = 5) Then
                e.SortResult = DateTime.Compare(e.CellValue1, e.CellValue2)
                ' sort_column is set only when the date column is being compared.
                sort_column = 5
            ElseIf (e.Column.Index = 4) Or (e.Column.Index = 6) Then
                ' CInt parses the cell text numerically, so owner 9 sorts before owner 10, while a
                ' plain text comparison would put "10" first.
                Dim value1 As Integer = CInt(e.CellValue1)
                Dim value2 As Integer = CInt(e.CellValue2)

                e.SortResult = value1.CompareTo(value2)

            Else
                'not sort column so sort alphabetically
                e.SortResult = String.Compare(CStr(e.CellValue1), CStr(e.CellValue2))
            End If
            e.Handled = True
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' With chk3x3 checked, records each cell's sequence number for the 3x3 block of sectors around
    ''' (query_x, query_z). Cells outside that block are ignored.
    ''' </summary>
    Public Sub queryBot_EventCellBegin(sender As AW.Instance)
        If chk3x3.Checked = True Then
            Dim cell_x As Integer = sender.Attributes.CellX
            Dim cell_z As Integer = sender.Attributes.CellZ
            ' Offsets are sector differences from the query sector. A cell in sector query_x + 1
            ' gives 1 and lands in column 2, while one in query_x - 1 gives -1 and lands in column
            ' 0.
            Dim cell_x2 As Integer = AW.Utility.SectorFromCell(cell_x) - query_x
            Dim cell_z2 As Integer = AW.Utility.SectorFromCell(cell_z) - query_z

            If cell_x2 >= -1 AndAlso cell_x2 <= 1 Then
                If cell_z2 >= -1 AndAlso cell_z2 <= 1 Then
                    ' sequence is indexed (z, x), with each offset shifted by one into the range 0
                    ' to 2.
                    sequence(cell_z2 + 1, cell_x2 + 1) = sender.Attributes.CellSequence
                End If
            End If
        End If
    End Sub

End Class
