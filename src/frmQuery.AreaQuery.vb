' Runs an area query of world objects around a typed cell coordinate and reports the totals on the
' query form. CreateNewFormQuery first validates the coordinates with Coords. It then either
' reuses Form1.greeterAW when that instance is already in the requested world, or, after the user
' agrees, logs in a second instance, Form1.queryBot, and enters the world with it. In both
' branches the cell and object event handlers are attached first, a 3x3 or 5x5 sequence array is
' sized from chk3x3, and Query or Query5x5 is called repeatedly until the instance reports
' QueryComplete or queryStop is set. The counters object_count and object_countSearch are zeroed
' before that loop and read afterward to build the status text, and chkSort decides whether
' SortList runs. TestWorkerQuery_DoWork starts all of this by marshalling the call onto the form's
' thread.
Option Explicit On
Imports System
Imports AW
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

Partial Friend Class frmQuery
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Create New Form"
    ''' <summary>
    ''' Does the whole query on the form's thread. Application.DoEvents is called before each Query
    ''' so the form keeps repainting and handling input while the loop runs. Any failure shows a
    ''' message box and leaves the method early, so the status and sort steps at the end run only
    ''' once the loop has finished or been stopped.
    ''' </summary>
    Private Sub CreateNewFormQuery()
        Dim nf As New Form
        Dim c As New TextBox()
        nf.Size = New System.Drawing.Size(487, 416)
        nf.Name = "Form6"
        nf.Text = "Form6"
        nf.Location = New System.Drawing.Point(0, 0)
        c.Name = "text1"
        c.Size = New System.Drawing.Size(100, 20)
        c.Location = New System.Drawing.Point(54, 37)
        nf.BackColor = System.Drawing.Color.Gray

        nf.Activate()
        nf.Controls.Add(c)


        ' Coords is checked before any handler is attached or any bot is logged in, so a bad
        ' coordinate stops everything with only a status message.
        If Coords() = False Then
            lblStatus.Text = "Wrong format on the coordinates"
            Exit Sub
        End If

        ' ##### DUPLICATION OF MOST OF THE CODE AS WE CANNOT TEST THE FLAG IN EACH LOOP (for speed)
        ' TESTING A SETTING INSIDE A LOOP IS MUCH SLOWER. THEREFORE WE NEED TO HARD CODE THE RULE
        ' WITH AN IF
        ' begin query
        Dim UserP As String
        Dim Msg As MsgBoxResult
        Dim world, CurrentWorld As String
        ' gr receives the Result of each SDK call below and is tested right after that call.
        Dim gr As Result

        ' Both sides are lowercased, so the world-name match ignores case. Only the typed name is
        ' trimmed, so the greeter's name is compared exactly as the instance reports it.
        CurrentWorld = Form1.greeterAW.Attributes.WorldName.ToLower
        world = Trim(txtWorld.Text.ToLower)

        If CurrentWorld = world Then
            ' query with the greeter as it is already in the required world
            _EventObjectAdd = New AW.InstanceEventHandler(AddressOf queryBot_EventObjectAdd)
            _EventObjectDelete = New AW.InstanceEventHandler(AddressOf queryBot_EventObjectDelete)
            _EventCellObject = New AW.InstanceEventHandler(AddressOf queryBot_EventCellObject)
            _EventCellBegin = New AW.InstanceEventHandler(AddressOf queryBot_EventCellBegin)
            _EventCellBegin5x5 = New AW.InstanceEventHandler(AddressOf queryBot_EventCellBegin5x5)

            ' Handlers are attached before the first Query call so that cell and object callbacks
            ' raised while the query runs reach this form. Only one of the two EventCellBegin
            ' handlers is attached, chosen by chk3x3 to match the grid size used for the query.
            AddHandler Form1.greeterAW.EventCellObject, _EventCellObject
            If chk3x3.Checked = True Then
                AddHandler Form1.greeterAW.EventCellBegin, _EventCellBegin
            Else
                AddHandler Form1.greeterAW.EventCellBegin, _EventCellBegin5x5
            End If
            AddHandler Form1.greeterAW.EventObjectAdd, _EventObjectAdd
            AddHandler Form1.greeterAW.EventObjectDelete, _EventObjectDelete

            ' ReDim with upper bounds 2 gives indices 0 to 2, a 3 by 3 array for Query, and bounds
            ' 4 give the 5 by 5 array that Query5x5 takes. Without Preserve the array is recreated
            ' each run, so values from an earlier query are not carried over.
            If chk3x3.Checked = True Then
                ReDim sequence(2, 2)
            Else

                ReDim sequence(4, 4)
            End If
            ' The typed cell coordinates are converted to sector coordinates, which are what Query
            ' takes and what the status text later reports. CInt raises an exception on text it
            ' cannot convert.
            query_x = AW.Utility.SectorFromCell(CInt(Trim$(str_x)))
            query_z = AW.Utility.SectorFromCell(CInt(Trim$(str_z)))


            object_count = 0 ' must be here to total up object number correctly
            object_countSearch = 0
            lblStatus.Text = "Querying.....Please wait"
            ' queryStop is cleared before the loop and nothing else in this method sets it, so
            ' only code run during Application.DoEvents can end the loop early by setting it to
            ' True.
            queryStop = False
            Application.DoEvents()
            ' RUN QUERY OPPERATION
            Do
                ' Query is called again on every pass until Attributes.QueryComplete becomes True.
                ' Any result other than Success is reported and the method exits, skipping the
                ' status and sort steps. Three known codes get their own wording and every other
                ' code is shown by its enum name.
                Try
                    If chk3x3.Checked = True Then
                        Application.DoEvents()
                        gr = Form1.greeterAW.Query(query_x, query_z, sequence)
                        If gr <> Result.Success Then
                            If gr = Result.SDKNotInitialized Then
                                MsgBox("SDK API has not been initialized")
                                Exit Sub
                            End If
                            If gr = Result.InstanceInvalid Then
                                MsgBox("No instance")
                                Exit Sub
                            End If
                            If gr = Result.ServerDown Then
                                MsgBox("Connection to the server is down")
                                Exit Sub
                            End If
                            MsgBox("Query failed (Reason: " & gr.ToString() & ")")
                            Exit Sub
                        End If
                    Else
                        Application.DoEvents()
                        gr = Form1.greeterAW.Query5x5(query_x, query_z, sequence)
                        If gr <> Result.Success Then
                            If gr = Result.SDKNotInitialized Then
                                MsgBox("SDK API has not been initialized")
                                Exit Sub
                            End If
                            If gr = Result.InstanceInvalid Then
                                MsgBox("No instance")
                                Exit Sub
                            End If
                            If gr = Result.ServerDown Then
                                MsgBox("Connection to the server is down")
                                Exit Sub
                            End If
                            MsgBox("Query failed (Reason: " & gr.ToString() & ")")
                            Exit Sub
                        End If
                    End If
                Catch ex As Exception
                    ' The outer message is shown first, then each inner exception's message in its
                    ' own box, walking the InnerException chain until it is Nothing. A wrapper
                    ' with one inner cause therefore shows two boxes.
                    MsgBox(ex.Message)
                    Dim curex As Exception = ex.InnerException
                    While curex IsNot Nothing
                        MsgBox(curex.Message)
                        curex = curex.InnerException
                    End While
                    Exit Sub
                End Try
            Loop Until Form1.greeterAW.Attributes.QueryComplete = True Or queryStop = True


            ' Status is rewritten only when the loop ended through QueryComplete. A stopped query
            ' leaves lblStatus untouched here.
            If queryStop = False Then
                ' clean up status
                If Trim(search_model) = "" And Trim(search_desc) = "" And Trim(search_action) = "" And Trim(search_owner) = "" Then
                    ' "{0:#,##0}" groups thousands, so 12345 shows as "12,345". The last digit in the
                    ' pattern is required, so a count of 0 shows as "0".
                    lblStatus.Text = "Query complete: " & String.Format("{0:#,##0}", object_count) & " objects at sector (" & query_x & "," & query_z & ")"
                    ' The live update note is shown only for an unfiltered query. A search leaves
                    ' lblStatus2 unchanged.
                    lblStatus2.Text = "Entering live update mode."


                Else
                    ' Reached when any of search_model, search_desc, search_action or search_owner
                    ' holds non-blank text. The matches in object_countSearch are reported against
                    ' the full object_count, with 0, 1 and more each worded differently. For
                    ' example, 1 match among 2500 objects reads "1 object found among 2,500 total
                    ' objects".
                    If object_countSearch = 0 Then
                        lblStatus.Text = "Query complete: No objects found among " & String.Format("{0:#,##0}", object_count) & " total objects at sector (" & query_x & "," & query_z & ")"
                    Else
                        If object_countSearch = 1 Then

                            lblStatus.Text = "Query complete: " & String.Format("{0:#,##0}", object_countSearch) & " object found among " & String.Format("{0:#,##0}", object_count) & " total objects at sector (" & query_x & "," & query_z & ")"
                        Else
                            lblStatus.Text = "Query complete: " & String.Format("{0:#,##0}", object_countSearch) & " objects found among " & String.Format("{0:#,##0}", object_count) & " total objects at sector (" & query_x & "," & query_z & ")"
                        End If
                    End If

                End If

            End If

            ' RUN SOMETHING IF THE SORT CHECK HAS BEEN ENABLED

            If chkSort.Checked = True Then
                ' Sorting runs whether the query completed or was stopped, as long as the loop was
                ' left without an error exit.
                SortList()
            End If

            ' The button is enabled only here, only on the greeter path, and only when at least
            ' one object was counted. A zero count leaves it in whatever state it already had.
            If object_count <> 0 Then
                btnErrorSearch.Enabled = True
            End If
        Else
            ' A different world is queried through a separate instance, and the user must confirm
            ' because this logs in another bot. Choosing No leaves the method with nothing
            ' changed.
            UserP = "This will log in a second bot as the query is in another world" & vbCrLf & "Do you want to proceed?"
            Msg = MsgBox(UserP, MsgBoxStyle.YesNo, "Second Bot?")

            If Msg = MsgBoxResult.Yes Then
                '#################################
                'LOGIN BOT

                Try
                    lblStatus.Text = "Starting bot...."
                    Application.DoEvents()
                    ' A new instance is created on Form1's host and port and assigned to
                    ' Form1.queryBot, replacing whatever that field held. Handlers are attached
                    ' with AddressOf directly rather than through the fields used on the greeter
                    ' path. Only InstanceAttributeException is caught here, and its ErrorCode is
                    ' shown.
                    Form1.queryBot = New AW.Instance(Form1.UNIHost, Form1.UNIPort)

                    AddHandler Form1.queryBot.EventObjectAdd, AddressOf Me.queryBot_EventObjectAdd
                    AddHandler Form1.queryBot.EventObjectDelete, AddressOf queryBot_EventObjectDelete
                    If chk3x3.Checked = True Then
                        AddHandler Form1.queryBot.EventCellBegin, AddressOf queryBot_EventCellBegin
                    Else
                        AddHandler Form1.queryBot.EventCellBegin, AddressOf queryBot_EventCellBegin5x5
                    End If
                    AddHandler Form1.queryBot.EventCellObject, AddressOf queryBot_EventCellObject
                    lblStatus.Text = "Instance created...."
                Catch ex As InstanceAttributeException
                    MsgBox("Failed to create instance (Reason: " & ex.ErrorCode & ")")
                    Exit Sub
                End Try
                Try
                    ' The bot logs in under the fixed name "QueryBot", with Form1.user as owner
                    ' and Form1.password as privilege password. Every listed failure calls
                    ' DestroyBot before its message so the half-made instance is torn down. A
                    ' failing code that is not listed falls through to "Bot login successful".
                    Form1.queryBot.Attributes.LoginName = "QueryBot"
                    Form1.queryBot.Attributes.LoginOwner = Form1.user

                    Form1.queryBot.Attributes.LoginPrivilegePassword = Form1.password
                    gr = Form1.queryBot.Login
                    If gr <> Result.Success Then
                        If gr = Result.SDKNotInitialized Then
                            DestroyBot()
                            MsgBox("SDK API has not been initialized")
                            Exit Sub
                        End If
                        If gr = Result.InstanceInvalid Then
                            DestroyBot()
                            MsgBox("No instance")
                            Exit Sub
                        End If
                        If gr = Result.ServerDown Then
                            DestroyBot()
                            MsgBox("Connection to the server is down")
                            Exit Sub
                        End If
                        If gr = Result.VerbEjectExcess Then
                            DestroyBot()
                            MsgBox("Disconnected from world due to ejection")
                            Exit Sub
                        End If
                        If gr = Result.BotLimitExceeded Then
                            DestroyBot()
                            MsgBox("Bot limit of the owner citizenship would be exceeded if the bot is logged in")
                            Exit Sub
                        End If
                        If gr = Result.CitizenNotFound Then
                            DestroyBot()
                            MsgBox("No citizenship with a matching citizen number was found")
                            Exit Sub
                        End If
                        If gr = Result.PasswordInvalid Then
                            DestroyBot()
                            MsgBox("Unable to login due to invalid password")
                            Exit Sub
                        End If
                        If gr = Result.CitizenDisabled Then
                            DestroyBot()
                            MsgBox("Citizenship of the owner has been disabled")
                            Exit Sub
                        End If
                        If gr = Result.NameTooShort Then
                            DestroyBot()
                            MsgBox("Name must be at least 2 characters")
                            Exit Sub
                        End If
                        If gr = Result.NameTooLong Then
                            DestroyBot()
                            MsgBox("Name cannot be longer than 16 characters")
                            Exit Sub
                        End If
                        If gr = Result.NameInvalidCharacters Then
                            DestroyBot()
                            MsgBox("Name contains invalid character(s)")
                            Exit Sub
                        End If
                        If gr = Result.CitizenNotFound Then
                            DestroyBot()
                            MsgBox("No citizenship with a matching citizen number was found")
                            Exit Sub
                        End If
                        If gr = Result.NameEndsWithBlank Then
                            DestroyBot()
                            MsgBox("Name cannot end with a blank")
                            Exit Sub
                        End If
                        If gr = Result.NameInvalidBlanks Then
                            DestroyBot()
                            MsgBox("Name contains invalid blank(s)")
                            Exit Sub
                        End If
                        If gr = Result.CitizenNotExpired Then
                            DestroyBot()
                            MsgBox("Citizenship of the owner has expired")
                            Exit Sub
                        End If
                        If gr = Result.SDKOutdated Then
                            DestroyBot()
                            MsgBox("SDK build either contains a serious flaw or is outdated and must be upgraded")
                            Exit Sub
                        End If
                    End If  '###### end login test ##########

                    lblStatus.Text = "Bot login successful....."
                    Application.DoEvents()
                Catch ex As Exception
                    ' Any exception during login also calls DestroyBot before the reason is
                    ' reported.
                    DestroyBot()
                    MsgBox("Failed to log in (Reason: " & ex.Message & ")")
                    Exit Sub
                End Try
                '###########################

                'enter world code


                Try
                    lblStatus.Text = "Entering world....."
                    ' The world is entered with the trimmed name as typed, not the lowercased copy
                    ' used in the comparison above. Failures follow the login pattern: DestroyBot,
                    ' then a message, then exit.
                    gr = Form1.queryBot.Enter(Trim(txtWorld.Text))
                    If gr <> Result.Success Then
                        If gr = Result.SDKNotInitialized Then
                            DestroyBot()
                            MsgBox("SDK API has not been initialized")
                            Exit Sub
                        End If
                        If gr = Result.InstanceInvalid Then
                            DestroyBot()
                            MsgBox("No instance")
                            Exit Sub
                        End If
                        If gr = Result.ServerDown Then
                            DestroyBot()
                            MsgBox("Connection to the server is down")
                            Exit Sub
                        End If
                        If gr = Result.WorldNotFound Then
                            DestroyBot()
                            MsgBox("No world with a matching name has been started on the server")
                            Exit Sub
                        End If
                        If gr = Result.VerbEjectExcess Then
                            DestroyBot()
                            MsgBox("Disconnected from world due to ejection")
                            Exit Sub
                        End If
                        If gr = Result.CitizenNotAllowedInWorld Then
                            DestroyBot()
                            MsgBox("Citizenship of the owner does not have bot rights in the world")
                            Exit Sub
                        End If
                        If gr = Result.OccupantNotFound2 Then
                            DestroyBot()
                            MsgBox("No user with a matching session number has entered the world")
                            Exit Sub
                        End If

                    End If

                    lblStatus.Text = "Entered world successfully....."
                    Application.DoEvents()
                Catch ex As Exception
                    ' Here the message box comes before DestroyBot, the reverse order of the login
                    ' catch.
                    MsgBox("Failed to enter world (Reason: " & ex.Message & ")")

                    DestroyBot()
                    Exit Sub
                End Try

                'end login / enter world code
                '############################

                If chk3x3.Checked = True Then
                    ' Erase drops the previous array before ReDim makes a fresh one, giving the
                    ' same 3x3 or 5x5 shapes as on the greeter path.
                    Erase sequence
                    ReDim sequence(2, 2)
                Else
                    Erase sequence
                    ReDim sequence(4, 4)
                End If
                query_x = AW.Utility.SectorFromCell(CInt(Trim$(str_x)))
                query_z = AW.Utility.SectorFromCell(CInt(Trim$(str_z)))


                ' The counters are zeroed only after the bot has entered the world, so a failed
                ' login or world entry leaves the counts from any earlier run in place.
                object_count = 0 ' must be here to total up object number correctly
                object_countSearch = 0
                lblStatus.Text = "Querying.....Please wait"
                queryStop = False
                Application.DoEvents()
                ' RUN QUERY OPPERATION
                Do
                    ' Unlike the greeter loop, only SDKNotInitialized, InstanceInvalid and
                    ' ServerDown end this loop, each after DestroyBot. Any other non-success
                    ' result is passed over, and Query or Query5x5 is called again on the next
                    ' pass. The catch below shows the messages and exits without calling
                    ' DestroyBot.
                    Try
                        If chk3x3.Checked = True Then
                            Application.DoEvents()
                            gr = Form1.queryBot.Query(query_x, query_z, sequence)
                            If gr <> Result.Success Then
                                If gr = Result.SDKNotInitialized Then
                                    DestroyBot()
                                    MsgBox("SDK API has not been initialized")
                                    Exit Sub
                                End If
                                If gr = Result.InstanceInvalid Then
                                    DestroyBot()
                                    MsgBox("No instance")
                                    Exit Sub
                                End If
                                If gr = Result.ServerDown Then
                                    DestroyBot()
                                    MsgBox("Connection to the server is down")
                                    Exit Sub
                                End If
                            End If
                        Else
                            Application.DoEvents()
                            gr = Form1.queryBot.Query5x5(query_x, query_z, sequence)
                            If gr <> Result.Success Then
                                If gr = Result.SDKNotInitialized Then
                                    DestroyBot()
                                    MsgBox("SDK API has not been initialized")
                                    Exit Sub
                                End If
                                If gr = Result.InstanceInvalid Then
                                    DestroyBot()
                                    MsgBox("No instance")
                                    Exit Sub
                                End If
                                If gr = Result.ServerDown Then
                                    DestroyBot()
                                    MsgBox("Connection to the server is down")
                                    Exit Sub
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        Dim curex As Exception = ex.InnerException
                        While curex IsNot Nothing
                            MsgBox(curex.Message)
                            curex = curex.InnerException
                        End While
                        Exit Sub
                    End Try
                Loop Until Form1.queryBot.Attributes.QueryComplete = True Or queryStop = True


                ' The status wording follows the same rules as the greeter branch. This branch has
                ' no step that enables btnErrorSearch.
                If queryStop = False Then
                    ' clean up status
                    If Trim(search_model) = "" And Trim(search_desc) = "" And Trim(search_action) = "" And Trim(search_owner) = "" Then
                        lblStatus.Text = "Query complete: " & String.Format("{0:#,##0}", object_count) & " objects at sector (" & query_x & "," & query_z & ")"
                        lblStatus2.Text = "Entering live update mode."


                    Else
                        If object_countSearch = 0 Then
                            lblStatus.Text = "Query complete: No objects found among " & String.Format("{0:#,##0}", object_count) & " total objects at sector (" & query_x & "," & query_z & ")"
                        Else
                            If object_countSearch = 1 Then

                                lblStatus.Text = "Query complete: " & String.Format("{0:#,##0}", object_countSearch) & " object found among " & String.Format("{0:#,##0}", object_count) & " total objects at sector (" & query_x & "," & query_z & ")"
                            Else
                                lblStatus.Text = "Query complete: " & String.Format("{0:#,##0}", object_countSearch) & " objects found among " & String.Format("{0:#,##0}", object_count) & " total objects at sector (" & query_x & "," & query_z & ")"
                            End If
                        End If

                    End If

                End If

                ' RUN SOMETHING IF THE SORT CHECK HAS BEEN ENABLED

                If chkSort.Checked = True Then
                    SortList()
                End If
            Else
                ' Reached when the user answers No to the second-bot prompt.
                Exit Sub
            End If
        End If

    End Sub


    ''' <summary>
    ''' DoWork runs on a worker thread, but CreateNewFormQuery touches controls, so Me.Invoke runs
    ''' it on the form's own thread and blocks the worker until it returns. The empty Catch discards
    ''' any exception that Invoke passes back, so an error escaping the query's own handlers ends
    ''' here without a message.
    ''' </summary>
    Private Sub TestWorkerQuery_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles TestWorkerQuery.DoWork
        Dim A As New delCreateNewFormQuery(AddressOf CreateNewFormQuery)
        Try

            Me.Invoke(A)
        Catch
        End Try
    End Sub
#End Region


End Class
