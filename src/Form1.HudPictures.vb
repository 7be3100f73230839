' Places five image overlays, numbered 2 to 6, on a session's HUD through the shared greeterAW
' instance. Each method reads its own slot's fields: picture text, origin, offsets, size, opacity,
' z-order, flash and coordinate settings, and color. It works out X and Y from the origin, writes
' every value into greeterAW's attributes and only then calls HudCreate, which uses whatever
' attributes are set at that moment. When a slot has no picture, the method calls HudDestroy with
' that slot's id instead, so one call both creates and removes. Errors are written to
' Error_Log.txt and not rethrown.
Imports System.Windows.Automation
Imports System.Windows.Automation.Peers
Imports AW
Imports Newtonsoft.Json.Linq
Imports Microsoft.VisualBasic.FileIO
Imports AW.Helper
Imports System.Drawing
Imports System.ServiceModel
Imports Newtonsoft.Json
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports System.Security.Cryptography
Imports System.Deployment.Application
Imports AutoUpdater

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows, hides or removes the slot-2 picture for one session. Passing show False keeps the
    ''' element but gives it zero size, while an empty HUDPic2 removes it. The caller gets no result
    ''' and no exception, so a failure shows up only in the log.
    ''' </summary>
    Public Sub HUDCreatePic2(ByVal session As Integer, ByVal show As Boolean)
        Try
            ' If HUDPic2 is a String, Visual Basic's <> Nothing test also treats an empty string
            ' as Nothing, so a blank picture goes to the HudDestroy branch.
            If HUDPic2 <> Nothing Then
                ' Every attribute is set on each call because greeterAW is shared, and any value
                ' not set here keeps whatever the last HUD element built through it left behind.
                greeterAW.Attributes.HudElementType = HudType.Image
                greeterAW.SetString(AW.Attributes.HudElementText, HUDPic2)
                ' The id is built by joining text, not by adding numbers. HUD_ID 7 gives "7" &
                ' "602" = 7602. A HUD_ID of 3000000 would give 3000000602, which is above
                ' Integer.MaxValue, so CInt throws OverflowException and the catch only logs it.
                greeterAW.SetInt(AW.Attributes.HudElementId, CInt(CStr(HUD_ID) & CStr(602)))
                greeterAW.SetInt(AW.Attributes.HudElementSession, session)
                ' The origin is sent as its integer value, and the Select below uses it to choose
                ' how X and Y come from size and offsets.
                greeterAW.SetInt(AW.Attributes.HudElementOrigin, CInt(origin2))
                ' If the transparency value can't be converted, CSng throws, and the call ends in
                ' the catch before HudCreate.
                greeterAW.Attributes.HudElementOpacity = CSng(HUDPicTransparency2)
                ' Only the nine listed origins assign X and Y. Any other value leaves both at
                ' whatever greeterAW held from the previous element.
                Select Case origin2
                    Case HudOrigin.TopLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL2
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD2
                    Case HudOrigin.Top
                        ' The width is halved with floating division, and CInt rounds halves to
                        ' even. Width 101 with offset 10 gives -50.5 + 10 = -40.5, which is stored
                        ' as -40.
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth2 / 2) + int_PicHUDOffsetRL2)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD2
                    Case HudOrigin.TopRight
                        ' X anchored on the right is negative and grows with the offset. Width 100
                        ' with offset 10 gives -(100 + 10) = -110.
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth2 + int_PicHUDOffsetRL2)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD2
                    Case HudOrigin.Left
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL2
                        ' The offset is added inside the negation. Height 50 with offset 5 gives
                        ' -(25 + 5) = -30.
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight2 / 2 + int_PicHUDOffsetUD2))
                    Case HudOrigin.Center
                        ' Center ignores both offsets. A 100 by 50 picture gets X -50 and Y -25.
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth2 / 2))
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight2 / 2))
                    Case HudOrigin.Right
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth2 + int_PicHUDOffsetRL2)
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight2 / 2 + int_PicHUDOffsetUD2))
                    Case HudOrigin.BottomLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL2
                        ' Height 50 with offset 5 gives Y = -(50 + 5) = -55.
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight2 + int_PicHUDOffsetUD2)
                    Case HudOrigin.Bottom
                        ' The whole sum is negated. Width 100 with offset 10 gives -(50 + 10) =
                        ' -60.
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth2 / 2 + int_PicHUDOffsetRL2))
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight2 + int_PicHUDOffsetUD2)
                    Case HudOrigin.BottomRight
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth2 + int_PicHUDOffsetRL2)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight2 + int_PicHUDOffsetUD2)
                End Select
                greeterAW.SetInt(AW.Attributes.HudElementZ, int_Zorder2)
                ' Flags take one of four fixed values chosen by two tests. FlashPic2 picks the
                ' pair 274/275 over 18/19, and a non-Nothing HUDPicCoords2 picks the odd value of
                ' each pair.
                If FlashPic2 Then
                    If HUDPicCoords2 <> Nothing Then
                        greeterAW.SetInt(AW.Attributes.HudElementFlags, 275)
                    Else
                        greeterAW.SetInt(AW.Attributes.HudElementFlags, 274)
                    End If
                ElseIf HUDPicCoords2 <> Nothing Then
                    greeterAW.SetInt(AW.Attributes.HudElementFlags, 19)
                Else
                    greeterAW.SetInt(AW.Attributes.HudElementFlags, 18)
                End If
                ' CType converts the stored integer to the AW.Color enum; Visual Basic does no
                ' range check on that conversion.
                greeterAW.Attributes.HudElementColor = CType(int_PicColor2, AW.Color)
                ' Hiding still goes through HudCreate, with zero width and height, instead of
                ' destroying. Only an empty picture leads to HudDestroy.
                If show Then
                    greeterAW.SetInt(AW.Attributes.HudElementSizeX, int_PicHUDWidth2)
                    greeterAW.SetInt(AW.Attributes.HudElementSizeY, int_PicHUDHeight2)
                Else
                    greeterAW.SetInt(AW.Attributes.HudElementSizeX, 0)
                    greeterAW.SetInt(AW.Attributes.HudElementSizeY, 0)
                End If
                ' This must follow every attribute assignment above, because HudCreate uses
                ' greeterAW's current values.
                greeterAW.HudCreate()
            Else
                ' Destroy uses the same joined id as create, so it targets the element this slot
                ' built for that session.
                greeterAW.HudDestroy(session, CInt(CStr(HUD_ID) & CStr(602)))
            End If
        Catch ex As Exception
            ' The message is logged with the method name and then dropped. Any attributes set
            ' before the failure stay on greeterAW and carry into the next HUD call.
            My.Forms.frmHUD.WriteLog("Error_Log.txt", "HudCreatePic2 - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as the slot-2 method, but with every slot-3 field and id suffix 603.
    ''' A change to one slot's logic has to be copied into each HUDCreatePic method to keep the
    ''' slots behaving alike.
    ''' </summary>
    Public Sub HUDCreatePic3(ByVal session As Integer, ByVal show As Boolean)
        Try
            ' An empty or Nothing HUDPic3 sends the call to the destroy branch for id suffix 603.
            If HUDPic3 <> Nothing Then
                greeterAW.Attributes.HudElementType = HudType.Image
                greeterAW.SetString(AW.Attributes.HudElementText, HUDPic3)
                ' HUD_ID 12 yields "12" & "603", so the element id is 12603.
                greeterAW.SetInt(AW.Attributes.HudElementId, CInt(CStr(HUD_ID) & CStr(603)))
                greeterAW.SetInt(AW.Attributes.HudElementSession, session)
                greeterAW.SetInt(AW.Attributes.HudElementOrigin, CInt(origin3))
                greeterAW.Attributes.HudElementOpacity = CSng(HUDPicTransparency3)
                ' Origin3 alone picks the formulas. Width and height feed X and Y here, and also
                ' the size set further down.
                Select Case origin3
                    Case HudOrigin.TopLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL3
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD3
                    Case HudOrigin.Top
                        ' Width 80 with offset 4 gives -40 + 4 = -36.
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth3 / 2) + int_PicHUDOffsetRL3)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD3
                    Case HudOrigin.TopRight
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth3 + int_PicHUDOffsetRL3)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD3
                    Case HudOrigin.Left
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL3
                        ' Height 30 with offset 0 gives -(15 + 0) = -15.
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight3 / 2 + int_PicHUDOffsetUD3))
                    Case HudOrigin.Center
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth3 / 2))
                        ' Width 33 gives -16.5, which CInt rounds to even as -16.
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight3 / 2))
                    Case HudOrigin.Right
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth3 + int_PicHUDOffsetRL3)
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight3 / 2 + int_PicHUDOffsetUD3))
                    Case HudOrigin.BottomLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL3
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight3 + int_PicHUDOffsetUD3)
                    Case HudOrigin.Bottom
                        ' Width 80 with offset 4 gives -(40 + 4) = -44.
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth3 / 2 + int_PicHUDOffsetRL3))
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight3 + int_PicHUDOffsetUD3)
                    Case HudOrigin.BottomRight
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth3 + int_PicHUDOffsetRL3)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight3 + int_PicHUDOffsetUD3)
                End Select
                greeterAW.SetInt(AW.Attributes.HudElementZ, int_Zorder3)
                ' With FlashPic3 False and HUDPicCoords3 empty, the chain ends at the last branch
                ' and sends 18.
                If FlashPic3 Then
                    If HUDPicCoords3 <> Nothing Then
                        greeterAW.SetInt(AW.Attributes.HudElementFlags, 275)
                    Else
                        greeterAW.SetInt(AW.Attributes.HudElementFlags, 274)
                    End If
                ElseIf HUDPicCoords3 <> Nothing Then
                    greeterAW.SetInt(AW.Attributes.HudElementFlags, 19)
                Else
                    greeterAW.SetInt(AW.Attributes.HudElementFlags, 18)
                End If
                greeterAW.Attributes.HudElementColor = CType(int_PicColor3, AW.Color)
                ' A show value of False gives zero size, so the element still exists under id
                ' suffix 603 but takes no space.
                If show Then
                    greeterAW.SetInt(AW.Attributes.HudElementSizeX, int_PicHUDWidth3)
                    greeterAW.SetInt(AW.Attributes.HudElementSizeY, int_PicHUDHeight3)
                Else
                    greeterAW.SetInt(AW.Attributes.HudElementSizeX, 0)
                    greeterAW.SetInt(AW.Attributes.HudElementSizeY, 0)
                End If
                greeterAW.HudCreate()
            Else
                ' This runs only when HUDPic3 has no value, and it removes element 603 for this
                ' session without touching the other slots.
                greeterAW.HudDestroy(session, CInt(CStr(HUD_ID) & CStr(603)))
            End If
        Catch ex As Exception
            ' The log line names HudCreatePic3, so entries in Error_Log.txt can be traced to this
            ' slot.
            My.Forms.frmHUD.WriteLog("Error_Log.txt", "HudCreatePic3 - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds, shrinks to zero or removes the slot-4 picture in the same order as the other slots,
    ''' with id suffix 604.
    ''' </summary>
    Public Sub HUDCreatePic4(ByVal session As Integer, ByVal show As Boolean)
        Try
            If HUDPic4 <> Nothing Then
                greeterAW.Attributes.HudElementType = HudType.Image
                greeterAW.SetString(AW.Attributes.HudElementText, HUDPic4)
                ' With HUD_ID 0, CStr gives "0" and the id becomes "0604", which CInt reads as
                ' 604.
                greeterAW.SetInt(AW.Attributes.HudElementId, CInt(CStr(HUD_ID) & CStr(604)))
                greeterAW.SetInt(AW.Attributes.HudElementSession, session)
                greeterAW.SetInt(AW.Attributes.HudElementOrigin, CInt(origin4))
                greeterAW.Attributes.HudElementOpacity = CSng(HUDPicTransparency4)
                ' Origin4 picks the branch. If no case matches, X and Y are not set.
                Select Case origin4
                    Case HudOrigin.TopLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL4
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD4
                    Case HudOrigin.Top
                        ' Width 75 with offset 0 gives -37.5, which rounds to even as -38.
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth4 / 2) + int_PicHUDOffsetRL4)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD4
                    Case HudOrigin.TopRight
                        ' Width 120 with offset 20 gives X = -(120 + 20) = -140.
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth4 + int_PicHUDOffsetRL4)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD4
                    Case HudOrigin.Left
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL4
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight4 / 2 + int_PicHUDOffsetUD4))
                    Case HudOrigin.Center
                        ' Width 75 gives X = CInt(-37.5) = -38, and height 40 gives Y = -20.
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth4 / 2))
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight4 / 2))
                    Case HudOrigin.Right
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth4 + int_PicHUDOffsetRL4)
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight4 / 2 + int_PicHUDOffsetUD4))
                    Case HudOrigin.BottomLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL4
                        ' Height 40 with offset 8 gives Y = -48.
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight4 + int_PicHUDOffsetUD4)
                    Case HudOrigin.Bottom
                        ' Width 120 with offset 20 gives X = -(60 + 20) = -80.
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth4 / 2 + int_PicHUDOffsetRL4))
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight4 + int_PicHUDOffsetUD4)
                    Case HudOrigin.BottomRight
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth4 + int_PicHUDOffsetRL4)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight4 + int_PicHUDOffsetUD4)
                End Select
                greeterAW.SetInt(AW.Attributes.HudElementZ, int_Zorder4)
                ' FlashPic4 True with HUDPicCoords4 set sends 275, the largest of the four values.
                If FlashPic4 Then
                    If HUDPicCoords4 <> Nothing Then
                        greeterAW.SetInt(AW.Attributes.HudElementFlags, 275)
                    Else
                        greeterAW.SetInt(AW.Attributes.HudElementFlags, 274)
                    End If
                ElseIf HUDPicCoords4 <> Nothing Then
                    greeterAW.SetInt(AW.Attributes.HudElementFlags, 19)
                Else
                    greeterAW.SetInt(AW.Attributes.HudElementFlags, 18)
                End If
                greeterAW.Attributes.HudElementColor = CType(int_PicColor4, AW.Color)
                ' The width and height given here are the same ones used above to place the
                ' picture.
                If show Then
                    greeterAW.SetInt(AW.Attributes.HudElementSizeX, int_PicHUDWidth4)
                    greeterAW.SetInt(AW.Attributes.HudElementSizeY, int_PicHUDHeight4)
                Else
                    greeterAW.SetInt(AW.Attributes.HudElementSizeX, 0)
                    greeterAW.SetInt(AW.Attributes.HudElementSizeY, 0)
                End If
                greeterAW.HudCreate()
            Else
                ' The destroy id is rebuilt from the current HUD_ID. If HUD_ID has changed since
                ' the element was created, this targets a different id.
                greeterAW.HudDestroy(session, CInt(CStr(HUD_ID) & CStr(604)))
            End If
        Catch ex As Exception
            ' HudCreatePic4 goes in front of the message so it can be told apart in the shared log
            ' file.
            My.Forms.frmHUD.WriteLog("Error_Log.txt", "HudCreatePic4 - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handles slot 5 with id suffix 605 and the slot-5 fields, in the same steps as the other
    ''' picture methods.
    ''' </summary>
    Public Sub HUDCreatePic5(ByVal session As Integer, ByVal show As Boolean)
        Try
            If HUDPic5 <> Nothing Then
                greeterAW.Attributes.HudElementType = HudType.Image
                greeterAW.SetString(AW.Attributes.HudElementText, HUDPic5)
                ' Negative HUD_ID values join as text too: -3 gives "-3605", or -3605.
                greeterAW.SetInt(AW.Attributes.HudElementId, CInt(CStr(HUD_ID) & CStr(605)))
                greeterAW.SetInt(AW.Attributes.HudElementSession, session)
                greeterAW.SetInt(AW.Attributes.HudElementOrigin, CInt(origin5))
                greeterAW.Attributes.HudElementOpacity = CSng(HUDPicTransparency5)
                ' Origin5 picks the branch. Every case except Center uses at least one offset.
                Select Case origin5
                    Case HudOrigin.TopLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL5
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD5
                    Case HudOrigin.Top
                        ' Width 64 with offset -10 gives -32 - 10 = -42.
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth5 / 2) + int_PicHUDOffsetRL5)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD5
                    Case HudOrigin.TopRight
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth5 + int_PicHUDOffsetRL5)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD5
                    Case HudOrigin.Left
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL5
                        ' Height 64 with offset -10 gives -(32 - 10) = -22.
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight5 / 2 + int_PicHUDOffsetUD5))
                    Case HudOrigin.Center
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth5 / 2))
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight5 / 2))
                    Case HudOrigin.Right
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth5 + int_PicHUDOffsetRL5)
                        ' Height 64 with offset 6 gives Y = -(32 + 6) = -38.
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight5 / 2 + int_PicHUDOffsetUD5))
                    Case HudOrigin.BottomLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL5
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight5 + int_PicHUDOffsetUD5)
                    Case HudOrigin.Bottom
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth5 / 2 + int_PicHUDOffsetRL5))
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight5 + int_PicHUDOffsetUD5)
                    Case HudOrigin.BottomRight
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth5 + int_PicHUDOffsetRL5)
                        ' Width 64 and height 64 with offsets 6 and 6 give X and Y of -70 each.
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight5 + int_PicHUDOffsetUD5)
                End Select
                greeterAW.SetInt(AW.Attributes.HudElementZ, int_Zorder5)
                ' Only FlashPic5 decides between the 274/275 pair and the 18/19 pair.
                If FlashPic5 Then
                    ' The coordinates field is only tested for a value here; its content is not
                    ' sent anywhere in this method.
                    If HUDPicCoords5 <> Nothing Then
                        greeterAW.SetInt(AW.Attributes.HudElementFlags, 275)
                    Else
                        greeterAW.SetInt(AW.Attributes.HudElementFlags, 274)
                    End If
                ElseIf HUDPicCoords5 <> Nothing Then
                    greeterAW.SetInt(AW.Attributes.HudElementFlags, 19)
                Else
                    greeterAW.SetInt(AW.Attributes.HudElementFlags, 18)
                End If
                greeterAW.Attributes.HudElementColor = CType(int_PicColor5, AW.Color)
                ' When show is True the picture's real size is sent; when False, zero for both
                ' sides.
                If show Then
                    greeterAW.SetInt(AW.Attributes.HudElementSizeX, int_PicHUDWidth5)
                    greeterAW.SetInt(AW.Attributes.HudElementSizeY, int_PicHUDHeight5)
                Else
                    greeterAW.SetInt(AW.Attributes.HudElementSizeX, 0)
                    greeterAW.SetInt(AW.Attributes.HudElementSizeY, 0)
                End If
                greeterAW.HudCreate()
            Else
                ' Removal uses id suffix 605 and only the session passed in.
                greeterAW.HudDestroy(session, CInt(CStr(HUD_ID) & CStr(605)))
            End If
        Catch ex As Exception
            ' The slot-5 name is put in front of the message so failures in this slot can be found
            ' in the log.
            My.Forms.frmHUD.WriteLog("Error_Log.txt", "HudCreatePic5 - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Slot 6 follows the same create, hide and destroy steps with id suffix 606.
    ''' </summary>
    Public Sub HUDCreatePic6(ByVal session As Integer, ByVal show As Boolean)
        Try
            If HUDPic6 <> Nothing Then
                greeterAW.Attributes.HudElementType = HudType.Image
                greeterAW.SetString(AW.Attributes.HudElementText, HUDPic6)
                ' HUD_ID 7 gives element id 7606, which keeps it apart from 7602 to 7605 for the
                ' other slots.
                greeterAW.SetInt(AW.Attributes.HudElementId, CInt(CStr(HUD_ID) & CStr(606)))
                greeterAW.SetInt(AW.Attributes.HudElementSession, session)
                greeterAW.SetInt(AW.Attributes.HudElementOrigin, CInt(origin6))
                greeterAW.Attributes.HudElementOpacity = CSng(HUDPicTransparency6)
                ' Origin6 picks the branch. As in the other slots, any value outside these nine
                ' leaves X and Y as they were.
                Select Case origin6
                    Case HudOrigin.TopLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL6
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD6
                    Case HudOrigin.Top
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth6 / 2) + int_PicHUDOffsetRL6)
                        ' For Top, Y is just the up-down offset; only X depends on the width.
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD6
                    Case HudOrigin.TopRight
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth6 + int_PicHUDOffsetRL6)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD6
                    Case HudOrigin.Left
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL6
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight6 / 2 + int_PicHUDOffsetUD6))
                    Case HudOrigin.Center
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth6 / 2))
                        ' Height 27 gives -13.5, which CInt rounds to even as -14.
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight6 / 2))
                    Case HudOrigin.Right
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth6 + int_PicHUDOffsetRL6)
                        greeterAW.Attributes.HudElementY = CInt(-(int_PicHUDHeight6 / 2 + int_PicHUDOffsetUD6))
                    Case HudOrigin.BottomLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL6
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight6 + int_PicHUDOffsetUD6)
                    Case HudOrigin.Bottom
                        greeterAW.Attributes.HudElementX = CInt(-(int_PicHUDWidth6 / 2 + int_PicHUDOffsetRL6))
                        ' Height 200 with offset 0 gives Y = -200.
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight6 + int_PicHUDOffsetUD6)
                    Case HudOrigin.BottomRight
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth6 + int_PicHUDOffsetRL6)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight6 + int_PicHUDOffsetUD6)
                End Select
                greeterAW.SetInt(AW.Attributes.HudElementZ, int_Zorder6)
                ' These are the same four flag values as in the other slots, chosen by FlashPic6
                ' and HUDPicCoords6.
                If FlashPic6 Then
                    If HUDPicCoords6 <> Nothing Then
                        greeterAW.SetInt(AW.Attributes.HudElementFlags, 275)
                    Else
                        greeterAW.SetInt(AW.Attributes.HudElementFlags, 274)
                    End If
                ElseIf HUDPicCoords6 <> Nothing Then
                    greeterAW.SetInt(AW.Attributes.HudElementFlags, 19)
                Else
                    greeterAW.SetInt(AW.Attributes.HudElementFlags, 18)
                End If
                greeterAW.Attributes.HudElementColor = CType(int_PicColor6, AW.Color)
                ' Zero size when hidden keeps id 606 in place, so a later call with show True
                ' sends the real size under the same id.
                If show Then
                    greeterAW.SetInt(AW.Attributes.HudElementSizeX, int_PicHUDWidth6)
                    greeterAW.SetInt(AW.Attributes.HudElementSizeY, int_PicHUDHeight6)
                Else
                    greeterAW.SetInt(AW.Attributes.HudElementSizeX, 0)
                    greeterAW.SetInt(AW.Attributes.HudElementSizeY, 0)
                End If
                ' HudCreate runs last, after every slot-6 attribute has been written to greeterAW.
                greeterAW.HudCreate()
            Else
                ' Removes only id suffix 606 in the given session.
                greeterAW.HudDestroy(session, CInt(CStr(HUD_ID) & CStr(606)))
            End If
        Catch ex As Exception
            ' The error is logged under HudCreatePic6 and not passed on to the caller.
            My.Forms.frmHUD.WriteLog("Error_Log.txt", "HudCreatePic6 - " & ex.Message)
        End Try
    End Sub
End Class
