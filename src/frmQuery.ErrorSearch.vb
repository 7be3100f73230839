' Lets the user paste client error lines, finds the world objects those errors point to, and
' either lists them in the grid or writes them to a text file. AddErrorMessages collects the
' pasted lines into arr_error and calls Search, which matches each line against the aw_objects
' rows by action or model text and gathers {coord, model, action, owner} tuples. AddErrorSearch
' then finds the full aw_objects rows for each tuple and adds colored grid rows, and
' Reset_ErrorSearch reloads every object. CitName resolves owner numbers to names for the saved
' file. The delete handler checks the grid row against the server copy before deleting.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text


Partial Class frmQuery
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the citizen name for an owner number, or Nothing: 0 returns at once; on
    ''' CitizenNotFound it falls back to the number/name pairs in Form1.UsersArr; any other failure
    ''' returns Nothing. With no As clause the result is an Object, which the caller assigns to a
    ''' String.
    ''' </summary>
    Private Function CitName(ByVal num As Integer)

        Dim cit_found As Boolean

        If num = 0 Then Exit Function

        Dim result As AW.Result
        Dim cit As String = vbNullString

        ' On success the name is read afterwards from greeterAW.Attributes.CitizenName, so this
        ' call must come before that read.
        result = Form1.greeterAW.CitizenAttributesByNumber(num)

        If result <> AW.Result.Success Then
            If result <> AW.Result.CitizenNotFound Then
                Exit Function
            Else
                ' Each UsersArr entry holds the number in element 0 and the name in element 1; the
                ' first match is returned at once.
                For Each lines In Form1.UsersArr

                    If lines(0) = num Then
                        cit = lines(1)
                        cit_found = True
                        Return cit
                    End If
                Next

                If cit_found = False Then
                    Exit Function
                End If
            End If
        End If

        ' Only reached after a successful lookup, since every failing path has already exited or
        ' returned.
        If cit_found = False Then cit = Form1.greeterAW.Attributes.CitizenName

        ' An empty name falls through to the end of the function, so the caller gets Nothing.
        If Not cit = vbNullString Then Return cit

    End Function

    ''' <summary>
    ''' Takes the lines from the search form's text box, drops blank ones and runs the search with
    ''' the wait cursor shown. The labels disabled here are re-enabled only by btnReset_Click.
    ''' </summary>
    Sub AddErrorMessages()
        Me.Cursor = Cursors.WaitCursor

        ' arr_error is shared with Search and btnErrorSearch_Click, so it is cleared to keep lines
        ' from an earlier run out of this one.
        arr_error.Clear()

        Dim cmds As String() = frmErrorSearch.TextBox1.Lines

        For Each line As String In cmds
            If Not line = vbNullString Then
                arr_error.Add(line)
            End If
        Next

        ErrorSearch_SaveFile = frmErrorSearch.chkSaveSearch.Checked

        Label12.Enabled = False
        Label11.Enabled = False
        Label10.Enabled = False
        Label1.Enabled = False
        Label13.Enabled = False
        Label14.Enabled = False

        Search()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Non-ASCII characters take one byte each in ASCII (they are replaced) but two to four in
    ''' UTF-8, so the counts differ only when the text has a non-ASCII character; "é" gives 1
    ''' against 2 and returns True.
    ''' </summary>
    Public Shared Function IsUnicode(ByVal input As String) As Boolean
        Dim asciiBytesCount As Integer = System.Text.Encoding.ASCII.GetByteCount(input)
        Dim unicodeBytesCount As Integer = System.Text.Encoding.UTF8.GetByteCount(input)
        Return asciiBytesCount <> unicodeBytesCount
    End Function

    ''' <summary>
    ''' Scans every error line against every loaded object, shows or saves the matches, and keeps
    ''' the search form's controls disabled while it runs. DoEvents calls inside the loops keep the
    ''' window responsive during long scans.
    ''' </summary>
    Private Sub Search()

        Dim dt As String

        ' Builds the file name suffix: the date with "/" turned into "-" so it is valid in a path,
        ' then hour, minute and second as two digits, e.g. 9:05:07 gives "_09-05-07".
        dt = Replace(System.DateTime.Now.Date, "/", "-") & "_" & Format(System.DateTime.Now.Hour, "00") & "-" & Format(System.DateTime.Now.Minute, "00") & "-" & Format(Now.Second, "00")

        frmErrorSearch.chkKeepOpen.Enabled = False
        frmErrorSearch.chkSaveSearch.Enabled = False
        frmErrorSearch.chkNotShow.Enabled = False
        frmErrorSearch.chkShowAction.Enabled = False
        frmErrorSearch.chkShowNames.Enabled = False
        frmErrorSearch.Button3.Enabled = False
        frmErrorSearch.Button1.Enabled = False
        frmErrorSearch.Button2.Enabled = False

        ' Each match is stored as a four-string array {coord, model, action, owner}, the same
        ' order AddErrorSearch takes its arguments in.
        Dim new_aw_objects As New ArrayList

        Try
            Dim objects_mcount As Integer = 0

            For Each err As String In arr_error

                Application.DoEvents()

                frmErrorSearch.lblResult.Text = arr_error.Count & " error(s) added. Objects found: "

                ' A line such as "picture download failed (abc.jpg)" splits on "(" into
                ' "abc.jpg)", and the last character is dropped to leave "abc.jpg".
                If err.contains("picture download failed ") Then

                    err = Trim(err)

                    Dim wrds() As String = Split(err, "(")

                    Dim r = wrds(1)

                    Dim ends As String = r.Remove(r.Length - 1)

                    ' A name ending in "/" is a folder rather than a file, so no object is matched
                    ' for it.
                    If ends.EndsWith("/") Then

                    Else

                        ' aw_objects rows are string arrays in which element 0 is the coordinates,
                        ' 1 the model, 2 the description, 3 the action, 4 the owner, 5 the size, 6
                        ' the object ID and 10 the built code.
                        For Each objarr As String() In aw_objects

                            Dim coord As String = objarr(0)
                            Dim model As String = objarr(1)
                            Dim desc As String = objarr(2)
                            Dim action As String = objarr(3)
                            Dim owner As String = objarr(4)
                            Dim objSize As String = objarr(5)

                            Dim objID As String = objarr(6)
                            Dim built As String = objarr(10)

                            ' The match is a case-insensitive substring test of the file name
                            ' against the object's action text, where picture references live.
                            If Trim(action.ToLower.Contains(Trim(ends.ToLower))) Then

                                new_aw_objects.Add(New String() {coord, model, action, owner})

                                objects_mcount = objects_mcount + 1
                                frmErrorSearch.lblResult.Text = arr_error.Count & " error(s) added. Objects found: " + objects_mcount.ToString

                            End If

                            Application.DoEvents()

                        Next
                    End If
                ElseIf err.contains("unable to download ") Then

                    err = Trim(err)

                    Dim link() As String = Split(err, "»" & ChrW(160) & "Warning:" & vbTab & "unable to download ")

                    ' For "objects/tree.rwx (reason)" the text before the first "(" is cut at the
                    ' last "/" to get "tree.rwx ", then split on "." into "tree" and "rwx ".
                    Dim wrds() As String = Split(err, "(")

                    Dim r = wrds(0)

                    Dim sp() As String = Split(r, "/")

                    Dim result_sp As Integer = sp.Count

                    Dim word_sp As String = sp(result_sp - 1)

                    Dim word_sp2() As String = Split(word_sp, ".")

                    Dim fl_nme = word_sp2(0)


                    For Each objarr As String() In aw_objects

                        Dim coord As String = objarr(0)
                        Dim model As String = objarr(1)
                        Dim desc As String = objarr(2)
                        Dim action As String = objarr(3)
                        Dim owner As String = objarr(4)
                        Dim objSize As String = objarr(5)

                        Dim objID As String = objarr(6)
                        Dim built As String = objarr(10)

                        ' An object matches when its model contains the base name ("tree") or its
                        ' action contains the full name ("tree.rwx" once trimmed), both compared
                        ' in lowercase.
                        If model.ToLower.Contains(Trim(fl_nme.ToLower)) Or action.ToLower.Contains(Trim(fl_nme.ToLower & "." & word_sp2(1))) Then

                            new_aw_objects.Add(New String() {coord, model, action, owner})

                            objects_mcount = objects_mcount + 1
                            frmErrorSearch.lblResult.Text = arr_error.Count & " error(s) added. Objects found: " + objects_mcount.ToString

                        End If
                        Application.DoEvents()
                    Next
                End If

                Application.DoEvents()

            Next

            frmErrorSearch.lblResult.Text = arr_error.Count & " error(s) added. Objects found: " + objects_mcount.ToString

            ' The grid is cleared only when something matched, so an empty search leaves the
            ' current rows in place.
            If new_aw_objects.Count <> 0 Then

                dg.Rows.Clear()

                Dim infy As Integer = 0

                Dim errlbltxt As String
                errlbltxt = frmErrorSearch.lblResult.Text

                ' Grid rows are added when saving is off, or when saving is on and chkNotShow is
                ' unchecked; chkNotShow only hides results when they go to a file.
                If frmErrorSearch.chkSaveSearch.Checked = True And Not frmErrorSearch.chkNotShow.Checked = True Then

                    For Each item In new_aw_objects

                        AddErrorSearch(item(0), item(1), item(2), item(3))

                        infy = infy + 1
                        frmErrorSearch.lblResult.Text = errlbltxt & "  /Processing " & infy.ToString
                    Next

                ElseIf frmErrorSearch.chkSaveSearch.Checked = False Then

                    For Each item In new_aw_objects
                        AddErrorSearch(item(0), item(1), item(2), item(3))

                        infy = infy + 1
                        frmErrorSearch.lblResult.Text = errlbltxt & "  /Processing " & infy.ToString
                    Next
                End If

                ' The file is written from new_aw_objects, so it does not depend on whether the
                ' grid was filled.
                If frmErrorSearch.chkSaveSearch.Checked = True Then
                    If Not Directory.Exists(Application.StartupPath & "\Error Searches\") Then Directory.CreateDirectory(Application.StartupPath & "\Error Searches\")

                    WhereAmI()
                    ' WhereAmI is called first so that txtWorld holds the world name placed in the
                    ' file name.
                    Dim AFileName As String = "Errors_" & txtWorld.Text & "_" & dt & ".txt"
                    Dim AW_file As New StreamWriter(Application.StartupPath & "\Error Searches\" & AFileName)

                    For Each item In new_aw_objects

                        Dim owner_name As String = item(3)
                        ' The owner number stays first and the name is appended in brackets only
                        ' when CitName returns one.
                        If frmErrorSearch.chkShowNames.Checked = True Then
                            Dim c_name As String = CitName(item(3))
                            If Not c_name = vbNullString Then
                                owner_name = owner_name & " (" & c_name & ")"
                            End If
                        End If

                        ' Only the branch that includes the action also trims each field.
                        If frmErrorSearch.chkShowAction.Checked = True Then
                            AW_file.WriteLine(Trim(item(0)) & " [Model:] " & Trim(item(1)) & " [Action:] " & Trim(item(2)) & " [Owner:] " & Trim(owner_name))
                        Else
                            AW_file.WriteLine(item(0) & " [Model:] " & item(1) & " [Owner:] " & owner_name)
                        End If
                        Application.DoEvents()
                    Next

                    AW_file.Close()

                    ' Opens the finished file with the program the system associates with .txt
                    ' files.
                    If File.Exists(Application.StartupPath & "\Error Searches\" & AFileName) Then
                        System.Diagnostics.Process.Start(Application.StartupPath & "\Error Searches\" & AFileName)
                    End If
                End If

            Else
                MsgBox("No objects found!", MsgBoxStyle.Information, "Nothing Found")
            End If

        Catch ex As Exception
            ' Any exception during matching, grid filling or file writing ends the search here,
            ' and the code below still runs.
            MsgBox(ex.Message.ToString)
        End Try

        ' Re-enables the search form's controls whether the search finished or failed.
        frmErrorSearch.chkKeepOpen.Enabled = True
        frmErrorSearch.chkSaveSearch.Enabled = True
        frmErrorSearch.chkNotShow.Enabled = True
        frmErrorSearch.chkShowAction.Enabled = True
        frmErrorSearch.chkShowNames.Enabled = True
        frmErrorSearch.Button3.Enabled = True
        frmErrorSearch.Button1.Enabled = True
        frmErrorSearch.Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' Adds a grid row for every aw_objects row whose coords, model, action and owner all equal the
    ''' given values, so identical objects each get a row. The built code picks the row color, and
    ''' an unknown code leaves the default.
    ''' </summary>
    Private Sub AddErrorSearch(ByVal err_coord As String, ByVal err_model As String, ByVal err_action As String, ByVal err_owner As String)
        For Each objarr As String() In aw_objects

            Dim coord As String = objarr(0)
            Dim model As String = objarr(1)
            Dim desc As String = objarr(2)
            Dim action As String = objarr(3)
            Dim owner As String = objarr(4)
            Dim objSize As String = objarr(5)
            Dim objID As String = objarr(6)

            Dim built As String = objarr(10)

            If err_model = model And err_coord = coord And err_action = action And err_owner = owner Then
                object_countSearch += 1

                ' The trailing spaces added to several cells are removed again by Trim when the
                ' delete handler reads them back.
                dg.Rows.Add(coord, model & " ", desc & " ", action & " ", owner, objSize & " ", objID & " ")

                ' The color goes on the row just added, which is always the last one, so its index
                ' is Count - 1.
                If built = "2" Then
                    Dim dgw As Integer = dg.Rows.Count - 1

                    dg.Rows(dgw).DefaultCellStyle.BackColor = Color.SpringGreen

                ElseIf built = "3" Then
                    Dim dgw As Integer = dg.Rows.Count - 1

                    dg.Rows(dgw).DefaultCellStyle.BackColor = Color.Pink

                ElseIf built = "4" Then
                    Dim dgw As Integer = dg.Rows.Count - 1

                    dg.Rows(dgw).DefaultCellStyle.BackColor = Color.LightSkyBlue

                ElseIf built = "1" Then

                    Dim dgw As Integer = dg.Rows.Count - 1

                    dg.Rows(dgw).DefaultCellStyle.BackColor = Color.Red

                ElseIf built = "5" Then

                    Dim dgw As Integer = dg.Rows.Count - 1

                    dg.Rows(dgw).DefaultCellStyle.BackColor = Color.Turquoise

                ElseIf built = "6" Then

                    Dim dgw As Integer = dg.Rows.Count - 1

                    dg.Rows(dgw).DefaultCellStyle.BackColor = Color.Yellow

                End If

            End If
            ' Runs on every pass, so the reset button appears whenever any objects are loaded,
            ' even if nothing matched.
            btnReset.Visible = True
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from every loaded object, with the same cell layout and built-code colors
    ''' as AddErrorSearch, then sorts again if sorting is on.
    ''' </summary>
    Private Sub Reset_ErrorSearch()
        dg.Rows.Clear()
        For Each objarr As String() In aw_objects

            Dim coord As String = objarr(0)
            Dim model As String = objarr(1)
            Dim desc As String = objarr(2)
            Dim action As String = objarr(3)
            Dim owner As String = objarr(4)
            Dim objSize As String = objarr(5)
            Dim objID As String = objarr(6)

            Dim built As String = objarr(10)

            dg.Rows.Add(coord, model & " ", desc & " ", action & " ", owner, objSize & " ", objID & " ")

            If built = "2" Then
                Dim dgw As Integer = dg.Rows.Count - 1

                dg.Rows(dgw).DefaultCellStyle.BackColor = Color.SpringGreen

            ElseIf built = "3" Then
                Dim dgw As Integer = dg.Rows.Count - 1

                dg.Rows(dgw).DefaultCellStyle.BackColor = Color.Pink

            ElseIf built = "4" Then
                Dim dgw As Integer = dg.Rows.Count - 1

                dg.Rows(dgw).DefaultCellStyle.BackColor = Color.LightSkyBlue

            ElseIf built = "1" Then

                Dim dgw As Integer = dg.Rows.Count - 1

                dg.Rows(dgw).DefaultCellStyle.BackColor = Color.Red

            ElseIf built = "5" Then

                Dim dgw As Integer = dg.Rows.Count - 1

                dg.Rows(dgw).DefaultCellStyle.BackColor = Color.Turquoise

            ElseIf built = "6" Then

                Dim dgw As Integer = dg.Rows.Count - 1
                dg.Rows(dgw).DefaultCellStyle.BackColor = Color.Yellow

            End If
        Next

        If chkSort.Checked = True Then
            SortList()
        End If
        btnReset.Visible = False
    End Sub

    ''' <summary>
    ''' Only one search window is used: an open one is focused, otherwise the shared error list and
    ''' the text box are cleared before the form is shown.
    ''' </summary>
    Private Sub btnErrorSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnErrorSearch.Click
        Dim FormList As System.Windows.Forms.FormCollection = Application.OpenForms
        Dim isOpen As Boolean = False

        For Each fm As Form In FormList
            If fm.Name = "frmErrorSearch" Then
                fm.Focus()
                isOpen = True
            End If
        Next

        If isOpen = False Then

            arr_error.Clear()

            frmErrorSearch.TextBox1.Clear()
            frmErrorSearch.Show()
        End If
    End Sub

    ''' <summary>
    ''' Undoes a search: the full object list comes back and the labels disabled by AddErrorMessages
    ''' are enabled again.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReset.Click
        Reset_ErrorSearch()
        Label12.Enabled = True
        Label11.Enabled = True
        Label10.Enabled = True
        Label1.Enabled = True
        Label13.Enabled = True
        Label14.Enabled = True
    End Sub


    ''' <summary>
    ''' Opens the grid for editing but keeps the coordinate, owner, built and object ID columns
    ''' read-only.
    ''' </summary>
    Private Sub EditObjectsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditObjectsToolStripMenuItem.Click
        dg.ReadOnly = False
        dg.Columns("CoordsNS").ReadOnly = True
        dg.Columns("OwnerID").ReadOnly = True
        dg.Columns("Built").ReadOnly = True
        dg.Columns("ObjID").ReadOnly = True
    End Sub

    ''' <summary>
    ''' Deletes the object in the current row only after the server copy, fetched by object ID,
    ''' still matches the grid's model, description, action, owner and ID. If they differ, nothing
    ''' is deleted and no message is shown.
    ''' </summary>
    Private Sub DeleteObjectToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteObjectToolStripMenuItem.Click

        Dim r As MsgBoxResult = MsgBox("Are you sure you want to delete this object?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Delete")
        If r = vbNo Then
            Exit Sub
        Else
            If dg.SelectedCells.Count <= 0 Then Exit Sub


            ' Cells are trimmed to remove the padding spaces added when the rows were built.
            Dim oldModel As String = Trim(dg.CurrentRow.Cells(1).Value)
            Dim oldDesc As String = Trim(dg.CurrentRow.Cells(2).Value)
            Dim oldAction As String = Trim(dg.CurrentRow.Cells(3).Value)
            Dim oldOwner As String = Trim(dg.CurrentRow.Cells(4).Value)
            Dim oldObjID As String = Trim(dg.CurrentRow.Cells(6).Value)

            ' ObjectNumber is set to 0 so that the query looks the object up by ObjectId.
            Form1.greeterAW.Attributes.ObjectId = oldObjID
            Form1.greeterAW.Attributes.ObjectNumber = 0

            Dim result As AW.Result
            result = Form1.greeterAW.ObjectQuery()

            If Not result = AW.Result.Success Then
                MsgBox(result.ToString)
                Exit Sub
            End If

            Dim model = Form1.greeterAW.Attributes.ObjectModel
            Dim desc = Form1.greeterAW.Attributes.ObjectDescription
            Dim act = Form1.greeterAW.Attributes.ObjectAction
            Dim own As String = Form1.greeterAW.Attributes.ObjectOwner
            Dim objID As String = Form1.greeterAW.Attributes.ObjectId

            ' This comparison keeps a row edited through EditObjects, or an object changed on the
            ' server since loading, from being deleted.
            If oldModel = model And oldDesc = desc And oldAction = act And oldOwner = own And oldObjID = objID Then

                Form1.greeterAW.Attributes.ObjectId = oldObjID
                Form1.greeterAW.Attributes.ObjectNumber = 0
                Form1.greeterAW.Attributes.ObjectX = 0
                Form1.greeterAW.Attributes.ObjectZ = 0

                result = Form1.greeterAW.ObjectDelete()


                If result = AW.Result.Success Then

                    ' The row leaves the grid only when queryStop is True; otherwise it stays
                    ' after a successful delete.
                    If queryStop = True Then
                        dg.Rows.Remove(dg.CurrentRow)
                    End If

                    MsgBox("Object deleted", MsgBoxStyle.Information)
                ElseIf result = AW.Result.ObjectNoControl Then
                    MsgBox("Unable to delete the object!" & vbNewLine & "You do not have the right to delete objects of another citizen.", MsgBoxStyle.Exclamation, "Unable to delete")
                Else
                    MsgBox("Unable to delete the object!" & vbNewLine & "Return message: " & result.ToString, MsgBoxStyle.Exclamation, "Unable to delete")
                End If
            End If
        End If

    End Sub

End Class
