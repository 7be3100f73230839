Imports System.Text
Imports System.Xml.XPath
Imports System.Security.Permissions
Imports AW

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This runs when a visitor clicks a HUD element. Ids HUD_ID&amp;601 to HUD_ID&amp;610 are the
    ''' ten buttons, HUD_ID&amp;655 is the Show/Hide toggle and HUD_ID&amp;656 is the picture panel.
    ''' A click on any other id does nothing. A button either opens the picture panel, sends a link,
    ''' or teleports the clicking session.
    ''' </summary>
    Public Sub AW_OnEventHudClick(ByVal sender As AW.IInstance)
        ' Both switches must be on. Otherwise the click is ignored before any attribute is read,
        ' and nothing is logged.
        If bol_InGlobal = False Then Exit Sub
        ' Both switches are plain fields read again at the start of every event, so flipping
        ' either one takes effect on the very next click. This handler destroys no HUD element
        ' when it leaves here, so whatever the visitor already sees is left as it is.
        If enable_HUD = False Then Exit Sub
        ' The clicked id is read from greeterAW's attributes, while the session is read from
        ' sender's.
        Dim celementId = greeterAW.Attributes.HudElementId
        ' session is the one target for the rest of the method. Every HUDCreatePic, HUDCreate,
        ' UrlSend, Teleport and HudDestroy call below receives it as its session argument, and the
        ' picture panel and the toggle get it as their HudElementSession.
        Dim session = sender.Attributes.HudElementSession
        ' This stays empty when the session is not in users_aw. In VB string comparison an empty
        ' string equals Nothing, so every later "str_HUDuser <> Nothing" test then skips the
        ' HUDusers bookkeeping. The click itself is still handled.
        Dim str_HUDuser As String = ""
        ' Each users_aw entry holds a name at index 0 and a session at index 1. The loop does not
        ' stop at the first match, so if a session appears twice the last name wins. This lookup
        ' runs before the Try, so an error here is not passed to the logging Catch at the end. An
        ' entry with fewer than two items would cause such an error.
        For Each hudUser As String() In users_aw
            ' Take rows {"visitorA", "5"} and {"visitorB", "7"} and a click from session 7. The
            ' first row leaves str_HUDuser at "" and the second sets it to "visitorB". A row whose
            ' session does not match never clears a name that an earlier row already set.
            If hudUser(1) = session Then str_HUDuser = hudUser(0)
        Next

        ' One Catch covers everything below. It logs the error and swallows it. A failure partway
        ' through can leave some attributes already set while the teleport, link or HUD element is
        ' never sent.
        Try
            ' `&` joins text, so each id is HUD_ID followed by three digits. With HUD_ID = 12 this
            ' branch matches 12601, button 2 matches 12602 and so on up to 12610. The suffixes 655
            ' and 656 belong to the Show/Hide toggle and the picture panel, so no button may use
            ' them.
            If celementId = HUD_ID & 601 Then
                ' Only the button whose number equals HUDPicHide opens the picture, and only while
                ' HUDPictures is True. That is button 1 here. Every other case goes to the link or
                ' teleport code below. VB `And` evaluates both sides, and neither side has side
                ' effects.
                If HUDPicHide = 1 And HUDPictures = True Then
                    'Open picture
                    If HUDPicOpen <> Nothing Then
                        ' When HUDPicOpen is empty or Nothing, this whole open step is skipped and
                        ' the click does nothing. HUDCreatePic10 down to HUDCreatePic1 are called
                        ' with False, highest first, before the panel is created. Closing the
                        ' panel (HUD_ID&656) calls them with True in the opposite order.
                        HUDCreatePic10(session, False)
                        ' All ten of these calls run before any panel attribute is written. If one
                        ' of them throws, control jumps to the outer Catch, so this click creates
                        ' neither the panel nor a HUDusers entry.
                        HUDCreatePic9(session, False)
                        HUDCreatePic8(session, False)
                        HUDCreatePic7(session, False)
                        HUDCreatePic6(session, False)
                        HUDCreatePic5(session, False)
                        HUDCreatePic4(session, False)
                        HUDCreatePic3(session, False)
                        HUDCreatePic2(session, False)
                        ' HUDCreatePic1 closes the countdown. The open branches of all ten buttons
                        ' use this same order, 10 first and 1 last. Only the close branch near the
                        ' end of the method calls them the other way round.
                        HUDCreatePic1(session, False)

                        ' Every button and every session use the same panel id, HUD_ID&656. The
                        ' toggle and close branches destroy that id, so changing it here means
                        ' changing it in both of those places too.
                        greeterAW.Attributes.HudElementType = HudType.Pic
                        ' HUDPicOpen becomes the element text of the picture element.
                        greeterAW.Attributes.HudElementText = HUDPicOpen
                        ' The id is built by joining text, so HUD_ID = 12 gives "12656", not 12 +
                        ' 656 = 668. The same joining is used for the button ids tested in the
                        ' ElseIf chain, so all ids share one prefix.
                        greeterAW.Attributes.HudElementId = HUD_ID & 656
                        ' The element is created for the clicking session.
                        greeterAW.Attributes.HudElementSession = session
                        ' originShow is written as the anchor here and also picks the Select Case
                        ' branch below. The X and Y worked out there therefore belong to the
                        ' anchor the panel is given.
                        greeterAW.Attributes.HudElementOrigin = originShow
                        ' HUDPicTransparencyShow is copied as it is, with no scaling or range
                        ' check here. The setting itself must hold a value that HudElementOpacity
                        ' accepts.
                        greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
                        ' The panel is placed from the chosen screen anchor. Right and bottom
                        ' anchors subtract the full size, and centre anchors subtract half.
                        ' Example with width 200, height 100, RL offset 10 and UD offset 20:
                        ' UpperCenter gives X = -100 + 10 = -90 and Y = 20. LowerRight gives X =
                        ' -(200 + 10) = -210 and Y = -(100 + 20) = -120. MiddleCenter ignores both
                        ' offsets and gives X = -100, Y = -50. There is no Case Else, so for any
                        ' other originShow value X and Y are not assigned.
                        Select Case originShow
                            Case HudOrigin.UpperLeft
                                ' UpperLeft takes both offsets unchanged and uses neither the
                                ' width nor the height. With RL offset 10 and UD offset 20, the
                                ' panel gets X = 10 and Y = 20.
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperCenter
                                ' In VB `/` is floating-point division, so an odd width gives a
                                ' half value that is converted to a whole number when stored. For
                                ' example, 201 gives 100.5.
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2) + int_PicHUDOpenOffsetRL
                                ' Y for UpperCenter is the bare UD offset, the same as for
                                ' UpperLeft and UpperRight. All three top anchors therefore give Y
                                ' = 20 in the running example.
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperRight
                                ' UpperRight subtracts the full width together with the RL offset,
                                ' so a larger offset moves X further negative. Width 200 gives
                                ' -210 with offset 10 and -230 with offset 30.
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.MiddleLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                ' MiddleLeft halves the height and subtracts the UD offset with
                                ' it. Height 100 and UD offset 20 give Y = -(50 + 20) = -70, while
                                ' X stays at the RL offset, 10.
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.MiddleCenter
                                ' Only MiddleCenter ignores both offset settings.
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2)
                                ' An odd height gives a half value here as well. Height 101 makes
                                ' Y = -50.5 before it is stored.
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2)
                            Case HudOrigin.MiddleRight
                                ' MiddleRight joins the right-edge rule for X with the middle-row
                                ' rule for Y. Width 200, height 100 and offsets 10 and 20 give X =
                                ' -210 and Y = -70.
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                ' LowerLeft keeps X at the RL offset and subtracts the full height
                                ' plus the UD offset from Y. Height 100 with UD offset 20 gives Y
                                ' = -120.
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerCenter
                                ' Here the RL offset is subtracted together with the half width.
                                ' With width 200 and RL offset 10 this gives -110, while
                                ' UpperCenter gives -90 for the same numbers.
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2 + int_PicHUDOpenOffsetRL)
                                ' LowerLeft, LowerCenter and LowerRight share this Y formula. All
                                ' three bottom anchors give Y = -120 for height 100 and UD offset
                                ' 20.
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                ' LowerRight is the last anchor handled. A new anchor value would
                                ' need its own Case here and in each of the nine copies of this
                                ' Select Case in the other button branches. Without it, X and Y
                                ' stay unassigned in that branch.
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                        End Select
                        ' The flag sums are 259 with FlashPicShow and 3 without. The two differ
                        ' only in the 256 bit.
                        greeterAW.Attributes.HudElementZ = 1
                        ' FlashPicShow is read each time a panel is opened, so changing it only
                        ' affects panels created by later clicks.
                        If FlashPicShow = True Then
                            ' VB folds 1 + 2 + 256 into the constant 259. Bits 1 and 2 are set in
                            ' both branches, and only bit 256 depends on FlashPicShow.
                            greeterAW.Attributes.HudElementFlags = 1 + 2 + 256
                        Else
                            greeterAW.Attributes.HudElementFlags = 1 + 2
                        End If
                        ' The colour comes straight from int_PicColorShow, with no conversion or
                        ' check in this code.
                        greeterAW.Attributes.HudElementColor = int_PicColorShow
                        ' The size uses the same HUDPicOpenWidth and HUDPicOpenHeight as the
                        ' position arithmetic above. X = -210 at UpperRight was worked out for a
                        ' 200-wide panel. A different size here would leave X and Y worked out for
                        ' another box.
                        greeterAW.Attributes.HudElementSizeX = HUDPicOpenWidth
                        greeterAW.Attributes.HudElementSizeY = HUDPicOpenHeight
                        ' A non-zero result is shown in a modal message box, and this handler
                        ' waits until the box is closed. The user is still added to HUDusers
                        ' afterwards, even though the panel was not created.
                        Dim result As AW.Result = greeterAW.HudCreate()
                        ' Only a zero result skips the message box. Any other value, negative or
                        ' positive, is shown before the bookkeeping line runs.
                        If result <> 0 Then
                            ' MsgBox is handed the Result value itself, with no added text, so the
                            ' box shows only that value.
                            MsgBox(result)
                        End If
                        ' Each open appends a new {name, time} pair. Nothing checks for an
                        ' existing entry, so repeated opens by the same user leave several
                        ' entries.
                        If str_HUDuser <> Nothing Then HUDusers.Add(New Object() {str_HUDuser, DateTime.Now})
                    End If
                Else
                    'Teleport
                    If HUDPictures = False Then
                        If TextHUDcoords1.ToLower.Contains("http://") Then
                            ' The "3d:" test runs on the untrimmed value, in any letter case, and
                            ' the prefix must be the first three characters. A leading space makes
                            ' the whole string, prefix included, go out as an ordinary link with
                            ' UrlTarget3D False.
                            If TextHUDcoords1.ToLower.StartsWith("3d:") Then
                                ' Remove(0, 3) drops exactly the three prefix characters, and Trim
                                ' then drops any space after them. "3D: " followed by an address
                                ' leaves just the address.
                                Dim str_url As String = TextHUDcoords1.Remove(0, 3)
                                ' UrlTarget3D is set before every UrlSend in both branches, so a
                                ' value left over from an earlier click never carries over.
                                sender.Attributes.UrlTarget3D = True
                                ' The prefix is removed in whatever case it was typed, because
                                ' only a lower-cased copy was tested. A value of "3D:" followed by
                                ' two spaces and a link reaches UrlSend as the bare link once Trim
                                ' has run.
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.Attributes.UrlTarget3D = False
                                ' The link is sent exactly as stored, without Trim.
                                sender.UrlSend(session, TextHUDcoords1)
                            End If
                        Else
                            ' CalcCoordsHUD receives the trimmed value. An empty or Nothing result
                            ' sends no teleport and logs nothing.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(TextHUDcoords1))
                            If str_strCoords <> Nothing Then
                                ' The text is split on single spaces, and the fields are read as
                                ' world, Z, X, Y, yaw at indexes 0 to 4. For example, "world1 1000
                                ' -2000 0 900" gives world "world1", Z 1000, X -2000, Y 0 and yaw
                                ' 900. Two spaces in a row produce an empty field and shift every
                                ' later value by one. Fewer than five fields raise an index error,
                                ' which the outer Catch logs, and no teleport is sent.
                                Dim str_array As String() = str_strCoords.Split(" ")
                                ' The ArrayList holds str_array as its only element. The loop
                                ' variable below is that same array, and its indexes 0 to 4 are
                                ' the fields of the split string.
                                Dim Col_Coords As New ArrayList
                                ' The list only ever holds this one array, so the loop below runs
                                ' exactly once.
                                Col_Coords.Add(str_array)
                                ' Only indexes 0 to 4 are read. A sixth field, or the empty last
                                ' field that a trailing space leaves, is ignored.
                                For Each coords As Object In Col_Coords
                                    ' coords is typed Object, so coords(1) is resolved at run time
                                    ' and the text is converted to a number when assigned. A
                                    ' non-numeric field throws, and the outer Catch logs it.
                                    ' Attributes assigned before that field keep their new values,
                                    ' but Teleport is not called.
                                    sender.Attributes.TeleportZ = coords(1)
                                    ' The string lists Z before X. A value written as world, X, Z
                                    ' would swap the two axes without raising any error.
                                    sender.Attributes.TeleportX = coords(2)
                                    ' Y is the fourth field. In the example "world1 1000 -2000 0
                                    ' 900" it is 0.
                                    sender.Attributes.TeleportY = coords(3)
                                    ' Yaw is the fifth and last field read: 900 in the same
                                    ' example.
                                    sender.Attributes.TeleportYaw = coords(4)
                                    ' The world is assigned after the four numbers and is set even
                                    ' when the target is the current world.
                                    sender.Attributes.TeleportWorld = coords(0)
                                    ' The world names are compared without regard to case. Only a
                                    ' same-world target gets TeleportWarp from HUDWarp1. For any
                                    ' other world TeleportWarp is not assigned here, so sender
                                    ' keeps whatever value it already holds.
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' The single-line If maps HUDWarp1 True to True and
                                        ' anything else to False. For a same-world target,
                                        ' TeleportWarp follows HUDWarp1 exactly.
                                        If HUDWarp1 = True Then sender.Attributes.TeleportWarp = True Else sender.Attributes.TeleportWarp = False
                                    End If
                                    ' The teleport goes to the clicking session only.
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    Else
                        ' Picture mode reads HUDPicCoords1 and HUDPicWarp1 instead of
                        ' TextHUDcoords1 and HUDWarp1. The link, "3d:" and coordinate rules are
                        ' the same as in text mode.
                        If HUDPicCoords1.ToLower.Contains("http://") Then
                            ' Inside picture mode, button 1 reaches this test only when HUDPicHide
                            ' is not 1. With HUDPicHide = 4, for example, button 1 sends a link or
                            ' teleports from HUDPicCoords1, while button 4 opens the panel.
                            If HUDPicCoords1.ToLower.StartsWith("3d:") Then
                                ' As in text mode, Remove(0, 3) drops the three prefix characters
                                ' exactly as they were typed.
                                Dim str_url As String = HUDPicCoords1.Remove(0, 3)
                                sender.Attributes.UrlTarget3D = True
                                ' Trim on the remainder removes any spaces between the prefix and
                                ' the link, and any at the end.
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                ' UrlTarget3D is set to False before a plain link, the counterpart
                                ' of the True written in the 3d branch just above.
                                sender.Attributes.UrlTarget3D = False
                                ' This link is sent as stored, without Trim.
                                sender.UrlSend(session, HUDPicCoords1)
                            End If
                        Else
                            ' An empty or Nothing result sends no teleport.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(HUDPicCoords1))
                            ' CalcCoordsHUD gets HUDPicCoords1 trimmed, the same treatment
                            ' TextHUDcoords1 gets in text mode.
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    ' These field positions match text mode, so one coordinate
                                    ' string means the same target under either HUDPictures
                                    ' setting.
                                    sender.Attributes.TeleportZ = coords(1)
                                    sender.Attributes.TeleportX = coords(2)
                                    sender.Attributes.TeleportY = coords(3)
                                    sender.Attributes.TeleportYaw = coords(4)
                                    ' TeleportWorld is written before the world comparison, so it
                                    ' is set whether or not the warp rule below applies.
                                    sender.Attributes.TeleportWorld = coords(0)
                                    ' Only a same-world target gets TeleportWarp, here from
                                    ' HUDPicWarp1.
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDPicWarp1 is separate from HUDWarp1. Switching
                                        ' HUDPictures changes which warp setting a same-world
                                        ' teleport from button 1 uses.
                                        If HUDPicWarp1 = True Then sender.Attributes.TeleportWarp = True Else sender.Attributes.TeleportWarp = False
                                    End If
                                    ' Teleport runs only after all teleport attributes for this
                                    ' pass are written, so it uses the values assigned just above.
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    End If
                End If
            ElseIf celementId = HUD_ID & 602 Then
                ' Button 2 (for example 12602) repeats button 1 with HUDPicHide = 2,
                ' TextHUDcoords2/HUDWarp2 and HUDPicCoords2/HUDPicWarp2.
                If HUDPicHide = 2 And HUDPictures = True Then
                    'Open picture
                    If HUDPicOpen <> Nothing Then
                        ' Button 2 repeats button 1's countdown exactly: the same ten methods, the
                        ' same session and False, from 10 down to 1.
                        HUDCreatePic10(session, False)
                        HUDCreatePic9(session, False)
                        HUDCreatePic8(session, False)
                        HUDCreatePic7(session, False)
                        HUDCreatePic6(session, False)
                        HUDCreatePic5(session, False)
                        HUDCreatePic4(session, False)
                        HUDCreatePic3(session, False)
                        HUDCreatePic2(session, False)
                        HUDCreatePic1(session, False)

                        ' Type is the first attribute set in every open branch. Text, id and
                        ' session follow in the same order for all ten buttons.
                        greeterAW.Attributes.HudElementType = HudType.Pic
                        greeterAW.Attributes.HudElementText = HUDPicOpen
                        ' This is the same shared panel id as for button 1.
                        greeterAW.Attributes.HudElementId = HUD_ID & 656
                        ' As for button 1, the panel is addressed to the session that clicked, not
                        ' to greeterAW's own.
                        greeterAW.Attributes.HudElementSession = session
                        greeterAW.Attributes.HudElementOrigin = originShow
                        greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
                        ' This Select Case is a copy of button 1's. A change to any anchor formula
                        ' must be made in all ten button branches, or the panel's position will
                        ' depend on which button opened it.
                        Select Case originShow
                            Case HudOrigin.UpperLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperCenter
                                ' An odd width gives a half value here too. Width 201 with RL
                                ' offset 10 gives X = -100.5 + 10 = -90.5 before it is stored.
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2) + int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.MiddleLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.MiddleCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2)
                            Case HudOrigin.MiddleRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2 + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                        End Select
                        ' Z is fixed at 1 for the panel, whichever button opens it.
                        greeterAW.Attributes.HudElementZ = 1
                        ' FlashPicShow is shared by all ten buttons, so every open branch chooses
                        ' between flags 259 and 3 from this one setting.
                        If FlashPicShow = True Then
                            greeterAW.Attributes.HudElementFlags = 1 + 2 + 256
                        Else
                            greeterAW.Attributes.HudElementFlags = 1 + 2
                        End If
                        greeterAW.Attributes.HudElementColor = int_PicColorShow
                        greeterAW.Attributes.HudElementSizeX = HUDPicOpenWidth
                        greeterAW.Attributes.HudElementSizeY = HUDPicOpenHeight
                        ' The Result is kept only for the zero test that follows. Nothing else in
                        ' the branch reads it.
                        Dim result As AW.Result = greeterAW.HudCreate()
                        If result <> 0 Then
                            MsgBox(result)
                        End If
                        ' A new pair is appended on every open, as for button 1.
                        If str_HUDuser <> Nothing Then HUDusers.Add(New Object() {str_HUDuser, DateTime.Now})
                    End If
                Else
                    'Teleport
                    If HUDPictures = False Then
                        ' With HUD_ID = 12, this runs for a click on 12602 while HUDPictures is
                        ' False. TextHUDcoords2 is read again on each click, so an edited value
                        ' takes effect on the next one.
                        If TextHUDcoords2.ToLower.Contains("http://") Then
                            If TextHUDcoords2.ToLower.StartsWith("3d:") Then
                                ' The text returned by Remove keeps the original letter case of
                                ' the link. Only the "3d:" test used a lower-cased copy.
                                Dim str_url As String = TextHUDcoords2.Remove(0, 3)
                                sender.Attributes.UrlTarget3D = True
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.Attributes.UrlTarget3D = False
                                ' This link is sent as stored, without Trim.
                                sender.UrlSend(session, TextHUDcoords2)
                            End If
                        Else
                            ' This uses the same five-field world Z X Y yaw layout as button 1.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(TextHUDcoords2))
                            ' Button 2 reuses the five-field layout and the same-world warp rule,
                            ' with HUDWarp2 as its warp setting.
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.Attributes.TeleportZ = coords(1)
                                    sender.Attributes.TeleportX = coords(2)
                                    sender.Attributes.TeleportY = coords(3)
                                    sender.Attributes.TeleportYaw = coords(4)
                                    sender.Attributes.TeleportWorld = coords(0)
                                    ' The world field is compared after ToLower, exactly as in
                                    ' button 1, against the current str_world.
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' Warp is assigned only for a same-world target.
                                        If HUDWarp2 = True Then sender.Attributes.TeleportWarp = True Else sender.Attributes.TeleportWarp = False
                                    End If
                                    ' If any of the five attribute writes above threw, this call
                                    ' is never reached.
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    Else
                        ' Picture mode for button 2 reads only HUDPicCoords2. TextHUDcoords2 is
                        ' ignored while HUDPictures is True.
                        If HUDPicCoords2.ToLower.Contains("http://") Then
                            If HUDPicCoords2.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = HUDPicCoords2.Remove(0, 3)
                                sender.Attributes.UrlTarget3D = True
                                ' Trim applies only to the text left after the prefix, not to the
                                ' stored setting.
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.Attributes.UrlTarget3D = False
                                ' Unlike the 3d branch, this link keeps any spaces stored at
                                ' either end of HUDPicCoords2.
                                sender.UrlSend(session, HUDPicCoords2)
                            End If
                        Else
                            ' An empty HUDPicCoords2 trims to "". What CalcCoordsHUD returns for
                            ' it decides whether a teleport follows.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(HUDPicCoords2))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.Attributes.TeleportZ = coords(1)
                                    sender.Attributes.TeleportX = coords(2)
                                    sender.Attributes.TeleportY = coords(3)
                                    sender.Attributes.TeleportYaw = coords(4)
                                    sender.Attributes.TeleportWorld = coords(0)
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDPicWarp2 sets TeleportWarp only when the target world
                                        ' equals str_world, ignoring case.
                                        If HUDPicWarp2 = True Then sender.Attributes.TeleportWarp = True Else sender.Attributes.TeleportWarp = False
                                    End If
                                    ' As for every button, the teleport is addressed to the
                                    ' clicking session.
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    End If
                End If
            ElseIf celementId = HUD_ID & 603 Then
                ' Button 3 follows the same rules with HUDPicHide = 3 and the settings numbered 3.
                If HUDPicHide = 3 And HUDPictures = True Then
                    'Open picture
                    If HUDPicOpen <> Nothing Then
                        ' HUDPicHide holds a single number, so at most one of the ten buttons
                        ' takes an open branch at a time. With HUDPicHide = 3, buttons 1, 2 and 4
                        ' to 10 fall through to their link or teleport code.
                        HUDCreatePic10(session, False)
                        HUDCreatePic9(session, False)
                        HUDCreatePic8(session, False)
                        HUDCreatePic7(session, False)
                        HUDCreatePic6(session, False)
                        HUDCreatePic5(session, False)
                        HUDCreatePic4(session, False)
                        HUDCreatePic3(session, False)
                        HUDCreatePic2(session, False)
                        HUDCreatePic1(session, False)

                        greeterAW.Attributes.HudElementType = HudType.Pic
                        greeterAW.Attributes.HudElementText = HUDPicOpen
                        ' The panel id is again HUD_ID & 656, for example 12656. A panel opened
                        ' from button 3 is therefore destroyed by the same toggle and close
                        ' branches as one opened from button 1.
                        greeterAW.Attributes.HudElementId = HUD_ID & 656
                        greeterAW.Attributes.HudElementSession = session
                        greeterAW.Attributes.HudElementOrigin = originShow
                        greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
                        Select Case originShow
                            Case HudOrigin.UpperLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2) + int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.MiddleLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.MiddleCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2)
                            Case HudOrigin.MiddleRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2 + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                        End Select
                        ' Z and the flag values below are the same literals as in buttons 1 and 2.
                        greeterAW.Attributes.HudElementZ = 1
                        If FlashPicShow = True Then
                            greeterAW.Attributes.HudElementFlags = 1 + 2 + 256
                        Else
                            greeterAW.Attributes.HudElementFlags = 1 + 2
                        End If
                        greeterAW.Attributes.HudElementColor = int_PicColorShow
                        greeterAW.Attributes.HudElementSizeX = HUDPicOpenWidth
                        greeterAW.Attributes.HudElementSizeY = HUDPicOpenHeight
                        Dim result As AW.Result = greeterAW.HudCreate()
                        If result <> 0 Then
                            MsgBox(result)
                        End If
                        ' The name is added only when users_aw had an entry for the session.
                        ' Otherwise the panel still opens but HUDusers is left unchanged.
                        If str_HUDuser <> Nothing Then HUDusers.Add(New Object() {str_HUDuser, DateTime.Now})
                    End If
                Else
                    'Teleport
                    If HUDPictures = False Then
                        If TextHUDcoords3.ToLower.Contains("http://") Then
                            ' The "3d:" test must match the first three characters of the
                            ' untrimmed value.
                            If TextHUDcoords3.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = TextHUDcoords3.Remove(0, 3)
                                sender.Attributes.UrlTarget3D = True
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                ' UrlTarget3D is written before each UrlSend, True or False, so
                                ' button 3 never reuses a value left by another button's click.
                                sender.Attributes.UrlTarget3D = False
                                ' From button 3 on, a plain text-mode link is trimmed before
                                ' sending.
                                sender.UrlSend(session, Trim(TextHUDcoords3))
                            End If
                        Else
                            ' Button 3's coordinate string is trimmed before CalcCoordsHUD, the
                            ' same as for buttons 1 and 2.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(TextHUDcoords3))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    ' Z is again the second field, so "world1 1000 -2000 0 900"
                                    ' gives Z = 1000.
                                    sender.Attributes.TeleportZ = coords(1)
                                    sender.Attributes.TeleportX = coords(2)
                                    sender.Attributes.TeleportY = coords(3)
                                    sender.Attributes.TeleportYaw = coords(4)
                                    ' The world is set from the first field, in the case in which
                                    ' it was written.
                                    sender.Attributes.TeleportWorld = coords(0)
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDWarp3 decides TeleportWarp only for a same-world
                                        ' target.
                                        If HUDWarp3 = True Then sender.Attributes.TeleportWarp = True Else sender.Attributes.TeleportWarp = False
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    Else
                        ' Picture mode for button 3 reads HUDPicCoords3, and HUDPicWarp3 for the
                        ' warp rule.
                        If HUDPicCoords3.ToLower.Contains("http://") Then
                            If HUDPicCoords3.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = HUDPicCoords3.Remove(0, 3)
                                sender.Attributes.UrlTarget3D = True
                                ' The 3d link is trimmed after the prefix is removed, as in text
                                ' mode.
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.Attributes.UrlTarget3D = False
                                ' Picture-mode links are still sent untrimmed.
                                sender.UrlSend(session, HUDPicCoords3)
                            End If
                        Else
                            ' Spaces around HUDPicCoords3 are removed before CalcCoordsHUD
                            ' receives it.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(HUDPicCoords3))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    ' Field 1 is Z, field 2 X, field 3 Y and field 4 yaw, the same
                                    ' for every button.
                                    sender.Attributes.TeleportZ = coords(1)
                                    sender.Attributes.TeleportX = coords(2)
                                    sender.Attributes.TeleportY = coords(3)
                                    sender.Attributes.TeleportYaw = coords(4)
                                    sender.Attributes.TeleportWorld = coords(0)
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' When HUDPicWarp3 is True, a same-world target from
                                        ' button 3 in picture mode gets TeleportWarp True.
                                        If HUDPicWarp3 = True Then sender.Attributes.TeleportWarp = True Else sender.Attributes.TeleportWarp = False
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    End If
                End If
            ElseIf celementId = HUD_ID & 604 Then
                ' Button 4 follows the same rules with HUDPicHide = 4 and the settings numbered 4.
                If HUDPicHide = 4 And HUDPictures = True Then
                    'Open picture
                    If HUDPicOpen <> Nothing Then
                        ' Button 4 runs this countdown only when HUDPicHide = 4, HUDPictures is
                        ' True and HUDPicOpen is not empty.
                        HUDCreatePic10(session, False)
                        HUDCreatePic9(session, False)
                        HUDCreatePic8(session, False)
                        HUDCreatePic7(session, False)
                        HUDCreatePic6(session, False)
                        HUDCreatePic5(session, False)
                        HUDCreatePic4(session, False)
                        HUDCreatePic3(session, False)
                        HUDCreatePic2(session, False)
                        HUDCreatePic1(session, False)

                        greeterAW.Attributes.HudElementType = HudType.Pic
                        greeterAW.Attributes.HudElementText = HUDPicOpen
                        ' The id is HUD_ID & 656, not HUD_ID & 604. In every open branch the panel
                        ' gets the shared id, never the id of the button that opened it.
                        greeterAW.Attributes.HudElementId = HUD_ID & 656
                        greeterAW.Attributes.HudElementSession = session
                        greeterAW.Attributes.HudElementOrigin = originShow
                        greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
                        ' The anchor arithmetic is the same as above. With width 200, height 100
                        ' and offsets 10 and 20, UpperLeft gives (10, 20) and LowerRight gives
                        ' (-210, -120) here too.
                        Select Case originShow
                            Case HudOrigin.UpperLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2) + int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.MiddleLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.MiddleCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2)
                            Case HudOrigin.MiddleRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2 + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                        End Select
                        greeterAW.Attributes.HudElementZ = 1
                        If FlashPicShow = True Then
                            greeterAW.Attributes.HudElementFlags = 1 + 2 + 256
                        Else
                            greeterAW.Attributes.HudElementFlags = 1 + 2
                        End If
                        greeterAW.Attributes.HudElementColor = int_PicColorShow
                        greeterAW.Attributes.HudElementSizeX = HUDPicOpenWidth
                        greeterAW.Attributes.HudElementSizeY = HUDPicOpenHeight
                        Dim result As AW.Result = greeterAW.HudCreate()
                        If result <> 0 Then
                            MsgBox(result)
                        End If
                        If str_HUDuser <> Nothing Then HUDusers.Add(New Object() {str_HUDuser, DateTime.Now})
                    End If
                Else
                    'Teleport
                    If HUDPictures = False Then
                        ' With HUD_ID = 12, this is a click on 12604. TextHUDcoords4 decides
                        ' between a 3D link, a plain link and a teleport.
                        If TextHUDcoords4.ToLower.Contains("http://") Then
                            If TextHUDcoords4.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = TextHUDcoords4.Remove(0, 3)
                                ' UrlTarget3D True goes with the link left after the prefix, never
                                ' with the whole stored value.
                                sender.Attributes.UrlTarget3D = True
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.Attributes.UrlTarget3D = False
                                ' The plain link is trimmed, as for button 3.
                                sender.UrlSend(session, Trim(TextHUDcoords4))
                            End If
                        Else
                            ' TextHUDcoords4 is trimmed before CalcCoordsHUD, like the coordinate
                            ' settings of the other buttons.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(TextHUDcoords4))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    ' The five teleport writes use the same field order as buttons
                                    ' 1 to 3, Z first.
                                    sender.Attributes.TeleportZ = coords(1)
                                    sender.Attributes.TeleportX = coords(2)
                                    sender.Attributes.TeleportY = coords(3)
                                    sender.Attributes.TeleportYaw = coords(4)
                                    sender.Attributes.TeleportWorld = coords(0)
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDWarp4 is the only warp setting button 4 reads in text
                                        ' mode.
                                        If HUDWarp4 = True Then sender.Attributes.TeleportWarp = True Else sender.Attributes.TeleportWarp = False
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    Else
                        ' In picture mode button 4 reads HUDPicCoords4, unless HUDPicHide = 4 sent
                        ' the click to the open branch instead.
                        If HUDPicCoords4.ToLower.Contains("http://") Then
                            If HUDPicCoords4.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = HUDPicCoords4.Remove(0, 3)
                                sender.Attributes.UrlTarget3D = True
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.Attributes.UrlTarget3D = False
                                ' This plain picture-mode link is sent without Trim, as for
                                ' buttons 1 to 3.
                                sender.UrlSend(session, HUDPicCoords4)
                            End If
                        Else
                            ' CalcCoordsHUD receives HUDPicCoords4 trimmed. An empty or Nothing
                            ' return skips the teleport.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(HUDPicCoords4))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.Attributes.TeleportZ = coords(1)
                                    sender.Attributes.TeleportX = coords(2)
                                    sender.Attributes.TeleportY = coords(3)
                                    sender.Attributes.TeleportYaw = coords(4)
                                    sender.Attributes.TeleportWorld = coords(0)
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDPicWarp4 applies only when the first field names the
                                        ' current world.
                                        If HUDPicWarp4 = True Then sender.Attributes.TeleportWarp = True Else sender.Attributes.TeleportWarp = False
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    End If
                End If
            ElseIf celementId = HUD_ID & 605 Then
                ' Button 5 follows the same rules with HUDPicHide = 5 and the settings numbered 5.
                If HUDPicHide = 5 And HUDPictures = True Then
                    'Open picture
                    If HUDPicOpen <> Nothing Then
                        ' A second click on button 5 while the panel is open runs this whole
                        ' branch again, including HudCreate with the same id, HUD_ID & 656.
                        HUDCreatePic10(session, False)
                        HUDCreatePic9(session, False)
                        HUDCreatePic8(session, False)
                        HUDCreatePic7(session, False)
                        HUDCreatePic6(session, False)
                        HUDCreatePic5(session, False)
                        HUDCreatePic4(session, False)
                        HUDCreatePic3(session, False)
                        HUDCreatePic2(session, False)
                        HUDCreatePic1(session, False)

                        greeterAW.Attributes.HudElementType = HudType.Pic
                        greeterAW.Attributes.HudElementText = HUDPicOpen
                        ' The panel opened from button 5 carries the shared id, so the toggle's
                        ' HudDestroy removes it as well.
                        greeterAW.Attributes.HudElementId = HUD_ID & 656
                        greeterAW.Attributes.HudElementSession = session
                        greeterAW.Attributes.HudElementOrigin = originShow
                        greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
                        ' The same nine anchors are handled here. An originShow outside them
                        ' leaves X and Y unassigned for button 5 too.
                        Select Case originShow
                            Case HudOrigin.UpperLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2) + int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.MiddleLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.MiddleCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2)
                            Case HudOrigin.MiddleRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2 + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                        End Select
                        ' Z and flags follow the same rules as for every other button: Z 1 and
                        ' flags 259 or 3.
                        greeterAW.Attributes.HudElementZ = 1
                        If FlashPicShow = True Then
                            greeterAW.Attributes.HudElementFlags = 1 + 2 + 256
                        Else
                            greeterAW.Attributes.HudElementFlags = 1 + 2
                        End If
                        greeterAW.Attributes.HudElementColor = int_PicColorShow
                        greeterAW.Attributes.HudElementSizeX = HUDPicOpenWidth
                        greeterAW.Attributes.HudElementSizeY = HUDPicOpenHeight
                        Dim result As AW.Result = greeterAW.HudCreate()
                        If result <> 0 Then
                            MsgBox(result)
                        End If
                        If str_HUDuser <> Nothing Then HUDusers.Add(New Object() {str_HUDuser, DateTime.Now})
                    End If
                Else
                    'Teleport
                    If HUDPictures = False Then
                        ' With HUD_ID = 12, this is a click on 12605 in text mode.
                        If TextHUDcoords5.ToLower.Contains("http://") Then
                            If TextHUDcoords5.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = TextHUDcoords5.Remove(0, 3)
                                ' The 3D target flag is set to True just before this link is sent.
                                sender.Attributes.UrlTarget3D = True
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.Attributes.UrlTarget3D = False
                                ' The plain link is trimmed, as for buttons 3 and 4.
                                sender.UrlSend(session, Trim(TextHUDcoords5))
                            End If
                        Else
                            ' The coordinate string for button 5 is trimmed and passed to
                            ' CalcCoordsHUD.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(TextHUDcoords5))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    ' A non-numeric second field throws on this first write, and
                                    ' the outer Catch logs it before any other teleport attribute
                                    ' changes.
                                    sender.Attributes.TeleportZ = coords(1)
                                    sender.Attributes.TeleportX = coords(2)
                                    sender.Attributes.TeleportY = coords(3)
                                    sender.Attributes.TeleportYaw = coords(4)
                                    sender.Attributes.TeleportWorld = coords(0)
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDWarp5 decides the warp only when the world matches
                                        ' str_world, ignoring case.
                                        If HUDWarp5 = True Then sender.Attributes.TeleportWarp = True Else sender.Attributes.TeleportWarp = False
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    Else
                        ' Picture mode for button 5 reads HUDPicCoords5.
                        If HUDPicCoords5.ToLower.Contains("http://") Then
                            If HUDPicCoords5.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = HUDPicCoords5.Remove(0, 3)
                                sender.Attributes.UrlTarget3D = True
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.Attributes.UrlTarget3D = False
                                ' The plain picture-mode link keeps any spaces stored around it.
                                sender.UrlSend(session, HUDPicCoords5)
                            End If
                        Else
                            ' HUDPicCoords5 is trimmed first, as in text mode.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(HUDPicCoords5))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.Attributes.TeleportZ = coords(1)
                                    sender.Attributes.TeleportX = coords(2)
                                    sender.Attributes.TeleportY = coords(3)
                                    sender.Attributes.TeleportYaw = coords(4)
                                    sender.Attributes.TeleportWorld = coords(0)
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDPicWarp5 sets TeleportWarp only for a target in the
                                        ' current world.
                                        If HUDPicWarp5 = True Then sender.Attributes.TeleportWarp = True Else sender.Attributes.TeleportWarp = False
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    End If
                End If
            ElseIf celementId = HUD_ID & 606 Then
                ' Button 6 follows the same rules with HUDPicHide = 6 and the settings numbered 6.
                If HUDPicHide = 6 And HUDPictures = True Then
                    'Open picture
                    If HUDPicOpen <> Nothing Then
                        ' From button 6 on, only the way the attributes are written changes. This
                        ' countdown is still the same ten calls from 10 down to 1.
                        HUDCreatePic10(session, False)
                        HUDCreatePic9(session, False)
                        HUDCreatePic8(session, False)
                        HUDCreatePic7(session, False)
                        HUDCreatePic6(session, False)
                        HUDCreatePic5(session, False)
                        HUDCreatePic4(session, False)
                        HUDCreatePic3(session, False)
                        HUDCreatePic2(session, False)
                        HUDCreatePic1(session, False)

                        ' HudElementType is still set through the property, before the SetString
                        ' and SetInt calls that follow.
                        greeterAW.Attributes.HudElementType = HudType.Pic
                        ' From button 6 on, most panel attributes are written through SetString
                        ' and SetInt. The values and their order match buttons 1 to 5.
                        greeterAW.SetString(Attributes.HudElementText, HUDPicOpen)
                        ' The id passed here is the same joined text, HUD_ID & 656, as in buttons
                        ' 1 to 5. The toggle and close branches therefore destroy this panel too.
                        greeterAW.SetInt(Attributes.HudElementId, HUD_ID & 656)
                        ' Session and origin go through SetInt here, while opacity, position and
                        ' colour below still use the Attributes properties. All of them are set on
                        ' greeterAW before HudCreate runs.
                        greeterAW.SetInt(Attributes.HudElementSession, session)
                        greeterAW.SetInt(Attributes.HudElementOrigin, originShow)
                        ' Opacity, X, Y and colour remain property assignments in buttons 6 to 10.
                        greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
                        Select Case originShow
                            Case HudOrigin.UpperLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2) + int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.MiddleLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.MiddleCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2)
                            Case HudOrigin.MiddleRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2 + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                        End Select
                        ' The flag sums are 259 or 3 again, and Z is 1.
                        greeterAW.SetInt(Attributes.HudElementZ, 1)
                        ' FlashPicShow picks the flag value here exactly as it does in buttons 1
                        ' to 5.
                        If FlashPicShow = True Then
                            greeterAW.SetInt(Attributes.HudElementFlags, 1 + 2 + 256)
                        Else
                            greeterAW.SetInt(Attributes.HudElementFlags, 1 + 2)
                        End If
                        greeterAW.Attributes.HudElementColor = int_PicColorShow
                        ' SetInt receives the same width and height that the anchor arithmetic
                        ' above used.
                        greeterAW.SetInt(Attributes.HudElementSizeX, HUDPicOpenWidth)
                        greeterAW.SetInt(Attributes.HudElementSizeY, HUDPicOpenHeight)
                        Dim result As AW.Result = greeterAW.HudCreate()
                        If result <> 0 Then
                            MsgBox(result)
                        End If
                        If str_HUDuser <> Nothing Then HUDusers.Add(New Object() {str_HUDuser, DateTime.Now})
                    End If
                Else
                    'Teleport
                    If HUDPictures = False Then
                        ' With HUD_ID = 12, this is a click on 12606 while HUDPictures is False.
                        If TextHUDcoords6.ToLower.Contains("http://") Then
                            If TextHUDcoords6.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = TextHUDcoords6.Remove(0, 3)
                                ' The link target and the teleport fields are written through
                                ' SetBool, SetInt and SetString. The rules are unchanged.
                                sender.SetBool(Attributes.UrlTarget3D, True)
                                ' The link sent is the remainder after the prefix, trimmed at both
                                ' ends.
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                ' SetBool writes False before a plain link, as the property write
                                ' did for buttons 1 to 5.
                                sender.SetBool(Attributes.UrlTarget3D, False)
                                ' Plain text-mode links are trimmed from button 3 onward, this
                                ' button included.
                                sender.UrlSend(session, Trim(TextHUDcoords6))
                            End If
                        Else
                            ' TextHUDcoords6 is trimmed before CalcCoordsHUD receives it.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(TextHUDcoords6))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    ' SetInt receives the field text taken from coords, so the
                                    ' same five-field layout applies.
                                    sender.SetInt(Attributes.TeleportZ, coords(1))
                                    ' X is the third field, for example -2000 in "world1 1000
                                    ' -2000 0 900".
                                    sender.SetInt(Attributes.TeleportX, coords(2))
                                    sender.SetInt(Attributes.TeleportY, coords(3))
                                    sender.SetInt(Attributes.TeleportYaw, coords(4))
                                    ' SetString gets the world field coords(0), the same text the
                                    ' property write used in earlier buttons.
                                    sender.SetString(Attributes.TeleportWorld, coords(0))
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDWarp6 is read only for a same-world target. SetBool
                                        ' then writes True or False.
                                        If HUDWarp6 = True Then sender.SetBool(Attributes.TeleportWarp, True) Else sender.SetBool(Attributes.TeleportWarp, False)
                                    End If
                                    ' Teleport follows the five writes, so it is skipped if any of
                                    ' them threw.
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    Else
                        ' Picture mode for button 6 reads HUDPicCoords6.
                        If HUDPicCoords6.ToLower.Contains("http://") Then
                            If HUDPicCoords6.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = HUDPicCoords6.Remove(0, 3)
                                ' SetBool(UrlTarget3D, True) goes with the trimmed remainder after
                                ' "3d:".
                                sender.SetBool(Attributes.UrlTarget3D, True)
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.SetBool(Attributes.UrlTarget3D, False)
                                ' Plain picture-mode links stay untrimmed for button 6 too.
                                sender.UrlSend(session, HUDPicCoords6)
                            End If
                        Else
                            ' HUDPicCoords6 is trimmed before the coordinate lookup.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(HUDPicCoords6))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.SetInt(Attributes.TeleportZ, coords(1))
                                    sender.SetInt(Attributes.TeleportX, coords(2))
                                    sender.SetInt(Attributes.TeleportY, coords(3))
                                    sender.SetInt(Attributes.TeleportYaw, coords(4))
                                    sender.SetString(Attributes.TeleportWorld, coords(0))
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDPicWarp6 applies only when the first field names the
                                        ' current world.
                                        If HUDPicWarp6 = True Then sender.SetBool(Attributes.TeleportWarp, True) Else sender.SetBool(Attributes.TeleportWarp, False)
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    End If
                End If
            ElseIf celementId = HUD_ID & 607 Then
                ' Button 7 follows the same rules with HUDPicHide = 7 and the settings numbered 7.
                If HUDPicHide = 7 And HUDPictures = True Then
                    'Open picture
                    If HUDPicOpen <> Nothing Then
                        ' With HUDPicHide = 7, a click on HUD_ID & 607 (12607 with HUD_ID = 12)
                        ' runs this countdown. Any other HUDPicHide sends button 7 to its link or
                        ' teleport code.
                        HUDCreatePic10(session, False)
                        HUDCreatePic9(session, False)
                        HUDCreatePic8(session, False)
                        HUDCreatePic7(session, False)
                        HUDCreatePic6(session, False)
                        HUDCreatePic5(session, False)
                        HUDCreatePic4(session, False)
                        HUDCreatePic3(session, False)
                        HUDCreatePic2(session, False)
                        HUDCreatePic1(session, False)

                        greeterAW.Attributes.HudElementType = HudType.Pic
                        greeterAW.SetString(Attributes.HudElementText, HUDPicOpen)
                        ' Button 7 writes the shared panel id through SetInt, like buttons 6, 8, 9
                        ' and 10.
                        greeterAW.SetInt(Attributes.HudElementId, HUD_ID & 656)
                        greeterAW.SetInt(Attributes.HudElementSession, session)
                        greeterAW.SetInt(Attributes.HudElementOrigin, originShow)
                        greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
                        Select Case originShow
                            Case HudOrigin.UpperLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2) + int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.MiddleLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.MiddleCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2)
                            Case HudOrigin.MiddleRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2 + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                        End Select
                        ' Z and flags go through SetInt with the same values, 1 and 259 or 3, as
                        ' the property writes of buttons 1 to 5.
                        greeterAW.SetInt(Attributes.HudElementZ, 1)
                        If FlashPicShow = True Then
                            greeterAW.SetInt(Attributes.HudElementFlags, 1 + 2 + 256)
                        Else
                            greeterAW.SetInt(Attributes.HudElementFlags, 1 + 2)
                        End If
                        greeterAW.Attributes.HudElementColor = int_PicColorShow
                        greeterAW.SetInt(Attributes.HudElementSizeX, HUDPicOpenWidth)
                        greeterAW.SetInt(Attributes.HudElementSizeY, HUDPicOpenHeight)
                        Dim result As AW.Result = greeterAW.HudCreate()
                        If result <> 0 Then
                            MsgBox(result)
                        End If
                        If str_HUDuser <> Nothing Then HUDusers.Add(New Object() {str_HUDuser, DateTime.Now})
                    End If
                Else
                    'Teleport
                    If HUDPictures = False Then
                        ' This text-mode path reads only TextHUDcoords7, plus HUDWarp7 for
                        ' same-world teleports.
                        If TextHUDcoords7.ToLower.Contains("http://") Then
                            If TextHUDcoords7.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = TextHUDcoords7.Remove(0, 3)
                                sender.SetBool(Attributes.UrlTarget3D, True)
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.SetBool(Attributes.UrlTarget3D, False)
                                ' The plain link from TextHUDcoords7 is trimmed before sending.
                                sender.UrlSend(session, Trim(TextHUDcoords7))
                            End If
                        Else
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(TextHUDcoords7))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    ' Z comes from the second field, for example 1000 in "world1
                                    ' 1000 -2000 0 900".
                                    sender.SetInt(Attributes.TeleportZ, coords(1))
                                    sender.SetInt(Attributes.TeleportX, coords(2))
                                    sender.SetInt(Attributes.TeleportY, coords(3))
                                    sender.SetInt(Attributes.TeleportYaw, coords(4))
                                    sender.SetString(Attributes.TeleportWorld, coords(0))
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDWarp7 matters only when the first field names the
                                        ' current world.
                                        If HUDWarp7 = True Then sender.SetBool(Attributes.TeleportWarp, True) Else sender.SetBool(Attributes.TeleportWarp, False)
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    Else
                        ' HUDPicCoords7 takes the place of TextHUDcoords7 whenever HUDPictures is
                        ' True and HUDPicHide is not 7.
                        If HUDPicCoords7.ToLower.Contains("http://") Then
                            If HUDPicCoords7.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = HUDPicCoords7.Remove(0, 3)
                                sender.SetBool(Attributes.UrlTarget3D, True)
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.SetBool(Attributes.UrlTarget3D, False)
                                ' This picture-mode plain link is sent untrimmed.
                                sender.UrlSend(session, HUDPicCoords7)
                            End If
                        Else
                            ' The trimmed HUDPicCoords7 goes to CalcCoordsHUD, and an empty or
                            ' Nothing return skips the teleport.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(HUDPicCoords7))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.SetInt(Attributes.TeleportZ, coords(1))
                                    sender.SetInt(Attributes.TeleportX, coords(2))
                                    sender.SetInt(Attributes.TeleportY, coords(3))
                                    sender.SetInt(Attributes.TeleportYaw, coords(4))
                                    sender.SetString(Attributes.TeleportWorld, coords(0))
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDPicWarp7 sets TeleportWarp only for a target in the
                                        ' current world.
                                        If HUDPicWarp7 = True Then sender.SetBool(Attributes.TeleportWarp, True) Else sender.SetBool(Attributes.TeleportWarp, False)
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    End If
                End If
            ElseIf celementId = HUD_ID & 608 Then
                ' Button 8 follows the same rules with HUDPicHide = 8 and the settings numbered 8.
                If HUDPicHide = 8 And HUDPictures = True Then
                    'Open picture
                    If HUDPicOpen <> Nothing Then
                        ' Button 8's countdown is the same as every other button's. HudElementId
                        ' is set after it, to the shared panel id.
                        HUDCreatePic10(session, False)
                        HUDCreatePic9(session, False)
                        HUDCreatePic8(session, False)
                        HUDCreatePic7(session, False)
                        HUDCreatePic6(session, False)
                        HUDCreatePic5(session, False)
                        HUDCreatePic4(session, False)
                        HUDCreatePic3(session, False)
                        HUDCreatePic2(session, False)
                        HUDCreatePic1(session, False)

                        greeterAW.Attributes.HudElementType = HudType.Pic
                        greeterAW.SetString(Attributes.HudElementText, HUDPicOpen)
                        ' HUD_ID & 656 again, so only one panel id exists however many buttons can
                        ' open it.
                        greeterAW.SetInt(Attributes.HudElementId, HUD_ID & 656)
                        greeterAW.SetInt(Attributes.HudElementSession, session)
                        greeterAW.SetInt(Attributes.HudElementOrigin, originShow)
                        greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
                        Select Case originShow
                            Case HudOrigin.UpperLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2) + int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.MiddleLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.MiddleCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2)
                            Case HudOrigin.MiddleRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2 + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                        End Select
                        greeterAW.SetInt(Attributes.HudElementZ, 1)
                        If FlashPicShow = True Then
                            greeterAW.SetInt(Attributes.HudElementFlags, 1 + 2 + 256)
                        Else
                            greeterAW.SetInt(Attributes.HudElementFlags, 1 + 2)
                        End If
                        greeterAW.Attributes.HudElementColor = int_PicColorShow
                        greeterAW.SetInt(Attributes.HudElementSizeX, HUDPicOpenWidth)
                        greeterAW.SetInt(Attributes.HudElementSizeY, HUDPicOpenHeight)
                        Dim result As AW.Result = greeterAW.HudCreate()
                        If result <> 0 Then
                            MsgBox(result)
                        End If
                        If str_HUDuser <> Nothing Then HUDusers.Add(New Object() {str_HUDuser, DateTime.Now})
                    End If
                Else
                    'Teleport
                    If HUDPictures = False Then
                        ' With HUD_ID = 12, this is a click on 12608 in text mode.
                        If TextHUDcoords8.ToLower.Contains("http://") Then
                            If TextHUDcoords8.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = TextHUDcoords8.Remove(0, 3)
                                sender.SetBool(Attributes.UrlTarget3D, True)
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.SetBool(Attributes.UrlTarget3D, False)
                                ' Trim runs here on the plain link, as for buttons 3 to 7.
                                sender.UrlSend(session, Trim(TextHUDcoords8))
                            End If
                        Else
                            ' TextHUDcoords8 is trimmed before CalcCoordsHUD.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(TextHUDcoords8))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.SetInt(Attributes.TeleportZ, coords(1))
                                    sender.SetInt(Attributes.TeleportX, coords(2))
                                    sender.SetInt(Attributes.TeleportY, coords(3))
                                    sender.SetInt(Attributes.TeleportYaw, coords(4))
                                    ' The world text is stored through SetString before the
                                    ' comparison, as for the other buttons.
                                    sender.SetString(Attributes.TeleportWorld, coords(0))
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDWarp8 writes True or False only when the target world
                                        ' is the current one.
                                        If HUDWarp8 = True Then sender.SetBool(Attributes.TeleportWarp, True) Else sender.SetBool(Attributes.TeleportWarp, False)
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    Else
                        ' Picture mode for button 8 reads HUDPicCoords8.
                        If HUDPicCoords8.ToLower.Contains("http://") Then
                            If HUDPicCoords8.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = HUDPicCoords8.Remove(0, 3)
                                sender.SetBool(Attributes.UrlTarget3D, True)
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.SetBool(Attributes.UrlTarget3D, False)
                                ' The plain link goes out with any surrounding spaces still in it.
                                sender.UrlSend(session, HUDPicCoords8)
                            End If
                        Else
                            ' The trimmed HUDPicCoords8 is what CalcCoordsHUD receives.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(HUDPicCoords8))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.SetInt(Attributes.TeleportZ, coords(1))
                                    sender.SetInt(Attributes.TeleportX, coords(2))
                                    sender.SetInt(Attributes.TeleportY, coords(3))
                                    sender.SetInt(Attributes.TeleportYaw, coords(4))
                                    sender.SetString(Attributes.TeleportWorld, coords(0))
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDPicWarp8 applies only to a same-world target.
                                        If HUDPicWarp8 = True Then sender.SetBool(Attributes.TeleportWarp, True) Else sender.SetBool(Attributes.TeleportWarp, False)
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    End If
                End If
            ElseIf celementId = HUD_ID & 609 Then
                ' Button 9 follows the same rules with HUDPicHide = 9 and the settings numbered 9.
                If HUDPicHide = 9 And HUDPictures = True Then
                    'Open picture
                    If HUDPicOpen <> Nothing Then
                        ' Button 9 opens the panel only when HUDPicHide = 9. The ten calls run in
                        ' the same 10-to-1 order.
                        HUDCreatePic10(session, False)
                        HUDCreatePic9(session, False)
                        HUDCreatePic8(session, False)
                        HUDCreatePic7(session, False)
                        HUDCreatePic6(session, False)
                        HUDCreatePic5(session, False)
                        HUDCreatePic4(session, False)
                        HUDCreatePic3(session, False)
                        HUDCreatePic2(session, False)
                        HUDCreatePic1(session, False)

                        greeterAW.Attributes.HudElementType = HudType.Pic
                        greeterAW.SetString(Attributes.HudElementText, HUDPicOpen)
                        ' The shared id, HUD_ID & 656, is used for button 9 as well.
                        greeterAW.SetInt(Attributes.HudElementId, HUD_ID & 656)
                        greeterAW.SetInt(Attributes.HudElementSession, session)
                        greeterAW.SetInt(Attributes.HudElementOrigin, originShow)
                        greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
                        Select Case originShow
                            Case HudOrigin.UpperLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2) + int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.MiddleLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.MiddleCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2)
                            Case HudOrigin.MiddleRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2 + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                        End Select
                        greeterAW.SetInt(Attributes.HudElementZ, 1)
                        If FlashPicShow = True Then
                            greeterAW.SetInt(Attributes.HudElementFlags, 1 + 2 + 256)
                        Else
                            greeterAW.SetInt(Attributes.HudElementFlags, 1 + 2)
                        End If
                        greeterAW.Attributes.HudElementColor = int_PicColorShow
                        greeterAW.SetInt(Attributes.HudElementSizeX, HUDPicOpenWidth)
                        greeterAW.SetInt(Attributes.HudElementSizeY, HUDPicOpenHeight)
                        Dim result As AW.Result = greeterAW.HudCreate()
                        If result <> 0 Then
                            MsgBox(result)
                        End If
                        If str_HUDuser <> Nothing Then HUDusers.Add(New Object() {str_HUDuser, DateTime.Now})
                    End If
                Else
                    'Teleport
                    If HUDPictures = False Then
                        ' With HUD_ID = 12, this is a click on 12609 while HUDPictures is False.
                        If TextHUDcoords9.ToLower.Contains("http://") Then
                            If TextHUDcoords9.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = TextHUDcoords9.Remove(0, 3)
                                sender.SetBool(Attributes.UrlTarget3D, True)
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.SetBool(Attributes.UrlTarget3D, False)
                                ' TextHUDcoords9 is trimmed before it is sent as a plain link.
                                sender.UrlSend(session, Trim(TextHUDcoords9))
                            End If
                        Else
                            ' Coordinates for button 9 are trimmed and passed to CalcCoordsHUD.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(TextHUDcoords9))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.SetInt(Attributes.TeleportZ, coords(1))
                                    sender.SetInt(Attributes.TeleportX, coords(2))
                                    sender.SetInt(Attributes.TeleportY, coords(3))
                                    sender.SetInt(Attributes.TeleportYaw, coords(4))
                                    sender.SetString(Attributes.TeleportWorld, coords(0))
                                    ' The world names are compared after ToLower on both sides.
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDWarp9 is read only for a same-world target.
                                        If HUDWarp9 = True Then sender.SetBool(Attributes.TeleportWarp, True) Else sender.SetBool(Attributes.TeleportWarp, False)
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    Else
                        ' Picture mode for button 9 reads HUDPicCoords9.
                        If HUDPicCoords9.ToLower.Contains("http://") Then
                            If HUDPicCoords9.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = HUDPicCoords9.Remove(0, 3)
                                sender.SetBool(Attributes.UrlTarget3D, True)
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.SetBool(Attributes.UrlTarget3D, False)
                                ' The plain picture-mode link is sent as stored.
                                sender.UrlSend(session, HUDPicCoords9)
                            End If
                        Else
                            ' HUDPicCoords9 is trimmed before the lookup.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(HUDPicCoords9))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.SetInt(Attributes.TeleportZ, coords(1))
                                    sender.SetInt(Attributes.TeleportX, coords(2))
                                    sender.SetInt(Attributes.TeleportY, coords(3))
                                    sender.SetInt(Attributes.TeleportYaw, coords(4))
                                    sender.SetString(Attributes.TeleportWorld, coords(0))
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDPicWarp9 sets TeleportWarp only when the world
                                        ' matches.
                                        If HUDPicWarp9 = True Then sender.SetBool(Attributes.TeleportWarp, True) Else sender.SetBool(Attributes.TeleportWarp, False)
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    End If
                End If
            ElseIf celementId = HUD_ID & 610 Then
                ' Button 10 follows the same rules with HUDPicHide = 10 and the settings numbered
                ' 10. Its id ends in 610, and the next suffix in use is 655.
                If HUDPicHide = 10 And HUDPictures = True Then
                    'Open picture
                    If HUDPicOpen <> Nothing Then
                        ' Button 10 is the last button and repeats the same countdown when
                        ' HUDPicHide = 10.
                        HUDCreatePic10(session, False)
                        HUDCreatePic9(session, False)
                        HUDCreatePic8(session, False)
                        HUDCreatePic7(session, False)
                        HUDCreatePic6(session, False)
                        HUDCreatePic5(session, False)
                        HUDCreatePic4(session, False)
                        HUDCreatePic3(session, False)
                        HUDCreatePic2(session, False)
                        HUDCreatePic1(session, False)

                        greeterAW.Attributes.HudElementType = HudType.Pic
                        greeterAW.SetString(Attributes.HudElementText, HUDPicOpen)
                        ' The panel id for button 10 is also HUD_ID & 656, for example 12656.
                        greeterAW.SetInt(Attributes.HudElementId, HUD_ID & 656)
                        greeterAW.SetInt(Attributes.HudElementSession, session)
                        greeterAW.SetInt(Attributes.HudElementOrigin, originShow)
                        greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
                        Select Case originShow
                            Case HudOrigin.UpperLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2) + int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.UpperRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                            Case HudOrigin.MiddleLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.MiddleCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2)
                            Case HudOrigin.MiddleRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerLeft
                                greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerCenter
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2 + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                            Case HudOrigin.LowerRight
                                greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                                greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                        End Select
                        greeterAW.SetInt(Attributes.HudElementZ, 1)
                        If FlashPicShow = True Then
                            greeterAW.SetInt(Attributes.HudElementFlags, 1 + 2 + 256)
                        Else
                            greeterAW.SetInt(Attributes.HudElementFlags, 1 + 2)
                        End If
                        greeterAW.Attributes.HudElementColor = int_PicColorShow
                        greeterAW.SetInt(Attributes.HudElementSizeX, HUDPicOpenWidth)
                        greeterAW.SetInt(Attributes.HudElementSizeY, HUDPicOpenHeight)
                        Dim result As AW.Result = greeterAW.HudCreate()
                        If result <> 0 Then
                            MsgBox(result)
                        End If
                        If str_HUDuser <> Nothing Then HUDusers.Add(New Object() {str_HUDuser, DateTime.Now})
                    End If
                Else
                    'Teleport
                    If HUDPictures = False Then
                        ' With HUD_ID = 12, this is a click on 12610 in text mode.
                        If TextHUDcoords10.ToLower.Contains("http://") Then
                            If TextHUDcoords10.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = TextHUDcoords10.Remove(0, 3)
                                sender.SetBool(Attributes.UrlTarget3D, True)
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.SetBool(Attributes.UrlTarget3D, False)
                                ' This plain text-mode link is trimmed, as for buttons 3 to 9.
                                sender.UrlSend(session, Trim(TextHUDcoords10))
                            End If
                        Else
                            ' TextHUDcoords10 is trimmed before CalcCoordsHUD.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(TextHUDcoords10))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.SetInt(Attributes.TeleportZ, coords(1))
                                    sender.SetInt(Attributes.TeleportX, coords(2))
                                    sender.SetInt(Attributes.TeleportY, coords(3))
                                    sender.SetInt(Attributes.TeleportYaw, coords(4))
                                    ' SetString stores the world field as written, before the
                                    ' case-insensitive comparison below.
                                    sender.SetString(Attributes.TeleportWorld, coords(0))
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDWarp10 decides TeleportWarp only for a same-world
                                        ' target.
                                        If HUDWarp10 = True Then sender.SetBool(Attributes.TeleportWarp, True) Else sender.SetBool(Attributes.TeleportWarp, False)
                                    End If
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    Else
                        ' Picture mode for button 10 reads HUDPicCoords10.
                        If HUDPicCoords10.ToLower.Contains("http://") Then
                            If HUDPicCoords10.ToLower.StartsWith("3d:") Then
                                Dim str_url As String = HUDPicCoords10.Remove(0, 3)
                                sender.SetBool(Attributes.UrlTarget3D, True)
                                sender.UrlSend(session, Trim(str_url))
                            Else
                                sender.SetBool(Attributes.UrlTarget3D, False)
                                ' The plain picture-mode link is sent without Trim, as for every
                                ' button.
                                sender.UrlSend(session, HUDPicCoords10)
                            End If
                        Else
                            ' HUDPicCoords10 is trimmed before CalcCoordsHUD.
                            Dim str_strCoords As String = CalcCoordsHUD(Trim(HUDPicCoords10))
                            If str_strCoords <> Nothing Then
                                Dim str_array As String() = str_strCoords.Split(" ")
                                Dim Col_Coords As New ArrayList
                                Col_Coords.Add(str_array)
                                For Each coords As Object In Col_Coords
                                    sender.SetInt(Attributes.TeleportZ, coords(1))
                                    sender.SetInt(Attributes.TeleportX, coords(2))
                                    sender.SetInt(Attributes.TeleportY, coords(3))
                                    sender.SetInt(Attributes.TeleportYaw, coords(4))
                                    sender.SetString(Attributes.TeleportWorld, coords(0))
                                    If coords(0).ToString.ToLower = str_world.ToLower Then
                                        ' HUDPicWarp10 applies only when the first field names the
                                        ' current world.
                                        If HUDPicWarp10 = True Then sender.SetBool(Attributes.TeleportWarp, True) Else sender.SetBool(Attributes.TeleportWarp, False)
                                    End If
                                    ' The teleport goes to the clicking session, the last action
                                    ' in this button's branch.
                                    sender.Teleport(session)
                                Next
                            End If
                        End If
                    End If
                End If
            ElseIf celementId = HUD_ID & 655 Then
                'Hide
                greeterAW.HudDestroy(session, HUD_ID & 656)
                ' The panel for this session was already destroyed on the line above, in both
                ' directions of the toggle. The toggle's state is this user's own: a name in
                ' HUDusers has the buttons hidden, so the click shows them.
                If HUDusers.ToArray().Any(Function(hudUser) hudUser(0) = str_HUDuser) Then
                    ' The ten buttons are recreated with True from 10 down to 1, and the caption
                    ' then becomes "Hide".
                    HUDCreate10(session, True)
                    ' A visitor who opened the picture panel also has an entry. Their next toggle
                    ' click therefore comes here, recreates the buttons with True, and the removal
                    ' below drops that open entry too.
                    HUDCreate9(session, True)
                    HUDCreate8(session, True)
                    HUDCreate7(session, True)
                    HUDCreate6(session, True)
                    HUDCreate5(session, True)
                    HUDCreate4(session, True)
                    HUDCreate3(session, True)
                    HUDCreate2(session, True)
                    ' HUDCreate1 is the last of the ten. If any of them throws, control goes to
                    ' the outer Catch before the toggle is rebuilt and before any HUDusers entry
                    ' is removed.
                    HUDCreate1(session, True)

                    ' The toggle is rebuilt under its own id, HUD_ID&655, with the opposite
                    ' caption, so the next click takes the other branch.
                    greeterAW.SetInt(Attributes.HudElementType, 0)
                    ' The "Hide" caption goes with this branch, which recreated the buttons with
                    ' True. The other branch writes "Show" after calling them with False.
                    greeterAW.SetString(Attributes.HudElementText, "Hide")
                    ' One fixed id, HUD_ID & 655 (12655 with HUD_ID = 12), serves both captions,
                    ' which is why a single ElseIf above catches clicks in either state.
                    greeterAW.SetInt(Attributes.HudElementId, HUD_ID & 655)
                    greeterAW.SetInt(Attributes.HudElementSession, session)
                    ' LowerRight anchoring is why both X and Y below are negative. The box is
                    ' placed by subtracting its 40 by 20 size and HUDTextOffset.
                    greeterAW.SetInt(Attributes.HudElementOrigin, HudOrigin.LowerRight)
                    ' The toggle's opacity comes from HUDTextTransparency, a setting separate from
                    ' the picture panel's HUDPicTransparencyShow.
                    greeterAW.SetFloat(Attributes.HudElementOpacity, HUDTextTransparency)
                    ' The toggle is fixed at 40 by 20 from the lower-right anchor and moved in by
                    ' HUDTextOffset. With an offset of 5, X = -45 and Y = -25. These numbers must
                    ' stay in step with SizeX and SizeY below.
                    greeterAW.Attributes.HudElementX = -(40 + HUDTextOffset)
                    greeterAW.Attributes.HudElementY = -(20 + HUDTextOffset)
                    ' Z is 1 for the toggle, the same as for the picture panel.
                    greeterAW.SetInt(Attributes.HudElementZ, 1)
                    ' The flag sum is 17.
                    greeterAW.SetInt(Attributes.HudElementFlags, 1 + 16)
                    ' HUDColorHide colours the toggle in both states, and the "Show" branch below
                    ' uses it too.
                    greeterAW.Attributes.HudElementColor = HUDColorHide
                    ' SizeX 40 and SizeY 20 are the literals subtracted in X and Y above. With
                    ' HUDTextOffset 0, X = -40 and Y = -20.
                    greeterAW.SetInt(Attributes.HudElementSizeX, 40)
                    greeterAW.SetInt(Attributes.HudElementSizeY, 20)
                    ' The result is not checked here, unlike for the picture panel.
                    greeterAW.HudCreate()
                    ' An error while removing entries ends in this empty Catch and is not logged.
                    ' By then the toggle has already been rebuilt.
                    Try
                        ' For a visitor not found in users_aw, str_HUDuser is "", this test is
                        ' False and nothing is removed.
                        If str_HUDuser <> Nothing Then
                            ' Entries are matched by the stored name at index 0, not by session.
                            ' Entries added under the same name from another session therefore
                            ' match too.
                            For Each value As Object In HUDusers.ToArray()
                                ' value is Object, so value(0) is read at run time and compared as
                                ' text with the name. An entry that cannot be indexed throws into
                                ' the empty Catch, and entries after it are then not checked.
                                If value(0) = str_HUDuser Then
                                    ' Every matching entry is removed, not only the first, because
                                    ' the loop goes on after each Remove. A user with several
                                    ' entries is cleared in one click.
                                    HUDusers.Remove(value)
                                End If
                            Next
                        End If
                    Catch
                    End Try
                Else
                    ' Otherwise the ten buttons are called with False from 10 down to 1, and the
                    ' caption becomes "Show".
                    HUDCreate10(session, False)
                    ' This branch runs when the visitor has no HUDusers entry. That covers a first
                    ' toggle click, and also any visitor missing from users_aw, whose empty name
                    ' matches no entry this handler adds.
                    HUDCreate9(session, False)
                    HUDCreate8(session, False)
                    HUDCreate7(session, False)
                    HUDCreate6(session, False)
                    HUDCreate5(session, False)
                    HUDCreate4(session, False)
                    HUDCreate3(session, False)
                    HUDCreate2(session, False)
                    ' As in the show branch, a throw in this countdown skips the caption rebuild
                    ' and adds no entry.
                    HUDCreate1(session, False)

                    greeterAW.SetInt(Attributes.HudElementType, 0)
                    ' "Show" goes with the buttons having been called with False. The entry added
                    ' at the end of this branch makes the visitor's next toggle click take the
                    ' show branch.
                    greeterAW.SetString(Attributes.HudElementText, "Show")
                    greeterAW.SetInt(Attributes.HudElementId, HUD_ID & 655)
                    greeterAW.SetInt(Attributes.HudElementSession, session)
                    greeterAW.SetInt(Attributes.HudElementOrigin, HudOrigin.LowerRight)
                    ' Opacity comes from the same HUDTextTransparency as in the show branch.
                    greeterAW.SetFloat(Attributes.HudElementOpacity, HUDTextTransparency)
                    ' These are the same size and position as the "Hide" caption, so the toggle
                    ' does not move between states.
                    greeterAW.Attributes.HudElementX = -(40 + HUDTextOffset)
                    greeterAW.Attributes.HudElementY = -(20 + HUDTextOffset)
                    greeterAW.SetInt(Attributes.HudElementZ, 1)
                    greeterAW.SetInt(Attributes.HudElementFlags, 1 + 16)
                    ' The colour is HUDColorHide here as well, so "Show" and "Hide" differ only in
                    ' their text.
                    greeterAW.Attributes.HudElementColor = HUDColorHide
                    greeterAW.SetInt(Attributes.HudElementSizeX, 40)
                    greeterAW.SetInt(Attributes.HudElementSizeY, 20)
                    ' HudCreate runs after all thirteen toggle attributes are written. The entry
                    ' added next is what sends the following click to the show branch.
                    greeterAW.HudCreate()
                    ' An entry is added when the buttons are hidden, and removed by name when they
                    ' are shown again. Opening and closing the picture panel add and remove
                    ' entries in the same list.
                    If str_HUDuser <> Nothing Then HUDusers.Add(New Object() {str_HUDuser, DateTime.Now})
                End If
            ElseIf celementId = HUD_ID & 656 Then
                'Close picture/web
                greeterAW.HudDestroy(session, HUD_ID & 656)
                ' Closing calls 1 up to 10 with True, the reverse of the open order. This happens
                ' after the panel is destroyed.
                HUDCreatePic1(session, True)
                ' The close branch reads neither HUDPictures nor HUDPicHide. Any click on the
                ' panel id calls HUDCreatePic1 to 10 with True, whatever the settings are now.
                HUDCreatePic2(session, True)
                HUDCreatePic3(session, True)
                HUDCreatePic4(session, True)
                HUDCreatePic5(session, True)
                HUDCreatePic6(session, True)
                HUDCreatePic7(session, True)
                HUDCreatePic8(session, True)
                HUDCreatePic9(session, True)
                ' HUDCreatePic10 is the last call. If any call in this sequence throws, the outer
                ' Catch logs it and the HUDusers entries below stay in place.
                HUDCreatePic10(session, True)
                ' This inner Try wraps only the removal of HUDusers entries. By the time it
                ' starts, the panel has been destroyed and the ten calls are done.
                Try
                    ' Entries are removed by name. An error here stays inside this empty Catch and
                    ' is not logged.
                    If str_HUDuser <> Nothing Then
                        ' Entries are matched by name as in the toggle branch, so closing the
                        ' panel also removes an entry added by hiding the buttons. The visitor's
                        ' next toggle click then takes the hide branch.
                        For Each value As Object In HUDusers.ToArray()
                            ' value(0) is read at run time. With str_HUDuser "visitorA", every
                            ' entry whose first item equals "visitorA" is removed.
                            If value(0) = str_HUDuser Then
                                ' Remove runs for each match, so several entries from repeated
                                ' opens are all cleared by one close.
                                HUDusers.Remove(value)
                            End If
                        Next
                    End If
                Catch
                End Try
            End If
        Catch ex As Exception
            ' Every error inside the Try ends here. It is passed to frmHUD.WriteLog with the
            ' prefix "HudClick - " and the message, and the handler then returns normally.
            frmHUD.WriteLog("Error_Log.txt", "HudClick - " & ex.Message)
        End Try
    End Sub
End Class
